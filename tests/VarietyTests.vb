''' <summary>
''' Drives the multi-print and postcard paths from the photo choice p_051 to V_001_Form, checking
''' the sheets and cards put in Sel_Img_variety with their prices, counts and thumbnails. Photos
''' writes plain coloured JPEGs into a fresh folder, Raise calls a control's non-public On... method
''' by reflection to act like a user, and AssertShape compares a picture box's aspect ratio with its
''' thumbnail's. Timers answer a message box or fill in post_090 while a raised click waits on them.
''' Dispose runs after each test and clears both mode flags in the shared MJ_pram.
''' </summary>
Public Class VarietyTests
    Implements IDisposable

    ''' <summary>Leaves no multi-print or postcard mode to the other tests.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        MJ_pram.prm_Multi_print_ON_PFF = False
        MJ_pram.prm_PostCard_ON_PFF = False
    End Sub

    Private Shared ReadOnly Property Forms As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Makes n JPEG photos of w x h in a new folder and returns the folder.</summary>
    Private Function Photos(n As Integer, w As Integer, h As Integer) As String
        ' The GUID suffix gives each call a folder of its own, so photos from another call never
        ' end up in it.
        Dim d As String = Path.Combine(My.Settings.system_fld, "photos" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        For i As Integer = 1 To n
            Using b As New Bitmap(w, h)
                Using g As Graphics = Graphics.FromImage(b)
                    ' The red part grows by 30 per photo (30, 60, 90...), so the photos differ.
                    ' With n above 8 it passes 255 and FromArgb throws.
                    g.Clear(Color.FromArgb(30 * i, 120, 200))
                End Using
                b.Save(Path.Combine(d, "p" & i & ".jpg"), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Return d
    End Function

    ''' <summary>Raises a control's protected On... method, as a user's action would.</summary>
    Private Sub Raise(c As Control, name As String, e As EventArgs)
        ' Only non-public instance methods are searched, so name must be a protected On... method
        ' of the control's type or a base type. A wrong name gives Nothing, and Invoke then
        ' throws.
        c.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Asserts that a slot's picture box has its thumbnail's shape.</summary>
    Private Sub AssertShape(box As PictureBox, thumb As String)
        Using img As Image = Image.FromFile(Path.GetFullPath(thumb))
            ' Both ratios are rounded to one decimal place before comparing. For example, a 600 x
            ' 400 thumbnail (1.5) matches a 150 x 100 box.
            Assert.Equal(img.Width / img.Height, box.Width / box.Height, 1)
        End Using
    End Sub

    <Fact>
    Public Sub Multi_print_makes_sheets_that_V_001_Form_lists()
        StartProgram()
        MJ_pram.Sel_Img_variety = Nothing
        MJ_pram.prm_PostCard_ON_PFF = False
        Forms.multi_001.Show()
        Assert.Equal("4分割 (L)", Forms.multi_001.ComboBox2.Text)
        ' 画像選択 -> p_051 with a folder of six photos -> 次へ -> multi_002_load
        Forms.multi_001.Button1.PerformClick()
        MJ_pram.Dragfilelist.Add(Photos(6, 600, 400))
        Forms.p_051.Button3.PerformClick()
        ' Six photos on 4分割 sheets come out as two sheets, four photos on the first and two on the
        ' second.
        Assert.Equal(2, MJ_pram.Sel_Img_variety.Length)
        Assert.Equal(60, MJ_pram.Sel_Img_variety(1).Order_tanka)
        Using sheet As Image = Image.FromFile(Path.GetFullPath(MJ_pram.Sel_Img_variety(1).Fil_Path))
            ' The sheet width is 1250 scaled by Print_Margin. CInt rounds any half to the even
            ' number.
            Assert.Equal(CInt(1250 * MJ_pram.Print_Margin), sheet.Width)
        End Using
        ' The list should count 2 sheets and show GroupBox2, not GroupBox3, for multi-print.
        Assert.Equal("2", Forms.V_001_Form.Label9.Text)
        Assert.True(Forms.V_001_Form.GroupBox2.Visible)
        Assert.False(Forms.V_001_Form.GroupBox3.Visible)
        AssertShape(Forms.V_001_Form.PictureBox1, MJ_pram.Sel_Img_variety(0).Exif_Thumb)
        Forms.V_001_Form.NumericUpDown10.Value = 3
        ' The value is set first and then the mouse-up is raised. That is when the count reaches
        ' the shown sheet, here index 1.
        Raise(Forms.V_001_Form.NumericUpDown10, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal(3, MJ_pram.Sel_Img_variety(1).Order_cnt)
        ' LAST on the first sheet, answered OK, copies its count to the second and shows it there
        Dim t As New Timer With {.Interval = 200}
        ' The handler stops the timer at the first MessageBoxForm it finds and clicks that form's
        ' OK button, so only one box is answered.
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       t.Stop()
                                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        ' The first sheet still has count 1, so after the copy the second goes from 3 back to 1,
        ' and the shown box reads 1.
        Raise(Forms.V_001_Form.Button2, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal(1, MJ_pram.Sel_Img_variety(1).Order_cnt)
        Assert.Equal(1D, Forms.V_001_Form.NumericUpDown10.Value)
        Forms.V_001_Form.Close()
        Forms.multi_001.Close()
    End Sub

    <Fact>
    Public Sub Postcard_entries_and_post_090_make_the_card()
        StartProgram()
        MJ_pram.Sel_Img_variety = Nothing
        MJ_pram.prm_Multi_print_ON_PFF = False
        ' The address book gets one quoted CSV row. post_090 later joins its second to fourth
        ' fields into 東京都千代田区丸の内1.
        File.WriteAllText(Path.Combine(My.Settings.setting_fld, "csv401Customar"),
                          """1000001"",""東京都"",""千代田区"",""丸の内1"",""ビル3F"",""見本花子"",""h@example.jp"",""0312345678""" & vbCrLf)
        ' ポストカード -> p_051 with two upright photos at size L -> 次へ
        Forms.p_001.Show()
        ' On the menu, Button3 turns postcard mode on and opens p_051.
        Forms.p_001.Button3.PerformClick()
        MJ_pram.Dragfilelist.Add(Photos(2, 400, 600))
        Forms.p_051.CheckedListBox1.SetItemChecked(0, True)
        Forms.p_051.Button3.PerformClick()
        ' Two upright photos make two cards, each priced at 30.
        Assert.Equal(2, MJ_pram.Sel_Img_variety.Length)
        Assert.Equal(MJ_pram.Mode.Post, MJ_pram.Sel_Img_variety(1).Mode)
        Assert.Equal(30, MJ_pram.Sel_Img_variety(1).Order_tanka)
        ' 機能 on the first slot opens post_090; the address comes from the book, the count is 3
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' post_090 opens during the raised mouse-up, so the timer does
                               ' nothing until that form is visible.
                               If Not Forms.post_090.Visible Then Exit Sub
                               t.Stop()
                               Forms.post_090.ComboBox1.SelectedIndex = 0
                               ' Setting SelectedIndex in code does not raise
                               ' SelectionChangeCommitted, so it is raised by hand to let the
                               ' handler fill in the address fields.
                               Raise(Forms.post_090.ComboBox1, "OnSelectionChangeCommitted", EventArgs.Empty)
                               Forms.post_090.NumericUpDown1.Value = 3
                               Forms.post_090.Button2.PerformClick()
                           End Sub
        t.Start()
        Raise(Forms.V_001_Form.Button1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("東京都千代田区丸の内1", Forms.post_090.TextBox2.Text)
        With MJ_pram.Sel_Img_variety(0)
            Assert.Equal(3, .Order_cnt)
            Using card As Image = Image.FromFile(Path.GetFullPath(.Fil_Path))
                ' The upright 400 x 600 photos give a card of 876 x 1250.
                Assert.Equal({876, 1250}, {card.Width, card.Height})
            End Using
            AssertShape(Forms.V_001_Form.PictureBox1, .Exif_Thumb)
        End With
        ' The count of 3 entered in post_090 also shows on the first slot's box.
        Assert.Equal(3, Forms.V_001_Form.NumericUpDown6.Value)
        Forms.V_001_Form.Close()
    End Sub
End Class
