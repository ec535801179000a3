' Gathers the form's designer controls into per-slot arrays and single fields, then exposes them
' through the IF_Frm properties so shared code in MJ_IF can drive the order screen without knowing
' control names. Arry_IN fills ten parallel arrays, one entry per order slot, plus the controls
' shared by all slots. P_082_Load sets MJ_IF.Ord_frm, runs Arry_IN, and hides the colour inputs
' when MJ_pram.size_info.Color_change is False. It then passes the form to MJ_IF.MJ_NewLoad.
' Arry_IN must run before MJ_NewLoad, because until then the array and control properties return
' Nothing.
Partial Public Class P_082
    Inherits System.Windows.Forms.Form
    Implements IF_Frm

#Region "注文用部品"
#End Region

#Region "注文部品"
#End Region

#Region "部品アイテム取得"
    ''' <summary>
    ''' Position in each array is the slot number, so every array must list its controls in the same
    ''' slot order, and that order does not follow the designer numbering. For example, index 5 is
    ''' GroupBox10, PictureBox10 and CheckBox9, with Y/M/C/K spinners NumericUpDown47, 49, 48 and 46
    ''' and order spinner NumericUpDown50. The same slot also has Button28 and Button27, Label30 and
    ''' Label29, and ComboBox11. Reordering one array alone moves its control into a different slot.
    ''' </summary>
    Private Sub Arry_IN()
#Region "注文用部品"
        'グループボックス
        Me.me_Group_box = New GroupBox() {GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox10, _
                                          GroupBox9, GroupBox8, GroupBox7, GroupBox6}
        'キャッチコピー
        Me.me_Pct_box = New PictureBox() {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox10, _
                                          PictureBox9, PictureBox8, PictureBox7, PictureBox6}
        '日付
        Me.me_date_check = New CheckBox() {CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, _
                                           CheckBox10, CheckBox11, CheckBox12, CheckBox13}
        'キーイン入力
        Me.me_numKey_Y = New NumericUpDown() {NumericUpDown1, NumericUpDown5, NumericUpDown12, NumericUpDown17, NumericUpDown22, NumericUpDown47, _
                                                NumericUpDown42, NumericUpDown37, NumericUpDown32, NumericUpDown27}
        ' The M, C and K arrays hold the other colour spinners for the same slots as me_numKey_Y,
        ' index for index.
        Me.me_numKey_M = New NumericUpDown() {NumericUpDown2, NumericUpDown9, NumericUpDown14, NumericUpDown19, NumericUpDown24, NumericUpDown49, _
                                                NumericUpDown44, NumericUpDown39, NumericUpDown34, NumericUpDown29}
        Me.me_numKey_C = New NumericUpDown() {NumericUpDown3, NumericUpDown8, NumericUpDown13, NumericUpDown18, NumericUpDown23, NumericUpDown48, _
                                                NumericUpDown43, NumericUpDown38, NumericUpDown33, NumericUpDown28}
        Me.me_numKey_K = New NumericUpDown() {NumericUpDown7, NumericUpDown4, NumericUpDown11, NumericUpDown16, NumericUpDown21, NumericUpDown46, _
                                                NumericUpDown41, NumericUpDown36, NumericUpDown31, NumericUpDown26}
        ' Per-slot order quantity spinners; IF_order_btn hands this array out even though its name
        ' suggests buttons.
        Me.me_numKey_Order = New NumericUpDown() {NumericUpDown6, NumericUpDown10, NumericUpDown15, NumericUpDown20, NumericUpDown25, NumericUpDown50, _
                                                NumericUpDown45, NumericUpDown40, NumericUpDown35, NumericUpDown30}

        'ボタン
        Me.me_btn_kino = New Button() {Button1, Button4, Button6, Button8, Button10, Button28, Button26, Button24, Button22, Button12}
        ' Second button per slot, kept apart from me_btn_kino; P_082_Load hides only me_btn_kino
        ' when colour change is off.
        Me.me_btn_Last = New Button() {Button2, Button3, Button5, Button7, Button9, Button27, Button25, Button23, Button21, Button11}

        'ガソリンカード名称
        Me.me_lbl_gaso = New Label() {Label1, Label4, Label6, Label18, Label20, Label30, Label28, Label26, Label24, Label22}
        ' Second label per slot, paired by index with me_lbl_gaso.
        Me.me_lbl_date = New Label() {Label2, Label3, Label5, Label17, Label19, Label29, Label27, Label25, Label23, Label21}

        'コンボボックス
        Me.me_cmb_size = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox11, ComboBox10, _
                                         ComboBox9, ComboBox8, ComboBox6}
#End Region
#Region "注文部品(共通)"
        ' From here on, each shared control is stored once rather than per slot. The field name
        ' does not always match the control type: me_lbl_ordSize holds a RichTextBox.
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

#End Region
    End Sub
#End Region

#Region "当画面は四色固定"
    ''' <summary>
    ''' The Ord_frm value is stored before anything else so that MJ_NewLoad sees it when it runs at
    ''' the end.
    ''' </summary>
    Private Sub P_082_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MJ_IF.Ord_frm = 10

        ''部品アイテム取得
        Call Arry_IN()

        ' When colour change is off, each slot's Y/M/C/K spinners and me_btn_kino button are
        ' hidden. Order spinners, labels, size combos and pictures stay visible.
        If MJ_pram.size_info.Color_change = False Then
            ' The bound comes from me_numKey_Y alone, so all five arrays indexed here must keep
            ' the same length (ten) or the loop overruns one of them.
            For i As Integer = 0 To Me.me_numKey_Y.Length - 1
                Me.me_numKey_Y(i).Visible = False
                Me.me_numKey_M(i).Visible = False
                Me.me_numKey_C(i).Visible = False
                Me.me_numKey_K(i).Visible = False
                Me.me_btn_kino(i).Visible = False
            Next
        End If

        ' This is the final step, after the arrays are filled and visibility is set, so shared
        ' loading sees the controls in their final state.
        MJ_IF.MJ_NewLoad(Me)
    End Sub
    ''' <summary>
    ''' Each property below returns the array or control that Arry_IN stored, so callers get the
    ''' very control instances on this form.
    ''' </summary>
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
    Public ReadOnly Property IF_order_CT As NumericUpDown() Implements IF_Frm.IF_order_CT
        Get
            Return Me.me_numKey_CT
        End Get
    End Property
    Public ReadOnly Property IF_order_SH As NumericUpDown() Implements IF_Frm.IF_order_SH
        Get
            Return Me.me_numKey_SH
        End Get
    End Property
    ''' <summary>
    ''' Returns the order-quantity spinners (me_numKey_Order), not buttons, despite the property
    ''' name.
    ''' </summary>
    Public ReadOnly Property IF_order_btn As NumericUpDown() Implements IF_Frm.IF_order_btn
        Get
            Return Me.me_numKey_Order
        End Get
    End Property

    ''' <summary>
    ''' Returns me_btn_kino, the per-slot buttons that P_082_Load hides together with the colour
    ''' spinners.
    ''' </summary>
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

    '注文分
    Public ReadOnly Property IF_txt_size As RichTextBox Implements IF_Frm.IF_txt_size
        Get
            Return Me.me_lbl_ordSize
        End Get
    End Property

    ''' <summary>
    ''' The rest expose the single shared controls stored in the second half of Arry_IN. Some names
    ''' differ from the stored fields; for example, IF_txt_size returns RichTextBox1.
    ''' </summary>
    Public ReadOnly Property IF_cmb_sort As ComboBox Implements IF_Frm.IF_cmb_sort
        Get
            Return Me.me_cmb_sort
        End Get
    End Property

    ''' <summary>
    ''' IF_chk_cnt maps to me_chk_OnOrder (CheckBox1), and IF_chk_date maps to me_chk_OnDate
    ''' (CheckBox2).
    ''' </summary>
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

    ''' <summary>
    ''' IF_btn_ord_cnt maps to me_btn_ordCheck (Button20), not the order-confirm button; that one is
    ''' IF_btn_ord_OK.
    ''' </summary>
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

    ''' <summary>
    ''' The four paging buttons map as follows: TOP is Button16, RTN is Button14, NXT is Button13
    ''' and LST is Button15. Their use is decided by whoever reads these properties.
    ''' </summary>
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

    ''' <summary>
    ''' Reads and writes the form's own Opacity directly, with no range check here.
    ''' </summary>
    Public Property Frm_Opacity As Double Implements IF_Frm.Frm_Opacity
        Get
            Return Me.Opacity
        End Get
        Set(value As Double)
            Me.Opacity = value
        End Set
    End Property

    ''' <summary>
    ''' Closes the form and then disposes it, so the instance cannot be shown again after this call.
    ''' </summary>
    Private Sub Frm_Close() Implements IF_Frm.Frm_Close
        Me.Close()
        Me.Dispose()

        Me.Finalize()
    End Sub

    ''' <summary>
    ''' Reads and writes the form's TopMost directly, letting shared code raise this form above
    ''' others.
    ''' </summary>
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
