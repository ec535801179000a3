' When the form is shown, it gathers JPEG paths from DragFileList (single files directly, folders
' with all subfolders), both filtered through Jpg_filter. It then packs them into sheets of
' prm_Multi_cnt images on a prm_Multi_gyo by prm_Multi_retu grid. Each sheet is saved twice
' through MJ_Thumb.TH_hozon, as a 305x223 thumbnail and as a full-size image padded with a margin.
' One entry per sheet is appended to MJ_pram.Sel_Img_variety, then the form closes and V_001_Form
' opens. countUP and DoEvents keep the labels and progress bars repainting during the long loops.
Imports System.IO
Public Class multi_002_load

    ''' <summary>
    ''' Number of sheets to build from the gathered images; it also sets how far Sel_Img_variety
    ''' grows and the maximum of ProgressBar2.
    ''' </summary>
    Private makeCnt As Integer

    ''' <summary>
    ''' ロード表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub multi_002_load_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        '読み込んだファイルの枚数をカウントする
        Dim num As Integer
        Dim asize As Integer
        Dim asizeP As Integer

        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar2.Value = 0
        ProgressBar2.Minimum = 0
        Label3.Text = 0
        Label4.Text = 0
        Label6.Text = 0

        'フォルダからファイルパスを取り込む
        Dim pList As New ArrayList

        For num = 0 To DragFileList.Count - 1

            Dim path As String = DragFileList.Item(num).ToString

            If System.IO.File.Exists(path) Then
                If Jpg_filter(path) = True Then
                    countUP(path, pList)
                End If

            ElseIf My.Computer.FileSystem.DirectoryExists(path) Then
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(path, FileIO.SearchOption.SearchAllSubDirectories, "*")
                    If Jpg_filter(foundFile) = True Then
                        countUP(foundFile, pList)
                    End If
                Next
            End If

        Next

        'カウント数を表示
        Label3.Text = pList.Count
        ProgressBar1.Maximum = pList.Count

        '追加枚数からプリント数を求める。
        Dim amari As Integer = 0
        Dim shou As Integer = 0
        ' Rounds the division up: 10 images at 4 per sheet give shou 2 and amari 2, so makeCnt is
        ' 3 and the last sheet holds 2 images. A prm_Multi_cnt of 0 makes DivRem throw
        ' DivideByZeroException.
        shou = Math.DivRem(pList.Count, MJ_pram.prm_Multi_cnt, amari)

        If amari = 0 Then
            makeCnt = shou.ToString
        Else
            makeCnt = (shou + 1).ToString
        End If
        Label7.Text = makeCnt.ToString

        ProgressBar2.Maximum = makeCnt.ToString

        'js_pram個数を出す
        Dim jsp_siz As Integer                                          'js_pramサイズ
        Dim js_p As Integer


        'メモリ確保
        jsp_siz = 0
        ' When the array already exists, its entries are kept, and jsp_siz marks the first new
        ' slot so that new sheets are written after them.
        If MJ_pram.Sel_Img_variety Is Nothing Then

            ReDim Sel_Img_variety(makeCnt - 1)

        Else
            jsp_siz = MJ_pram.Sel_Img_variety.Length
            ReDim Preserve Sel_Img_variety(Sel_Img_variety.Length + makeCnt - 1)
        End If


        'サイズ判定

        If MJ_pram.prm_Tateyoko = 0 Then
            asize = ChengePxDpi(MJ_pram.size_list(MJ_pram.prm_Muulti_size_id).W, 250)
            asizeP = ChengePxDpi(MJ_pram.size_list(MJ_pram.prm_Muulti_size_id).H, 250)
        Else
            asize = ChengePxDpi(MJ_pram.size_list(MJ_pram.prm_Muulti_size_id).H, 250)
            asizeP = ChengePxDpi(MJ_pram.size_list(MJ_pram.prm_Muulti_size_id).W, 250)
        End If


        Dim yoko As Integer
        Dim tate As Integer

        ' Assigning to Integer rounds the quotient: a width of 1500 over 4 columns gives a cell
        ' width of 375.
        yoko = asize / MJ_pram.prm_Multi_retu
        tate = asizeP / MJ_pram.prm_Multi_gyo

        Dim p_cnt As Integer = 0
        Dim sec As Integer = 0
        ' p_cnt is not reset between sheets, so each sheet continues from the image where the
        ' previous sheet stopped.
        For js_p = jsp_siz To jsp_siz + makeCnt - 1


            '写真を設置
            sec = MJ_pram.prm_Multi_cnt
            Dim xx As Integer = 0
            Dim yy As Integer = 0
            Using Mimage As New Bitmap(asize, asizeP)
                Dim g As Graphics = Graphics.FromImage(Mimage)
                g.FillRectangle(Brushes.White, 0, 0, asize, asizeP)


                ' Cells are filled row by row, left to right, with xx and yy as the top-left
                ' corner of the current cell.
                For z = 0 To MJ_pram.prm_Multi_gyo - 1
                    For t = 0 To MJ_pram.prm_Multi_retu - 1

                        Using fs As FileStream = File.OpenRead(pList(p_cnt))
                            Using imagec As Image = Image.FromStream(fs, False, False)

                                Using blank As Bitmap = New Bitmap(yoko, tate)

                                    Dim g2 As Graphics = Graphics.FromImage(blank)
                                    g2.FillRectangle(Brushes.White, 0, 0, yoko, tate)


                                    ' The image is fitted to 97% of the cell, which leaves a white
                                    ' border. Translating to the cell centre and then offsetting
                                    ' by half the image's size centres it.
                                    Using RecImage As Image = MJ_Thumb.RTTH_TH_FncCenterthumb(imagec, yoko * 0.97, tate * 0.97)
                                        g2.TranslateTransform(yoko / 2, tate / 2)
                                        g2.DrawImage(RecImage, CSng(0 - (RecImage.Width / 2)), CSng(0 - (RecImage.Height / 2)), RecImage.Width, RecImage.Height)

                                        g2.ResetTransform()

                                        g.DrawImage(blank, xx, yy, yoko, tate)
                                        RecImage.Dispose()
                                    End Using

                                    g2.Dispose()
                                    g2 = Nothing

                                End Using

                                imagec.Dispose()

                            End Using

                            fs.Close()
                            fs.Dispose()

                        End Using

                        p_cnt += 1
                        ProgressBar1.Value = p_cnt
                        Label4.Text = p_cnt
                        My.Application.DoEvents()

                        xx += yoko
                        sec -= 1

                        ' Stops when the sheet is full or every image is used. The same test at
                        ' 165 leaves the row loop too, and any cells left over stay white.
                        If sec = 0 Or pList.Count = p_cnt Then Exit For

                    Next


                    If sec = 0 Or pList.Count = p_cnt Then Exit For

                    xx = 0
                    yy = yy + tate
                Next

                g.Dispose()
                g = Nothing

                Dim gc As Integer = js_p + 1
                ' gc is the 1-based sheet number, so js_p 0 gives multi00001.jpg. Because js_p
                ' starts at jsp_siz, the numbering continues after the sheets already loaded.
                Dim filename As String = My.Settings.soft_fld & "\multi" & Format(gc, "00000") & ".jpg"
                '''  作成イメージをリサイズ
                Using img_th As Image = MJ_Thumb.TH_FncCenterthumb(Mimage, 305, 223)
                    'サムネイルを作成
                    QR = 80
                    Call MJ_Thumb.TH_hozon(img_th, filename)

                End Using

                Dim filename_L As String = My.Settings.soft_fld & "\Multi\multi" & Format(gc, "00000") & ".jpg"

                '------------------------------------------余白追加

                Using BlankImage = New Bitmap(CInt(CSng(asize * MJ_pram.Print_Margin)), CInt(CSng(asizeP * MJ_pram.Print_Margin)))
                    ' The padded canvas is the sheet size times Print_Margin, with the sheet
                    ' centred on it. A 1000-pixel width with a margin of 1.1 gives 1100 pixels and
                    ' a 50-pixel offset.
                    Dim g_pr As Graphics = Graphics.FromImage(BlankImage)

                    g_pr.FillRectangle(Brushes.White, 0, 0, BlankImage.Width, BlankImage.Height)

                    g_pr.DrawImage(Mimage, CSng((BlankImage.Width - asize) / 2), CSng((BlankImage.Height - asizeP) / 2), asize, asizeP)
                    g_pr.Dispose()


                    QR = 94
                    Call MJ_Thumb.TH_hozon(BlankImage, filename_L)


                End Using

                Mimage.Dispose()

                ' gc - jsp_siz counts the sheets finished in this run, which matches
                ' ProgressBar2's maximum of makeCnt.
                Label6.Text = gc - jsp_siz
                ProgressBar2.Value = gc - jsp_siz
                My.Application.DoEvents()
                '''-----------------------------------------------------------------------

                '''構造体にデータを入れる
                MJ_pram.Sel_Img_variety(js_p).Exif_Thumb = filename
                MJ_pram.Sel_Img_variety(js_p).Fil_Path = filename_L
                MJ_pram.Sel_Img_variety(js_p).Fil_Name = Format(gc, "00000") & ".jpg"
                MJ_pram.Sel_Img_variety(js_p).Order_cnt = 1
                MJ_pram.Sel_Img_variety(js_p).Order_tanka = prm_Multi_tanka
                MJ_pram.Sel_Img_variety(js_p).size_name = MJ_pram.prm_Multi_size_Name
                MJ_pram.Sel_Img_variety(js_p).etc = "マルチプリント"
                MJ_pram.Sel_Img_variety(js_p).Mode = 0


            End Using

        Next


        ' Runs only after every sheet has been saved and recorded, so V_001_Form sees the complete
        ' array.
        Me.Close()
        V_001_Form.Show()


    End Sub

    ''' <summary>
    ''' ファイル数を数える
    ''' </summary>
    ''' <param name="path">パス格納</param>
    ''' <param name="path_list">パスリスト</param>
    ''' <remarks></remarks>
    Private Sub countUP(ByVal path As String, ByRef path_list As ArrayList)

        ' Adding to the list changes the caller's pList. The label update and DoEvents show the
        ' running count while large folders are scanned.
        path_list.Add(path)
        Label3.Text = path_list.Count
        My.Application.DoEvents()

    End Sub
End Class
