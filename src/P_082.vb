' Declares a Windows Forms form that implements the shared IF_Frm interface, with its designer
' controls as WithEvents fields and private array and single fields for referring to those
' controls by role. The control declarations repeat a pattern of a group box, a picture box, a
' combo box, two buttons, labels and five numeric up-down boxes, so per-block arrays can address
' matching controls by one index. The constructor calls InitializeComponent before anything else,
' and every control field stays Nothing until it is assigned. Dispose releases the components
' container and then hands off to the base form, in that order.
Option Explicit On  'デバッグ時、Option Explicit をON(True)にする

Imports System.Resources
Imports System.ComponentModel
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class P_082
    Inherits System.Windows.Forms.Form
    '共通項目参照
    Implements IF_Frm   '共通IF

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields; assigning a different control to one
    ''' of them detaches its handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The declarations from here on repeat a pattern of labels, numeric up-down boxes, buttons, a
    ''' picture box, a combo box and a group box, though the first group lists its members in a
    ''' different order from the later ones.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown27 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown28 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown30 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label

    ''' <summary>
    ''' These arrays are Nothing until code sizes and fills them, so any indexing before that throws
    ''' NullReferenceException. Within each array, one index is meant to reach the matching control
    ''' of one block.
    ''' </summary>
    Private me_Group_box() As GroupBox
    Private me_Pct_box() As PictureBox
    Private me_date_check() As CheckBox
    ''' <summary>
    ''' Each of these seven NumericUpDown arrays holds one role across the blocks. A value at a
    ''' given index in one array pairs with the same index in the others.
    ''' </summary>
    Private me_numKey_Y() As NumericUpDown
    Private me_numKey_M() As NumericUpDown
    Private me_numKey_C() As NumericUpDown
    Private me_numKey_K() As NumericUpDown
    Private me_numKey_CT() As NumericUpDown
    Private me_numKey_SH() As NumericUpDown
    Private me_numKey_Order() As NumericUpDown
    Private me_btn_kino() As Button
    Private me_btn_Last() As Button
    Private me_lbl_gaso() As Label
    Private me_lbl_date() As Label
    Private me_cmb_size() As ComboBox
    ''' <summary>
    ''' Unlike the arrays above, these fields refer to single controls, one instance of each role
    ''' for the whole form, and they also stay Nothing until assigned.
    ''' </summary>
    Private me_lbl_ordSize As RichTextBox
    Private me_cmb_sort As ComboBox
    Private me_chk_OnOrder As CheckBox
    Private me_chk_OnDate As CheckBox
    Private me_btn_Hlp As Button
    Private me_rdo_L As RadioButton
    Private me_rdo_M As RadioButton
    Private me_rdo_S As RadioButton
    Private me_btn_ordStop As Button
    Private me_btn_ordCheck As Button
    Private me_lbl_TtlFil As Label
    Private me_lbl_NowPage As Label
    Private me_lbl_TtlPage As Label
    Private me_chk_HiQR As CheckBox
    Private me_btn_TopPage As Button
    Private me_btn_RetPage As Button
    Private me_btn_NextPage As Button
    Private me_btn_LstPage As Button
    Private me_btn_OnOrder As Button

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, because each field is Nothing
    ''' until then.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when components.Dispose throws, so the
        ' base form's cleanup is never skipped.
        Try
            ' When disposing is False the call comes from finalization, and managed objects such
            ' as the components container must not be touched, so only the base call runs. The
            ' Nothing check also keeps Dispose from failing when no components were ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose releases the window handle and the child controls. It receives
            ' the same disposing flag, so it follows the same managed versus finalizer rules as
            ' the code above.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
