''' <summary>
''' From the order check to the send: the back-print choice, p_100's postcode look-up and member
''' login, the address book and the label/receipt check.
''' </summary>
Public Class CheckoutTests
    ''' <summary>
    ''' Shared shortcut to My.MyProject.Forms, so each test drives the same default instances of
    ''' p_052, p_100 and the dialogs instead of making new ones.
    ''' </summary>
    Private Shared ReadOnly Property Forms As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Loads one photo the way p_051 hands it to p_052 and orders 2 prints of size 0.</summary>
    Private Sub OrderScreen()
        StartProgram()
        ' The 1200x800 JPEG is written into system_fld on every call and replaces any file of that
        ' name left by an earlier test.
        Dim jpg As String = Path.Combine(My.Settings.system_fld, "a.jpg")
        Using b As New Bitmap(1200, 800)
            b.Save(jpg, Imaging.ImageFormat.Jpeg)
        End Using
        ' Cleared first, so paths left by an earlier test are not loaded along with this one.
        MJ_pram.Dragfilelist.Clear()
        MJ_pram.Dragfilelist.Add(jpg)
        ' auto_size gets a single entry pointing at index 0 of size_list, with that entry's name
        ' and Hiritsu copied in.
        MJ_pram.auto_size = {New stc_auto_ord_size With {.size_listINDEX = 0, .size_Name = size_list(0).name, .size_Hiritsu = size_list(0).Hiritsu}}
        MJ_pram.Chice_NowPage = -1
        ' p_052 fills Sel_Img while it shows, and the count set below reads Sel_Img(0), so the old
        ' selection must not survive into this test.
        MJ_pram.Sel_Img = Nothing
        Forms.p_052.Show()
        ' Lets the messages queued by Show run before Sel_Img is read.
        Application.DoEvents()
        ' The count goes on the first photo's first size slot, which is the size 0 chosen above.
        MJ_pram.Sel_Img(0).Fil_Order(0).order_count = 2
    End Sub

    ''' <summary>Leaves the order screen for p_100 as p_101's 注文確定 does.</summary>
    Private Sub ToP100()
        OrderScreen()
        ' The order screen is closed through MJ_IF before p_100 is shown.
        MJ_IF.FrmClose()
        Forms.p_100.Show()
    End Sub

    ''' <summary>Runs act on the UI loop shortly, that is inside the modal dialog opened next.</summary>
    Private Sub Later(ByVal act As Action)
        ' Fires once, because the tick stops the timer before running act. A WinForms timer ticks
        ' on the UI message loop, so it still runs while a modal ShowDialog is pumping. Later must
        ' therefore be called before the click that opens the dialog, since that click blocks
        ' until the dialog closes.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               act()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Runs act, closing each message box it shows; returns how many were shown.</summary>
    Private Function Messages(ByVal act As Action) As Integer
        ' n counts the boxes closed; it stays 0 if act shows none.
        Dim n As Integer = 0
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               ' ToArray takes a snapshot, because Close changes OpenForms while
                               ' the loop walks it.
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   ' The box is matched by the name of its form type.
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       n += 1
                                       f.Close()
                                   End If
                               Next
                           End Sub
        ' The timer runs for as long as act blocks on a box, and it is stopped as soon as act
        ' returns.
        t.Start()
        act()
        t.Stop()
        Return n
    End Function

    <Fact>
    Public Sub Order_confirm_keeps_the_back_print_and_opens_p_100()
        OrderScreen()
        Forms.p_101.Show()
        ' Queued before Button2, whose click opens p_071_exifinfo modally and does not return
        ' until the dialog closes.
        Later(Sub()
                  Forms.p_071_exifinfo.RadioButton4.Checked = True
                  Forms.p_071_exifinfo.Button1.PerformClick()
              End Sub)
        Forms.p_101.Button2.PerformClick()
        ' OK shows the dialog was left through Button1 rather than dismissed. The choice of
        ' RadioButton4 must then reach both MJ_pram.Exif_Print and the saved setting as 4.
        Assert.Equal(DialogResult.OK, Forms.p_071_exifinfo.DialogResult)
        Assert.Equal(4, MJ_pram.Exif_Print)
        Assert.Equal(4, My.Settings.Exif_Print)
        Assert.True(Forms.p_100.Visible)
        Forms.p_100.Close()
    End Sub

    <Fact>
    Public Sub Login_fills_the_member_and_a_wrong_password_leaves_none()
        Ready()
        ' A fresh cutmaer starts with cus_id 0, so the check after the wrong password proves that
        ' nothing was filled in.
        cutmaer = New stc_custmer
        Forms.s_0011_Login.Show()
        Forms.s_0011_Login.TextBox1.Text = "sato"
        Forms.s_0011_Login.TextBox2.Text = "wrong"
        ' Exactly one message box is expected for the wrong password.
        Assert.Equal(1, Messages(Sub() Forms.s_0011_Login.Button1.PerformClick()))
        Assert.Equal(0, cutmaer.cus_id)
        Forms.s_0011_Login.TextBox2.Text = "sato1234"
        ' Same form instance, now with the right password. No box closer is running for this
        ' click.
        Forms.s_0011_Login.Button1.PerformClick()
        Assert.Equal(1001, cutmaer.cus_id)
        ' The four fields are compared as one array, so a single assertion covers post, pref, town
        ' and name.
        Assert.Equal({"1000005", "東京都", "丸の内1-1-1", "佐藤花子"}, {cutmaer.post, cutmaer.pref, cutmaer.town, cutmaer.name})
        Assert.Equal(300, cutmaer.point)
    End Sub

    <Fact>
    Public Sub Postcode_lookup_fills_the_address_and_an_unknown_code_says_so()
        ToP100()
        ' The postcode is split across two boxes, three digits then four.
        Forms.p_100.TextBox1.Text = "100"
        Forms.p_100.TextBox2.Text = "0001"
        Forms.p_100.Button1.PerformClick()
        Assert.Equal({"東京都", "千代田区", "千代田"}, {CStr(Forms.p_100.ComboBox4.SelectedItem), Forms.p_100.TextBox4.Text, Forms.p_100.TextBox5.Text})
        ' Only the four-digit part changes while TextBox1 keeps "100", and the unknown code must
        ' raise exactly one message box.
        Forms.p_100.TextBox2.Text = "9999"
        Assert.Equal(1, Messages(Sub() Forms.p_100.Button1.PerformClick()))
        Forms.p_100.Close()
    End Sub

    <Fact>
    Public Sub Final_check_keeps_only_the_chosen_fees_and_leaves_the_placeholder_orderer_empty()
        ToP100()
        With Forms.p_100
            ' The look-up fills the address fields before the final check needs them.
            .TextBox1.Text = "100"
            .TextBox2.Text = "0001"
            .Button1.PerformClick()
            .TextBox7.Text = "Hanako"
            .TextBox8.Text = "hanako@example.com"
            .TextBox9.Text = "0312345678"
            ' 宅配便・代金引換 (基本料金と手数料あり) から 店頭受取 へ
            .ComboBox2.SelectedItem = "店頭受取"
            ' Data_Refresh is not public, so it is invoked through reflection with NonPublic or
            ' Instance. It runs after the ComboBox2 change and before Button6.
            GetType(p_100).GetMethod("Data_Refresh", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.p_100, Nothing)
            ' 登録の問いは閉じ、最終確認は 戻る
            Using t As New Timer With {.Interval = 200}
                ' On each tick, any message box is closed and a visible s_0061_ReCheck gets its
                ' Button2 clicked, which lets Button6's modal chain return to the test.
                AddHandler t.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                           If f.GetType().Name = "MessageBoxForm" Then f.Close()
                                           If TypeOf f Is s_0061_ReCheck AndAlso f.Visible Then CType(f, s_0061_ReCheck).Button2.PerformClick()
                                       Next
                                   End Sub
                t.Start()
                .Button6.PerformClick()
            End Using
        End With
        ' After the switch, both the basic price and the fee must be 0.
        Assert.Equal({0, 0}, {Kakunin.Price_kihon, Kakunin.Price_tesuuryo})
        Assert.Equal({"", ""}, {Kakunin.OrderName, Kakunin.OrderNameAdress})
        ' The entered address must still match when its letter case differs.
        Assert.True(Mach_MailAdress("Hanako@Example.com"))
        Forms.p_100.Close()
    End Sub

    <Fact>
    Public Sub Address_book_gives_back_all_7_digits()
        Ready()
        ' 最終確認で保存される形の1行
        File.WriteAllText(Path.Combine(My.Settings.setting_fld, "csv401Customar"), """1000005"",""東京都"",""千代田区"",""丸の内1-1-1"","""",""佐藤花子"",""sato@example.com"",""03-1234-5678""" & vbCrLf)
        ToP100()
        Later(Sub()
                  ' p_102 is taken from OpenForms, so the test acts on whichever instance p_100
                  ' opened.
                  Dim book As p_102 = Application.OpenForms.OfType(Of p_102).First()
                  book.Button1.PerformClick()
                  book.Button2.PerformClick()
              End Sub)
        ' Button7 opens p_102 modally, and the queued action runs inside it.
        Forms.p_100.Button7.PerformClick()
        ' The stored seven digits "1000005" must come back split as "100" and "0005".
        Assert.Equal({"100", "0005", "東京都"}, {Forms.p_100.TextBox1.Text, Forms.p_100.TextBox2.Text, CStr(Forms.p_100.ComboBox4.SelectedItem)})
        Forms.p_100.Close()
    End Sub

    <Fact>
    Public Sub ReCheck_draws_the_label_and_the_receipt_with_the_stamp()
        StartProgram()
        Kakunin.PostNo = "1000005"
        Kakunin.Name = "佐藤花子"
        ' Cleared first, so the NotNull check below proves that Button1 produced the receipt
        ' image.
        Kakunin.Order_Res_PCT = Nothing
        Forms.s_0061_ReCheck.Show()
        Forms.s_0061_ReCheck.Button1.PerformClick()
        ' Temp_Bool must be left True by Button1.
        Assert.True(Temp_Bool)
        Assert.NotNull(Kakunin.Order_ADR_PCT)
        Assert.NotNull(Kakunin.Order_Res_PCT)
    End Sub
End Class
