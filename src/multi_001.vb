' Lets the user pick a multi-print layout and shows a preview of how the prints are tiled on one
' sheet. The list of layouts is read from the size.dat XML file into the shared MJ_pram.Multi_size
' array, but only the first time the form loads. The Shown event and each user pick in ComboBox2
' call make_mihonIMG. That method stores the chosen entry and its grid in MJ_pram, then rebuilds
' the two preview bitmaps. PictureBox1_Paint draws the result, centred in the frame.
Imports System.Xml                      '追加・ユーザー定義設定ファイルを読込むため

Public Class multi_001

    ' プリクラ画像用変数／紹介画像の部
    Dim Mihon_IMG As Image
    Dim Print_IMG As Image

    ' 表示枠の自己の大きさ定義
    ' 紹介画像の部
    Dim pctboxW As Integer = 259
    Dim pctboxH As Integer = 196

    ' アスペクト比を保持した大きさ
    ' 紹介画像の部
    Dim Mihon_RC_W As Integer
    Dim Mihon_RC_H As Integer
    ' プリントサイズの部
    Dim Print_RC_W As Integer
    Dim Print_RC_H As Integer

    Private Sub multi_001_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim node_list As XmlNodeList
        Dim retu As Integer
        Dim node_retu As XmlNodeList
        Dim node_line As XmlNode
        Dim node_Lp As Integer

        ' The flag is set at once and cleared again when the list has no entries or when the user
        ' leaves through Button3.
        MJ_pram.prm_Multi_print_ON_PFF = True
        ' The XML is parsed only while the shared array is Nothing, so reopening the form reuses
        ' the list loaded earlier.
        If (MJ_pram.Multi_size Is Nothing) = True Then
            Dim dom As New XmlDocument()
            ' A load error is swallowed. The document stays empty, SelectNodes then finds nothing,
            ' and the form closes through the no-entries branch.
            Try
                ' 読込むXMLファイル設定（ファイルフルパス名指定）
                dom.Load(MJ_pram.setting_fld_root & "size.dat")
            Catch ex As Exception
            End Try

            ' -----------------------------------
            ' XMLノード選択するためXPath形式の書式を指定
            ' -----------------------------------
            ' .//：すべてのノード
            ' 取得値：新たなツリー構造の頂点
            ' -----------------------------------
            node_list = dom.SelectNodes("//multi/multi_print")
            If (node_list.Count > 0) = True Then
                ' One array slot for each multi_print element, in document order.
                ReDim MJ_pram.Multi_size(node_list.Count - 1)
            Else
                MJ_pram.prm_Multi_print_ON_PFF = False
                MsgBox("お店のリストにマルチプリントはありません")
                Me.Close()
                Exit Sub
            End If
            ' Child elements are matched by name. Unknown names are ignored and a missing child
            ' leaves its field at its default value. CInt throws on text that is not numeric.
            For retu = 0 To node_list.Count - 1
                node_retu = node_list(retu).ChildNodes
                If (node_retu.Count > 0) = True Then
                    For node_Lp = 0 To node_retu.Count - 1
                        node_line = node_retu(node_Lp)
                        If node_line.Name = "multi_name" Then
                            MJ_pram.Multi_size(retu).size_name = node_line.InnerText
                        End If
                        If node_line.Name = "multi_size" Then
                            MJ_pram.Multi_size(retu).in_printCnt = CInt(node_line.InnerText)
                        End If
                        If node_line.Name = "multi_id" Then
                            MJ_pram.Multi_size(retu).size_id = CInt(node_line.InnerText)
                        End If

                        If node_line.Name = "multi_price" Then
                            MJ_pram.Multi_size(retu).tanka = CInt(node_line.InnerText)
                        End If
                        node_line = Nothing
                    Next
                End If
            Next
        End If

        ' Items are added in array order, so ComboBox2.SelectedIndex can be used directly as the
        ' Multi_size index.
        ComboBox2.Items.Clear()
        For node_Lp = 0 To MJ_pram.Multi_size.Length - 1
            ComboBox2.Items.Add(MJ_pram.Multi_size(node_Lp).size_name)
        Next
        '
        ' 紹介画像を排除
        '
        If (Mihon_IMG Is Nothing) = False Then
            Mihon_IMG.Dispose()
            Mihon_IMG = Nothing
        End If
        If (Print_IMG Is Nothing) = False Then
            Print_IMG.Dispose()
            Print_IMG = Nothing
        End If
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the first
        ' preview is built in the Shown handler instead.
        ComboBox2.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Only a change made by the user reaches this handler. Refresh forces Paint to draw the new
    ''' preview.
    ''' </summary>
    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted
        Call make_mihonIMG()
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Frees both preview bitmaps and clears the multi-print flag before returning to p_001.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' 画像を排除
        '
        If (Mihon_IMG Is Nothing) = False Then
            Mihon_IMG.Dispose()
            Mihon_IMG = Nothing
        End If
        If (Print_IMG Is Nothing) = False Then
            Print_IMG.Dispose()
            Print_IMG = Nothing
        End If
        MJ_pram.prm_Multi_print_ON_PFF = False
        Me.Close()
        p_001.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        p_051.Show()
    End Sub
    ''' <summary>
    ''' Rebuilds the preview for the selected entry. It fits a silver sheet to the frame, then picks
    ''' a columns-by-rows grid from the print count. It draws one light-blue tile per print,
    ''' rotating the sheet while drawing when the layout is upright.
    ''' </summary>
    Private Sub make_mihonIMG()
        Dim Graphic_x As Graphics
        Dim Image_W As Integer
        Dim Mihon_rate As Single
        Dim Print_rate As Single
        Dim Print_RC_W As Single
        Dim Print_RC_H As Single
        Dim Print_W As Integer
        Dim Print_H As Integer
        Dim Print_Cnt As Integer
        Dim Graphic1 As Graphics
        Dim Print_Tp As Integer
        Dim Print_Lft As Integer
        Dim print_Lp1 As Integer
        Dim print_Lp2 As Integer

        ' 意味：プリントの紹介用サンプルイメージ

        ' 画像を排除
        '
        If (Mihon_IMG Is Nothing) = False Then
            Mihon_IMG.Dispose()
            Mihon_IMG = Nothing
        End If
        If (Print_IMG Is Nothing) = False Then
            Print_IMG.Dispose()
            Print_IMG = Nothing
        End If
        'プリント出力サイズの文字の変更

        Label2.Text = MJ_pram.Multi_size(ComboBox2.SelectedIndex).in_printCnt & " 駒"
        Label7.Text = MJ_pram.Multi_size(ComboBox2.SelectedIndex).tanka & " 円"

        '
        ' 作成しようとするシートの縦横比、
        ' 必要なレートを計算するため小数点処理なし
        '
        Print_rate = MJ_pram.size_list(MJ_pram.Multi_size(ComboBox2.SelectedIndex).size_id).Hiritsu
        Mihon_rate = pctboxW / pctboxH
        If Print_rate > Mihon_rate Then
            Mihon_RC_W = pctboxW * 0.95
            Mihon_RC_H = Mihon_RC_W / Print_rate
        Else
            Mihon_RC_H = pctboxH * 0.95
            Mihon_RC_W = Mihon_RC_H * Print_rate
        End If
        Mihon_IMG = New Bitmap(Mihon_RC_W, Mihon_RC_H)

        ' prm_Multi_retu is the number of columns and prm_Multi_gyo the number of rows, and each
        ' grid has at least as many cells as prints. For example, a count of 7 gets 2×4 = 8 cells
        ' and the last cell stays silver. A count outside 2 to 16 leaves the previous layout
        ' values in place.
        Select Case MJ_pram.Multi_size(ComboBox2.SelectedIndex).in_printCnt
            Case 2
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 1
                MJ_pram.prm_Multi_gyo = 2

            Case 3
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 1
                MJ_pram.prm_Multi_gyo = 3

            Case 4
                MJ_pram.prm_Tateyoko = 0
                MJ_pram.prm_Multi_retu = 2
                MJ_pram.prm_Multi_gyo = 2

            Case 5
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 2
                MJ_pram.prm_Multi_gyo = 3

            Case 6
                MJ_pram.prm_Tateyoko = 0
                MJ_pram.prm_Multi_retu = 3
                MJ_pram.prm_Multi_gyo = 2

            Case 7
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 2
                MJ_pram.prm_Multi_gyo = 4

            Case 8
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 2
                MJ_pram.prm_Multi_gyo = 4

            Case 9
                MJ_pram.prm_Tateyoko = 0
                MJ_pram.prm_Multi_retu = 3
                MJ_pram.prm_Multi_gyo = 3

            Case 10
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 2
                MJ_pram.prm_Multi_gyo = 5

            Case 11
                MJ_pram.prm_Tateyoko = 0
                MJ_pram.prm_Multi_retu = 4
                MJ_pram.prm_Multi_gyo = 3

            Case 12
                MJ_pram.prm_Tateyoko = 0
                MJ_pram.prm_Multi_retu = 4
                MJ_pram.prm_Multi_gyo = 3

            Case 13
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 3
                MJ_pram.prm_Multi_gyo = 5

            Case 14
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 3
                MJ_pram.prm_Multi_gyo = 5

            Case 15
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 3
                MJ_pram.prm_Multi_gyo = 5

            Case 16
                MJ_pram.prm_Tateyoko = 1
                MJ_pram.prm_Multi_retu = 4
                MJ_pram.prm_Multi_gyo = 4

        End Select

        'マルチプリント初期パラメタ-

        'プリント枚数
        MJ_pram.prm_Multi_cnt = MJ_pram.Multi_size(ComboBox2.SelectedIndex).in_printCnt
        'サイズID
        MJ_pram.prm_Muulti_size_id = MJ_pram.Multi_size(ComboBox2.SelectedIndex).size_id
        'マルチプリント単価
        MJ_pram.prm_Multi_tanka = MJ_pram.Multi_size(ComboBox2.SelectedIndex).tanka
        'マルチプリント名称
        MJ_pram.prm_Multi_size_Name = MJ_pram.Multi_size(ComboBox2.SelectedIndex).size_name

        '縦横を反転
        If MJ_pram.prm_Tateyoko = 1 Then
            ' Rotating swaps the sides, so 246×164 becomes 164×246 and the grid is laid out on the
            ' upright sheet. It is turned back after drawing.
            Mihon_IMG.RotateFlip(RotateFlipType.Rotate90FlipNone)
        End If


        '縦横の反転時に辺を逆に
        Print_IMG = New Bitmap(CInt(Mihon_IMG.Width / MJ_pram.prm_Multi_retu), CInt(Mihon_IMG.Height / MJ_pram.prm_Multi_gyo))

        ' Filling only 97% of the cell leaves a thin silver gap between neighbouring tiles.
        Print_RC_W = Print_IMG.Width * 0.97
        Print_RC_H = Print_IMG.Height * 0.97


        Graphic_x = Graphics.FromImage(Print_IMG)
        ' Moving the origin to the cell centre and starting the fill at minus half the size
        ' centres the rectangle in the cell.
        Graphic_x.TranslateTransform((Print_IMG.Width) / 2, (Print_IMG.Height) / 2)
        Graphic_x.FillRectangle(Brushes.LightBlue, -CInt(Print_RC_W / 2), _
            -CInt(Print_RC_H / 2), Print_RC_W, Print_RC_H)

        Graphic_x.ResetTransform()
        Graphic_x.Dispose()

        Print_W = Print_IMG.Width
        Print_H = Print_IMG.Height
        Print_Tp = 0
        Print_Lft = 0
        ' Counts down the tiles still to draw. Cells past the print count are never filled and
        ' keep the silver background.
        Print_Cnt = MJ_pram.Multi_size(ComboBox2.SelectedIndex).in_printCnt


        Graphic1 = Graphics.FromImage(Mihon_IMG)
        Graphic1.FillRectangle(Brushes.Silver, 0, 0, Mihon_IMG.Width, Mihon_IMG.Height)
        '列方向
        For print_Lp1 = 0 To MJ_pram.prm_Multi_gyo - 1
            '行方向
            For print_Lp2 = 0 To MJ_pram.prm_Multi_retu - 1
                ' Tiles are placed left to right along a row, then the next row starts at Print_Tp
                ' plus one tile height.
                Graphic1.DrawImage(Print_IMG, Print_Lft, Print_Tp, Print_W, Print_H)
                Print_Lft += Print_W
                Print_Cnt -= 1

                If Print_Cnt = 0 Then
                    Exit For

                End If
            Next
            ' The inner Exit For leaves only the column loop, so this check is what stops the row
            ' loop as well.
            If Print_Cnt = 0 Then

                Exit For
            End If
            Print_Lft = 0
            Print_Tp += Print_H

        Next
        Graphic1.Dispose()

        ' A 270-degree turn undoes the earlier 90-degree turn, so the sheet shows in its fitted
        ' orientation again.
        If MJ_pram.prm_Tateyoko = 1 Then
            Mihon_IMG.RotateFlip(RotateFlipType.Rotate270FlipNone)
        End If

    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' Paint can run before the first build or after Button3 has disposed the bitmaps, so
        ' nothing is drawn then.
        If (Mihon_IMG Is Nothing) = True Then
            Exit Sub
        End If
        If (Print_IMG Is Nothing) = True Then
            Exit Sub
        End If

        Dim Graphic1 As Graphics

        Graphic1 = e.Graphics
        ' The origin is moved to the frame centre and the image is drawn at minus half its size,
        ' so the preview is centred whichever way it was fitted.
        Graphic1.TranslateTransform(pctboxW / 2, pctboxH / 2)
        Graphic1.DrawImage(Mihon_IMG, -CInt(Mihon_IMG.Width / 2), -CInt(Mihon_IMG.Height / 2), _
                           Mihon_IMG.Width, Mihon_IMG.Height)

    End Sub

    Private Sub multi_001_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Builds the first preview once the form is visible, using the index set in Load.
        make_mihonIMG()
    End Sub
End Class
