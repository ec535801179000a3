''' <summary>
''' Lets other code drive a form without knowing its class: implementers expose window state (the
''' topmost flag and opacity as a Double), a close method, and the form's own controls as read-only
''' properties. The properties return control instances rather than values, so callers read and
''' change text, checks, selections and numbers directly on the form's controls. Many members return
''' arrays of controls, letting callers reach a repeated group of controls by index; the interface
''' sets no length or ordering for these arrays, which is left to each implementer.
''' </summary>
Public Interface IF_Frm
    Property Frm_TopMost As Boolean       'フォーム最前面プロパティ
    Property Frm_Opacity As Double '透明度
    Sub Frm_Close()

    ReadOnly Property IF_txt_size As RichTextBox
    ReadOnly Property IF_cmb_sort As ComboBox
    ReadOnly Property IF_chk_cnt() As CheckBox
    ReadOnly Property IF_chk_date As CheckBox
    ReadOnly Property IF_btn_hlp As Button
    ReadOnly Property IF_rdo_L() As RadioButton
    ReadOnly Property IF_rdo_M() As RadioButton
    ReadOnly Property IF_rdo_S() As RadioButton

    ReadOnly Property IF_btn_ord_stop As Button
    ReadOnly Property IF_btn_ord_cnt As Button
    ReadOnly Property IF_btn_ord_OK As Button
    ReadOnly Property IF_btn_ord_LST As Button
    ReadOnly Property IF_btn_ord_TOP As Button
    ReadOnly Property IF_btn_ord_NXT As Button
    ReadOnly Property IF_btn_ord_RTN As Button

    ReadOnly Property IF_lbl_page_TTL As Label
    ReadOnly Property IF_lbl_page_NOW As Label
    ReadOnly Property IF_lbl_pct_TTL As Label
    ReadOnly Property IF_chk_QR As CheckBox

    ReadOnly Property IF_order_GrpBox() As GroupBox()
    ReadOnly Property IF_order_pictbox() As PictureBox()
    ReadOnly Property IF_order_btn() As NumericUpDown()
    ReadOnly Property IF_order_cmb_size() As ComboBox()
    ReadOnly Property IF_order_date() As CheckBox()
    ReadOnly Property IF_order_option() As Button()
    ReadOnly Property IF_order_last() As Button()

    ReadOnly Property IF_order_Y() As NumericUpDown()
    ReadOnly Property IF_order_M() As NumericUpDown()
    ReadOnly Property IF_order_C() As NumericUpDown()
    ReadOnly Property IF_order_K() As NumericUpDown()
    ReadOnly Property IF_order_SH() As NumericUpDown()
    ReadOnly Property IF_order_CT() As NumericUpDown()

    ReadOnly Property IF_order_lbl_gaso() As Label()
    ReadOnly Property IF_order_lbl_date() As Label()

End Interface
