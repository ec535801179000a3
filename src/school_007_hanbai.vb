''' <summary>
''' Sale settings of the open event (販売登録): per print size of school_print_size its unit price
''' and whether it is printed on photo paper, kept in the event's event_File.dat as hanbai
''' entries beside List_counter and event_name.
''' </summary>
Public Class school_007_hanbai

    ''' <summary>
    ''' The event's settings document. It is school_004_toroku's own, which saves it again on every
    ''' change, so entries written to a separate copy would be lost.
    ''' </summary>
    Dim Doc As System.Xml.XmlDocument

    ''' <summary>
    ''' Reads the open event's settings into school_print_size and shows them; a size never
    ''' registered shows its standard price. This runs on every showing, since school_004_toroku
    ''' shows the same instance again, also after another event was opened.
    ''' </summary>
    Private Sub school_007_hanbai_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Dim nd As System.Xml.XmlNode
        If Not Visible Then Exit Sub
        Doc = school_004_toroku.Doc
        DataGridView1.Rows.Clear()
        For i As Integer = 0 To MJ_pram.school_print_size.Length - 1
            With MJ_pram.school_print_size(i)
                nd = Doc.SelectSingleNode("//hanbai[@id='" & .size_id & "']")
                If nd Is Nothing Then
                    .size_tanka = MJ_pram.size_list(.size_id).Price
                    .print_aishi = False
                Else
                    .size_tanka = nd.SelectSingleNode("size_tanka").InnerText
                    .print_aishi = nd.SelectSingleNode("print_aishi").InnerText
                End If
                DataGridView1.Rows.Add(.size_name, .size_tanka, .print_aishi)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Takes the table into school_print_size, writes it to event_File.dat and closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim nd As System.Xml.XmlNode
        DataGridView1.EndEdit()
        For i As Integer = 0 To MJ_pram.school_print_size.Length - 1
            If Not IsNumeric(DataGridView1.Rows(i).Cells(1).Value) Then
                MsgBox("単価は数字で入力してください")
                Exit Sub
            End If
        Next
        For i As Integer = 0 To MJ_pram.school_print_size.Length - 1
            With MJ_pram.school_print_size(i)
                .size_tanka = CSng(DataGridView1.Rows(i).Cells(1).Value)
                .print_aishi = CBool(DataGridView1.Rows(i).Cells(2).Value)
                nd = Doc.SelectSingleNode("//hanbai[@id='" & .size_id & "']")
                If nd Is Nothing Then
                    ' サイズ毎の販売情報ノードの作成
                    nd = Doc.CreateElement("hanbai")
                    nd.Attributes.Append(Doc.CreateAttribute("id")).Value = .size_id
                    nd.AppendChild(Doc.CreateElement("size_name")).InnerText = .size_name
                    nd.AppendChild(Doc.CreateElement("size_tanka"))
                    nd.AppendChild(Doc.CreateElement("print_aishi"))
                    Doc.DocumentElement.AppendChild(nd)
                End If
                nd.SelectSingleNode("size_tanka").InnerText = .size_tanka
                nd.SelectSingleNode("print_aishi").InnerText = .print_aishi
            End With
        Next
        Doc.Save(My.Settings.school_fld & "/" & MJ_pram.prm_school_Fold & "/event_File.dat")
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
