Public Class p_102
    ''' <summary>
    ''' The owner form is captured once at load, and the copy and save handlers both read and write
    ''' it. The form must be shown with a p_100 owner: a different owner type makes this cast throw,
    ''' and no owner leaves the field Nothing.
    ''' </summary>
    Dim myOrnerFrm As p_100
    Private Sub p_102_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        myOrnerFrm = DirectCast(Me.Owner, p_100)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' The form's Text caption acts as a mode switch. It decides which owner fields receive the
        ' selected row, and a caption matching neither title copies nothing.
        With Me.DataGridView1
            Dim myRowsCount As Integer = .Rows.Count
            If myRowsCount < 1 Then
                Exit Sub
            End If
            ' Only the row of the first selected cell is used, so selecting cells in several rows
            ' still copies a single row.
            Dim myRowIndex As Integer = .SelectedCells(0).RowIndex
            If Me.Text = "発送先住所登録一覧" Then

                ' In shipping-address mode, columns 1 to 3 fill TextBox7 to TextBox9, column 4 is
                ' the postal code and columns 5 to 8 follow. Column 0 is never read.
                myOrnerFrm.TextBox7.Text = CStr(.Rows(myRowIndex).Cells(1).Value)
                myOrnerFrm.TextBox8.Text = CStr(.Rows(myRowIndex).Cells(2).Value)
                myOrnerFrm.TextBox9.Text = CStr(.Rows(myRowIndex).Cells(3).Value)
                Dim myYubin As String = CStr(.Rows(myRowIndex).Cells(4).Value)
                ' Stored postal codes are 7 digits with no separator. For example, "1234567" gives
                ' "123" and "4567".
                myOrnerFrm.TextBox1.Text = myYubin.Substring(0, 3)
                myOrnerFrm.TextBox2.Text = myYubin.Substring(3)
                ' The raw cell object is assigned, so the combo selects an item only if one equals
                ' that value.
                myOrnerFrm.ComboBox4.SelectedItem = .Rows(myRowIndex).Cells(5).Value
                myOrnerFrm.TextBox4.Text = CStr(.Rows(myRowIndex).Cells(6).Value)
                myOrnerFrm.TextBox5.Text = CStr(.Rows(myRowIndex).Cells(7).Value)
                myOrnerFrm.TextBox6.Text = CStr(.Rows(myRowIndex).Cells(8).Value)

            ElseIf Me.Text = "注文者登録一覧" Then

                ' In orderer mode TextBox8 takes column 1, while in shipping-address mode it takes
                ' column 2.
                myOrnerFrm.TextBox8.Text = CStr(.Rows(myRowIndex).Cells(1).Value)
                myOrnerFrm.TextBox3.Text = CStr(.Rows(myRowIndex).Cells(2).Value)
                myOrnerFrm.TextBox10.Text = CStr(.Rows(myRowIndex).Cells(3).Value)
            End If
        End With
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim myRowsCount As Integer
        With Me.DataGridView1
            myRowsCount = .Rows.Count
            ' Array_chenge is set before the mode check, so it becomes True even when the caption
            ' matches neither title and nothing is written.
            myOrnerFrm.Array_chenge = True
            If Me.Text = "発送先住所登録一覧" Then

                ' Passing False overwrites CustomerRoot instead of appending, so the file ends up
                ' holding exactly the grid's current rows.
                Using myWriter As New System.IO.StreamWriter(myOrnerFrm.CustomerRoot, False, System.Text.Encoding.UTF8)
                    For i As Integer = 0 To myRowsCount - 1
                        Dim wariver As String = ""
                        ' Field order in the file differs from the grid: the postal-code column 4
                        ' and columns 5 to 8 come first, then columns 1 to 3.
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(4).Value) & """" & ","
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(5).Value) & """" & ","
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(6).Value) & """" & ","
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(7).Value) & """" & ","
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(8).Value) & """" & ","
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(1).Value) & """" & ","
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(2).Value) & """" & ","
                        ' The last field has no trailing comma, giving eight quoted fields per
                        ' line.
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(3).Value) & """"
                        myWriter.WriteLine(wariver)
                    Next
                    myWriter.Close()
                    myWriter.Dispose()
                End Using

            ElseIf Me.Text = "注文者登録一覧" Then

                Using myWriter As New System.IO.StreamWriter(myOrnerFrm.OrdererRoot, False, System.Text.Encoding.UTF8)
                    For i As Integer = 0 To myRowsCount - 1
                        Dim wariver As String = ""
                        ' Orderer lines keep grid order, with columns 1 to 3 as three quoted
                        ' fields.
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(1).Value) & """" & ","
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(2).Value) & """" & ","
                        wariver += """" & CsvEsc(Me.DataGridView1.Rows(i).Cells(3).Value) & """"
                        myWriter.WriteLine(wariver)
                    Next
                    myWriter.Close()
                    myWriter.Dispose()
                End Using
            End If
        End With
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        With DirectCast(sender, DataGridView)
            ' Clicks on row or column headers report an index of -1 and are ignored.
            If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then
                Exit Sub
            End If
            ' Only clicks in the column named "Button" act as delete buttons.
            If Not .Columns(e.ColumnIndex).Name = "Button" Then
                Exit Sub
            End If
            Dim res As DialogResult = MessageBox.Show("選択している行を削除しますか？", "削除の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If res = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' Removal changes only the grid; the file changes only when Button3 saves.
            .Rows.RemoveAt(e.RowIndex)
        End With
    End Sub

End Class
