Imports System.Reflection

Public Class TextOnPhotoTests
    Private Shared ReadOnly Property Forms As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Opens Moji_090 as p_001's 文字入れ button does.</summary>
    Private Shared Function OpenTextMode() As Moji_090
        ' StartProgram goes through Ready, which closes any order screen left by an earlier test
        ' and resets the folder settings, so each opening starts from the same state.
        StartProgram()
        ' まだ何も作っていない状態
        MJ_pram.Sel_Img = Nothing
        MJ_pram.auto_size = Nothing
        MJ_IF.Ord_frm = 10
        MJ_pram.prm_mode = 2
        MJ_pram.prm_IMG_Path = ""
        MJ_pram.Chice_NowPage = -1
        Forms.Moji_090.Show()
        Application.DoEvents()
        Return Forms.Moji_090
    End Function

    ''' <summary>Answers each message box that opens with OK or Yes while act runs.</summary>
    Private Shared Sub Answering(act As Action)
        ' A modal box runs its own message loop, and this timer's Tick keeps firing inside it
        ' every 300 ms. On each tick, every modal form gets a DialogResult: Yes for the one titled
        ' お知らせ and OK for the rest.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                   If f.Modal Then f.DialogResult = If(f.Text = "お知らせ", DialogResult.Yes, DialogResult.OK)
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            ' Disposing in Finally stops the timer even when act throws, so no form opened later
            ' by another step gets answered.
            t.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Text_on_a_photo_goes_to_the_order_screen_with_its_count()
        Dim frm As Moji_090 = OpenTextMode()
        Assert.Equal("文字入れモード", frm.Text)
        Dim photo As String = Path.Combine(My.Settings.system_fld, "photo.jpg")
        Using bmp As New Bitmap(1200, 800), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.SteelBlue)
            bmp.Save(photo, Imaging.ImageFormat.Jpeg)
        End Using
        ' Both pictures made below take this count, and each order slot is later expected to show
        ' 2.
        frm.NumericUpDown6.Value = 2
        ' 同じ写真から二枚作る。ダイアログの代わりにパスを置き、Shown の読込で写真を読む
        For Each text As String In {"TEXT", "TWO"}
            MJ_pram.prm_IMG_Path = photo
            ' The handler is not public, so reflection calls it with the form as sender, once for
            ' each picture made.
            GetType(Moji_090).GetMethod("Moji_090_Shown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {frm, EventArgs.Empty})
            ' 一枚目は -90 度、二枚目は 90 度回して作る
            If text = "TEXT" Then frm.RadioButton5.PerformClick() Else frm.RadioButton11.PerformClick()
            frm.TextBox1.Text = text
            frm.NumericUpDown22.Value = 60
            frm.NumericUpDown10.Value = 150
            ' Button40 is clicked under Answering, so any message box it raises is answered
            ' instead of blocking the test.
            Answering(Sub() frm.Button40.PerformClick())
        Next
        ' With two pictures made, Button1 moves on to P_082, unlike the case with nothing made,
        ' where the menu comes back.
        frm.Button1.PerformClick()
        Application.DoEvents()

        Assert.True(Forms.P_082.Visible)
        Assert.Equal(2, MJ_pram.Sel_Img.Length)
        Assert.Equal("2", Forms.P_082.IF_lbl_pct_TTL.Text)
        ' Two pictures made from one photo must still be saved to different files.
        Assert.NotEqual(MJ_pram.Sel_Img(0).Fil_Path, MJ_pram.Sel_Img(1).Fil_Path)
        For i As Integer = 0 To 1
            Assert.Equal(MJ_pram.Sel_Img(i).Fil_Name, Forms.P_082.IF_order_GrpBox(i).Text)
            Assert.Equal(2, Forms.P_082.IF_order_btn(i).Value)
            Assert.NotNull(Forms.P_082.IF_order_pictbox(i).Image)
        Next
        ' The 1200 x 800 photo turned by 90 degrees either way must come out taller than it is
        ' wide.
        Using second As New Bitmap(Path.GetFullPath(MJ_pram.Sel_Img(1).Fil_Path))
            Assert.True(second.Height > second.Width, second.Size.ToString())
        End Using
        ' 一色の写真なので、濃い画素は書いた文字
        Using made As New Bitmap(Path.GetFullPath(MJ_pram.Sel_Img(0).Fil_Path))
            Assert.True(made.Height > made.Width, made.Size.ToString())
            Dim dark As Integer = 0
            ' Every second pixel along the middle row is sampled. SteelBlue (70,130,180) has a
            ' brightness of (180+70)/2/255, about 0.49, so only drawn text falls under 0.2, and
            ' more than 10 such pixels are required.
            For x As Integer = 0 To made.Width - 1 Step 2
                If made.GetPixel(x, made.Height \ 2).GetBrightness() < 0.2 Then dark += 1
            Next
            Assert.True(dark > 10, dark.ToString())
        End Using
        Forms.P_082.Close()
    End Sub

    <Fact>
    Public Sub Closing_with_nothing_made_returns_to_the_menu()
        ' Nothing has been made, so Button1 leaves text mode for the menu p_001 rather than the
        ' order screen.
        OpenTextMode().Button1.PerformClick()
        Application.DoEvents()
        Assert.True(Forms.p_001.Visible)
        Forms.p_001.Close()
    End Sub
End Class
