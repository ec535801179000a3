' Partial form class holding the designer-declared controls for a form that implements IF_Frm,
' plus private references meant to address those controls through arrays and single fields. The
' constructor runs InitializeComponent before anything else, and Dispose tears down the components
' container and then the base form. The controls repeat as blocks of the same shape: a GroupBox, a
' CheckBox, labels, NumericUpDowns, two Buttons, a PictureBox and a ComboBox. The last block
' declares only its GroupBox, CheckBox and Label.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class p_084
    Inherits System.Windows.Forms.Form
    Implements IF_Frm

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents lets Handles clauses bind to them, and assigning a new
    ''' control to a field moves those handlers to it. The numeric suffixes do not follow the
    ''' blocks: this first block holds CheckBox4, NumericUpDown7, 1, 3 and 2, Button2 and Button1.
    ''' Identify controls by their declared field, not by counting.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' NumericUpDown6 closes the first block. The later blocks end the same way with
    ''' NumericUpDown10, 15, 20, 25 and 30, each after that block's ComboBox.
    ''' </summary>
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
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
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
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
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown19 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown20 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown21 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown22 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown23 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown24 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown25 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown26 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown27 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown28 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown29 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown30 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Only three controls follow for GroupBox7, so code that loops over every block must not
    ''' expect a PictureBox, ComboBox or NumericUpDowns here.
    ''' </summary>
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label

    ''' <summary>
    ''' These class-level Dim fields are private and are declared without bounds. They stay Nothing
    ''' until an array is assigned, so indexing one earlier throws NullReferenceException. Code that
    ''' fills them must keep the same index pointing at the same block across every array.
    ''' </summary>
    Dim me_Group_box() As GroupBox
    Dim me_Pct_box() As PictureBox
    Dim me_date_check() As CheckBox
    Dim me_numKey_Y() As NumericUpDown
    Dim me_numKey_M() As NumericUpDown
    Dim me_numKey_C() As NumericUpDown
    Dim me_numKey_K() As NumericUpDown
    Dim me_numKey_CT() As NumericUpDown
    Dim me_numKey_SH() As NumericUpDown
    Dim me_numKey_Order() As NumericUpDown
    Dim me_btn_kino() As Button
    Dim me_btn_Last() As Button
    Dim me_lbl_gaso() As Label
    Dim me_lbl_date() As Label
    Dim me_cmb_size() As ComboBox
    ''' <summary>
    ''' Single control references are also Nothing until set. RichTextBox and RadioButton do not
    ''' appear among the WithEvents fields above, so these fields cannot be pointed at any of those
    ''' declared controls.
    ''' </summary>
    Dim me_lbl_ordSize As RichTextBox
    Dim me_cmb_sort As ComboBox
    Dim me_chk_OnOrder As CheckBox
    Dim me_chk_OnDate As CheckBox
    Dim me_btn_Hlp As Button
    Dim me_rdo_L As RadioButton
    Dim me_rdo_M As RadioButton
    Dim me_rdo_S As RadioButton
    Dim me_btn_ordStop As Button
    Dim me_btn_ordCheck As Button
    Dim me_lbl_TtlFil As Label
    Dim me_lbl_NowPage As Label
    Dim me_lbl_TtlPage As Label
    Dim me_chk_HiQR As CheckBox
    Dim me_btn_TopPage As Button
    Dim me_btn_RetPage As Button
    Dim me_btn_NextPage As Button
    Dim me_btn_LstPage As Button
    Dim me_btn_OnOrder As Button

    ''' <summary>
    ''' Every WithEvents control field is Nothing until InitializeComponent runs, so code added to
    ''' this constructor must follow that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form は dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs if disposing the container throws, so
        ' the form's own window handle and child controls are always released.
        Try
            ' Managed components are released only when disposing is True, the explicit Dispose
            ' path. On the finalizer path (False) they may already be finalized. The Nothing check
            ' covers a form whose designer never created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call comes last so the container's components are gone before the form
            ' itself is released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
