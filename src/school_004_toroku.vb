' Manages the photo register of one school event folder. Loading builds or reads an XML register
' file. Adding copies the chosen pictures in under sequential five-digit numbers and makes
' thumbnails for them, and the list view is rebuilt from the register after each change. The XML
' document Doc is shared by every handler: its List_counter node holds the next number to assign,
' and each File_list node records one registered number. Load must run before Shown and the
' buttons, because it sets the folder paths and creates Doc.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class school_004_toroku
    ''' <summary>
    ''' Padded file names of the registered pictures, read from the register and sorted by
    ''' ListImg_On; list view item i shows entry i.
    ''' </summary>
    Public al As ArrayList
    ''' <summary>
    ''' Thumbnail width and height in pixels, used both when making thumbnails and as the image list
    ''' size, so the two match.
    ''' </summary>
    Const TH_W As Integer = 100
    Const TH_H As Integer = 69

    ''' <summary>
    ''' Event folder, register file path, thumbnail folder and full-size picture folder, all set in
    ''' Load from the settings folder and the selected event folder name.
    ''' </summary>
    Dim Root_FLD, Root_Fil, Th_ImgFld, Main_ImgFld As String
    Friend Doc As System.Xml.XmlDocument

    ''' <summary>
    ''' Registers the chosen pictures starting at the number in List_counter. With a counter of 12
    ''' and three files, they become 00012, 00013 and 00014, and the counter ends at 15.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Dir_Lst As String()
        Dim i As Integer
        Dim j As Integer
        Dim nvf As System.Xml.XmlNode
        Dim fnd As System.Xml.XmlNode
        Dim co As Integer
        Dim list As System.Xml.XmlElement
        i = 0
        'ファイル選択ダイアログを開く
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Else
            Dir_Lst = OpenFileDialog1.FileNames

            Form2.ProgressBar1.Minimum = 0 '何%から始まるか
            Form2.ProgressBar1.Maximum = 100 '何%で終わるか
            Form2.ProgressBar1.Value = 0
            Form2.TopMost = True
            Form2.Label1.Text = 0
            Form2.Show()
            My.Application.DoEvents()

            nvf = Doc.SelectSingleNode("//List_counter")
            co = CInt(nvf.InnerText)
            j = co - 1
            list = Doc.DocumentElement
            For i = 0 To Dir_Lst.Length - 1
                ' Any picture already stored under this number is overwritten, so a lowered
                ' counter replaces earlier pictures.
                My.Computer.FileSystem.CopyFile(Dir_Lst(i), Main_ImgFld & "/" & Format$(co, "00000") & ".jpg", True)
                'サムネイル作成
                Dim th_img As Image
                th_img = MJ_Thumb.TH_Func_MINI(TH_W, TH_H, Dir_Lst(i), 1.0F, Nothing)
                MJ_pram.QR = 80
                ' The thumbnail path passed here has no extension, matching the path that
                ' ListImg_On opens and Button4_Click deletes.
                MJ_Thumb.TH_hozon(th_img, Th_ImgFld & "/" & Format$(co, "00000"))


                ' A number already in the register gets no second node; only its files were
                ' replaced above.
                fnd = Doc.SelectSingleNode("//File_list[@id='" & co & "']")

                If fnd Is Nothing Then
                    '目的のノードが存在しない場合


                    '個別の生徒情報ノードの作成
                    Dim newNode As System.Xml.XmlElement, Href1 As System.Xml.XmlAttribute
                    Dim newElem As System.Xml.XmlElement, newText As System.Xml.XmlText

                    newNode = Doc.CreateElement("File_list")

                    ' The id attribute holds the unpadded number, which Button4_Click matches
                    ' against the list item text, while the file child holds the padded name that
                    ' ListImg_On reads.
                    Href1 = Doc.CreateAttribute("id")
                    Href1.Value = co
                    newNode.Attributes.Append(Href1)

                    newElem = Doc.CreateElement("id")
                    newText = Doc.CreateTextNode(co)
                    newElem.AppendChild(newText)
                    newNode.AppendChild(newElem)

                    newElem = Doc.CreateElement("file")
                    newText = Doc.CreateTextNode(Format$(co, "00000"))
                    newElem.AppendChild(newText)
                    newNode.AppendChild(newElem)

                    list.AppendChild(newNode)
                End If
                co = co + 1

                Dim persent As Integer
                ' Percentage of files done, rounded by CInt: after the second of three files, 2 /
                ' 3 * 100 = 66.67 gives 67.
                persent = CInt(((i + 1) / Dir_Lst.Length) * 100)
                Form2.ProgressBar1.Value = persent
                Form2.Label1.Text = persent
                My.Application.DoEvents()
            Next
            ' The counter is written back as the next unused number, and the rebuild in ListImg_On
            ' then saves the register with it.
            nvf.InnerText = co
            TextBox1.Text = co
            ListImg_On(j)
            Form2.Close()
        End If

    End Sub

    ''' <summary>
    ''' Frees the thumbnails still held by the image list and writes any pending change, such as a
    ''' new start number from Button2_Click, to the register file.
    ''' </summary>
    Private Sub school_004_toroku_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Integer
        For i = 0 To ImageList1.Images.Count - 1
            ImageList1.Images(i).Dispose()
        Next
        If Doc IsNot Nothing Then Doc.Save(Root_Fil)
        Doc = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the list view from the register. The file name of each File_list node is collected
    ''' and sorted, then each thumbnail is loaded and shown with its number. The count, lowest and
    ''' highest names are handed to school_set_ivent before the register is saved.
    ''' </summary>
    Private Sub ListImg_On(Optional ByVal Cnt As Integer = 0)
        Dim XmlNodeListSentence As System.Xml.XmlNodeList
        Dim XmlNodeLists As System.Xml.XmlNodeList
        Dim i, j As Integer
        If al Is Nothing Then
            al = New ArrayList
        Else
            al.Clear()
        End If

        For i = 0 To ImageList1.Images.Count - 1
            ImageList1.Images(i).Dispose()
        Next


        ListView1.Items.Clear()
        ImageList1.Images.Clear()
        XmlNodeListSentence = Doc.SelectNodes("//File_list")

        For i = 0 To XmlNodeListSentence.Count - 1
            XmlNodeLists = XmlNodeListSentence(i).ChildNodes
            For j = 0 To XmlNodeLists.Count - 1
                If XmlNodeLists(j).Name = "file" Then
                    Me.al.Add(XmlNodeLists(j).InnerText)
                End If
            Next
        Next
        ' Sorting compares strings; because names are padded to five digits, this matches numeric
        ' order for numbers up to 99999.
        Me.al.Sort()


        ListView1.BeginUpdate()
        For i = 0 To Me.al.Count - 1
            Dim img As Image
            ' Read access with read sharing lets other readers open the thumbnail while it is
            ' being loaded.
            Dim fStream As New System.IO.FileStream(Th_ImgFld & "/" & Me.al(i).ToString, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            Try
                img = Image.FromStream(fStream)
                Try
                    ' A Bitmap copy is stored so the list image no longer depends on the stream
                    ' and source image disposed below.
                    ImageList1.Images.Add(New Bitmap(img))

                    ' CInt strips the padding, so 00012 is shown as 12; the image index equals i
                    ' because images and items are added in the same order.
                    ListView1.Items.Add(CStr(CInt(al(i))), i)
                    If Not img Is Nothing Then img.Dispose()
                    If Not fStream Is Nothing Then
                        fStream.Close()
                        fStream.Dispose()
                    End If
                Finally
                    If Not img Is Nothing Then TryCast(img, IDisposable).Dispose()
                End Try
            Finally
                If Not fStream Is Nothing Then TryCast(fStream, IDisposable).Dispose()
            End Try
        Next

        ListView1.EndUpdate()
        If al.Count > 0 Then
            ' min and max come from the first and last sorted names, so a register holding 00003,
            ' 00017 and 00041 gives a count of 3, min 00003 and max 00041.
            school_set_ivent.idx_cnt = al.Count
            school_set_ivent.idx_min = al(0)
            school_set_ivent.idx_max = al(al.Count - 1)
        Else
            school_set_ivent.idx_cnt = al.Count
            school_set_ivent.idx_min = 0
            school_set_ivent.idx_max = 0
        End If
        Doc.Save(Root_Fil)
    End Sub

    Private Sub school_004_toroku_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ListView1.Items.Clear()
        ImageList1.Images.Clear()

        ImageList1.ImageSize = New System.Drawing.Size(TH_W, TH_H)
        ListView1.LargeImageList = ImageList1
        ListView1.CheckBoxes = False

        ' The event folder must already exist; when it does not, the form closes before the other
        ' paths or Doc are set.
        Root_FLD = My.Settings.school_fld & "/" & prm_school_Fold
        If Not My.Computer.FileSystem.DirectoryExists(Root_FLD) Then
            MsgBox("選択したイベントが見つかりません")
            Me.Close()
            Exit Sub
        End If
        Label1.Text = prm_school_Name & "　登録済写真一覧"

        Root_Fil = Root_FLD & "/event_File.dat"

        Th_ImgFld = Root_FLD & "/T_IMG"
        Main_ImgFld = Root_FLD & "/M_IMG"
        Doc = New System.Xml.XmlDocument()
        Dim decl As System.Xml.XmlDeclaration

        ' A missing register means a new event, so the two picture folders are created and a
        ' register with the counter starting at 1 is built.
        If Not My.Computer.FileSystem.FileExists(Root_Fil) Then
            My.Computer.FileSystem.CreateDirectory(Th_ImgFld)
            My.Computer.FileSystem.CreateDirectory(Main_ImgFld)

            decl = Doc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            Doc.AppendChild(decl)

            Dim newNode As System.Xml.XmlElement
            Dim newElem As System.Xml.XmlElement, newText As System.Xml.XmlText
            newNode = Doc.CreateElement("school_info")
            Doc.AppendChild(newNode)
            newElem = Doc.CreateElement("List_counter")
            newText = Doc.CreateTextNode("1")
            newElem.AppendChild(newText)
            newNode.AppendChild(newElem)
            newElem = Doc.CreateElement("event_name")
            newText = Doc.CreateTextNode(prm_school_Name)
            newElem.AppendChild(newText)
            newNode.AppendChild(newElem)
        Else
            Doc.Load(Root_Fil) '読み込み
        End If

        ' Saving at once makes the register file exist even for a new event.
        Doc.Save(Root_Fil)
    End Sub

    Private Sub school_004_toroku_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim Nod As System.Xml.XmlNode
        Nod = Doc.SelectSingleNode("//List_counter")
        ' Shows the next number to be assigned, so the user can edit it before adding pictures.
        TextBox1.Text = CInt(Nod.InnerText)
        ListImg_On()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Nod As System.Xml.XmlNode
        ' This rejects an empty entry and anything but ASCII digits. Digits beyond the Integer
        ' range are rejected by the check that follows.
        If Regex.IsMatch(TextBox1.Text, "^[0-9]+$") = False Then
            MsgBox("数値は半角数字のみ入力可能です")
            Exit Sub
        End If
        Dim startNo As Integer
        If Not Integer.TryParse(TextBox1.Text, startNo) Then
            MsgBox("数値が大きすぎます")
            Exit Sub
        End If

        Dim result As DialogResult = MessageBox.Show("写真の登録番号の初期値を変更しますか？", "確認", MessageBoxButtons.YesNo)
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' The new start number only changes Doc here; it reaches the file on the next save, at the
        ' latest when the form closes.
        Nod = Doc.SelectSingleNode("//List_counter")
        Nod.InnerText = startNo
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub ListView1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim idx As Integer = ListView1.SelectedItems.Item(0).Index
        Dim data As String = ListView1.Items(idx).Text

        ' The item text is unpadded, so it is padded back to the stored five-digit .jpg name.
        prm_IMG_Path = Main_ImgFld & "/" & Format$(CInt(data), "00000") & ".jpg"
        prm_mode = 3
        Moji_090.ShowDialog()

        'ダブルクリックされたアイテムの処理
        ListView1.Items.Clear()
        Dim idx1 As Integer
        For idx1 = 0 To ImageList1.Images.Count - 1
            ImageList1.Images(idx1).Dispose()
        Next

        ImageList1.Images.Clear()
        ListImg_On()
        My.Application.DoEvents()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Nod As System.Xml.XmlNode
        Dim idx As Integer
        Dim data As String
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        idx = ListView1.SelectedItems.Item(0).Index
        data = ListView1.Items(idx).Text

        Dim result As DialogResult = MessageBox.Show("この画像を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The unpadded item text matches the id attribute written in Button1_Click.
        Nod = Doc.SelectSingleNode("//File_list[@id='" & data & "']")

        Nod.ParentNode.RemoveChild(Nod)
        ' The register is saved before the files are removed, so a failed deletion still leaves
        ' the picture out of the register.
        Doc.Save(Root_Fil)

        ListView1.Items.Clear()
        Dim idx1 As Integer
        For idx1 = 0 To ImageList1.Images.Count - 1
            ImageList1.Images(idx1).Dispose()
        Next

        ImageList1.Images.Clear()

        Try
            ' The full-size picture is deleted outright, while the thumbnail below goes to the
            ' recycle bin. A failure of either is only reported, and the list is still rebuilt.
            My.Computer.FileSystem.DeleteFile(Main_ImgFld & "/" & Format$(CInt(data), "00000") & ".jpg")
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            My.Computer.FileSystem.DeleteFile(Th_ImgFld & "/" & Format$(CInt(data), "00000"), FileIO.UIOption.OnlyErrorDialogs, _
                FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


        ListImg_On()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        school_006_mihon.ShowDialog()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        school_007_hanbai.ShowDialog()
    End Sub
End Class
