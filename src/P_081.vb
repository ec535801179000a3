''' <summary>
''' 注文入力画面　大: the order screen with six photos a page, run by MJ_IF through IF_Frm like
''' P_082 and P_083.
''' </summary>
Public Class P_081
    Implements IF_Frm   '共通IF

    Private me_Group_box() As GroupBox
    Private me_Pct_box() As PictureBox
    Private me_date_check() As CheckBox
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

#Region "部品アイテム取得"
    ''' <summary>
    ''' Builds the per-slot arrays in slot order (GroupBox1 to GroupBox6, left to right, top row
    ''' first); index i is the same slot in every array.
    ''' </summary>
    Private Sub Arry_IN()
        'グループボックス
        Me.me_Group_box = New GroupBox() {GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox6}
        Me.me_Pct_box = New PictureBox() {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6}
        '日付
        Me.me_date_check = New CheckBox() {CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9}
        'キーイン入力
        Me.me_numKey_Y = New NumericUpDown() {NumericUpDown1, NumericUpDown5, NumericUpDown12, NumericUpDown17, NumericUpDown22, NumericUpDown27}
        Me.me_numKey_M = New NumericUpDown() {NumericUpDown2, NumericUpDown9, NumericUpDown14, NumericUpDown19, NumericUpDown24, NumericUpDown29}
        Me.me_numKey_C = New NumericUpDown() {NumericUpDown3, NumericUpDown8, NumericUpDown13, NumericUpDown18, NumericUpDown23, NumericUpDown28}
        Me.me_numKey_K = New NumericUpDown() {NumericUpDown7, NumericUpDown4, NumericUpDown11, NumericUpDown16, NumericUpDown21, NumericUpDown26}
        '注文数
        Me.me_numKey_Order = New NumericUpDown() {NumericUpDown6, NumericUpDown10, NumericUpDown15, NumericUpDown20, NumericUpDown25, NumericUpDown30}
        'ボタン
        Me.me_btn_kino = New Button() {Button1, Button4, Button6, Button8, Button10, Button12}
        Me.me_btn_Last = New Button() {Button2, Button3, Button5, Button7, Button9, Button11}
        'ラベル
        Me.me_lbl_gaso = New Label() {Label1, Label4, Label6, Label18, Label20, Label22}
        Me.me_lbl_date = New Label() {Label2, Label3, Label5, Label17, Label19, Label21}
        'コンボボックス
        Me.me_cmb_size = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6}

        '共通部品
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
#End Region

    ''' <summary>
    ''' Sets the page size to six, fills the arrays, hides the colour controls when colour change
    ''' is off, and hands the screen to MJ_IF last.
    ''' </summary>
    Private Sub P_081_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MJ_IF.Ord_frm = 6

        Call Arry_IN()

        '色補正なしの場合、補正部品を隠す
        If MJ_pram.size_info.Color_change = False Then
            For i As Integer = 0 To Me.me_numKey_Y.Length - 1
                Me.me_numKey_Y(i).Visible = False
                Me.me_numKey_M(i).Visible = False
                Me.me_numKey_C(i).Visible = False
                Me.me_numKey_K(i).Visible = False
                Me.me_btn_kino(i).Visible = False
            Next
        End If

        MJ_IF.MJ_NewLoad(Me)
    End Sub

#Region "IF_Frm"
    Public ReadOnly Property IF_order_GrpBox As GroupBox() Implements IF_Frm.IF_order_GrpBox
        Get
            Return Me.me_Group_box
        End Get
    End Property
    Public ReadOnly Property IF_order_pictbox As PictureBox() Implements IF_Frm.IF_order_pictbox
        Get
            Return Me.me_Pct_box
        End Get
    End Property
    Public ReadOnly Property IF_order_date As CheckBox() Implements IF_Frm.IF_order_date
        Get
            Return Me.me_date_check
        End Get
    End Property
    Public ReadOnly Property IF_order_Y As NumericUpDown() Implements IF_Frm.IF_order_Y
        Get
            Return Me.me_numKey_Y
        End Get
    End Property
    Public ReadOnly Property IF_order_M As NumericUpDown() Implements IF_Frm.IF_order_M
        Get
            Return Me.me_numKey_M
        End Get
    End Property
    Public ReadOnly Property IF_order_C As NumericUpDown() Implements IF_Frm.IF_order_C
        Get
            Return Me.me_numKey_C
        End Get
    End Property
    Public ReadOnly Property IF_order_K As NumericUpDown() Implements IF_Frm.IF_order_K
        Get
            Return Me.me_numKey_K
        End Get
    End Property
    ''' <summary>Not filled on this screen, as on P_082: MJ_IF skips it while it is Nothing.</summary>
    Public ReadOnly Property IF_order_CT As NumericUpDown() Implements IF_Frm.IF_order_CT
        Get
            Return Me.me_numKey_CT
        End Get
    End Property
    ''' <summary>Not filled on this screen, as on P_082: MJ_IF skips it while it is Nothing.</summary>
    Public ReadOnly Property IF_order_SH As NumericUpDown() Implements IF_Frm.IF_order_SH
        Get
            Return Me.me_numKey_SH
        End Get
    End Property
    ''' <summary>The per-slot count boxes, despite the name.</summary>
    Public ReadOnly Property IF_order_btn As NumericUpDown() Implements IF_Frm.IF_order_btn
        Get
            Return Me.me_numKey_Order
        End Get
    End Property
    Public ReadOnly Property IF_order_option As Button() Implements IF_Frm.IF_order_option
        Get
            Return Me.me_btn_kino
        End Get
    End Property
    Public ReadOnly Property IF_order_last As Button() Implements IF_Frm.IF_order_last
        Get
            Return Me.me_btn_Last
        End Get
    End Property
    Public ReadOnly Property IF_order_lbl_gaso As Label() Implements IF_Frm.IF_order_lbl_gaso
        Get
            Return Me.me_lbl_gaso
        End Get
    End Property
    Public ReadOnly Property IF_order_lbl_date As Label() Implements IF_Frm.IF_order_lbl_date
        Get
            Return Me.me_lbl_date
        End Get
    End Property
    Public ReadOnly Property IF_order_cmb_size As ComboBox() Implements IF_Frm.IF_order_cmb_size
        Get
            Return Me.me_cmb_size
        End Get
    End Property

    Public ReadOnly Property IF_txt_size As RichTextBox Implements IF_Frm.IF_txt_size
        Get
            Return Me.me_lbl_ordSize
        End Get
    End Property
    Public ReadOnly Property IF_cmb_sort As ComboBox Implements IF_Frm.IF_cmb_sort
        Get
            Return Me.me_cmb_sort
        End Get
    End Property
    Public ReadOnly Property IF_chk_cnt As CheckBox Implements IF_Frm.IF_chk_cnt
        Get
            Return Me.me_chk_OnOrder
        End Get
    End Property
    Public ReadOnly Property IF_chk_date As CheckBox Implements IF_Frm.IF_chk_date
        Get
            Return Me.me_chk_OnDate
        End Get
    End Property
    Public ReadOnly Property IF_btn_hlp As Button Implements IF_Frm.IF_btn_hlp
        Get
            Return Me.me_btn_Hlp
        End Get
    End Property
    Public ReadOnly Property IF_rdo_L As RadioButton Implements IF_Frm.IF_rdo_L
        Get
            Return Me.me_rdo_L
        End Get
    End Property
    Public ReadOnly Property IF_rdo_M As RadioButton Implements IF_Frm.IF_rdo_M
        Get
            Return Me.me_rdo_M
        End Get
    End Property
    Public ReadOnly Property IF_rdo_S As RadioButton Implements IF_Frm.IF_rdo_S
        Get
            Return Me.me_rdo_S
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_stop As Button Implements IF_Frm.IF_btn_ord_stop
        Get
            Return Me.me_btn_ordStop
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_cnt As Button Implements IF_Frm.IF_btn_ord_cnt
        Get
            Return Me.me_btn_ordCheck
        End Get
    End Property
    Public ReadOnly Property IF_lbl_pct_TTL As Label Implements IF_Frm.IF_lbl_pct_TTL
        Get
            Return Me.me_lbl_TtlFil
        End Get
    End Property
    Public ReadOnly Property IF_lbl_page_NOW As Label Implements IF_Frm.IF_lbl_page_NOW
        Get
            Return Me.me_lbl_NowPage
        End Get
    End Property
    Public ReadOnly Property IF_lbl_page_TTL As Label Implements IF_Frm.IF_lbl_page_TTL
        Get
            Return Me.me_lbl_TtlPage
        End Get
    End Property
    Public ReadOnly Property IF_chk_QR As CheckBox Implements IF_Frm.IF_chk_QR
        Get
            Return Me.me_chk_HiQR
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_TOP As Button Implements IF_Frm.IF_btn_ord_TOP
        Get
            Return Me.me_btn_TopPage
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_RTN As Button Implements IF_Frm.IF_btn_ord_RTN
        Get
            Return Me.me_btn_RetPage
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_NXT As Button Implements IF_Frm.IF_btn_ord_NXT
        Get
            Return Me.me_btn_NextPage
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_LST As Button Implements IF_Frm.IF_btn_ord_LST
        Get
            Return Me.me_btn_LstPage
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_OK As Button Implements IF_Frm.IF_btn_ord_OK
        Get
            Return Me.me_btn_OnOrder
        End Get
    End Property

    ''' <summary>The form's opacity, 0.0 to 1.0; MJ_IF fades the screen out with it.</summary>
    Public Property Frm_Opacity As Double Implements IF_Frm.Frm_Opacity
        Get
            Return Me.Opacity
        End Get
        Set(ByVal value As Double)
            Me.Opacity = value
        End Set
    End Property

    ''' <summary>Closes and disposes the screen, as P_082 does.</summary>
    Private Sub Frm_Close() Implements IF_Frm.Frm_Close
        Me.Close()
        Me.Dispose()

        Me.Finalize()
    End Sub

    ''' <summary>Keeps the screen above others while True.</summary>
    Public Property Frm_TopMost As Boolean Implements IF_Frm.Frm_TopMost
        Get
            Return Me.TopMost
        End Get
        Set(ByVal value As Boolean)
            Me.TopMost = value
        End Set
    End Property
#End Region

End Class
