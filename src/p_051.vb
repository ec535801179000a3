''' <summary>
''' 画像選択画面
''' </summary>
''' <remarks>
''' The chosen files and folders go into Dragfilelist as they are added; p_052 (or multi_002_load
''' in multi-print mode) reads them from there. Sel_Img is left alone, so after 画像追加 the new
''' photos are appended to the order.
''' </remarks>
Public Class p_051

    ''' <summary>
    ''' Starts a fresh choice: empties Dragfilelist and lists the print sizes of size_list, ticking
    ''' those already in auto_size (they are there when coming back from the order screen).
    ''' </summary>
    Private Sub p_051_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MJ_pram.Dragfilelist.Clear()
        ListBox1.Items.Clear()
        CheckedListBox1.Items.Clear()
        For i As Integer = 0 To MJ_pram.size_list.Length - 1
            CheckedListBox1.Items.Add(MJ_pram.size_list(i).name)
        Next
        If Not MJ_pram.auto_size Is Nothing Then
            For i As Integer = 0 To MJ_pram.auto_size.Length - 1
                CheckedListBox1.SetItemChecked(MJ_pram.auto_size(i).size_listINDEX, True)
            Next
        End If
        ' マルチプリントのサイズは multi_001 で選択済み
        GroupBox1.Visible = Not MJ_pram.prm_Multi_print_ON_PFF
    End Sub

    ''' <summary>
    ''' Adds files or folders to Dragfilelist and to the list on the screen.
    ''' </summary>
    Private Sub AddPaths(ByVal paths() As String)
        For Each s As String In paths
            MJ_pram.Dragfilelist.Add(s)
            ListBox1.Items.Add(s)
        Next
    End Sub

    ''' <summary>
    ''' Accepts files and folders dragged over the screen or the list.
    ''' </summary>
    Private Sub p_051_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter, ListBox1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Adds the dropped files and folders.
    ''' </summary>
    Private Sub p_051_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop, ListBox1.DragDrop
        AddPaths(CType(e.Data.GetData(DataFormats.FileDrop), String()))
    End Sub

    ''' <summary>
    ''' Adds JPEG files chosen in a file dialog.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            AddPaths(OpenFileDialog1.FileNames)
        End If
    End Sub

    ''' <summary>
    ''' Adds a folder chosen in a folder dialog; p_052 takes every JPEG inside it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            AddPaths(New String() {FolderBrowserDialog1.SelectedPath})
        End If
    End Sub

    ''' <summary>
    ''' Goes on by the mode: multi print makes its sheets in multi_002_load; a plain order takes the
    ''' ticked sizes into auto_size, sets Chice_NowPage to -1 and lets p_052 load the photos and
    ''' open the order screen; postcards take the ticked sizes the same way and V_001_Form.Post_IN
    ''' makes one postcard entry per photo at the first of them.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MJ_pram.Dragfilelist.Count = 0 Then
            MessageBox.Show("写真またはフォルダを選んでください", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If MJ_pram.prm_Multi_print_ON_PFF = True Then
            ' マルチプリント
            Me.Close()
            multi_002_load.Show()
        Else
            ' 通常注文
            If CheckedListBox1.CheckedIndices.Count = 0 Then
                MessageBox.Show("プリントサイズを選んでください", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ReDim MJ_pram.auto_size(CheckedListBox1.CheckedIndices.Count - 1)
            For i As Integer = 0 To MJ_pram.auto_size.Length - 1
                With MJ_pram.auto_size(i)
                    .size_listINDEX = CheckedListBox1.CheckedIndices(i)
                    .size_Name = MJ_pram.size_list(.size_listINDEX).name
                    .size_Hiritsu = MJ_pram.size_list(.size_listINDEX).Hiritsu
                End With
            Next
            MJ_pram.Chice_NowPage = -1
            Me.Close()
            If MJ_pram.prm_PostCard_ON_PFF = True Then
                ' ポストカード
                V_001_Form.Post_IN()
            Else
                p_052.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends the program the way the other screens do.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
        OWARI("", 0)
        start.Close()
    End Sub
End Class
