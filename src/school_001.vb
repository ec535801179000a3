''' <summary>
''' First screen of the school-photo mode: turns the mode on, sets the sample-sheet sizes and the
''' print sizes offered from size_list, and goes on to the event choice.
''' </summary>
Public Class school_001

    ''' <summary>
    ''' Turns the school mode on and fills school_print_mihon and school_print_size from size_list.
    ''' </summary>
    Private Sub school_001_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MJ_pram.prm_school_On_Off = True

        ReDim MJ_pram.school_print_mihon(MJ_pram.size_list.Length - 1)
        ReDim MJ_pram.school_print_size(MJ_pram.size_list.Length - 1)
        ListBox1.Items.Clear()
        For i As Integer = 0 To MJ_pram.size_list.Length - 1
            ' 見本シートの初期配置：縦長は2列3行、横長は3列2行
            With MJ_pram.school_print_mihon(i)
                .size_name = MJ_pram.size_list(i).name
                .size_id = i
                If MJ_pram.size_list(i).Hiritsu < 1 Then
                    .retsu = 2
                    .gyo = 3
                Else
                    .retsu = 3
                    .gyo = 2
                End If
                .tanka = MJ_pram.size_list(i).Price
            End With
            ' 販売サイズ：単価は標準価格（販売登録で変更）
            With MJ_pram.school_print_size(i)
                .size_name = MJ_pram.size_list(i).name
                .size_tanka = MJ_pram.size_list(i).Price
                .size_id = i
            End With
            ListBox1.Items.Add(MJ_pram.size_list(i).name & "　" & MJ_pram.size_list(i).Price & " 円")
        Next
    End Sub

    ''' <summary>
    ''' Opens the event choice. This form stays open; school_006_mihon closes it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        school_003_sentaku.Show()
    End Sub

    ''' <summary>
    ''' Leaves the school mode and returns to the menu.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MJ_pram.prm_school_On_Off = False
        Me.Close()
        p_001.Show()
    End Sub
End Class
