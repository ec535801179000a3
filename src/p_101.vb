Option Strict On
Public Class p_101
    ''' <summary>
    ''' Set to True in Load as soon as any image has a positive order count for any size; Shown
    ''' reads it to decide whether ordering stays possible.
    ''' </summary>
    Private Order_Flg As Boolean                                                        '注文フラグ
    Private Sub p_101_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Order_Flg = False

        '初期化
        If ListView1.Items.Count > 0 Then ListView1.Items.Clear()                             'リストビュー初期化
        If ImageList1.Images.Count > 0 Then ImageList1.Images.Clear()                       'イメージリスト初期化
        If ListView1.Columns.Count > 0 Then ListView1.Columns.Clear()                       'カラム初期化

        'リストビュー設定
        ListView1.View = View.Details                                                       'リストビューの表示形式を指定する
        ListView1.SmallImageList = ImageList1                                               'リストビューにイメージリストを設定する

        ListView1.Columns.Add("写真・ファイル名", 230, HorizontalAlignment.Center)            'カラムを追加する

        'プログレスバー初期化
        Form2.ProgressBar1.Minimum = 0
        ' The bar counts one step per image-and-size pair, for example 10 images with 4 sizes
        ' gives a Maximum of 40.
        Form2.ProgressBar1.Maximum = CInt(MJ_pram.Sel_Img.Length * MJ_pram.size_list.Length)
        Form2.ProgressBar1.Value = 0
        Form2.Text = "注文枚数計算中"
        Form2.TopMost = True
        Form2.Show()

        '枚数を初期化
        For i = 0 To MJ_pram.size_list.Length - 1
            ' Totals are built with += below, so they must be zeroed first or a reload would add
            ' to the old counts.
            MJ_pram.size_list(i).Ord_Cnt = 0
        Next

        Dim k As Integer
        ImageList1.ImageSize = New Size(45, 30)
        For i = 0 To MJ_pram.Sel_Img.Length - 1
            '画像登録
            ImageList1.Images.Add(MJ_pram.Sel_Img(i).ListImg)

            '各サイズのプリント枚数計算
            For k = 0 To MJ_pram.size_list.Length - 1

                '注文枚数があれば、注文枚数に加算する
                If MJ_pram.Sel_Img(i).Fil_Order(k).order_count > 0 Then
                    ' Fil_Order is indexed by the same k as size_list, so each image's order array
                    ' must have one entry per size, in the same order.
                    MJ_pram.size_list(k).Ord_Cnt += MJ_pram.Sel_Img(i).Fil_Order(k).order_count
                    Order_Flg = True
                End If
            Next

            ' After the inner For ends, k equals size_list.Length, so the value is (i+1) times the
            ' number of sizes; with 4 sizes and i = 2 that is 12, and the last image reaches
            ' Maximum exactly.
            Form2.ProgressBar1.Value = (i + 1) * k
            ' The "/" operator yields a Double, so 12 of 40 shows as 30; uneven ratios can show
            ' many decimals.
            Form2.Label1.Text = CStr(Form2.ProgressBar1.Value / Form2.ProgressBar1.Maximum * 100)
            ' Lets Form2 repaint the bar and label while this loop keeps the UI thread busy.
            My.Application.DoEvents()
        Next

        Button2.Enabled = True
        My.Application.DoEvents()
    End Sub
    Private Sub p_101_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim d As String
        '初期化
        'リストビューカラム追加
        For x = 0 To MJ_pram.size_list.Length - 1
            ' Only sizes with a positive total from Load get a column, so Load must have filled
            ' Ord_Cnt before this runs.
            If MJ_pram.size_list(x).Ord_Cnt > 0 Then
                ListView1.Columns.Add(CStr(MJ_pram.size_list(x).name & "　" & MJ_pram.size_list(x).Ord_Cnt) & "枚", 100, HorizontalAlignment.Center)            'カラムを追加する
            End If
        Next

        ListView1.Scrollable = True
        With ListView1
            .BeginUpdate()
            For i = 0 To MJ_pram.Sel_Img.Length - 1
                d = Format(i + 1, "000")
                ' The image index i matches the order in which Load added images to ImageList1.
                ListView1.Items.Add(CStr(d & "枚目　" & MJ_pram.Sel_Img(i).Fil_Name), i)
                ' Without this, the ListViewItem's style overrides the per-subitem ForeColor set
                ' below.
                .Items(i).UseItemStyleForSubItems = False
                Dim d_cnt As Integer = 0
                For k = 0 To MJ_pram.size_list.Length - 1
                    '注文枚数があれば、注文枚数に加算する
                    If MJ_pram.size_list(k).Ord_Cnt > 0 Then
                        ' Subitems are added under the same Ord_Cnt > 0 filter as the columns, so
                        ' each subitem lines up with its size column.
                        If MJ_pram.Sel_Img(i).Fil_Order(k).order_count > 0 Then
                            '日付
                            If MJ_pram.Sel_Img(i).Fil_Order(k).dpof_date = True Then
                                .Items(i).SubItems.Add(CStr("日付有 " & MJ_pram.Sel_Img(i).Fil_Order(k).order_count) & " 枚")
                                ' d_cnt + 1 skips SubItems(0), which holds the item's own
                                ' file-name text; red marks prints ordered with a date.
                                .Items(i).SubItems(d_cnt + 1).ForeColor = Color.Red
                            Else
                                .Items(i).SubItems.Add(CStr("日付無 " & MJ_pram.Sel_Img(i).Fil_Order(k).order_count) & " 枚")
                                .Items(i).SubItems(d_cnt + 1).ForeColor = Color.Black
                            End If
                        Else
                            ' An image with no order for a size that others ordered still gets a
                            ' cell, showing a count of 0 in black.
                            .Items(i).SubItems.Add(CStr("日付無 " & MJ_pram.Sel_Img(i).Fil_Order(k).order_count) & " 枚")
                            .Items(i).SubItems(d_cnt + 1).ForeColor = Color.Black
                        End If
                        d_cnt += 1
                    End If
                Next
            Next
            .EndUpdate()
        End With

        Dim tl_money As Single
        With DataGridView1
            .Rows.Clear()
            tl_money = 0
            For i = 0 To MJ_pram.size_list.Length - 1
                If MJ_pram.size_list(i).Ord_Cnt > 0 Then
                    .Rows.Add()
                    Dim iRow As Integer = .Rows.Count - 1

                    Dim dis_flg As Boolean = False
                    Dim money As Single = 0
                    .Rows(iRow).Cells(0).Value = MJ_pram.size_list(i).name
                    .Rows(iRow).Cells(1).Value = CStr(MJ_pram.size_list(i).Ord_Cnt) & " 枚"

                    '割引が有効であれば、割引計算する
                    For k As Integer = MJ_pram.size_list(i).discount.Length - 1 To 0 Step -1
                        ' Tiers are scanned from the highest index down, and the first active tier
                        ' whose count threshold is met prices the whole quantity; with tiers (10
                        ' at 20) and (50 at 15), 60 prints cost 60 × 15 = 900.
                        If MJ_pram.size_list(i).discount(k).yuko = True Then
                            If MJ_pram.size_list(i).Ord_Cnt >= MJ_pram.size_list(i).discount(k).count Then
                                dis_flg = True
                                money = MJ_pram.size_list(i).Ord_Cnt * MJ_pram.size_list(i).discount(k).price
                                Exit For
                            End If
                        End If
                    Next
                    If dis_flg = False Then
                        ' No active tier was reached, so the size's regular Price applies to every
                        ' print.
                        money = MJ_pram.size_list(i).Ord_Cnt * MJ_pram.size_list(i).Price
                    End If

                    tl_money += money
                    .Rows(iRow).Cells(2).Value = CStr(money) & " 円"
                End If
            Next
            ' A final row carries the sum of all size rows.
            .Rows.Add()
            .Rows(.Rows.Count - 1).Cells(0).Value = "プリント合計金額"
            .Rows(.Rows.Count - 1).Cells(2).Value = CStr(tl_money) & " 円"
        End With

        Form2.Text = ""
        ' The progress form closes only once both lists are filled.
        Form2.Close()

        ' With nothing ordered, the order button is disabled and the user is told there are no
        ' photos to order.
        If Order_Flg = False Then
            Button2.Enabled = False
            MsgBox("注文する写真がありません")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Msg As DialogResult

        Msg = p_071_exifinfo.ShowDialog(Me)
        ' Cancel leaves this form open so the order can be reviewed again.
        If Msg = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        '終了処理に移動する
        Me.Close()
        ' After this form closes, MJ_IF.FrmClose runs and p_100 is shown.
        MJ_IF.FrmClose()
        p_100.Show()
    End Sub

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub
End Class
