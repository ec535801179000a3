' An order-entry form with 18 parallel slots. Each slot is made of a group box, a picture box, a
' date check box, two NumericUpDowns, two buttons and a size combo box, and the form also has
' single controls for paging, sorting, size and ordering. On load it sets MJ_IF.Ord_frm, gathers
' its designer controls into slot arrays and single-control fields, and may hide two controls in
' every slot. It then passes itself to MJ_IF.MJ_NewLoad. Other code reaches the controls only
' through the IF_Frm properties, which return these fields as they stand, so they must be filled
' before MJ_NewLoad runs.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Partial Public Class P_083
    Inherits System.Windows.Forms.Form
    Implements IF_Frm

#Region "手入力"
#End Region

#Region "内部変数"
#End Region

#Region "Form起動時にアレイを収納させる"
#End Region

#Region "Form初期処理"
    ''' <summary>
    ''' Builds the parallel slot arrays, so index i in every array belongs to the same slot. The
    ''' designer numbering is not sequential, so each list fixes its own order. Indexes 0 to 5 take
    ''' controls 1, 6, 9, 12, 15 and 18, indexes 6 to 11 take 2, 5, 8, 11, 14 and 17, and indexes 12
    ''' to 17 take 3, 4, 7, 10, 13 and 16. For example, index 7 is GroupBox5, PictureBox5,
    ''' CheckBox11, NumericUpDown9, NumericUpDown10, Button9, Button10 and ComboBox5. Reordering one
    ''' list without the others would split a slot.
    ''' </summary>
    Private Sub Arry_IN()
        Me.me_Group_box = New GroupBox() _
                                                 {GroupBox1, GroupBox6, GroupBox9, _
                                                  GroupBox12, GroupBox15, GroupBox18, _
                                                  GroupBox2, GroupBox5, GroupBox8, _
                                                  GroupBox11, GroupBox14, GroupBox17, _
                                                  GroupBox3, GroupBox4, GroupBox7, _
                                                  GroupBox10, GroupBox13, GroupBox16}
        Me.me_Pct_box = New PictureBox() _
                        {PictureBox1, PictureBox6, PictureBox9, _
                         PictureBox12, PictureBox15, PictureBox18, _
                         PictureBox2, PictureBox5, PictureBox8, _
                         PictureBox11, PictureBox14, PictureBox17, _
                         PictureBox3, PictureBox4, PictureBox7, _
                         PictureBox10, PictureBox13, PictureBox16}
        ' Unlike the other slot lists, the date check boxes run in plain sequence from CheckBox4
        ' to CheckBox21. CheckBox1 to CheckBox3 are kept out because they serve as the single
        ' controls below.
        Me.me_date_check = New CheckBox() _
                        {CheckBox4, CheckBox5, CheckBox6, _
                         CheckBox7, CheckBox8, CheckBox9, _
                         CheckBox10, CheckBox11, CheckBox12, _
                         CheckBox13, CheckBox14, CheckBox15, _
                         CheckBox16, CheckBox17, CheckBox18, _
                         CheckBox19, CheckBox20, CheckBox21}

        ' The NumericUpDowns split by parity. The odd-numbered ones go here and the even-numbered
        ' ones go into me_numKey_Order, so each slot's pair is two consecutive numbers, such as 9
        ' and 10 at index 7.
        Me.me_numKey_K = New NumericUpDown() _
                       {NumericUpDown7, NumericUpDown11, NumericUpDown17, _
                        NumericUpDown23, NumericUpDown29, NumericUpDown35, _
                        NumericUpDown1, NumericUpDown9, NumericUpDown15, _
                        NumericUpDown21, NumericUpDown27, NumericUpDown33, _
                        NumericUpDown3, NumericUpDown5, NumericUpDown13, _
                        NumericUpDown19, NumericUpDown25, NumericUpDown31}
        Me.me_numKey_Order = New NumericUpDown() _
                         {NumericUpDown6, NumericUpDown12, NumericUpDown18, _
                          NumericUpDown24, NumericUpDown30, NumericUpDown36, _
                          NumericUpDown2, NumericUpDown10, NumericUpDown16, _
                          NumericUpDown22, NumericUpDown28, NumericUpDown34, _
                          NumericUpDown4, NumericUpDown8, NumericUpDown14, _
                          NumericUpDown20, NumericUpDown26, NumericUpDown32}
        ' The slot buttons also come in consecutive pairs. This array takes one button of each
        ' pair and me_btn_kino takes the other, for example Button9 and Button10 at index 7.
        ' Buttons 13 to 20 are left out because they are assigned singly below.
        Me.me_btn_Last = New Button() _
                         {Button2, Button11, Button25, _
                          Button31, Button37, Button43, _
                          Button3, Button9, Button23, _
                          Button29, Button35, Button41, _
                          Button5, Button7, Button21, _
                          Button27, Button33, Button39}
        Me.me_btn_kino = New Button() _
                         {Button1, Button12, Button26, _
                          Button32, Button38, Button44, _
                          Button4, Button10, Button24, _
                          Button30, Button36, Button42, _
                          Button6, Button8, Button22, _
                          Button28, Button34, Button40}
        ' ComboBox7 is skipped here because it is the sort combo assigned below.
        Me.me_cmb_size = New ComboBox() _
                         {ComboBox1, ComboBox6, ComboBox10, _
                          ComboBox13, ComboBox16, ComboBox19, _
                          ComboBox2, ComboBox5, ComboBox9, _
                          ComboBox12, ComboBox15, ComboBox18, _
                          ComboBox3, ComboBox4, ComboBox8, _
                          ComboBox11, ComboBox14, ComboBox17}

        ' The single controls are exposed one-to-one through the IF_ properties further down.
        Me.me_lbl_ordSize = RichTextBox1
        Me.me_cmb_sort = ComboBox7
        Me.me_chk_OnOrder = CheckBox1
        Me.me_chk_OnDate = CheckBox2
        Me.me_btn_Hlp = Button19
        Me.me_rdo_L = RadioButton1
        Me.me_rdo_M = RadioButton2
        Me.me_rdo_S = RadioButton3
        Me.me_btn_ordStop = Button18
        Me.me_btn_ordCheck = Button20

        Me.me_lbl_TtlFil = Label9
        Me.me_lbl_NowPage = Label14
        Me.me_lbl_TtlPage = Label13
        Me.me_chk_HiQR = CheckBox3
        Me.me_btn_TopPage = Button16
        Me.me_btn_RetPage = Button14
        Me.me_btn_NextPage = Button13
        Me.me_btn_LstPage = Button15
        Me.me_btn_OnOrder = Button17
    End Sub

    ''' <summary>
    ''' The order of steps matters. Arry_IN must fill the fields before MJ_NewLoad receives the
    ''' form, because the IF_Frm properties only return whatever these fields hold at that moment.
    ''' </summary>
    Private Sub P_082_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The value 18 equals the length of every slot array built in Arry_IN.
        MJ_IF.Ord_frm = 18
        Arry_IN() '手入力アレイ収納

        ' When Color_change is False, the NumericUpDown and button of me_btn_kino in each slot are
        ' hidden. They are only hidden, never removed, so the arrays returned by IF_order_K and
        ' IF_order_option still hold all 18 entries.
        If MJ_pram.size_info.Color_change = False Then
            ' The loop bound comes from me_numKey_K but also indexes me_btn_kino, so both arrays
            ' must stay the same length.
            For i As Integer = 0 To Me.me_numKey_K.Length - 1
                Me.me_numKey_K(i).Visible = False
                Me.me_btn_kino(i).Visible = False
            Next
        End If

        ' Hands the prepared form to shared code, which works with its controls through the IF_Frm
        ' members.
        MJ_IF.MJ_NewLoad(Me)
    End Sub
#End Region


#Region "グループボックス"
    ''' <summary>
    ''' Each array property returns the field itself rather than a copy. A caller that changes an
    ''' element of the returned array changes what every later caller sees.
    ''' </summary>
    Public ReadOnly Property IF_order_GrpBox() As System.Windows.Forms.GroupBox() Implements IF_Frm.IF_order_GrpBox
        Get
            Return Me.me_Group_box
        End Get
    End Property
#End Region

#Region "ピクチャーボックス"
    Public ReadOnly Property IF_order_pictbox() As System.Windows.Forms.PictureBox() Implements IF_Frm.IF_order_pictbox
        Get
            Return Me.me_Pct_box
        End Get
    End Property
#End Region

#Region "デートチェックボックス"
    Public ReadOnly Property IF_order_date() As System.Windows.Forms.CheckBox() Implements IF_Frm.IF_order_date
        Get
            Return Me.me_date_check
        End Get
    End Property
#End Region

#Region "年入力・月入力・コース入力・数量入力"
    ''' <summary>
    ''' Like IF_order_M, IF_order_C, IF_order_CT and IF_order_SH, this returns a field that Arry_IN
    ''' does not set. The caller gets whatever that field holds.
    ''' </summary>
    Public ReadOnly Property IF_order_Y() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_Y
        Get
            Return Me.me_numKey_Y
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_M() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_M
        Get
            Return Me.me_numKey_M
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_C() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_C
        Get
            Return Me.me_numKey_C
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_K() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_K
        Get
            ' Returns the same array whose elements the Load handler may have hidden.
            Return Me.me_numKey_K
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_CT() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_CT
        Get
            Return Me.me_numKey_CT
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_SH() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_SH
        Get
            Return Me.me_numKey_SH
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_btn() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_btn
        Get
            ' Despite the name, this returns the NumericUpDown array me_numKey_Order, which holds
            ' the even-numbered partner of each slot's NumericUpDown pair.
            Return Me.me_numKey_Order
        End Get
    End Property
#End Region

#Region "機能キー"
    ''' <summary>
    ''' Returns me_btn_kino, the slot buttons that are hidden together with the slot NumericUpDowns
    ''' when Color_change is False.
    ''' </summary>
    Public ReadOnly Property IF_order_option() As System.Windows.Forms.Button() Implements IF_Frm.IF_order_option
        Get
            Return Me.me_btn_kino
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_last() As System.Windows.Forms.Button() Implements IF_Frm.IF_order_last
        Get
            Return Me.me_btn_Last
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_lbl_gaso() As System.Windows.Forms.Label() Implements IF_Frm.IF_order_lbl_gaso
        Get
            Return Me.me_lbl_gaso
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_lbl_date() As System.Windows.Forms.Label() Implements IF_Frm.IF_order_lbl_date
        Get
            Return Me.me_lbl_date
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_order_cmb_size() As System.Windows.Forms.ComboBox() Implements IF_Frm.IF_order_cmb_size
        Get
            Return Me.me_cmb_size
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_txt_size() As System.Windows.Forms.RichTextBox Implements IF_Frm.IF_txt_size
        Get
            Return Me.me_lbl_ordSize
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_cmb_sort() As System.Windows.Forms.ComboBox Implements IF_Frm.IF_cmb_sort
        Get
            Return Me.me_cmb_sort
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_chk_cnt() As System.Windows.Forms.CheckBox Implements IF_Frm.IF_chk_cnt
        Get
            ' Returns CheckBox1 under the interface name IF_chk_cnt. The interface names and the
            ' field names differ, so match them through this mapping and not by name.
            Return Me.me_chk_OnOrder
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_chk_date() As System.Windows.Forms.CheckBox Implements IF_Frm.IF_chk_date
        Get
            Return Me.me_chk_OnDate
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_btn_hlp() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_hlp
        Get
            Return Me.me_btn_Hlp
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_rdo_L() As System.Windows.Forms.RadioButton Implements IF_Frm.IF_rdo_L
        Get
            Return Me.me_rdo_L
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_rdo_M() As System.Windows.Forms.RadioButton Implements IF_Frm.IF_rdo_M
        Get
            Return Me.me_rdo_M
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_rdo_S() As System.Windows.Forms.RadioButton Implements IF_Frm.IF_rdo_S
        Get
            Return Me.me_rdo_S
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_btn_ord_stop() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_stop
        Get
            Return Me.me_btn_ordStop
        End Get
    End Property
    '-------------------------------------------------
    Public ReadOnly Property IF_btn_ord_cnt() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_cnt
        Get
            ' Returns Button20, which is stored as me_btn_ordCheck.
            Return Me.me_btn_ordCheck
        End Get
    End Property

    '-----------------------------------------------------------------
    Public ReadOnly Property IF_lbl_pct_TTL() As System.Windows.Forms.Label Implements IF_Frm.IF_lbl_pct_TTL
        Get
            ' Returns Label9, which is stored as me_lbl_TtlFil.
            Return Me.me_lbl_TtlFil
        End Get
    End Property
    '-----------------------------------------------------------------
    Public ReadOnly Property IF_lbl_page_NOW() As System.Windows.Forms.Label Implements IF_Frm.IF_lbl_page_NOW
        Get
            Return Me.me_lbl_NowPage
        End Get
    End Property
    '-----------------------------------------------------------------
    Public ReadOnly Property IF_lbl_page_TTL() As System.Windows.Forms.Label Implements IF_Frm.IF_lbl_page_TTL
        Get
            Return Me.me_lbl_TtlPage
        End Get
    End Property
    '-----------------------------------------------------------------
    Public ReadOnly Property IF_chk_QR() As System.Windows.Forms.CheckBox Implements IF_Frm.IF_chk_QR
        Get
            ' Returns CheckBox3. CheckBox1 to CheckBox3 serve as single controls and are kept out
            ' of the date slot array.
            Return Me.me_chk_HiQR
        End Get
    End Property
    '-----------------------------------------------------------------
    Public ReadOnly Property IF_btn_ord_TOP() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_TOP
        Get
            ' These four properties expose the paging buttons Button16, Button14, Button13 and
            ' Button15, in that order.
            Return Me.me_btn_TopPage
        End Get
    End Property
    '-----------------------------------------------------------------
    Public ReadOnly Property IF_btn_ord_RTN() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_RTN
        Get
            Return Me.me_btn_RetPage
        End Get
    End Property
    '-----------------------------------------------------------------
    Public ReadOnly Property IF_btn_ord_NXT() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_NXT
        Get
            Return Me.me_btn_NextPage
        End Get
    End Property
    '-----------------------------------------------------------------
    Public ReadOnly Property IF_btn_ord_LST() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_LST
        Get
            Return Me.me_btn_LstPage
        End Get
    End Property
    '-----------------------------------------------------------------
    Public ReadOnly Property IF_btn_ord_OK() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_OK
        Get
            ' Returns Button17, the last of the single buttons assigned in Arry_IN.
            Return Me.me_btn_OnOrder
        End Get
    End Property
#End Region

#Region "Frmプロパティ"
    ''' <summary>
    ''' Opacity is read and written straight through, so callers holding only the IF_Frm interface
    ''' can fade the form.
    ''' </summary>
    Public Property Frm_Opacity() As Double Implements IF_Frm.Frm_Opacity
        Get
            Return Me.Opacity
        End Get
        Set(ByVal value As Double)
            Me.Opacity = value
        End Set
    End Property

    ''' <summary>
    ''' The method is Private, so other code can only call it through the IF_Frm interface. It
    ''' closes and disposes the form, then reports the form's Name to Form_Closed as the final step.
    ''' </summary>
    Private Sub Frm_Close() Implements IF_Frm.Frm_Close
        Me.Close()               'メニューを閉じる
        Me.Dispose()
        Me.Finalize()
        Form_Closed(Me.Name)
    End Sub

    ''' <summary>
    ''' Called with the closed screen's Name once it has closed itself; MJ_IF has already moved on, so
    ''' nothing is left to do here.
    ''' </summary>
    Private Sub Form_Closed(ByVal name As String)
    End Sub


    ''' <summary>
    ''' Passes TopMost through to the base Form, so callers holding only IF_Frm can raise the form
    ''' above others or release it.
    ''' </summary>
    Public Property Frm_TopMost() As Boolean Implements IF_Frm.Frm_TopMost
        Get
            Return MyBase.TopMost
        End Get
        Set(ByVal value As Boolean)
            MyBase.TopMost = value
        End Set
    End Property

#End Region

End Class
