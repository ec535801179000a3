' Binds the form's designer controls into ten-slot parallel arrays and single-control fields, then
' exposes them through the IF_Frm interface so shared code can drive the form. On load the form
' writes 10 to MJ_IF.Ord_frm, builds the arrays with Arry_IN, hides the four color spinners when
' MJ_pram.size_info.Color_change is False, and then passes itself to MJ_IF.MJ_NewLoad. The
' interface getters return the stored arrays and controls as they are, so callers reach the live
' controls. Arry_IN has to run before anything reads those properties.
Option Explicit On
Option Strict On

Partial Public Class p_084
    Inherits System.Windows.Forms.Form
    Implements IF_Frm

    ''' <summary>
    ''' Fills every control array and field in a fixed slot order, so index ii in one array and
    ''' index ii in another point to the same slot on the form. In each array the first five entries
    ''' follow their designer numbers upward, and the last five run backward (10, 9, 8, 7, 6). A
    ''' control added to one array needs a matching entry at the same position in all the others.
    ''' </summary>
    Private Sub Arry_IN()

        ' Slot order for the group boxes is 1–5 and then 10 down to 6. Most of the arrays below
        ' use this same ordering.
        Me.me_Group_box = New GroupBox() {Me.GroupBox1, Me.GroupBox2, Me.GroupBox3, Me.GroupBox4, Me.GroupBox5, _
                                          Me.GroupBox10, Me.GroupBox9, Me.GroupBox8, Me.GroupBox7, Me.GroupBox6}

        ' Each picture box sits at the same index as the group box for its slot.
        Me.me_Pct_box = New PictureBox() {Me.PictureBox1, Me.PictureBox2, Me.PictureBox3, Me.PictureBox4, Me.PictureBox5, _
                                          Me.PictureBox10, Me.PictureBox9, Me.PictureBox8, Me.PictureBox7, Me.PictureBox6}

        ' The first four entries are CheckBox4, 1, 2, 3 rather than 1–4, so slot 0 uses CheckBox4.
        ' Keep this order when editing, because callers index by slot.
        Me.me_date_check = New CheckBox() {Me.CheckBox4, Me.CheckBox1, Me.CheckBox2, Me.CheckBox3, Me.CheckBox5, _
                                           Me.CheckBox10, Me.CheckBox9, Me.CheckBox8, Me.CheckBox7, Me.CheckBox6}


        ' The Y, M, C and K spinner arrays each hold ten entries in slot order. The Load handler
        ' walks all four with the index range of this Y array, so they must stay the same length.
        Me.me_numKey_Y = New NumericUpDown() {Me.NumericUpDown1, Me.NumericUpDown5, Me.NumericUpDown12, Me.NumericUpDown17, Me.NumericUpDown22, _
                                              Me.NumericUpDown47, Me.NumericUpDown42, Me.NumericUpDown37, Me.NumericUpDown32, Me.NumericUpDown27}

        Me.me_numKey_M = New NumericUpDown() {Me.NumericUpDown2, Me.NumericUpDown9, Me.NumericUpDown14, Me.NumericUpDown19, Me.NumericUpDown24, _
                                              Me.NumericUpDown49, Me.NumericUpDown44, Me.NumericUpDown39, Me.NumericUpDown34, Me.NumericUpDown29}

        Me.me_numKey_C = New NumericUpDown() {Me.NumericUpDown3, Me.NumericUpDown8, Me.NumericUpDown13, Me.NumericUpDown18, Me.NumericUpDown23, _
                                              Me.NumericUpDown48, Me.NumericUpDown43, Me.NumericUpDown38, Me.NumericUpDown33, Me.NumericUpDown28}

        Me.me_numKey_K = New NumericUpDown() {Me.NumericUpDown7, Me.NumericUpDown4, Me.NumericUpDown11, Me.NumericUpDown16, Me.NumericUpDown21, _
                                              Me.NumericUpDown46, Me.NumericUpDown41, Me.NumericUpDown36, Me.NumericUpDown31, Me.NumericUpDown26}


        ' These are the per-slot order-count spinners, which IF_order_btn exposes.
        Me.me_numKey_Order = New NumericUpDown() {Me.NumericUpDown6, Me.NumericUpDown10, Me.NumericUpDown15, Me.NumericUpDown20, Me.NumericUpDown25, _
                                                  Me.NumericUpDown50, Me.NumericUpDown45, Me.NumericUpDown40, Me.NumericUpDown35, Me.NumericUpDown30}

        ' The designer numbers of the slot buttons are interleaved: me_btn_kino uses the
        ' even-numbered buttons plus Button1, and me_btn_Last uses the odd-numbered ones.
        Me.me_btn_kino = New Button() {Me.Button1, Me.Button4, Me.Button6, Me.Button8, Me.Button10, Me.Button20, Me.Button18, Me.Button16, Me.Button14, Me.Button12}

        Me.me_btn_Last = New Button() {Me.Button2, Me.Button3, Me.Button5, Me.Button7, Me.Button9, Me.Button19, Me.Button17, Me.Button15, Me.Button13, Me.Button11}

        ' The labels are interleaved the same way as the buttons. The date array includes the
        ' underscore-prefixed _Label17 and _Label15, which are separate designer fields from
        ' Label17 and Label15.
        Me.me_lbl_gaso = New Label() {Me.Label1, Me.Label4, Me.Label6, Me.Label8, Me.Label10, Me.Label20, Me.Label18, Me.Label16, Me.Label14, Me.Label12}
        Me.me_lbl_date = New Label() {Me.Label2, Me.Label3, Me.Label5, Me.Label7, Me.Label9, Me.Label19, Me._Label17, Me._Label15, Me.Label13, Me.Label11}

        ' One size combo box per slot, in the same 1–5 then 10–6 order.
        Me.me_cmb_size = New ComboBox() {Me.ComboBox1, Me.ComboBox2, Me.ComboBox3, Me.ComboBox4, Me.ComboBox5, Me.ComboBox10, Me.ComboBox9, Me.ComboBox8, Me.ComboBox7, Me.ComboBox6}

        ' From here on, each field aliases a single control rather than building an array, so both
        ' names refer to one object.
        Me.me_lbl_ordSize = Me.RichTextBox1
        Me.me_cmb_sort = Me.ComboBox7

        Me.me_chk_OnOrder = Me.CheckBox12
        Me.me_chk_OnDate = Me.CheckBox11

        ' The L, M and S radio buttons are exposed one by one. Any check exclusivity between them
        ' comes from their container, not from this code.
        Me.me_btn_Hlp = Me.Button28
        Me.me_rdo_L = Me.RadioButton1
        Me.me_rdo_M = Me.RadioButton2
        Me.me_rdo_S = Me.RadioButton3

        ' Button22 and Button21 are exposed through IF_btn_ord_stop and IF_btn_ord_cnt.
        Me.me_btn_ordStop = Me.Button22
        Me.me_btn_ordCheck = Me.Button21

        ' These three labels are exposed as IF_lbl_pct_TTL, IF_lbl_page_NOW and IF_lbl_page_TTL.
        Me.me_lbl_TtlFil = Me.Label27
        Me.me_lbl_NowPage = Me.Label22
        Me.me_lbl_TtlPage = Me.Label21

        ' CheckBox13 is exposed as IF_chk_QR.
        Me.me_chk_HiQR = Me.CheckBox13

        ' The page navigation buttons map to the interface as follows: Button24 to TOP, Button26
        ' to RTN, Button27 to NXT, Button25 to LST.
        Me.me_btn_TopPage = Me.Button24
        Me.me_btn_RetPage = Me.Button26

        Me.me_btn_NextPage = Me.Button27
        Me.me_btn_LstPage = Me.Button25

        ' Button23 is exposed as IF_btn_ord_OK.
        Me.me_btn_OnOrder = Me.Button23

    End Sub

    ''' <summary>
    ''' The order of steps matters here: set the form number, build the arrays, optionally hide the
    ''' color spinners, and only then hand the form to MJ_NewLoad, which then receives a form whose
    ''' arrays are already populated.
    ''' </summary>
    Private Sub P_084_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Writes 10 to the shared MJ_IF.Ord_frm before any other setup on this form.
        MJ_IF.Ord_frm = 10

        ' Must come before the loop below and before MJ_NewLoad. The loop indexes these arrays,
        ' and the IF_ properties simply return whatever the fields hold.
        Arry_IN()

        ' When color change is off, all four Y/M/C/K spinners in every slot are hidden. When it is
        ' on, their designer visibility is left unchanged.
        If MJ_pram.size_info.Color_change = False Then

            ' With ten entries in me_numKey_Y, ii runs from 0 to 9. The M, C and K arrays are
            ' indexed with the same ii, so each needs at least as many entries as Y.
            For ii As Integer = 0 To Me.me_numKey_Y.Length - 1

                Me.me_numKey_Y(ii).Visible = False
                Me.me_numKey_M(ii).Visible = False
                Me.me_numKey_C(ii).Visible = False
                Me.me_numKey_K(ii).Visible = False

            Next

        End If

        ' Runs last, so the form is already set up when it is passed on.
        MJ_IF.MJ_NewLoad(Me)
    End Sub

#Region "インターフェイス"

    ''' <summary>
    ''' Each getter returns the field's current reference without copying it, so a caller that
    ''' writes to an element changes the form's own array.
    ''' </summary>
    Public ReadOnly Property IF_order_GrpBox() As System.Windows.Forms.GroupBox() Implements IF_Frm.IF_order_GrpBox
        Get
            Return Me.me_Group_box
        End Get
    End Property
    Public ReadOnly Property IF_order_pictbox() As System.Windows.Forms.PictureBox() Implements IF_Frm.IF_order_pictbox
        Get
            Return Me.me_Pct_box
        End Get
    End Property
    Public ReadOnly Property IF_order_date() As System.Windows.Forms.CheckBox() Implements IF_Frm.IF_order_date
        Get
            Return Me.me_date_check
        End Get
    End Property
    Public ReadOnly Property IF_order_Y() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_Y
        Get
            Return Me.me_numKey_Y
        End Get
    End Property
    Public ReadOnly Property IF_order_M() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_M
        Get
            Return Me.me_numKey_M
        End Get
    End Property
    Public ReadOnly Property IF_order_C() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_C
        Get
            Return Me.me_numKey_C
        End Get
    End Property
    Public ReadOnly Property IF_order_K() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_K
        Get
            Return Me.me_numKey_K
        End Get
    End Property
    Public ReadOnly Property IF_order_CT() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_CT
        Get
            Return Me.me_numKey_CT
        End Get
    End Property
    Public ReadOnly Property IF_order_SH() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_SH
        Get
            Return Me.me_numKey_SH
        End Get
    End Property
    ''' <summary>
    ''' Despite the name, this property returns the order-count spinner array, not buttons.
    ''' </summary>
    Public ReadOnly Property IF_order_btn() As System.Windows.Forms.NumericUpDown() Implements IF_Frm.IF_order_btn
        Get
            Return Me.me_numKey_Order
        End Get
    End Property
    ''' <summary>
    ''' Returns the me_btn_kino buttons, which sit at the same slot indices as the other arrays.
    ''' </summary>
    Public ReadOnly Property IF_order_option() As System.Windows.Forms.Button() Implements IF_Frm.IF_order_option
        Get
            Return Me.me_btn_kino
        End Get
    End Property
    Public ReadOnly Property IF_order_last() As System.Windows.Forms.Button() Implements IF_Frm.IF_order_last
        Get
            Return Me.me_btn_Last
        End Get
    End Property
    Public ReadOnly Property IF_order_lbl_gaso() As System.Windows.Forms.Label() Implements IF_Frm.IF_order_lbl_gaso
        Get
            Return Me.me_lbl_gaso
        End Get
    End Property
    Public ReadOnly Property IF_order_lbl_date() As System.Windows.Forms.Label() Implements IF_Frm.IF_order_lbl_date
        Get
            Return Me.me_lbl_date
        End Get
    End Property
    Public ReadOnly Property IF_order_cmb_size() As System.Windows.Forms.ComboBox() Implements IF_Frm.IF_order_cmb_size
        Get
            Return Me.me_cmb_size
        End Get
    End Property
    ''' <summary>
    ''' Returns the RichTextBox bound to me_lbl_ordSize, even though that field's name suggests a
    ''' label.
    ''' </summary>
    Public ReadOnly Property IF_txt_size() As System.Windows.Forms.RichTextBox Implements IF_Frm.IF_txt_size
        Get
            Return Me.me_lbl_ordSize
        End Get
    End Property
    Public ReadOnly Property IF_cmb_sort() As System.Windows.Forms.ComboBox Implements IF_Frm.IF_cmb_sort
        Get
            Return Me.me_cmb_sort
        End Get
    End Property
    ''' <summary>
    ''' Maps the count checkbox to CheckBox12 and the date checkbox (next property) to CheckBox11.
    ''' </summary>
    Public ReadOnly Property IF_chk_cnt() As System.Windows.Forms.CheckBox Implements IF_Frm.IF_chk_cnt
        Get
            Return Me.me_chk_OnOrder
        End Get
    End Property
    Public ReadOnly Property IF_chk_date() As System.Windows.Forms.CheckBox Implements IF_Frm.IF_chk_date
        Get
            Return Me.me_chk_OnDate
        End Get
    End Property
    Public ReadOnly Property IF_btn_hlp() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_hlp
        Get
            Return Me.me_btn_Hlp
        End Get
    End Property
    Public ReadOnly Property IF_rdo_L() As System.Windows.Forms.RadioButton Implements IF_Frm.IF_rdo_L
        Get
            Return Me.me_rdo_L
        End Get
    End Property
    Public ReadOnly Property IF_rdo_M() As System.Windows.Forms.RadioButton Implements IF_Frm.IF_rdo_M
        Get
            Return Me.me_rdo_M
        End Get
    End Property
    Public ReadOnly Property IF_rdo_S() As System.Windows.Forms.RadioButton Implements IF_Frm.IF_rdo_S
        Get
            Return Me.me_rdo_S
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_stop() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_stop
        Get
            Return Me.me_btn_ordStop
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_cnt() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_cnt
        Get
            Return Me.me_btn_ordCheck
        End Get
    End Property
    Public ReadOnly Property IF_lbl_pct_TTL() As System.Windows.Forms.Label Implements IF_Frm.IF_lbl_pct_TTL
        Get
            Return Me.me_lbl_TtlFil
        End Get
    End Property
    Public ReadOnly Property IF_lbl_page_NOW() As System.Windows.Forms.Label Implements IF_Frm.IF_lbl_page_NOW
        Get
            Return Me.me_lbl_NowPage
        End Get
    End Property
    Public ReadOnly Property IF_lbl_page_TTL() As System.Windows.Forms.Label Implements IF_Frm.IF_lbl_page_TTL
        Get
            Return Me.me_lbl_TtlPage
        End Get
    End Property
    Public ReadOnly Property IF_chk_QR() As System.Windows.Forms.CheckBox Implements IF_Frm.IF_chk_QR
        Get
            Return Me.me_chk_HiQR
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_TOP() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_TOP
        Get
            Return Me.me_btn_TopPage
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_RTN() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_RTN
        Get
            Return Me.me_btn_RetPage
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_NXT() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_NXT
        Get
            Return Me.me_btn_NextPage
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_LST() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_LST
        Get
            Return Me.me_btn_LstPage
        End Get
    End Property
    Public ReadOnly Property IF_btn_ord_OK() As System.Windows.Forms.Button Implements IF_Frm.IF_btn_ord_OK
        Get
            Return Me.me_btn_OnOrder
        End Get
    End Property
    ''' <summary>
    ''' Passes straight through to Form.Opacity, which WinForms keeps between 0.0 (transparent) and
    ''' 1.0 (opaque).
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
    ''' Private, yet still callable through an IF_Frm reference because it implements the interface
    ''' member.
    ''' </summary>
    Private Sub Frm_Close() Implements IF_Frm.Frm_Close
        ' Close is called first, so the form's normal closing events run before the object is
        ' disposed.
        Me.Close()
        Me.Dispose()
        Me.Finalize()
    End Sub
    ''' <summary>
    ''' Passes straight through to Form.TopMost. True keeps the form above windows that are not
    ''' topmost.
    ''' </summary>
    Public Property Frm_TopMost() As Boolean Implements IF_Frm.Frm_TopMost
        Get
            Return Me.TopMost
        End Get
        Set(ByVal value As Boolean)
            Me.TopMost = value
        End Set
    End Property

#End Region

End Class
