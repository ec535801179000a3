''' <summary>
''' Shows the entries of the shared Sel_Img_variety array ten to a page, each slot pairing a group
''' box, a scaled thumbnail, a size label, an order-count box and two buttons. Load fills parallel
''' control arrays indexed by slot number, stores that number in each control's Tag, counts the
''' pages, and OnDisplay then draws the current page through Vara_Hyouji_Btn and Vara_Hyouji. Slot
''' events turn page and slot into an array index with SelImgNO and write order counts straight back
''' into the shared entries. Post_IN appends entries from dropped files before the form is shown,
''' and the paging buttons move Chice_NowPage and redraw.
''' </summary>
Public Class V_001_Form
    'GroupBox ｱｲﾃﾑ
    Dim me_Group_box() As GroupBox
    'PictureBox ｱｲﾃﾑ
    Dim me_Pct_box() As PictureBox
    'NumericUpDown ｱｲﾃﾑ 
    Dim me_numKey_Order() As NumericUpDown
    'Button ｱｲﾃﾑ
    Dim me_btn_kino() As Button
    ''' <summary>
    ''' Buttons that copy their slot's order count to every later entry; me_btn_kino holds the
    ''' buttons that open the per-entry dialog.
    ''' </summary>
    Dim me_btn_Last() As Button
    'Label ｱｲﾃﾑ
    Dim me_lbl_sizeName() As Label
    'バラ画像の総数
    Dim ttl_Img_Cnt As Integer
    ' 1画面の表示数
    Dim _frm As Integer
    ''' <summary>
    ''' Index into Sel_Img_variety of the entry last picked, or of the first entry on the page just
    ''' moved to; it is public, so it can be read outside this form.
    ''' </summary>
    Public Chice_VaraSelNo As Integer
    ''' <summary>
    ''' Geometry of the first picture box as designed; every slot's thumbnail is laid out from these
    ''' values, not from its own box's current size.
    ''' </summary>
    Dim PctBox_TOP As Integer
    Dim PctBox_LFT As Integer
    Dim PctBox_W As Integer
    Dim PctBox_H As Integer
    ''' <summary>
    ''' Width-to-height ratio of the reference box, compared with each image's ratio to choose
    ''' between fitting the width and fitting the height.
    ''' </summary>
    Dim PctBox_Hiritsu As Single
    ''' <summary>
    ''' Element i of every array must belong to the same screen slot; the designer numbers are not
    ''' in sequence, so the lists have to be kept aligned by hand. Load needs these arrays before
    ''' anything else.
    ''' </summary>
    Private Sub Arry_IN()
        me_Group_box = {GroupBox1, GroupBox2, GroupBox3, GroupBox4, GroupBox5, GroupBox10, _
            GroupBox9, GroupBox8, GroupBox7, GroupBox6}
        me_Pct_box = {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, _
            PictureBox10, PictureBox9, PictureBox8, PictureBox7, PictureBox6}
        me_numKey_Order = {NumericUpDown6, NumericUpDown10, NumericUpDown15, NumericUpDown20, _
            NumericUpDown25, NumericUpDown50, NumericUpDown45, NumericUpDown40, NumericUpDown35, NumericUpDown30}
        me_btn_kino = {Button1, Button4, Button6, Button8, Button10, Button28, Button26, Button24, Button22, Button12}
        me_btn_Last = {Button2, Button3, Button5, Button7, Button9, Button27, Button25, Button23, Button21, Button11}
        me_lbl_sizeName = {Label19, Label20, Label21, Label22, Label23, Label24, _
            Label25, Label26, Label27, Label28}
    End Sub
    Private Sub V_001_Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Thumbnails are bitmaps built by this form, so they are disposed here rather than left
        ' for collection.
        For i As Integer = 0 To me_Pct_box.Length - 1
            If Not me_Pct_box(i).Image Is Nothing Then
                me_Pct_box(i).Image.Dispose()
                me_Pct_box(i).Image = Nothing
            End If
        Next
    End Sub
    Private Sub V_001_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pp, qq As Integer
        Arry_IN()
        _frm = 10
        Chice_VaraSelNo = -1
        ' Captured before OnDisplay runs, because Vara_Chenge_Order_IMG moves and resizes the
        ' boxes and later reads would return the last thumbnail's size.
        PctBox_TOP = me_Pct_box(0).Top
        PctBox_LFT = me_Pct_box(0).Left
        PctBox_W = me_Pct_box(0).Width
        PctBox_H = me_Pct_box(0).Height
        PctBox_Hiritsu = ToHalfAdjust(PctBox_W / PctBox_H, 2)
        Button20.Visible = True
        If prm_Multi_print_ON_PFF = True Then
            RichTextBox1.Text = "マルチプリントモード　　注文枚数を変更できます"
            Button20.Text = "画像追加"
        End If
        If prm_PostCard_ON_PFF = True Then
            RichTextBox1.Text = "ポストｶｰﾄﾞモード　　機能から住所と写真を選択してください"
            Button20.Text = "戻る"
        End If

        ' The Tag set here is the slot number that the shared MouseUp handlers read back to know
        ' which slot raised the event.
        For i As Integer = 0 To _frm - 1
            me_lbl_sizeName(i).Tag = i
            me_Group_box(i).Text = ""
            me_Pct_box(i).Tag = i
            me_numKey_Order(i).Tag = i
            AddHandler me_numKey_Order(i).MouseUp, AddressOf order_btn
            me_btn_Last(i).Tag = i
            AddHandler me_btn_Last(i).MouseUp, AddressOf order_last
            me_btn_kino(i).Tag = i
            AddHandler me_btn_kino(i).MouseUp, AddressOf order_kino
        Next

        'バラ画像の総数
        ttl_Img_Cnt = Sel_Img_variety.Length
        Me.Label9.Text = ttl_Img_Cnt
        'ページ数設定
        qq = 0
        ' Page count rounds up: 25 entries give pp = 2 and remainder 5, so 3 pages; 20 entries
        ' give 2 pages exactly.
        pp = Math.DivRem(ttl_Img_Cnt, _frm, qq)
        If qq = 0 Then
            Me.Label13.Text = pp.ToString
        Else
            Me.Label13.Text = (pp + 1).ToString
        End If
        'このフォームで初めて画像を選択した場合は、一番目のバラ画像から表示
        If Chice_VaraSelNo = -1 Then
            Chice_VaraSelNo = 0
        End If
        Chice_NowPage = PageNo(Chice_VaraSelNo, True, _frm)
        '画像表示処理
        Call OnDisplay()

    End Sub
    Private Sub OnDisplay()
        Call Vara_Hyouji_Btn(Chice_NowPage)
        Call Vara_Hyouji(Chice_NowPage)
    End Sub

    Private Sub Vara_Hyouji_Btn(ByVal Pg As Integer)
        ' First and previous are shown only past page 1. Next and last are hidden once this page
        ' reaches the end: with 25 entries, page 3 gives 30 >= 25.
        If Pg > 1 Then
            Me.Button16.Visible = True
            Me.Button14.Visible = True
        Else
            Me.Button16.Visible = False
            Me.Button14.Visible = False
        End If
        If Pg * _frm >= ttl_Img_Cnt Then
            Me.Button13.Visible = False
            Me.Button15.Visible = False
        Else
            Me.Button13.Visible = True
            Me.Button15.Visible = True
        End If
    End Sub

    Private Sub Vara_Hyouji(ByVal Pg As Integer)
        Dim kk_SelImageNo, kk_Waku_No As Integer
        Me.Label14.Text = Pg
        '指定されたページの表示開始となるSel_Img_variety配列を求める
        kk_SelImageNo = (Pg - 1) * _frm
        kk_Waku_No = 0
        If kk_SelImageNo + _frm <= ttl_Img_Cnt - 1 Then
            For i As Integer = 0 To _frm - 1
                Call GamenOn(kk_SelImageNo, kk_Waku_No)
                kk_SelImageNo = kk_SelImageNo + 1
                kk_Waku_No = kk_Waku_No + 1
                If kk_Waku_No = _frm Then
                    Exit For
                End If
            Next i
        Else
            For ii As Integer = kk_SelImageNo To ttl_Img_Cnt - 1
                Call GamenOn(kk_SelImageNo, kk_Waku_No)
                kk_Waku_No = kk_Waku_No + 1
                kk_SelImageNo = kk_SelImageNo + 1
            Next ii
            '表示していない箱があるときは、その箱を非表示にする
            For Waku_No As Integer = kk_Waku_No To _frm - 1
                If Not me_Pct_box(Waku_No).Image Is Nothing Then
                    me_Pct_box(Waku_No).Image.Dispose()
                    me_Pct_box(Waku_No).Image = Nothing
                End If
                If me_Group_box(Waku_No).Visible = True Then
                    me_Group_box(Waku_No).Visible = False
                End If
            Next Waku_No
        End If
        My.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Shows the slot, then writes the entry's size name, order count and thumbnail into slot k;
    ''' the ByRef arguments are not changed here.
    ''' </summary>
    Private Sub GamenOn(ByRef j As Integer, ByRef k As Integer)
        Dim Bai_order As Integer
        If me_Group_box(k).Visible = False Then
            me_Group_box(k).Visible = True
        End If
        Call GamenIn(j, k)
        Bai_order = Sel_Img_variety(j).Order_cnt
        Call Chenge_Order_btn(Bai_order, k, True)
        Call Vara_Chenge_Order_IMG(j, Bai_order, k, True)
    End Sub

    Private Sub GamenIn(ByRef j As Integer, ByRef k As Integer)
        me_lbl_sizeName(k).Text = Sel_Img_variety(j).size_name
    End Sub

    ''' <summary>
    ''' Writes only when INPUT_Val is True. Setting Value does not raise MouseUp, so refreshing the
    ''' box does not write back into the entry; the value must lie within the control's Minimum and
    ''' Maximum.
    ''' </summary>
    Private Sub Chenge_Order_btn(ByVal Val As Integer, ByVal No As Integer, ByVal INPUT_Val As Boolean)
        If INPUT_Val = False Then
        Else
            me_numKey_Order(No).Value = Val
        End If
    End Sub

    ''' <summary>
    ''' Loads the entry's Exif_Thumb file, sets the group caption to the file name, records
    ''' orientation in TY, and resizes and recentres the picture box so the image keeps its aspect
    ''' ratio inside the reference box.
    ''' </summary>
    Public Sub Vara_Chenge_Order_IMG(ByVal selNo As Integer, ByVal val As Integer, ByVal No As Integer, ByVal Bool As Boolean)
        Dim myBitmap As Bitmap
        Dim g As Graphics
        Dim img As Image
        Dim img_Hiritsu As Single
        Dim y, x, w, h As Integer
        Dim FillName As String
        If Not me_Pct_box(No).Image Is Nothing Then
            me_Pct_box(No).Image.Dispose()
            me_Pct_box(No).Image = Nothing
        End If
        me_Group_box(No).Text = Sel_Img_variety(selNo).Fil_Name
        FillName = Sel_Img_variety(selNo).Exif_Thumb
        img = System.Drawing.Bitmap.FromFile(IO.Path.GetFullPath(FillName))
        '比率
        img_Hiritsu = img.Width / img.Height
        '縦横判断
        If img.Width > img.Height Then
            Sel_Img_variety(selNo).TY = 0
        Else : Sel_Img_variety(selNo).TY = 1
        End If
        If Sel_Img_variety(selNo).TY = 0 Then
            ' A landscape image wider in ratio than the box fills the width and is centred
            ' vertically: a 200x150 box (1.33) with a 2.0 image gets h = 100, w = 200 and y = top
            ' + 25.
            If PctBox_Hiritsu <= img_Hiritsu Then
                h = PctBox_W / img_Hiritsu
                w = PctBox_W
                x = PctBox_LFT
                y = PctBox_TOP + (PctBox_H - h) \ 2
            End If
            If PctBox_Hiritsu > img_Hiritsu Then
                h = PctBox_H
                w = PctBox_H * img_Hiritsu
                x = PctBox_LFT + (PctBox_W - w) \ 2
                y = PctBox_TOP
            End If
        End If
        ' Portrait images always fill the height and are centred horizontally.
        If Sel_Img_variety(selNo).TY = 1 Then
            h = PctBox_H
            w = PctBox_H * img_Hiritsu
            x = PctBox_LFT + (PctBox_W - w) \ 2
            y = PctBox_TOP
        End If
        me_Pct_box(No).Top = y
        me_Pct_box(No).Left = x
        me_Pct_box(No).Width = w
        me_Pct_box(No).Height = h
        ' The image is drawn into a new bitmap of exactly the box size and the loaded file is
        ' disposed, so the thumbnail file is released and the box holds only the scaled copy.
        myBitmap = New Bitmap(w, h)
        g = Graphics.FromImage(myBitmap)
        g.DrawImage(img, 0, 0, myBitmap.Width, myBitmap.Height)
        g.Dispose()
        img.Dispose()
        me_Pct_box(No).Image = myBitmap
    End Sub
    ''' <summary>
    ''' Page 3, slot 4 with ten slots gives (3 - 1) * 10 + 4 = 24.
    ''' </summary>
    Private Function SelImgNO(ByRef i As Integer) As Integer
        'ボタンが押された時点での、選択されたフォトの配列 Sel_Img_variety()のナンバーを計算
        Chice_VaraSelNo = (Chice_NowPage - 1) * _frm + i
        Return Chice_VaraSelNo
    End Function

    Private Sub Hensu_Set(ByVal i As Integer)
        Call SelImgNO(i)
        Chice_GPBOX_No = i
    End Sub

    ''' <summary>
    ''' The entry's Order_cnt is updated from the box when the mouse button is released over it.
    ''' </summary>
    Private Sub order_btn(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim numUpD As NumericUpDown = DirectCast(sender, NumericUpDown)
        Call Hensu_Set(numUpD.Tag.ToString)
        Sel_Img_variety(Chice_VaraSelNo).Order_cnt = numUpD.Value
    End Sub

    ''' <summary>
    ''' After OK, copies the picked entry's stored Order_cnt to it and to every later entry,
    ''' including entries on later pages.
    ''' </summary>
    Private Sub order_last(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ret As DialogResult
        Dim btn As Button = DirectCast(sender, Button)
        Dim vc_No, cnt As Integer
        vc_No = btn.Tag.ToString
        Call Hensu_Set(vc_No)
        ret = MessageBox.Show("OKを押すと、選択した駒の注文枚数を最後の駒までコピーしてセットします", "確認", _
                    MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If ret = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        cnt = Sel_Img_variety(Chice_VaraSelNo).Order_cnt
        For i As Integer = Chice_VaraSelNo To Sel_Img_variety.Length - 1
            Sel_Img_variety(i).Order_cnt = cnt
            ' 画面上の駒も表示を合わせる
            If vc_No < _frm Then
                me_numKey_Order(vc_No).Value = cnt
            End If
            vc_No = vc_No + 1
        Next i
    End Sub
    ''' <summary>
    ''' Passes the entry's path and mode through prm_IMG_Path and prm_mode, then opens a modal
    ''' dialog chosen by mode.
    ''' </summary>
    Private Sub order_kino(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim btn As Button = DirectCast(sender, Button)
        Call Hensu_Set(btn.Tag.ToString)
        prm_IMG_Path = Sel_Img_variety(Chice_VaraSelNo).Fil_Path
        prm_mode = Sel_Img_variety(Chice_VaraSelNo).Mode
        ' Modes other than 0 and 1 open nothing.
        Select Case prm_mode
            Case 0
                Moji_090.ShowDialog()
            Case 1
                post_090.ShowDialog()
        End Select
        ' Runs after the modal dialog closes, so the slot's box shows whatever Order_cnt the entry
        ' holds at that point.
        Call Chenge_Order_btn(Sel_Img_variety(Chice_VaraSelNo).Order_cnt, btn.Tag.ToString, True)
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        '中止
        Dim ret As DialogResult
        ret = MessageBox.Show("注文中止ボタンが押されました。注文を中止しますか？" + _
            vbNewLine + vbNewLine + _
            "【はい】を押すとソフトを終了します", "中止の確認", _
    MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ret = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' Yes closes this form, calls OWARI and closes start.
        If ret = Windows.Forms.DialogResult.Yes Then
            Me.Close()
            OWARI("", 0)
            start.Close()
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns to the form matching the active mode before closing this one.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If prm_Multi_print_ON_PFF = True Then
            multi_001.Show()
        End If
        If prm_PostCard_ON_PFF = True Then
            p_001.Show()
        End If
        Me.Close()
    End Sub

    '先頭
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        '１ページに表示できる写真枚数が10枚の時
        'Sel_Img_variety()の配列の要素は　0～9
        '２ページに表示できる写真枚数は　10～19
        '現在要求されたページの写真を表示するには、Sel_Img_variety()の配列を求める
        Chice_VaraSelNo = 0
        ' Chice_VaraSelNo always points at the first entry of the page being shown.
        Chice_NowPage = 1
        Call OnDisplay()
    End Sub
    '前
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Previous from page 3 sets the index to 10 * (3 - 2) = 10, the first entry of page 2.
        If Chice_NowPage = 1 Then
            Exit Sub
        Else
            Chice_VaraSelNo = _frm * (Chice_NowPage - 2)
            Chice_NowPage = Chice_NowPage - 1
            Call OnDisplay()
        End If
    End Sub

    '次ページ
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Chice_VaraSelNo = _frm * Chice_NowPage
        Chice_NowPage = Chice_NowPage + 1
        Call OnDisplay()
    End Sub
    '最後
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' The last page number is read back from the label Load filled, so the label must hold a
        ' whole number.
        Chice_VaraSelNo = (CInt(Label13.Text) - 1) * _frm
        Chice_NowPage = Label13.Text
        Call OnDisplay()
    End Sub
    ''' <summary>
    ''' Postcard mode, from p_051's 次へ: makes one Mode.Post entry in Sel_Img_variety for each
    ''' JPEG in Dragfilelist (files, and folders with their subfolders) at the first chosen size,
    ''' after any entries already there, then shows this form.
    ''' </summary>
    Friend Sub Post_IN()
        ' Collects paths accepted by Jpg_filter; folders are searched through all subfolders, and
        ' paths that are neither a file nor a folder are skipped.
        Dim pList As New ArrayList
        For Each path As String In Dragfilelist
            If IO.File.Exists(path) Then
                If Jpg_filter(path) = True Then pList.Add(path)
            ElseIf IO.Directory.Exists(path) Then
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(path, FileIO.SearchOption.SearchAllSubDirectories, "*")
                    If Jpg_filter(foundFile) = True Then pList.Add(foundFile)
                Next
            End If
        Next
        Dim jsp_siz As Integer = 0
        ' New entries always go after the existing ones: with 5 entries and 3 files the array
        ' grows to 8 and the files fill indexes 5 to 7.
        If Sel_Img_variety Is Nothing Then
            ReDim Sel_Img_variety(pList.Count - 1)
        Else
            jsp_siz = Sel_Img_variety.Length
            ReDim Preserve Sel_Img_variety(jsp_siz + pList.Count - 1)
        End If
        For i As Integer = 0 To pList.Count - 1
            With Sel_Img_variety(jsp_siz + i)
                'サムネイルはマルチと同じ作り
                .Exif_Thumb = My.Settings.soft_fld & "\post" & Format(jsp_siz + i + 1, "00000") & ".jpg"
                ' Using disposes the full-size source once its thumbnail is saved, releasing the
                ' file.
                Using img As Image = Image.FromFile(pList(i))
                    QR = 80
                    MJ_Thumb.TH_hozon(MJ_Thumb.TH_FncCenterthumb(img, 305, 223), .Exif_Thumb)
                End Using
                .Fil_Path = pList(i)
                .Fil_Name = IO.Path.GetFileName(pList(i))
                .Order_cnt = 1
                ' Every new entry takes its price and size name from the first auto_size choice
                ' and starts with an order count of 1.
                .Order_tanka = size_list(auto_size(0).size_listINDEX).Price
                .size_name = auto_size(0).size_Name
                .etc = "ポストカード"
                .Mode = MJ_pram.Mode.Post
            End With
        Next
        ' On the first show, Load recounts the entries and pages, so all appending has to finish
        ' before this call.
        Me.Show()
    End Sub
    ''' <summary>
    ''' Closes this form and moves on to p_100.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        '確認ボタン
        Me.Close()
        p_100.Show()
    End Sub

End Class
