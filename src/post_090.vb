Public Class post_090
    ' はがきの写真
    Dim Photo_Path As String
    Dim Photo_IMG As Image
    ' はがきの大きさ（px）
    Dim Card_W As Integer
    Dim Card_H As Integer
    ' 住所録の行（郵便番号, 都道府県, 市町村, 町名番地, 建物名, 名前, Mail, 電話番号）
    Dim Adr_List As New List(Of String())

    ''' <summary>
    ''' Takes the entry chosen on V_001_Form: its photo (prm_IMG_Path), its size as the card's
    ''' pixel size, its count, and the delivery address book p_100 keeps.
    ''' </summary>
    Private Sub post_090_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim no As Integer = V_001_Form.Chice_VaraSelNo
        For i As Integer = 0 To size_list.Length - 1
            If size_list(i).name = Sel_Img_variety(no).size_name Then
                Card_W = ChengePxDpi(size_list(i).W, 250)
                Card_H = ChengePxDpi(size_list(i).H, 250)
            End If
        Next
        NumericUpDown1.Value = Sel_Img_variety(no).Order_cnt

        '住所録
        ComboBox1.Items.Clear()
        Adr_List.Clear()
        Dim fn As String = temp_setting_fld & "\" & csvVerCust
        If IO.File.Exists(fn) Then
            Using csv_data As New FileIO.TextFieldParser(fn)
                csv_data.SetDelimiters(",")
                csv_data.HasFieldsEnclosedInQuotes = True
                csv_data.TrimWhiteSpace = True
                While Not csv_data.EndOfData
                    Dim gyou As String() = csv_data.ReadFields()
                    Adr_List.Add(gyou)
                    ComboBox1.Items.Add(gyou(5))
                End While
            End Using
        End If
        Photo_IN(MJ_pram.prm_IMG_Path)
    End Sub

    ''' <summary>
    ''' Reads the photo into memory (the file stays free), turns the card the way the photo stands
    ''' and redraws the preview.
    ''' </summary>
    Private Sub Photo_IN(ByVal path As String)
        If Not Photo_IMG Is Nothing Then Photo_IMG.Dispose()
        Photo_Path = path
        Using src As Image = Image.FromFile(IO.Path.GetFullPath(Photo_Path))
            Photo_IMG = New Bitmap(src)
        End Using
        ' はがきの向きは写真に合わせる
        If (Photo_IMG.Height > Photo_IMG.Width) <> (Card_H > Card_W) Then
            Dim t As Integer = Card_W
            Card_W = Card_H
            Card_H = t
        End If
        Preview()
    End Sub

    ''' <summary>
    ''' Draws the card fitted into the preview box.
    ''' </summary>
    Private Sub Preview()
        Dim k As Single = Math.Min(PictureBox1.Width / Card_W, PictureBox1.Height / Card_H)
        If Not PictureBox1.Image Is Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = Make_Card(CInt(Card_W * k), CInt(Card_H * k))
    End Sub

    ''' <summary>
    ''' Draws the postcard at w x h: the photo fitted into the upper part, the address and name
    ''' below it.
    ''' </summary>
    Private Function Make_Card(ByVal w As Integer, ByVal h As Integer) As Bitmap
        Dim card As New Bitmap(w, h)
        Using g As Graphics = Graphics.FromImage(card)
            g.FillRectangle(Brushes.White, 0, 0, w, h)
            ' 写真は上部の枠に収める
            Using th As Image = MJ_Thumb.TH_FncCenterthumb(Photo_IMG, w * 0.9, h * 0.62)
                g.DrawImage(th, CInt(w * 0.05), CInt(h * 0.04), th.Width, th.Height)
            End Using
            ' 住所と名前
            Using fnt As New Font(Me.Font.FontFamily, CSng(h / 30), GraphicsUnit.Pixel)
                g.DrawString("〒" & TextBox1.Text & vbCrLf & TextBox2.Text & vbCrLf & TextBox3.Text & _
                             vbCrLf & vbCrLf & TextBox4.Text & "　様", fnt, Brushes.Black, w * 0.08, h * 0.7)
            End Using
        End Using
        Return card
    End Function

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged
        Preview()
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        ' 住所録の一件を入力欄へ
        Dim gyou As String() = Adr_List(ComboBox1.SelectedIndex)
        TextBox1.Text = gyou(0)
        TextBox2.Text = gyou(1) & gyou(2) & gyou(3)
        TextBox3.Text = gyou(4)
        TextBox4.Text = gyou(5)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '写真選択
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Photo_IN(OpenFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' 作成: saves the card at the size's W x H (turned with the photo) under soft_fld as the
    ''' entry's Fil_Path, its thumbnail as Exif_Thumb, sets the count, redraws the slot on
    ''' V_001_Form and closes.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim no As Integer = V_001_Form.Chice_VaraSelNo
        Dim filename As String = My.Settings.soft_fld & "\post" & Format(no + 1, "00000") & ".jpg"
        Dim filename_L As String = My.Settings.soft_fld & "\Post\post" & Format(no + 1, "00000") & ".jpg"
        Dim card As Bitmap = Make_Card(Card_W, Card_H)
        'サムネイルを作成
        QR = 80
        MJ_Thumb.TH_hozon(MJ_Thumb.TH_FncThumb(card, 305, 223), filename)
        QR = 94
        MJ_Thumb.TH_hozon(card, filename_L)
        With Sel_Img_variety(no)
            .Fil_Path = filename_L
            .Fil_Name = IO.Path.GetFileName(filename_L)
            .Exif_Thumb = filename
            .Order_cnt = NumericUpDown1.Value
        End With
        V_001_Form.Vara_Chenge_Order_IMG(no, Sel_Img_variety(no).Order_cnt, Chice_GPBOX_No, True)
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '戻る
        Me.Close()
    End Sub

    Private Sub post_090_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Photo_IMG.Dispose()
        Photo_IMG = Nothing
    End Sub
End Class
