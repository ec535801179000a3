''' <summary>
''' 画像ファイル読込中表示用画面
''' </summary>
''' <remarks></remarks>
Public Class p_052

    ''' <summary>
    ''' True while loading may go on; the cancel handler sets it False, and the loops in p_052_Shown
    ''' check it after each DoEvents and stop.
    ''' </summary>
    Dim frm_stop As Boolean 'ファイル読込中止フラグ
     
    ''' <summary>
    ''' This handler can only run while Shown yields through Application.DoEvents. Cancel on the
    ''' second dialog, or No on the first, leaves loading running.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dialogRes As DialogResult = MessageBox.Show("読み込みを中止しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If dialogRes = DialogResult.Yes Then
            dialogRes = MessageBox.Show("このままソフトを終了しますか？" + vbCrLf + vbCrLf + _
                                        "『はい』を押すとソフトを終了します。" + vbCrLf + _
                                        "『いいえ』を押すと画像選択画面に戻ります。", _
                                        "終了の確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3)
            If dialogRes = DialogResult.Yes Then
                ' Must be cleared before Close so that the Shown loop, when it resumes after
                ' DoEvents, exits instead of touching the closed form.
                frm_stop = False
                OWARI("", 0)
                Me.Close()
                Me.Dispose()
                start.Close()
                start.Dispose()
            ElseIf dialogRes = DialogResult.Cancel Then
                Exit Sub
            ElseIf dialogRes = DialogResult.No Then


                ' Same as the Yes branch, except that p_051 is shown instead of closing start.
                frm_stop = False
                OWARI("", 0)
                Me.Close()
                Me.Dispose()
                p_051.Show()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Records one JPG path, shows the running count in Label3, and pumps messages so the label
    ''' repaints and the cancel button stays usable.
    ''' </summary>
    Private Sub countUP(ByVal path As String, ByRef path_list As ArrayList)
        path_list.Add(path)
        Label3.Text = path_list.Count
        Application.DoEvents()
    End Sub

    Private Sub p_052_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        frm_stop = True
        ProgressBar1.Value = 0  'プログレスバーを初期化
        Label3.Text = 0
        Label4.Text = 0

        Dim c_num As Integer
        Dim scr_size As Rectangle
        Dim path_list As New ArrayList  '選択されたパス先の中のJPGファイルパスすべてのリスト
        ' Each dropped entry is either a file, taken if Jpg_filter accepts it, or a folder,
        ' searched recursively.
        For i As Integer = 0 To Dragfilelist.Count - 1 'ドロップされたファイルを１つずつ調べて、「ドロップフォルダの中にフォルダがあるかＩｆ」 'ドロップされたファイル分繰り返す
            If System.IO.File.Exists(Dragfilelist(i).ToString) = True Then
                '--- ファイルだった場合 ---
                If Jpg_filter(Dragfilelist(i).ToString) = True Then
                    countUP(Dragfilelist(i).ToString, path_list)
                    If frm_stop = False Then
                        Exit Sub
                    End If
                End If
            ElseIf My.Computer.FileSystem.DirectoryExists(Dragfilelist(i).ToString) = True Then
                '--- フォルダだった場合 ---
                Dim sv_path As New ArrayList  'ドロップされたファイルの中に存在するJPGファイルのパスのＡｒｒａｙ
                Dim s_path As String
                ' GetFiles returns the whole tree at once, so cancelling is only checked once the
                ' search finishes.
                For Each s_path In My.Computer.FileSystem.GetFiles(Dragfilelist(i).ToString, FileIO.SearchOption.SearchAllSubDirectories, "*")
                    If Jpg_filter(s_path) = True Then
                        sv_path.Add(s_path)
                    End If
                Next
                If sv_path.Count > 0 Then
                    ' Each folder's files are sorted before counting, so images keep path order
                    ' within a folder, while folders keep their drop order.
                    sv_path.Sort()
                    For y As Integer = 0 To sv_path.Count - 1
                        countUP(sv_path(y).ToString, path_list)
                        If frm_stop = False Then
                            Exit Sub
                        End If
                    Next
                End If
                sv_path.Clear()
            End If
        Next
        '--------------取得する画像個数-------------
        c_num = 0
        ' New images are appended. For example, with 3 existing entries and 5 new paths, the array
        ' becomes indices 0..7, the loop runs i = 3..7, and it reads path_list(0..4) through i -
        ' c_num.
        If Sel_Img Is Nothing Then
            ReDim Sel_Img(path_list.Count - 1)
        Else
            c_num = Sel_Img.Length
            ReDim Preserve Sel_Img((c_num + path_list.Count) - 1)
        End If
        Ttl_Image = Sel_Img.Length 'ファイル枚数を追加 2013/12/18

        ProgressBar1.Maximum = path_list.Count
        For i As Integer = c_num To (c_num + path_list.Count) - 1

            ' These are reset every pass. After HiSpeedExifThumb is called with them, their values
            ' are what the record stores.
            Dim w As Integer = 0
            Dim h As Integer = 0
            Dim Hiritsu As Single = 0
            Dim sv_date As String = ""
            Dim type As Int16 = 0


            Sel_Img(i).Fil_Path = path_list(i - c_num)

            Dim bb As System.Drawing.Image
            Dim cc As String

            bb = HiSpeedExifThumb(Sel_Img(i).Fil_Path, w, h, Hiritsu, sv_date, False, type)

            ' The name uses the overall array index, so for i = 7 it is 00007.jpg, and appended
            ' images never reuse an earlier image's file name.
            cc = My.Settings.soft_fld + "\" + Format(i, "00000") + ".jpg"

            Sel_Img(i).ListImg = TH_FncThumb(bb, 45, 30) 'thumb表示用画像の作成(小さなサムネイル)
            QR = 80

            TH_hozon(bb, cc)

            ' Disposed only after both the small thumbnail and the saved file have been produced
            ' from it.
            bb.Dispose()
            bb = Nothing




            Sel_Img(i).Exif_Thumb = cc
            Sel_Img(i).HiQ_Thumb = ""
            Sel_Img(i).Fil_Name = System.IO.Path.GetFileName(path_list(i - c_num))
            Sel_Img(i).H = h
            Sel_Img(i).W = w
            Sel_Img(i).Hiritsu = ToHalfAdjust(Hiritsu, 2)
            ' Keeps the first 10 characters and turns colons into dots, so "YYYY:MM:DD hh:mm:ss"
            ' becomes "YYYY.MM.DD".
            Sel_Img(i).Fil_Date = Replace(Strings.Left(sv_date, 10), ":", ".")
            Sel_Img(i).TY = type
            Sel_Img(i).Y = 0
            Sel_Img(i).M = 0
            Sel_Img(i).C = 0
            Sel_Img(i).K = 0
            Sel_Img(i).CT = 0
            Sel_Img(i).SH = 0
            Sel_Img(i).Exif_Print = My.Settings.Exif_Print


            Sel_Img(i).auto = autoPrint    ' 20121003update

            Sel_Img(i).autoOver = 99.5
            Sel_Img(i).autoUnder = 1.5
            ' One order entry for each size_list element, all reset.
            Sel_Img(i).Fil_Order = New STC_FIL_ORDER(size_list.Length - 1) {}
            For y As Integer = 0 To size_list.Length - 1
                Sel_Img(i).Fil_Order(y).dpof_date = False
                Sel_Img(i).Fil_Order(y).order_count = 0
                Sel_Img(i).Fil_Order(y).Moji_Kako = False

            Next



            ' The count goes from 1 up to path_list.Count, matching ProgressBar1.Maximum.
            Label4.Text = (i + 1) - c_num
            ProgressBar1.Value = (i + 1) - c_num
            Application.DoEvents()
            If frm_stop = False Then
                Exit For
            End If

        Next
        ' After a cancel, Sel_Img keeps its enlarged length with only the processed entries
        ' filled.
        If frm_stop = False Then
            Exit Sub
        End If

        scr_size = Screen.PrimaryScreen.Bounds
        ' c_num is reused here to hold the primary screen height.
        c_num = scr_size.Height

        ' Screens 800 pixels high or less always get p_084 with Ord_frm forced to 10. Taller
        ' screens pick the form from Ord_frm, and a value other than 6, 10 or 18 opens no form.
        If c_num <= 800 Then 'add 2014/08/21
            Ord_frm = 10

            prm_display = 1

            p_084.Show()
            Me.Close()

        Else
            prm_display = 0
            Select Case Ord_frm
                Case Is = 6
                    P_081.Show()
                Case Is = 10
                    P_082.Show()
                Case Is = 18
                    P_083.Show()
            End Select
            Me.Close()
        End If
    End Sub
End Class
