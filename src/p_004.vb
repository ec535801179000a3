''' <summary>
''' A read-only form that shows shipping fees, payment fees and delivery or free-fee conditions, all
''' read from MJ_pram when the form loads. The fee grid gets one column per MJ_pram.soryo entry and
''' one row per pref index, and a second grid lists each payment method with its price. A third grid
''' collects optional notices from MJ_pram.soryo_Print and MJ_pram.siharai_muryo, and whether any
''' notice section finished decides the form height. The combo box later jumps the fee grid to a
''' row.
''' </summary>
Public Class p_004

    ''' <summary>
    ''' Runs once at load and rebuilds every grid from scratch. Closing here when siharai is Nothing
    ''' stops the form before anything is filled.
    ''' </summary>
    Private Sub p_004_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If MJ_pram.siharai Is Nothing Then
            Me.Close()
            Exit Sub
        End If
        ' Rows and columns are cleared before columns are defined by hand, so nothing remains from
        ' the designer or from auto-generation.
        Me.DataGridView1.Rows.Clear()
        Me.DataGridView1.Columns.Clear()
        Me.DataGridView1.AutoGenerateColumns = False

        Using column As New DataGridViewTextBoxColumn()
            column.DataPropertyName = "Column1"
            column.Name = "Column1"
            column.HeaderText = "発送先"
            column.Width = 70
            column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            column.SortMode = DataGridViewColumnSortMode.NotSortable
            Me.DataGridView1.Columns.Add(column)
        End Using

        ' Each soryo entry adds one fee column at index cnt + 1. For example, two entries with
        ' three prefs each give three columns (destination plus two fees) and three rows.
        For cnt As Integer = 0 To MJ_pram.soryo.Length - 1

            Using column As New DataGridViewTextBoxColumn()
                column.DataPropertyName = "Column" & (cnt + 1).ToString
                column.Name = "Column" & (cnt + 1).ToString
                column.HeaderText = MJ_pram.soryo(cnt).name
                column.Width = 100
                column.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                column.SortMode = DataGridViewColumnSortMode.NotSortable
                Me.DataGridView1.Columns.Add(column)
            End Using

            ' Rows are shared across entries by position: index i of every entry fills row i.
            For index As Integer = 0 To MJ_pram.soryo(cnt).pref.Length - 1
                ' A row is added only when this entry reaches past the current row count. The
                ' destination name in cell 0 is set only then, so it comes from the first entry
                ' that reaches that index, and a longer later entry adds rows of its own.
                If Me.DataGridView1.Rows.Count < (index + 1) Then
                    Me.DataGridView1.Rows.Add()
                    Me.DataGridView1.Rows(index).Cells(0).Value = MJ_pram.soryo(cnt).pref(index).pref
                End If
                ' The fee is shown as text with the 円 unit appended, not as a number.
                Me.DataGridView1.Rows(index).Cells(cnt + 1).Value = MJ_pram.soryo(cnt).pref(index).soryo & " 円"
            Next

        Next


        ' Starts the combo at its first item and puts the fee grid's current cell at its top-left
        ' corner. Both indexes here are 0.
        Me.ComboBox4.SelectedIndex = 0
        Me.DataGridView1.CurrentCell = Me.DataGridView1(Me.ComboBox4.SelectedIndex, 0)

        Me.DataGridView2.Rows.Clear()

        ' One row per payment method: the name, then the price with 円 appended.
        For cnt As Integer = 0 To MJ_pram.siharai.Length - 1
            Me.DataGridView2.Rows.Add()
            Me.DataGridView2.Rows(cnt).Cells(0).Value = MJ_pram.siharai(cnt).name
            Me.DataGridView2.Rows(cnt).Cells(1).Value = MJ_pram.siharai(cnt).price & " 円"
        Next

        Me.DataGridView3.Rows.Clear()
        ' Set only when a notice section finishes without an exception, and read at the end to
        ' size the form.
        Dim chkflg As Boolean = False

        ' Each notice section has its own Try block that swallows any exception, so a missing or
        ' failing part of soryo_Print skips only that section. Any rows added before the failure
        ' stay in the grid.
        Try
            ' Section layout, used by every section below: one pink header row, then centered
            ' detail rows, one per printsize entry, naming the size and the shipping method it
            ' allows.
            If MJ_pram.soryo_Print.printsize.Length > 0 Then
                Me.DataGridView3.Rows.Add()
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = "次のサイズが含まれる場合、配送方法の選択肢が制限されます"
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Style.BackColor = Color.LightPink
                For cnt As Integer = 0 To MJ_pram.soryo_Print.printsize.Length - 1
                    Me.DataGridView3.Rows.Add()
                    Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = MJ_pram.soryo_Print.printsize(cnt).sizename _
                                                                            & " が注文に含まれる場合、" & MJ_pram.soryo_Print.printsize(cnt).hasso & "を選択することができます。"
                Next
                chkflg = True
            End If
        Catch ex As Exception

        End Try


        Try
            ' Same layout, with the minimum order count added to each size line.
            If MJ_pram.soryo_Print.printcount.Length > 0 Then
                Me.DataGridView3.Rows.Add()
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = "次のサイズで、注文枚数が特定枚数以上の場合、配送方法の選択肢が制限されます"
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Style.BackColor = Color.LightPink
                For cnt As Integer = 0 To MJ_pram.soryo_Print.printcount.Length - 1
                    Me.DataGridView3.Rows.Add()
                    Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = MJ_pram.soryo_Print.printcount(cnt).sizename _
                                                                            & " が注文に含まれ、注文枚数が" & MJ_pram.soryo_Print.printcount(cnt).count & _
                                                                      "枚以上の場合、" & MJ_pram.soryo_Print.printcount(cnt).hasso & "を選択することができます。"
                Next
                chkflg = True
            End If
        Catch ex As Exception

        End Try


        Try
            ' The free-shipping notice always has exactly one detail row. ON_Count picks between
            ' the photo-count threshold and the order-amount threshold.
            If MJ_pram.soryo_Print.muryo.ON_OFF = True Then
                Me.DataGridView3.Rows.Add()
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = "次の場合、送料は無料となります"
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Style.BackColor = Color.LightPink
                Me.DataGridView3.Rows.Add()
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                If MJ_pram.soryo_Print.muryo.ON_Count = True Then
                    Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = _
                                           "お写真のご注文総枚数が　" & MJ_pram.soryo_Print.muryo.count & "　枚以上の場合、送料は無料です"
                Else
                    Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = _
                                                           "お写真のご注文金額が　" & MJ_pram.soryo_Print.muryo.price & "　円以上の場合、送料は無料です"
                End If
                chkflg = True
            End If
        Catch ex As Exception
        End Try


        Try
            ' Same as the shipping notice, but for payment fees, using siharai_muryo's count or
            ' price threshold.
            If MJ_pram.siharai_muryo.ON_OFF = True Then
                Me.DataGridView3.Rows.Add()
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = "次の場合、手数料は無料となります"
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Style.BackColor = Color.LightPink
                Me.DataGridView3.Rows.Add()
                Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                If MJ_pram.siharai_muryo.ON_Count = True Then
                    Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = _
                                           "お写真のご注文総枚数が　" & MJ_pram.siharai_muryo.count & "　枚以上の場合、支払方法での手数料は無料です"
                Else
                    Me.DataGridView3.Rows((Me.DataGridView3.Rows.Count - 1)).Cells(0).Value = _
                                                           "お写真のご注文金額が　" & MJ_pram.siharai_muryo.price & "　円以上の場合、支払方法での手数料は無料です"
                End If
                chkflg = True
            End If
        Catch ex As Exception
        End Try

        ' The form stays short when no notice section finished and grows to show the notice grid
        ' otherwise.
        If chkflg = False Then
            Me.Height = 378
        Else
            Me.Height = 666
        End If
    End Sub

    ''' <summary>
    ''' Moves the current cell to column 0 of the row matching the combo's index, which also scrolls
    ''' the fee grid to it. This relies on the combo items being in the same order as the grid rows.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted
        Me.DataGridView1.CurrentCell = Me.DataGridView1(0, Me.ComboBox4.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Only closes the form; nothing is saved.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.Close()
    End Sub
End Class
