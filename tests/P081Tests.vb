''' <summary>
''' The six-a-page order screen P_081: opened by p_052 when the saved page size is 6, and swapped
''' with P_082 and P_083 by 大/標準/小.
''' </summary>
Public Class P081Tests

    ''' <summary>Raises MouseUp on c, as a click there does (MJ_IF hangs its handlers on it).</summary>
    Private Shared Sub MouseUp(ByVal c As Control)
        ' The method is protected, so it is called by reflection with a left click at (5,5).
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    Private Shared Function Screen_Now() As IF_Frm
        ' Single fails if no order screen or more than one is open, so each swap must close the
        ' old screen.
        Return Application.OpenForms.OfType(Of IF_Frm)().Single()
    End Function

    <Fact>
    Public Sub Page_size_6_opens_P_081_and_the_size_buttons_swap_screens_keeping_counts()
        ' ord_frm is 6 only while StartProgram runs. Finally puts it back to 0 even if the start
        ' throws.
        My.Settings.ord_frm = 6
        Try
            StartProgram()
        Finally
            My.Settings.ord_frm = 0
        End Try
        Dim photo As String = Path.Combine(My.Settings.system_fld, "p081.jpg")
        Using b As New Bitmap(1200, 800)
            b.Save(photo, Imaging.ImageFormat.Jpeg)
        End Using
        ' p_051 の代わり: 7枚と基準サイズ
        MJ_pram.Sel_Img = Nothing
        MJ_pram.Dragfilelist.Clear()
        ' Seven photos at six a page make two pages, so "2" is expected as the page total.
        MJ_pram.Dragfilelist.AddRange(Enumerable.Repeat(photo, 7).ToArray())
        MJ_pram.auto_size = {New MJ_pram.stc_auto_ord_size With {.size_listINDEX = 0, .size_Name = MJ_pram.size_list(0).name, .size_Hiritsu = MJ_pram.size_list(0).Hiritsu}}
        MJ_pram.Chice_NowPage = -1
        Call New p_052().Show()

        Dim f As IF_Frm = Screen_Now()
        Assert.IsType(Of P_081)(f)
        Assert.Equal("2", f.IF_lbl_page_TTL.Text)
        Assert.True(f.IF_rdo_L.Checked)
        ' Slot 5 is the sixth slot, and on page 1 it must already carry a picture.
        Assert.NotNull(f.IF_order_pictbox(5).Image)
        f.IF_order_btn(5).Value = 3
        MouseUp(f.IF_order_btn(5))
        Assert.Equal(3, MJ_pram.Sel_Img(5).Fil_Order(0).order_count)

        ' The screen moves to page 2 before the swap, yet P_082 must then show page 1 of 1.
        MouseUp(f.IF_btn_ord_NXT)
        MouseUp(f.IF_rdo_M)
        f = Screen_Now()
        Assert.IsType(Of P_082)(f)
        Assert.Equal("1", f.IF_lbl_page_TTL.Text)
        Assert.Equal("1", f.IF_lbl_page_NOW.Text)
        ' The count of 3 at index 5 must survive each swap.
        Assert.Equal(3D, f.IF_order_btn(5).Value)

        MouseUp(f.IF_rdo_S)
        Assert.IsType(Of P_083)(Screen_Now())
        MouseUp(Screen_Now().IF_rdo_L)
        f = Screen_Now()
        Assert.IsType(Of P_081)(f)
        Assert.Equal(3D, f.IF_order_btn(5).Value)
        ' 一色の写真に自動補正
        MouseUp(f.IF_order_option(0))
        ' The first option button must set auto on photo 0.
        Assert.True(MJ_pram.Sel_Img(0).auto)
        CType(f, Form).Close()
    End Sub
End Class
