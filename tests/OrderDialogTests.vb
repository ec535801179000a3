''' <summary>
''' The order screen's dialogs: a click on a photo (P_090, p_091 beside p_084) and LAST
''' (p_070_info), driven through MJ_IF's own handlers on a screen p_052 opened.
''' </summary>
Public Class OrderDialogTests
    ''' <summary>
    ''' Shared, so the picture is made once and reused by every test in the class, even though each
    ''' test gets a new instance.
    ''' </summary>
    Private Shared photo As String
    ''' <summary>
    ''' Keeps an exception thrown inside a dialog callback. Close_Screen rethrows it so the failure
    ''' reaches the test method instead of staying in the timer tick.
    ''' </summary>
    Private failed As Exception

    ''' <summary>
    ''' Loads three copies of a 1200x800 photo (left half red, right half blue) as p_051 hands them
    ''' to p_052, with the first size as the base size; wide opens p_084 as p_052 does on a screen
    ''' 800 px tall.
    ''' </summary>
    Private Function Order_Screen(Optional ByVal wide As Boolean = False) As IF_Frm
        ' The program is started only once, and later tests reuse its size_list.
        If MJ_pram.size_list Is Nothing Then StartProgram()
        If photo Is Nothing Then
            photo = Path.Combine(My.Settings.system_fld, "halves.jpg")
            ' Columns 0 to 599 are red and 600 to 1199 are blue.
            Using b As New Bitmap(1200, 800), g As Graphics = Graphics.FromImage(b)
                g.Clear(Color.Blue)
                g.FillRectangle(Brushes.Red, 0, 0, 600, 800)
                b.Save(photo, Imaging.ImageFormat.Jpeg)
            End Using
        End If
        MJ_pram.Sel_Img = Nothing
        MJ_pram.Dragfilelist.Clear()
        ' The same path three times gives three slots.
        MJ_pram.Dragfilelist.AddRange({photo, photo, photo})
        MJ_pram.auto_size = {New MJ_pram.stc_auto_ord_size With {.size_listINDEX = 0, .size_Name = MJ_pram.size_list(0).name, .size_Hiritsu = MJ_pram.size_list(0).Hiritsu}}
        MJ_pram.Chice_NowPage = -1
        MJ_IF.Ord_frm = 10
        ' A new p_052 is shown rather than the default instance.
        Call New p_052().Show()
        If wide Then
            ' p_052 opened P_082, which is closed so that p_084 can take its place with
            ' prm_display set to 1.
            Application.OpenForms.OfType(Of P_082)().First().Close()
            MJ_pram.prm_display = 1
            Call New p_084().Show()
        End If
        ' Closed forms leave OpenForms, so in the wide case this returns the p_084 just opened.
        Return Application.OpenForms.OfType(Of IF_Frm)().First()
    End Function

    ''' <summary>Runs act on the dialog T as soon as it shows (it blocks the caller); keeps what it throws.</summary>
    Private Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        Dim tm As New Timer With {.Interval = 100}
        Dim seen As Form = Nothing
        AddHandler tm.Tick, Sub()
                                If InsideFormShow() Then Exit Sub
                                ' Only a visible dialog of type T counts.
                                Dim d As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If d Is Nothing Then Exit Sub
                                ' 次の刻みまで待ち、表示処理が終わってから操作する
                                If d IsNot seen Then seen = d : Exit Sub
                                tm.Stop()
                                Try
                                    act(d)
                                Catch ex As Exception
                                    ' The dialog is closed after a failure, so the caller blocked
                                    ' in ShowDialog can go on.
                                    failed = ex
                                    d.Close()
                                End Try
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Raises a mouse event on c as a click or drag there would.</summary>
    Private Shared Sub Mouse(ByVal c As Control, ByVal ev As String, Optional ByVal x As Integer = 5, Optional ByVal y As Integer = 5)
        ' Builds the protected method name, for example "OnMouseUp", and calls it by reflection
        ' with one left click at (x, y), 5,5 by default, and wheel delta 0.
        GetType(Control).GetMethod("On" & ev, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    Private Sub Close_Screen(ByVal f As IF_Frm)
        CType(f, Form).Close()
        ' Undoes the prm_display 1 that the wide screen sets. The kept exception is thrown only
        ' after the screen is closed, so a failed test leaves no screen open.
        MJ_pram.prm_display = 0
        If failed IsNot Nothing Then Throw failed
    End Sub

    <Fact>
    Public Sub Click_on_a_photo_and_OK_writes_colour_and_count_to_the_slot()
        Dim f As IF_Frm = Order_Screen()
        Dim seen As Form = Nothing
        WhenShown(Of P_090)(Sub(d)
                                seen = d
                                ' 数字を打ち込んだ形で
                                d.NumericUpDown1.Text = "3"
                                ' K is set through Value, which allows -2 here.
                                d.NumericUpDown4.Value = -2
                                d.NumericUpDown6.Text = "2"
                                d.Button1.PerformClick()
                            End Sub)
        ' The MouseUp on slot 1 opens P_090 modally, and the queued action runs inside it.
        Mouse(f.IF_order_pictbox(1), "MouseUp")
        Close_Screen(f)
        Assert.IsType(Of P_090)(seen)
        ' Slot 1 must hold Y 3, K -2 and count 2, its controls must show the same values, and slot
        ' 0 must stay untouched.
        Assert.Equal(3, MJ_pram.Sel_Img(1).Y)
        Assert.Equal(-2, MJ_pram.Sel_Img(1).K)
        Assert.Equal(2, MJ_pram.Sel_Img(1).Fil_Order(0).order_count)
        Assert.Equal(3D, f.IF_order_Y(1).Value)
        Assert.Equal(2D, f.IF_order_btn(1).Value)
        Assert.Equal(0, MJ_pram.Sel_Img(0).Y)
    End Sub

    <Fact>
    Public Sub Cancel_changes_nothing()
        Dim f As IF_Frm = Order_Screen()
        WhenShown(Of P_090)(Sub(d)
                                d.NumericUpDown1.Value = 5
                                d.NumericUpDown6.Value = 7
                                d.NumericUpDown5.Value = 50
                                ' Button2 follows changes to three values, and none of them may be
                                ' stored.
                                d.Button2.PerformClick()
                            End Sub)
        Mouse(f.IF_order_pictbox(0), "MouseUp")
        Close_Screen(f)
        Assert.Equal(0, MJ_pram.Sel_Img(0).Y)
        Assert.Equal(0, MJ_pram.Sel_Img(0).Fil_Order(0).order_count)
        ' No cut file path is written on Cancel.
        Assert.True(String.IsNullOrEmpty(MJ_pram.Sel_Img(0).Fil_Order(0).kako_path))
    End Sub

    <Fact>
    Public Sub Trim_on_p_084_saves_the_frame_cut_from_the_original()
        Dim f As IF_Frm = Order_Screen(True)
        Dim seen As Form = Nothing
        WhenShown(Of P_090)(Sub(d)
                                seen = d
                                ' 枠を半分にして左上へドラッグ
                                d.NumericUpDown5.Value = 50
                                Dim p As PictureBox = d.PictureBox1
                                ' The frame is pressed at its centre, then moved and released far
                                ' past the top-left corner, so the drag pushes it as far up and
                                ' left as it can go.
                                Mouse(p, "MouseDown", p.Width \ 2, p.Height \ 2)
                                Mouse(p, "MouseMove", -2000, -2000)
                                Mouse(p, "MouseUp", -2000, -2000)
                                d.Button1.PerformClick()
                            End Sub)
        Mouse(f.IF_order_pictbox(0), "MouseUp")
        ' Read after the click returns, that is, once the dialog has closed.
        Dim o As MJ_pram.STC_FIL_ORDER = MJ_pram.Sel_Img(0).Fil_Order(0)
        Dim shown As Image = f.IF_order_pictbox(0).Image
        ' The shown thumbnail's orientation is taken before the screen closes.
        Dim slot_wide As Boolean = shown.Width > shown.Height
        Close_Screen(f)
        ' OfType(Of P_090) found this form, so p_091 derives from P_090; on the wide screen, the
        ' click must open p_091.
        Assert.IsType(Of p_091)(seen)
        ' The full frame spans the photo's 800 px height at the size's ratio; half of it is cut.
        Dim hr As Single = MJ_pram.size_list(0).Hiritsu
        ' Half of the 800 px height is 400, within 1 px. If Hiritsu were 1.5, the width would be
        ' 400 * 1.5 = 600, and 598 to 602 would pass.
        Assert.InRange(o.Kako_H, 399, 401)
        Assert.InRange(o.kako_W, CInt(400 * hr) - 2, CInt(400 * hr) + 2)
        ' kako_hiritsu must be the longer side over the shorter one, rounded to two places by
        ' ToHalfAdjust.
        Assert.Equal(ToHalfAdjust(Math.Max(o.kako_W, o.Kako_H) / Math.Min(o.kako_W, o.Kako_H), 2), o.kako_hiritsu)
        Using k As New Bitmap(Path.GetFullPath(o.kako_path))
            Assert.Equal(New Size(o.kako_W, o.Kako_H), k.Size)
            ' The frame was dragged to the left edge, so its centre lies in the red half.
            Dim c As Color = k.GetPixel(k.Width \ 2, k.Height \ 2)
            Assert.True(c.R > 200 AndAlso c.B < 60, "the cut is from the red left half")
        End Using
        Using t As New Bitmap(Path.GetFullPath(o.Kako_temp))
            ' The thumbnail must be either 186 px wide or 152 px tall.
            Assert.True(t.Width = 186 OrElse t.Height = 152, "thumbnail as p_052 makes it")
        End Using
        ' The slot's thumbnail must be landscape exactly when the cut is.
        Assert.Equal(o.kako_W > o.Kako_H, slot_wide)
    End Sub

    <Fact>
    Public Sub LAST_with_only_the_count_ticked_copies_the_count()
        Dim f As IF_Frm = Order_Screen()
        ' Setting Value alone stores nothing; the MouseUp runs MJ_IF's handler, which writes count
        ' 2 and then Y 3 to slot 0.
        f.IF_order_btn(0).Value = 2
        Mouse(f.IF_order_btn(0), "MouseUp")
        f.IF_order_Y(0).Value = 3
        Mouse(f.IF_order_Y(0), "MouseUp")
        WhenShown(Of p_070_info)(Sub(d)
                                     ' Only CheckBox2 is ticked.
                                     d.CheckBox1.Checked = False
                                     d.CheckBox2.Checked = True
                                     d.CheckBox3.Checked = False
                                     d.CheckBox4.Checked = False
                                     d.Button1.PerformClick()
                                 End Sub)
        Mouse(f.IF_order_last(0), "MouseUp")
        Close_Screen(f)
        ' The count is copied to all three slots, while Y stays on slot 0 only.
        Assert.Equal({2, 2, 2}, MJ_pram.Sel_Img.Select(Function(s) s.Fil_Order(0).order_count).ToArray())
        Assert.Equal({3, 0, 0}, MJ_pram.Sel_Img.Select(Function(s) s.Y).ToArray())
    End Sub

    <Fact>
    Public Sub Closing_p_070_info_copies_nothing()
        Dim f As IF_Frm = Order_Screen()
        f.IF_order_btn(0).Value = 2
        Mouse(f.IF_order_btn(0), "MouseUp")
        ' As a LAST with OK earlier leaves it.
        MJ_pram.Last_Setting.setFrm = True
        WhenShown(Of p_070_info)(Sub(d)
                                     d.CheckBox2.Checked = True
                                     ' Closed without Button1, so only slot 0 may keep its count
                                     ' of 2.
                                     d.Close()
                                 End Sub)
        Mouse(f.IF_order_last(0), "MouseUp")
        Close_Screen(f)
        Assert.Equal({2, 0, 0}, MJ_pram.Sel_Img.Select(Function(s) s.Fil_Order(0).order_count).ToArray())
    End Sub
End Class
