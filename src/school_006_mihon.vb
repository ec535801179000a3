' Lays out school sample sheets. The user picks a sheet size, a print size, columns, rows, a
' number-label position and an optional title band, and the form previews the grid before writing
' the real sheets as JPEG files. Each combo box change stores the choice in
' MJ_pram.school_set_ivent and calls make_mihonIMG, which rebuilds Mihon_IMG for PictureBox1_Paint
' to center in the box. Button1_Click repeats the same fit-and-grid arithmetic at full resolution:
' it reads numbered images from the M_IMG folder, fills the cells in order, saves one file per
' sheet and then opens p_052. Load must run first, because it fills the combo boxes and the redio
' array that the later handlers index into.
Imports System.IO

Public Class school_006_mihon


    ''' <summary>
    ''' Label-position buttons in the order Button1_Click tests them. Indexes 0 to 2 put the number
    ''' at top left, center and right, and 3 to 5 at bottom left, center and right. Index 6 matches
    ''' no branch, so it keeps the top-left values.
    ''' </summary>
    Dim redio() As RadioButton

    'ラジオボタンON・OFF時の色
    Dim radio_ON As Color = Color.LightYellow
    Dim radio_OFF As Color = Color.Silver

    'ピクチャーボックスのサイズ
    Dim pctboxW As Integer = 308
    Dim pctboxH As Integer = 221

    ''' <summary>
    ''' Preview sheet size in pixels, set by make_mihonIMG when it fits the sheet inside the picture
    ''' box.
    ''' </summary>
    Dim Mihon_RC_W As Integer '見本のサイズ
    Dim Mihon_RC_H As Integer
    Dim Print_RC_W As Integer 'プリントのサイズ
    Dim Print_RC_H As Integer


    ''' <summary>
    ''' Mihon_IMG holds the finished preview between rebuilds and paints. Print_IMG is one preview
    ''' cell, used only as a stamp inside make_mihonIMG and freed at its end.
    ''' </summary>
    Dim Mihon_IMG As Bitmap
    Dim Print_IMG As Bitmap

    ''' <summary>
    ''' Runs on MouseUp of any label button and colors only the clicked one. Buttons are matched by
    ''' Name, which Load sets from the array index, so the names are unique.
    ''' </summary>
    Private Sub radio_IdxNo(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


        Dim rd As RadioButton = CType(sender, RadioButton)

        Dim RD_Name As String = rd.Name


        For i As Integer = 0 To redio.Length - 1

            If redio(i).Name = RD_Name Then
                redio(i).BackColor = radio_ON
            Else
                redio(i).BackColor = radio_OFF
            End If

        Next

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' The bitmaps are freed before closing. The Nothing checks matter because make_mihonIMG
        ' may already have freed Print_IMG.
        If Mihon_IMG Is Nothing = False Then
            Mihon_IMG.Dispose()
            Mihon_IMG = Nothing
        End If
        If Print_IMG Is Nothing = False Then
            Print_IMG.Dispose()
            Print_IMG = Nothing
        End If

        Me.Close()

    End Sub

    Private Sub school_006_mihon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Mihon_IMG Is Nothing = False Then
            Mihon_IMG.Dispose()
            Mihon_IMG = Nothing
        End If
        If Print_IMG Is Nothing = False Then
            Print_IMG.Dispose()
            Print_IMG = Nothing
        End If

        ComboBox2.Items.Clear()

        For i As Integer = 0 To MJ_pram.school_print_mihon.Length - 1
            ComboBox2.Items.Add(MJ_pram.school_print_mihon(i).size_name)
        Next

        ' Setting index 0 needs at least one entry in school_print_mihon; on an empty list this
        ' assignment throws.
        ComboBox2.SelectedIndex = 0

        ComboBox3.Items.Clear()

        For i As Integer = 0 To MJ_pram.school_print_size.Length - 1
            ComboBox3.Items.Add(MJ_pram.school_print_size(i).size_name)
        Next

        ComboBox3.SelectedIndex = 0

        ' print_size_idx stores the size_id, not the combo position. make_mihonIMG and
        ' Button1_Click later search size_list for that id.
        MJ_pram.school_set_ivent.print_size_idx = MJ_pram.school_print_size(ComboBox3.SelectedIndex).size_id

        redio = {RadioButton1, RadioButton2, RadioButton3, _
            RadioButton6, RadioButton5, RadioButton4, RadioButton7}

        For i As Integer = 0 To redio.Length - 1
            ' Str puts a leading space before non-negative numbers, giving " 0", " 1" and so on.
            ' radio_IdxNo only compares these names for equality.
            redio(i).Name = Str(i)
            AddHandler redio(i).MouseUp, AddressOf radio_IdxNo
        Next

        TextBox1.Text = MJ_pram.school_set_ivent.title
        TextBox2.Text = MJ_pram.school_set_ivent.idx_min
        TextBox3.Text = MJ_pram.school_set_ivent.idx_max
        CheckBox1.Checked = False

        ' Builds the first preview from the default selections.
        IDX_Chenge()

    End Sub

    Private Sub IDX_Chenge()

        ' Assigning SelectedItem from code does not raise SelectionChangeCommitted, so the column
        ' and row handlers do not run here. That is why the values are copied into
        ' school_set_ivent by hand.
        ComboBox1.SelectedItem = CStr(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).retsu)
        MJ_pram.school_set_ivent.mihon_retu = MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).retsu
        ComboBox4.SelectedItem = CStr(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).gyo)
        MJ_pram.school_set_ivent.mihon_gyo = MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).gyo

        ' Lets pending window messages run so the combo boxes redraw before the bitmap work.
        My.Application.DoEvents()

        make_mihonIMG()

    End Sub

    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted

        ' Stores the chosen sheet size's ratio in print_mihon_idx, then resets columns and rows to
        ' that sheet's defaults through IDX_Chenge.
        MJ_pram.school_set_ivent.print_mihon_idx = MJ_pram.size_list(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).size_id).Hiritsu

        IDX_Chenge()
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted

        ' SelectedItem is the column count as text and is converted on assignment; the preview is
        ' then rebuilt with the new grid.
        MJ_pram.school_set_ivent.mihon_retu = ComboBox1.SelectedItem

        make_mihonIMG()

    End Sub

    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted

        MJ_pram.school_set_ivent.mihon_gyo = ComboBox4.SelectedItem

        make_mihonIMG()

    End Sub

    Private Sub ComboBox3_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectionChangeCommitted

        ' Converts the combo position to the size_id used by the id search in make_mihonIMG.
        MJ_pram.school_set_ivent.print_size_idx = MJ_pram.school_print_size(ComboBox3.SelectedIndex).size_id

        make_mihonIMG()

    End Sub

    Private Sub make_mihonIMG()

        If Mihon_IMG Is Nothing = False Then
            Mihon_IMG.Dispose()
            Mihon_IMG = Nothing
        End If
        If Print_IMG Is Nothing = False Then
            Print_IMG.Dispose()
            Print_IMG = Nothing
        End If

        ' PrHiritsu is the sheet's width-to-height ratio, and pctbox is the box's ratio, 308/221
        ' or about 1.394.
        Dim PrHiritsu As Single = MJ_pram.size_list(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).size_id).Hiritsu
        Dim pctbox As Single = pctboxW / pctboxH


        ' Fits the sheet to 95% of the limiting side. A ratio of 1.5 is wider than 1.394, so width
        ' is 292.6, stored as 293, and height is 293/1.5 = 195. A ratio of 0.7 gives height
        ' 209.95, stored as 210, and width 147.
        If PrHiritsu > pctbox Then
            Mihon_RC_W = pctboxW * 0.95
            Mihon_RC_H = Mihon_RC_W / PrHiritsu
        Else
            Mihon_RC_H = pctboxH * 0.95
            Mihon_RC_W = Mihon_RC_H * PrHiritsu
        End If

        Mihon_IMG = New Bitmap(Mihon_RC_W, Mihon_RC_H)

        Dim mhiritsu As Single

        Dim idx As Integer

        ' Finds the size_list entry whose id equals the chosen print size; Exit For leaves idx on
        ' that entry.
        For idx = 0 To MJ_pram.size_list.Length - 1

            If MJ_pram.size_list(idx).id = MJ_pram.school_set_ivent.print_size_idx Then
                Exit For
            End If

        Next

        mhiritsu = MJ_pram.size_list(idx).Hiritsu


        Dim PrW As Integer
        Dim PrH As Integer


        ' When the title box is checked and the title is not blank, the top 10% of the sheet
        ' becomes the title band and the grid uses the remaining 90%.
        Dim retuH As Single = Mihon_RC_H
        If CheckBox1.Checked AndAlso Trim(TextBox1.Text) <> "" Then
            retuH = Mihon_RC_H - Mihon_RC_H * 0.1
        End If

        ' retuW and giH are one cell's width and height. giW, despite its name, is the cell's
        ' width-to-height ratio and decides which side limits the print.
        Dim retuW As Single = Mihon_RC_W / CInt(ComboBox1.SelectedItem)

        Dim giH As Single = retuH / CInt(ComboBox4.SelectedItem)
        Dim giW As Single = retuW / giH

        ' A print relatively wider than the cell takes 90% of the cell width; otherwise it takes
        ' 90% of the cell height, and mhiritsu gives the other side. For example, a 100x80 cell
        ' (ratio 1.25) with a print ratio of 1.5 gives a 90x60 print.
        If mhiritsu > giW Then

            PrW = retuW * 0.9
            PrH = PrW / mhiritsu

        Else
            PrH = giH * 0.9
            PrW = PrH * mhiritsu

        End If

        ' One cell: white, with a gray print-size rectangle centered by moving the origin to the
        ' cell center.
        Print_IMG = New Bitmap(CInt(retuW), CInt(giH))

        Dim g2 As Graphics = Graphics.FromImage(Print_IMG)
        g2.FillRectangle(Brushes.White, 0, 0, Print_IMG.Width, Print_IMG.Height)

        g2.TranslateTransform(Print_IMG.Width / 2, Print_IMG.Height / 2)
        g2.FillRectangle(Brushes.Gray, CSng(-(PrW / 2)), CSng(-(PrH / 2)), PrW, PrH)


        g2.ResetTransform()
        g2.Dispose()


        Dim g As Graphics = Graphics.FromImage(Mihon_IMG)
        g.FillRectangle(Brushes.White, 0, 0, Mihon_RC_W, Mihon_RC_H)

        Dim E_left As Single = 0
        Dim E_top As Single = 0


        ' The preview draws fixed text in the band instead of TextBox1's title, with a font 10% of
        ' the sheet height in points. It then pushes the grid's top down by the band height.
        If CheckBox1.Checked AndAlso Trim(TextBox1.Text) <> "" Then

            Dim s As String = "見本タイトル"
            Dim fn1 As New Font("ＭＳ ゴシック", Mihon_RC_H * 0.1, FontStyle.Regular, GraphicsUnit.Point)
            g.DrawString(s, fn1, Brushes.Black, 0, Mihon_RC_H * 0.1 * 0.9)

            E_top = E_top + (Mihon_RC_H * 0.1)

            fn1.Dispose()

        End If

        ' Stamps the cell left to right and then row by row, advancing by whole cell widths and
        ' heights. Anything drawn past the bitmap edge is cut off.
        For yi As Integer = 0 To ComboBox4.SelectedItem
            E_left = 0
            For xi As Integer = 0 To ComboBox1.SelectedItem
                g.DrawImage(Print_IMG, E_left, E_top, Print_IMG.Width, Print_IMG.Height)
                E_left = E_left + Print_IMG.Width
            Next

            E_top = E_top + Print_IMG.Height
        Next

        g.Dispose()

        ' Only Mihon_IMG is kept; the stamp is freed once it has been drawn.
        If Print_IMG Is Nothing = False Then
            Print_IMG.Dispose()
            Print_IMG = Nothing
        End If


        ' Refresh makes PictureBox1_Paint run at once with the new image.
        PictureBox1.Refresh()

    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint


        ' Nothing is drawn until the first preview exists.
        If Mihon_IMG Is Nothing Then Exit Sub

        Dim g As Graphics = e.Graphics

        ' Yellow fills the whole box so the margin around the centered white sheet shows.
        g.FillRectangle(Brushes.Yellow, 0, 0, pctboxW, pctboxH)

        g.TranslateTransform(pctboxW / 2, pctboxH / 2)

        g.DrawImage(Mihon_IMG, CSng(-Mihon_IMG.Width / 2), CSng(-Mihon_IMG.Height / 2), Mihon_IMG.Width, Mihon_IMG.Height)


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        ' 出力するファイル数
        MJ_pram.school_set_ivent.idx_cnt = 0

        ' Cleared here and refilled with each saved sheet path, so it lists only this run's
        ' output.
        MJ_pram.Dragfilelist.Clear()

        Dim aryFi As New ArrayList

        ' Keeps the numbers in al that fall within TextBox2 to TextBox3 inclusive, in al's order.
        ' Both boxes must hold integer text, because CType throws otherwise.
        For l3 As Integer = 0 To school_004_toroku.al.Count - 1

            If school_004_toroku.al(l3) >= CType(TextBox2.Text, Integer) _
                    AndAlso school_004_toroku.al(l3) <= CType(TextBox3.Text, Integer) Then

                aryFi.Add(school_004_toroku.al(l3))

            End If

        Next

        ' With zero matches, blockRun is 0, the sheet loop never runs and no file is written.
        MJ_pram.school_set_ivent.idx_cnt = aryFi.Count

        ' プログレスバーの処理を追加する

        Form2.Text = "見本作成中"
        Form2.ProgressBar1.Maximum = 100
        Form2.ProgressBar1.Minimum = 0
        Form2.ProgressBar1.Value = 0

        Form2.TopMost = True
        Form2.Show()


        ' 出力するフォルダの存在をチェック

        Dim fld As String = My.Settings.school_fld
        Dim class_fld = fld + "/" + MJ_pram.prm_school_Fold

        ' Source images are read from M_IMG under the class folder. Finished sheets go to sample,
        ' which is passed to TempFldDispose when it exists and then created again.
        Dim msltr As String = class_fld + "/" + "M_IMG"
        Dim saveFolder As String = class_fld + "/" + "sample"

        ' フォルダの存在をチェック

        If My.Computer.FileSystem.DirectoryExists(saveFolder) = True Then
            TempFldDispose(saveFolder)
        End If
        My.Computer.FileSystem.CreateDirectory(saveFolder)


        ' プリント情報

        Dim myHiritsu As Single
        Dim myW As Integer
        Dim myH As Integer
        Dim toriH As Integer
        Dim toriW As Integer

        ' Sheet size in pixels at 320 dots per inch, converted from millimetres. A 127 mm side is
        ' 127/25.4 = 5 inches, or 1600 pixels.
        myW = MJ_pram.size_list(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).size_id).W / 25.4 * 320
        myH = MJ_pram.size_list(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).size_id).H / 25.4 * 320
        myHiritsu = MJ_pram.size_list(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).size_id).Hiritsu

        ' The print area is 97% of the sheet height, with its width taken from the ratio. moziv is
        ' its height after removing the 10% title band.
        toriH = myH * 0.97
        toriW = toriH * myHiritsu

        Dim moziv As Single = toriH

        If CheckBox1.Checked AndAlso Trim(TextBox1.Text) <> "" Then
            moziv = toriH - (toriH * 0.1)
        End If


        ' Same cell split as the preview. Each picture then gets 96% of its cell, leaving a margin
        ' between neighbours.
        Dim retuW As Single = toriW / CInt(ComboBox1.SelectedItem)

        Dim giH As Single = moziv / CInt(ComboBox4.SelectedItem)
        Dim giW As Single = retuW / giH

        Dim giTW As Single = retuW * 0.96
        Dim giTH As Single = giH * 0.96
        Dim giTHiritsu As Single = giTW / giTH

        Dim rect_idx As Integer
        For rect_idx = 0 To MJ_pram.size_list.Length - 1

            If MJ_pram.size_list(rect_idx).id = MJ_pram.school_set_ivent.print_size_idx Then
                Exit For
            End If

        Next

        Dim kariW As Integer
        Dim kariH As Integer

        Dim kari_Hiritsu As Single = MJ_pram.size_list(rect_idx).Hiritsu

        ' kariW and kariH fit the chosen print size's ratio into that 96% box, limited by width or
        ' height as in make_mihonIMG.
        If kari_Hiritsu > giTHiritsu Then

            kariW = giTW
            kariH = kariW / kari_Hiritsu

        Else

            kariH = giTH
            kariW = kariH * kari_Hiritsu

        End If

        ' setruN is the number of cells per sheet, and the sheet count rounds up. For example, 25
        ' images on a 3x4 grid give 25 DivRem 12 = 2 remainder 1, so 3 sheets, the last holding
        ' one picture.
        Dim setruN As Integer = CInt(ComboBox1.SelectedItem) * CInt(ComboBox4.SelectedItem)

        Dim B_left As Single = 0
        Dim B_top As Single = 0

        ' 配置されたファイルより分割ファイルの算出

        Dim Amari As Integer
        Dim Kawaru As Integer = Math.DivRem(MJ_pram.school_set_ivent.idx_cnt, setruN, Amari)
        Dim blockRun As Integer = Kawaru
        If Amari > 0 Then
            blockRun = blockRun + 1
        End If

        Dim m As Integer = 0
        Dim Img_mojigaku As Integer

        ' White at alpha 180 of 255 sits behind each number so it stays readable over the photo.
        Dim sB As SolidBrush = New SolidBrush(Color.FromArgb(180, Color.White))

        Dim msltIMG As Bitmap
        Dim msltG As Graphics

        For jj As Integer = 0 To blockRun - 1

            ' ファイル出力するシートの作成

            msltIMG = New Bitmap(myW, myH)
            msltG = Graphics.FromImage(msltIMG)
            msltG.FillRectangle(Brushes.White, 0, 0, myW, myH)

            ' プリントサイズの画像の作成

            Dim sarutaIMG As Bitmap = New Bitmap(toriW, CInt(moziv))
            Dim sarutaG As Graphics = Graphics.FromImage(sarutaIMG)

            B_top = 0


            For j As Integer = 0 To CInt(ComboBox4.SelectedItem) - 1

                B_left = 0

                For i As Integer = 0 To CInt(ComboBox1.SelectedItem) - 1

                    ' プリント面１面の作成

                    Dim kariIMG As Bitmap = New Bitmap(CInt(retuW), CInt(giH))
                    Dim kariGHH As Graphics = Graphics.FromImage(kariIMG)

                    kariGHH.FillRectangle(Brushes.White, 0, 0, CInt(retuW), CInt(giH))

                    ' 元画像作成

                    Dim strNewName As String = msltr & "/" _
                            & Format(CInt(aryFi(m)), "00000") & ".jpg"

                    ' m is the running position across all sheets. The file name is that number
                    ' padded to five digits, so 42 reads M_IMG/00042.jpg. The read-only FileStream
                    ' inside Using is released once the picture and its label are drawn.
                    Using fs As New FileStream(strNewName.ToString(), FileMode.Open, FileAccess.Read, FileShare.Read)

                        Using bmp As System.Drawing.Image = Image.FromStream(fs)

                            Dim imgHiritsu As Single = bmp.Width / bmp.Height
                            Dim resize1 As Double

                            ' Scale factor: wide sources are scaled by height when relatively
                            ' wider than the print, and by width otherwise. Tall or square sources
                            ' are always scaled by height.
                            If imgHiritsu > 1 Then

                                If imgHiritsu > kari_Hiritsu Then
                                    resize1 = kariH / bmp.Height
                                Else
                                    resize1 = kariW / bmp.Width
                                End If


                            Else

                                resize1 = kariH / bmp.Height

                            End If

                            ' The picture is scaled 2% larger and centered in a kari-sized bitmap,
                            ' so the overflow is cut at its edges. For example, 3000x2000 into
                            ' 400x300 scales by 0.15 to 450x300, then to 459x306, trimming about
                            ' 30 pixels per side and 3 at top and bottom.
                            Dim kariMoziW As Single = bmp.Width * resize1 * 1.02
                            Dim kariMoziH As Single = bmp.Height * resize1 * 1.02

                            Dim saruta As Bitmap = New System.Drawing.Bitmap(kariW, kariH)
                            Dim sarutG As Graphics = Graphics.FromImage(saruta)
                            sarutG.TranslateTransform(kariW / 2, kariH / 2)
                            sarutG.DrawImage(bmp, -kariMoziW / 2, -kariMoziH / 2, kariMoziW, kariMoziH)
                            sarutG.ResetTransform()
                            sarutG.Dispose()

                            ' Centers the trimmed picture in the white cell.
                            kariGHH.TranslateTransform(retuW / 2, giH / 2)
                            kariGHH.DrawImage(saruta, CSng(-kariW / 2), CSng(-kariH / 2), kariW, kariH)
                            kariGHH.ResetTransform()

                            saruta.Dispose()
                            saruta = Nothing

                        End Using

                        ' The label is the picture's number without padding, in a bold font one
                        ' eighth of the cell height in pixels.
                        Dim nums As String = CStr(CInt(aryFi(m)))
                        Dim mj As Font = New Font("ＭＳ ゴシック",
                                            giH / 8, FontStyle.Bold, GraphicsUnit.Pixel)

                        Dim s As Size
                        s = TextRenderer.MeasureText(kariGHH, nums, mj)

                        ' idxW and idxH become the label's center point. It sits inset from the
                        ' left, top, right or bottom edge by 110% of the measured text size, or at
                        ' half the cell width for the center buttons.
                        Dim idxW As Integer = s.Width * 1.1
                        Dim idxH As Integer = s.Height * 1.1


                        If redio(0).Checked = True Then
                            idxW = idxW
                            idxH = idxH
                        ElseIf redio(1).Checked = True Then
                            idxW = retuW / 2
                            idxH = idxH
                        ElseIf redio(2).Checked = True Then
                            idxW = retuW - idxW
                            idxH = idxH
                        ElseIf redio(3).Checked = True Then
                            idxW = idxW
                            idxH = giH - idxH
                        ElseIf redio(4).Checked = True Then
                            idxW = retuW / 2
                            idxH = giH - idxH
                        ElseIf redio(5).Checked = True Then
                            idxW = retuW - idxW
                            idxH = giH - idxH
                        End If


                        ' A translucent box 120% of the text size is drawn centered on that point,
                        ' and then the text.
                        kariGHH.TranslateTransform(idxW, idxH)

                        kariGHH.FillRectangle(sB, CSng(-(s.Width * 1.2) / 2), _
                                            CSng(-(s.Height * 1.2) / 2), CSng(s.Width * 1.2), CSng(s.Height * 1.2))

                        kariGHH.DrawString(nums, mj, Brushes.Black, -s.Width * 0.9 / 2, _
                                            -s.Height / 2)

                        kariGHH.ResetTransform()

                        mj.Dispose()

                    End Using

                    sarutaG.DrawImage(kariIMG, B_left, B_top, kariIMG.Width, kariIMG.Height)

                    ' ガーベージコレクション開放
                    kariGHH.Dispose()
                    kariIMG.Dispose()
                    kariIMG = Nothing

                    m = m + 1

                    ' Progress is a whole-number percent of all pictures placed so far.
                    Img_mojigaku = m / MJ_pram.school_set_ivent.idx_cnt * 100
                    Form2.ProgressBar1.Value = Img_mojigaku
                    Form2.Label1.Text = Img_mojigaku

                    My.Application.DoEvents()


                    ' After the last picture, this check and the two that follow leave the column,
                    ' row and sheet loops in turn, so the last sheet may be only partly filled.
                    If m = MJ_pram.school_set_ivent.idx_cnt Then
                        Exit For
                    End If

                    B_left = B_left + retuW

                Next

                If m = MJ_pram.school_set_ivent.idx_cnt Then
                    Exit For
                End If

                B_top = B_top + giH

            Next

            ' プリント枠に文字を描画

            If CheckBox1.Checked AndAlso Trim(TextBox1.Text) <> "" Then
                ' The real title goes at the top left of the sheet. The grid's center is then
                ' moved down by half the band height so the grid sits below the title.
                msltG.DrawString(MJ_pram.school_set_ivent.title, _
                        New Font("ＭＳ ゴシック", giH / 8), Brushes.Black, 10, 10)
                msltG.TranslateTransform(myW / 2, myH / 2 + (toriH - moziv) / 2)
            Else
                msltG.TranslateTransform(myW / 2, myH / 2)
            End If

            ' Draws the grid area centered at the point just set.
            msltG.DrawImage(sarutaIMG, -CInt(toriW / 2), -CInt(moziv / 2), toriW, moziv)


            sarutaIMG.Dispose()
            sarutaIMG = Nothing

            sarutaG.Dispose()
            sarutaG = Nothing

            MJ_pram.QR = 95
            ' Sheets are numbered from 0001.jpg in output order. The same path is added to
            ' Dragfilelist once the sheet is saved.
            TH_hozon_ImageNonDespose(msltIMG, saveFolder & "/" & Format(jj + 1, "0000") & ".jpg")

            msltIMG.Dispose()
            msltIMG = Nothing

            msltG.Dispose()
            msltG = Nothing

            MJ_pram.Dragfilelist.Add(saveFolder & "/" & Format(jj + 1, "0000") & ".jpg")

            If m = MJ_pram.school_set_ivent.idx_cnt Then
                Exit For
            End If

        Next

        sB.Dispose()

        Form2.Close()

        ' プリント情報を構造体に登録

        If MJ_pram.auto_size Is Nothing = True Then

            ' Filled only while auto_size is still empty. The chosen sheet's unit price, tanka, is
            ' also written into its size_list entry.
            ReDim MJ_pram.auto_size(0)

            With MJ_pram.auto_size(0)

                .size_listINDEX = MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).size_id
                .size_Name = MJ_pram.size_list(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).size_id).name
                .size_Hiritsu = MJ_pram.size_list(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).size_id).Hiritsu
                MJ_pram.size_list(MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).size_id).Price = MJ_pram.school_print_mihon(ComboBox2.SelectedIndex).tanka

            End With
        End If


        ' Closes this form and the earlier step forms, then opens p_052.
        Me.Close()
        school_004_toroku.Close()
        school_003_sentaku.Close()
        school_001.Close()

        MJ_pram.Chice_NowPage = -1 '注文画面は1ページ目から
        p_052.Show()

    End Sub

End Class
