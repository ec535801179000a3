''' <summary>
''' School photos: school_001 -> school_003_sentaku (event) -> school_004_toroku (register,
''' renumber, delete, sale settings in school_007_hanbai) -> school_006_mihon -> p_052 -> order
''' screen, through the screens' own buttons.
''' </summary>
Public Class SchoolTests
    Implements IDisposable
    ''' <summary>
    ''' Holds an exception thrown inside a dialog callback. Register and the tests assert that it is
    ''' Nothing.
    ''' </summary>
    Private failed As Exception
    ''' <summary>The program's default form instances, which its school screens use between them.</summary>
    Private Shared ReadOnly Property Forms As Global.PrintOrderPro.My.MyProject.MyForms
        Get
            Return Global.PrintOrderPro.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs act on the modal dialog opened next as soon as it shows (it blocks the caller); keeps what it throws.</summary>
    Private Sub OnDialog(ByVal act As Action(Of Form))
        Dim tm As New Timer With {.Interval = 100}
        Dim seen As Form = Nothing
        ' いま開いているダイアログ（文字入れ中の Moji_090 など）には動かない
        Dim before As Form() = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToArray()
        AddHandler tm.Tick, Sub()
                                If InsideFormShow() Then Exit Sub
                                ' LastOrDefault picks the most recently opened of the new dialogs.
                                Dim d As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not before.Contains(x))
                                If d Is Nothing Then Exit Sub
                                ' 次の刻みまで待ち、表示処理が終わってから操作する
                                If d IsNot seen Then seen = d : Exit Sub
                                tm.Stop()
                                ' 保留中の Shown を先に走らせる
                                Application.DoEvents()
                                Try
                                    act(d)
                                Catch ex As Exception
                                    failed = ex
                                    d.Close()
                                End Try
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Clicks the button captioned text inside c (a message box's Yes, a file dialog's Open).</summary>
    Private Shared Sub Press(ByVal c As Control, ByVal text As String)
        ' First throws if no control has that caption, and CType fails if the match is not a
        ' Button.
        CType(All(c).First(Function(x) x.Text = text), Button).PerformClick()
    End Sub

    ''' <summary>school_001 -> school_003_sentaku, where the event is made if new, chosen and opened.</summary>
    Private Function Open_Event(ByVal name As String) As school_004_toroku
        If MJ_pram.size_list Is Nothing Then StartProgram()
        Forms.school_001.Show()
        Forms.school_001.Button1.PerformClick()
        With Forms.school_003_sentaku
            ' An existing event is only selected. A new one is made through TextBox1 and Button2,
            ' and it must then be the selected item.
            If .ListBox1.Items.Contains(name) Then
                .ListBox1.SelectedItem = name
            Else
                .TextBox1.Text = name
                .Button2.PerformClick()
                Assert.Equal(name, .ListBox1.SelectedItem)
            End If
            .Button1.PerformClick()
        End With
        ' The default instance that Button1 opened.
        Return Forms.school_004_toroku
    End Function

    ''' <summary>Registers n red 1200x800 photos through 写真登録/追加 and its file dialog.</summary>
    Private Sub Register(ByVal f As school_004_toroku, ByVal n As Integer)
        Dim names As New List(Of String)
        For i As Integer = 1 To n
            ' red1.jpg, red2.jpg and so on are written into system_fld and replaced on each call.
            names.Add(Path.Combine(My.Settings.system_fld, "red" & i & ".jpg"))
            Using b As New Bitmap(1200, 800), g As Graphics = Graphics.FromImage(b)
                g.Clear(Color.Red)
                b.Save(names.Last(), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        OnDialog(Sub(d)
                     ' The file dialog's editable combo, the one with DropDown style, gets every
                     ' path in double quotes, joined by spaces, and Open is then pressed.
                     Dim box As Control = All(d).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                     box.Text = String.Join(" ", names.Select(Function(s) """" & s & """"))
                     Press(d, "Open")
                 End Sub)
        ' Button1 opens the file dialog modally, and the queued action runs inside it.
        f.Button1.PerformClick()
        Assert.Null(failed)
    End Sub

    ''' <summary>c's controls at every depth.</summary>
    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        ' Recursive: each child comes before its own descendants, in depth-first order.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ''' <summary>Closes the school screens that stay open, also after a failed test.</summary>
    Private Sub Close_All() Implements IDisposable.Dispose
        ' Runs after each test, because xUnit disposes the test class instance.
        Forms.school_004_toroku.Close()
        Forms.school_003_sentaku.Close()
        Forms.school_001.Close()
    End Sub

    <Fact>
    Public Sub School_001_takes_its_sizes_from_size_list_and_opens_the_event_choice()
        StartProgram()
        Forms.school_001.Show()
        Assert.True(MJ_pram.prm_school_On_Off)
        ' Two entries, L and 2L, with ids 0 and 1 and prices 30 and 80, must be taken from
        ' size_list.
        Assert.Equal({"L", "2L"}, MJ_pram.school_print_mihon.Select(Function(m) m.size_name).ToArray())
        Assert.Equal({0, 1}, MJ_pram.school_print_mihon.Select(Function(m) m.size_id).ToArray())
        Assert.Equal({30.0F, 80.0F}, MJ_pram.school_print_mihon.Select(Function(m) m.tanka).ToArray())
        ' retsu times 10 plus gyo must fall within 11 to 99; for example, retsu 3 and gyo 2 give
        ' 32.
        Assert.All(MJ_pram.school_print_mihon, Sub(m) Assert.InRange(m.retsu * 10 + m.gyo, 11, 99))
        Assert.Equal({"L", "2L"}, MJ_pram.school_print_size.Select(Function(m) m.size_name).ToArray())
        Assert.Equal({30.0F, 80.0F}, MJ_pram.school_print_size.Select(Function(m) m.size_tanka).ToArray())
        Forms.school_001.Button1.PerformClick()
        Assert.True(Forms.school_003_sentaku.Visible)
        ' Button3 leaves the event choice. school_001's Button3 then turns school mode off and
        ' must show p_001.
        Forms.school_003_sentaku.Button3.PerformClick()
        Forms.school_001.Button3.PerformClick()
        Assert.False(MJ_pram.prm_school_On_Off)
        Assert.True(Forms.p_001.Visible)
        Forms.p_001.Close()
    End Sub

    <Fact>
    Public Sub A_new_event_chosen_opens_its_registration()
        Dim f As school_004_toroku = Open_Event("運動会")
        Assert.True(f.Visible)
        Assert.Equal("運動会", MJ_pram.prm_school_Fold)
        Assert.Equal("運動会", MJ_pram.school_set_ivent.title)
        ' event_File.dat is read as XML, and its root must carry event_name.
        Dim doc = Xml.Linq.XDocument.Load(Path.Combine(My.Settings.school_fld, "運動会", "event_File.dat"))
        Assert.Equal("運動会", doc.Root.Element("event_name").Value)
    End Sub

    <Fact>
    Public Sub Registered_photos_are_numbered_renumbered_and_deleted()
        Dim f As school_004_toroku = Open_Event("遠足")
        Register(f, 3)
        ' al keeps five-digit, zero-padded numbers, and the listed thumbnails are 100 px wide.
        Assert.Equal({"00001", "00002", "00003"}, f.al.Cast(Of String)())
        Assert.Equal(100, f.ImageList1.Images(2).Width)
        f.TextBox1.Text = "10"
        OnDialog(Sub(d) Press(d, "Yes"))
        ' After the Yes box accepts 10, the numbers given by later registrations start there.
        f.Button2.PerformClick()
        ' Integer に収まらない番号は断られる
        f.TextBox1.Text = "99999999999"
        OnDialog(Sub(d) Press(d, "OK"))
        f.Button2.PerformClick()
        Assert.Null(failed)
        Register(f, 2)
        ' Photos 1 to 3 keep their numbers, and the two new ones get 10 and 11; the list shows
        ' them without leading zeros.
        Assert.Equal({"1", "2", "3", "10", "11"}, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        f.ListView1.Items(1).Selected = True
        ' Deleting the second item is confirmed with Yes. It must leave al and remove
        ' M_IMG/00002.jpg.
        OnDialog(Sub(d) Press(d, "Yes"))
        f.Button4.PerformClick()
        Assert.Equal({"00001", "00003", "00010", "00011"}, f.al.Cast(Of String)())
        Assert.False(File.Exists(Path.Combine(My.Settings.school_fld, "遠足", "M_IMG", "00002.jpg")))
    End Sub

    <Fact>
    Public Sub Sale_settings_are_kept_with_the_event_and_come_back()
        Dim f As school_004_toroku = Open_Event("卒業式")
        OnDialog(Sub(d)
                     With CType(d, school_007_hanbai)
                         ' Row 0 gets price "300" and its column 2 ticked, and Button1 saves them;
                         ' Button6 opens school_007_hanbai.
                         .DataGridView1.Rows(0).Cells(1).Value = "300"
                         .DataGridView1.Rows(0).Cells(2).Value = True
                         .Button1.PerformClick()
                     End With
                 End Sub)
        f.Button6.PerformClick()
        Close_All()
        f = Open_Event("卒業式")
        ' Just after reopening, size 0 still shows 30. The saved 300 appears once
        ' school_007_hanbai is opened again and left with Button3.
        Assert.Equal(30.0F, MJ_pram.school_print_size(0).size_tanka)
        Dim shown As Object = Nothing
        OnDialog(Sub(d)
                     With CType(d, school_007_hanbai)
                         shown = .DataGridView1.Rows(0).Cells(1).Value
                         .Button3.PerformClick()
                     End With
                 End Sub)
        f.Button6.PerformClick()
        Assert.Null(failed)
        Assert.Equal(300.0F, CSng(shown))
        Assert.Equal(300.0F, MJ_pram.school_print_size(0).size_tanka)
        Assert.True(MJ_pram.school_print_size(0).print_aishi)
    End Sub

    <Fact>
    Public Sub Sample_sheets_with_and_without_title_carry_the_photos_to_the_order_screen()
        For Each title As Boolean In {False, True}
            Dim f As school_004_toroku = Open_Event("入学式")
            ' The second pass reuses the six photos that the first pass registered.
            If f.al.Count = 0 Then Register(f, 6)
            OnDialog(Sub(d)
                         With CType(d, school_006_mihon)
                             .ComboBox2.SelectedIndex = 1
                             .ComboBox1.SelectedItem = "3"
                             .ComboBox4.SelectedItem = "2"
                             .CheckBox1.Checked = title
                             .Button1.PerformClick()
                         End With
                     End Sub)
            ' Cleared, so the Single check below proves that only the sheet was loaded.
            MJ_pram.Sel_Img = Nothing
            f.Button5.PerformClick()
            Assert.Null(failed)
            Dim sheet As String = Path.Combine(My.Settings.school_fld, "入学式", "sample", "0001.jpg")
            Assert.Equal({sheet}, MJ_pram.Dragfilelist.Cast(Of String)())
            ' 2L (178 mm wide) at 320 dpi; both rows of red photos lie on the sheet
            Using b As New Bitmap(sheet)
                ' 178 mm is 178 / 25.4, about 7.008 in. At 320 dpi that is about 2242.5, which
                ' gives 2243 px.
                Assert.Equal(2243, b.Width)
                For Each y As Single In {0.33F, 0.75F}
                    ' Green at most 90 at x 800, at 33% and 75% of the height, means a red photo
                    ' lies there and not a white background.
                    Assert.InRange(b.GetPixel(800, CInt(b.Height * y)).G, 0, 90)
                Next
            End Using
            Dim o As Form = Application.OpenForms.OfType(Of IF_Frm)().Cast(Of Form)().Single()
            Assert.Equal(sheet, MJ_pram.Sel_Img.Single().Fil_Path)
            o.Close()
        Next
    End Sub

    <Fact>
    Public Sub A_double_clicked_photo_is_edited_in_Moji_090_and_its_new_thumbnail_listed()
        Dim f As school_004_toroku = Open_Event("修学旅行")
        Register(f, 1)
        Dim th As String = Path.Combine(My.Settings.school_fld, "修学旅行", "T_IMG", "00001")
        ' Deleted first, so its presence afterwards shows that the edit wrote it again, under the
        ' name with no extension.
        File.Delete(th)
        ' Each OnDialog is queued before the press that opens its dialog: 文字入確定 opens c, c's OK
        ' brings a box answered Yes, and 閉じる ends the Moji_090 screen.
        OnDialog(Sub(m)
                     Assert.Equal(3, MJ_pram.prm_mode)
                     OnDialog(Sub(c)
                                  OnDialog(Sub(y) Press(y, "Yes"))
                                  Press(c, "OK")
                              End Sub)
                     Press(m, "文字入確定")
                     Press(m, "閉じる")
                 End Sub)
        f.ListView1.Items(0).Selected = True
        ' A double click is raised by reflection with a click count of 2.
        GetType(Control).GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ListView1, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
        Assert.Null(failed)
        Assert.True(File.Exists(th))
        Assert.False(File.Exists(th & ".jpg"))
        Assert.Equal({"1"}, f.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
    End Sub
End Class
