''' <summary>
''' Event choice of the school-photo mode: lists the event folders under school_fld, makes a new
''' one from a typed name and opens the chosen one in school_004_toroku.
''' </summary>
Public Class school_003_sentaku

    Private Sub school_003_sentaku_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 初回はフォルダーが無いので作成
        My.Computer.FileSystem.CreateDirectory(My.Settings.school_fld)
        List_On()
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with the folder names of the events.
    ''' </summary>
    Private Sub List_On()
        ListBox1.Items.Clear()
        For Each fld As String In My.Computer.FileSystem.GetDirectories(My.Settings.school_fld)
            ListBox1.Items.Add(My.Computer.FileSystem.GetName(fld))
        Next
    End Sub

    ''' <summary>
    ''' Opens the chosen event. Its folder name is also its name and the sample sheets' title.
    ''' This form stays open; school_006_mihon closes it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, ListBox1.DoubleClick
        If ListBox1.SelectedIndex < 0 Then
            MsgBox("イベントを選択してください")
            Exit Sub
        End If
        MJ_pram.prm_school_Fold = ListBox1.SelectedItem.ToString
        MJ_pram.prm_school_Name = MJ_pram.prm_school_Fold
        MJ_pram.school_set_ivent.title = MJ_pram.prm_school_Fold
        school_004_toroku.Show()
    End Sub

    ''' <summary>
    ''' Makes the folder of a new event from the typed name and selects it in the list.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim nm As String = Trim(TextBox1.Text)
        If nm = "" Then
            MsgBox("イベント名を入力してください")
            Exit Sub
        End If
        If My.Computer.FileSystem.DirectoryExists(My.Settings.school_fld & "/" & nm) Then
            MsgBox("同じ名前のイベントがあります")
            Exit Sub
        End If
        My.Computer.FileSystem.CreateDirectory(My.Settings.school_fld & "/" & nm)
        List_On()
        ListBox1.SelectedItem = nm
        TextBox1.Text = ""
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
