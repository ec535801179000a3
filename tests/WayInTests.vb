Imports System.Reflection

''' <summary>
''' The way in: the notice n_001 (with the fee list p_004), the menu p_001 and the photo choice
''' p_051 up to the order screen.
''' </summary>
Public Class WayInTests

    ''' <summary>Closes the forms left open, but the start forms.</summary>
    Private Shared Sub CloseForms()
        ' ToArray takes a copy first, because closing a form changes Application.OpenForms while
        ' the loop is running.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            ' Start forms are left open. Every other form, hidden ones included, is closed.
            If Not TypeOf f Is start Then f.Close()
        Next
        ' DoEvents lets the close messages run before the test goes on.
        Application.DoEvents()
    End Sub

    ''' <summary>True when a shown form of that class is open.</summary>
    Private Shared Function IsOpen(ByVal name As String) As Boolean
        ' Only visible forms count, so a form that is hidden but not closed reads as not open.
        Return Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = name AndAlso f.Visible)
    End Function

    <Fact>
    Public Sub Notice_shows_the_shop_opens_the_fees_and_goes_on_by_cose()
        CloseForms()
        StartProgram()
        Dim n As n_001 = My.MyProject.Forms.n_001
        Assert.Contains("年末年始", n.TextBox1.Text)
        Assert.Equal("フォトショップ見本店", n.Label3.Text)
        Assert.Contains("03-0000-0000", n.Label5.Text)
        ' The value -1 stays if the timer never ran, so the count check then fails.
        Dim rows As Integer = -1
        ' The click returns only after p_004 closes. The timer therefore fires inside the click,
        ' reads the row count and closes p_004 so the click can return.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               rows = My.MyProject.Forms.p_004.DataGridView1.Rows.Count
                               My.MyProject.Forms.p_004.Close()
                           End Sub
        t.Start()
        n.Button1.PerformClick()
        ' Forty-seven rows is the same count as each fee entry's pref array read at start.
        Assert.Equal(47, rows)
        ' With shop_cose 2 as read at start, Button2 goes on to the menu p_001. With shop_cose 1,
        ' set below, it skips straight to p_051.
        n.Button2.PerformClick()
        Assert.True(IsOpen("p_001"))
        CloseForms()
        MJ_pram.shop_cose = 1
        My.MyProject.Forms.n_001.Show()
        My.MyProject.Forms.n_001.Button2.PerformClick()
        Assert.True(IsOpen("p_051"))
        Assert.False(IsOpen("p_001"))
        CloseForms()
    End Sub

    <Fact>
    Public Sub Menu_buttons_open_their_screens()
        CloseForms()
        StartProgram()
        CloseForms()
        ' Each call closes everything, shows the menu, finds ButtonN by name, clicks it and
        ' reports whether the menu went away.
        Dim click = Function(b As Integer) As Boolean
                        CloseForms()
                        Dim m As p_001 = My.MyProject.Forms.p_001
                        m.Show()
                        CType(m.Controls("Button" & b), Button).PerformClick()
                        Application.DoEvents()
                        Return Not IsOpen("p_001")
                    End Function
        ' The flag is set beforehand to prove that Button1 turns postcard mode off.
        MJ_pram.prm_PostCard_ON_PFF = True
        Assert.True(click(1) AndAlso IsOpen("p_051") AndAlso Not MJ_pram.prm_PostCard_ON_PFF)
        ' multi_001 の一覧（設定ファイルを読まずに済むように）
        MJ_pram.Multi_size = {New MJ_pram.stc_multi_print_size With {.size_name = "4分割 (L)", .in_printCnt = 4}}
        Assert.True(click(2) AndAlso IsOpen("multi_001") AndAlso MJ_pram.prm_Multi_print_ON_PFF)
        MJ_pram.prm_Multi_print_ON_PFF = False
        ' Button3 reaches the same p_051 as Button1, but with postcard mode on.
        Assert.True(click(3) AndAlso IsOpen("p_051") AndAlso MJ_pram.prm_PostCard_ON_PFF)
        MJ_pram.prm_PostCard_ON_PFF = False
        Assert.True(click(4) AndAlso IsOpen("Moji_090") AndAlso MJ_pram.prm_mode = 2)
        Assert.Equal("文字入れモード", My.MyProject.Forms.Moji_090.Text)
        Assert.True(click(5) AndAlso IsOpen("school_001"))
        ' Button6 only has to leave the menu, and it clears size_list, which the start had filled.
        Assert.True(click(6))
        Assert.Null(MJ_pram.size_list)
        CloseForms()
    End Sub

    <Fact>
    Public Sub Photo_choice_loads_the_photos_onto_the_order_screen()
        CloseForms()
        StartProgram()
        CloseForms()
        MJ_pram.Sel_Img = Nothing
        Dim dir As String = Path.Combine(My.Settings.system_fld, "photos")
        ' The subfolder is dropped along with two files, and its photo c.jpg is listed as well,
        ' giving three entries.
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        Dim files As String() = {Path.Combine(dir, "a.jpg"), Path.Combine(dir, "b.jpg"), Path.Combine(dir, "sub", "c.jpg")}
        For i As Integer = 0 To 2
            ' b.jpg is 80 x 120 (upright), and the other two are 120 x 80 (wide).
            Using b As New Bitmap(If(i = 1, 80, 120), If(i = 1, 120, 80))
                b.Save(files(i), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Dim p As p_051 = My.MyProject.Forms.p_051
        p.Show()
        Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {files(0), files(1), Path.Combine(dir, "sub")}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' The drop handler is not public, so reflection calls it with p as sender.
        GetType(p_051).GetMethod("p_051_DragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(p, {p, drop})
        Assert.Equal(3, MJ_pram.Dragfilelist.Count)
        Assert.Equal(3, p.ListBox1.Items.Count)
        ' Checking items 0 and 1 chooses the sizes that auto_size must then list, L then 2L.
        p.CheckedListBox1.SetItemChecked(0, True)
        p.CheckedListBox1.SetItemChecked(1, True)
        p.Button3.PerformClick()
        Application.DoEvents()
        Assert.Equal({"L", "2L"}, MJ_pram.auto_size.Select(Function(s) s.size_Name).ToArray())
        ' Sel_Img keeps the order of the drop, with the subfolder's photo last.
        Assert.Equal(files, MJ_pram.Sel_Img.Select(Function(s) s.Fil_Path).ToArray())
        Assert.True(IsOpen("P_082"))
        CloseForms()
    End Sub
End Class
