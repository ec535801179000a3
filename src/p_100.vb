''' <summary>
''' Order confirmation form. It builds a price breakdown for the current print order in
''' DataGridView1 from shared order and pricing data, and collects the delivery address, orderer and
''' receipt details. Each figure and field is written into the shared Kakunin record before the
''' recheck dialog and the upload form take over. Load fills the shipping and payment selectors and
''' reads two local CSV address books. Shown then applies any logged-in customer and runs
''' Data_Refresh, which every selector change and point entry calls again to rebuild the grid from
''' scratch. Button6 validates the inputs and can append the entered addresses through CSV_Write,
''' while Button7 and Button8 list those files in a p_102 dialog and reload them when it reports a
''' change.
''' </summary>
Public Class p_100
    ''' <summary>
    ''' One entry per distinct size_name in Sel_Img_variety, holding its unit price and summed
    ''' count; Data_Refresh rebuilds it on every call.
    ''' </summary>
    Dim varaSize() As stc_vara 'バラサイズ別計算用

    ''' <summary>
    ''' Full paths of the orderer and delivery CSV files under temp_setting_fld, set in Load and
    ''' used by the readers, CSV_Write and the two list buttons.
    ''' </summary>
    Public OrdererRoot As String
    Public CustomerRoot As String
    Dim CustData() As STC_Kakunin 'CSV登録データ格納用テンポラリ

    ''' <summary>
    ''' In-memory copies of the two CSV files; each stays Nothing unless its file existed at Load,
    ''' which Button7, Button8 and CSV_Write check before touching it.
    ''' </summary>
    Private CustArray As IList(Of STC_Kakunin)
    Private OrdArray As IList(Of STC_Kakunin)
    ''' <summary>
    ''' Reset to False before the p_102 list dialog opens; if it is True once the dialog closes, the
    ''' matching list is cleared and reread from its file.
    ''' </summary>
    Public Array_chenge As Boolean
    ''' <summary>
    ''' Created on first use and shared by both list buttons, which rebuild its columns and rows
    ''' each time.
    ''' </summary>
    Private DbFrm As p_102
    Private Sub p_100_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'お支払方法
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        'ポイント利用数を0で初期化。
        cutmaer.point_riyo = 0

        'お持ちのポイントがない場合は非表示にする。
        GroupBox2.Visible = False

        ' Each list is loaded only when its file exists, and a new list is assigned first because
        ' the readers append to whatever list is already there.
        OrdererRoot = temp_setting_fld & "\csv401Orderer"
        CustomerRoot = temp_setting_fld & "\csv401Customar"

        If My.Computer.FileSystem.FileExists(CustomerRoot) Then   ' full file path

            Dim CustArry As New List(Of STC_Kakunin)
            CustArray = CustArry

            CSV_CustRead(CustomerRoot)

        End If


        If My.Computer.FileSystem.FileExists(OrdererRoot) Then   ' full file path

            Dim OrdArry As New List(Of STC_Kakunin)
            OrdArray = OrdArry

            CSV_OrdRead(OrdererRoot)

        End If


        ' k1 ends True when at least one of the two scans below runs to completion and yields
        ' names; otherwise ComboBox2 falls back to every soryo name.
        Dim k1 As Boolean = False

        If soryo_Print.print = True Or soryo_Print.count = True Then

            Dim Print_hasso As New ArrayList()
            '送料固定販売の場合

            Try
                ' A fixed-shipping rule adds its hasso name once its size has any order, while the
                ' count rules below need strictly more orders than their count.
                For i = 0 To soryo_Print.printsize.Length - 1
                    For i2 = 0 To size_list.Length - 1
                        If size_list(i2).name = soryo_Print.printsize(i).sizename Then
                            If size_list(i2).Ord_Cnt > 0 Then
                                Print_hasso.Add(soryo_Print.printsize(i).hasso)
                            End If
                        End If
                    Next
                Next
                k1 = True
            Catch ex As Exception

            End Try

            Try
                For i = 0 To soryo_Print.printcount.Length - 1
                    For i2 = 0 To size_list.Length - 1
                        If size_list(i2).name = soryo_Print.printcount(i).sizename Then
                            If size_list(i2).Ord_Cnt > soryo_Print.printcount(i).count Then
                                Print_hasso.Add(soryo_Print.printcount(i).hasso)
                            End If
                        End If
                    Next
                Next
                k1 = True
            Catch ex As Exception

            End Try

            If k1 = True Then
                If Print_hasso.Count > 0 Then
                    ' Sorting places equal names side by side so the loop can keep one of each;
                    ' for example B, A, B sorts to A, B, B and yields A, B.
                    Dim zz() As String = CType(Print_hasso.ToArray(GetType(System.String)), String())
                    Array.Sort(zz)

                    Dim jj As Integer = 0
                    Dim ii() As String
                    ReDim ii(jj)  '  0からだと駄目
                    ii(jj) = zz(jj)
                    For x = 0 To zz.Length - 1
                        Try
                            ' On the last index zz(x + 1) is past the end; the exception raised
                            ' there is what ends the loop, after every distinct name has been
                            ' copied.
                            If zz(x) <> zz(x + 1) Then
                                jj = jj + 1
                                ReDim Preserve ii(jj)
                                ii(jj) = zz(x + 1)
                            End If
                        Catch ex As Exception
                            Exit For
                        End Try
                    Next
                    ComboBox2.Items.AddRange(CType(ii, String()))

                    Print_hasso.Clear()
                    ii = Nothing
                    zz = Nothing

                Else

                    k1 = False

                End If
            End If
        End If
        ' Reached when no rule applied or both scans failed, so all shipping names are offered.
        If k1 = False Then
            'フォームアップ時はロードの時点で必要な表示物の送り先を登録
            For i2 = 0 To soryo.Length - 1
                ComboBox2.Items.Add(soryo(i2).name)
            Next
        End If

        'フォームアップ時はロードの時点でコンボボックスの要素を示しておく

        ComboBox2.SelectedIndex = 0

        ' siharai may be Nothing, in which case ComboBox3 stays empty and no index is selected.
        If Not (siharai Is Nothing) Then
            For i2 = 0 To siharai.Length - 1
                ComboBox3.Items.Add(siharai(i2).name)
            Next
            ComboBox3.SelectedIndex = 0
        End If

    End Sub

    Private Sub p_100_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown

        'フォームが完全に表示された時点で
        ComboBox4.SelectedIndex = 0
        ' Setting ComboBox4 just above can already raise its change handler and a refresh.
        ' custmar_Login refreshes again for a logged-in customer, and the last call covers the
        ' guest case. Repeated calls are harmless because Data_Refresh clears the grid first.
        custmar_Login()
        Data_Refresh()

    End Sub

    Private Sub custmar_Login()

        ' A positive cus_id marks a logged-in customer; post is split into its first three
        ' characters and the rest, so it needs at least three characters.
        If cutmaer.cus_id > 0 Then

            TextBox1.Text = cutmaer.post.Substring(0, 3)
            TextBox2.Text = cutmaer.post.Substring(3)

            ' Changing the prefecture raises ComboBox4's change event, which recomputes the
            ' shipping fee for that prefecture.
            ComboBox4.SelectedItem = cutmaer.pref

            TextBox4.Text = cutmaer.city
            TextBox5.Text = cutmaer.town
            TextBox6.Text = cutmaer.mantion
            TextBox7.Text = cutmaer.name
            TextBox8.Text = cutmaer.mail
            TextBox9.Text = cutmaer.phone

            TextBox11.Text = 0

            Label18.Text = cutmaer.point

            ' The point panel appears when size_point is set or the customer holds points.
            If size_point OrElse cutmaer.point > 0 Then
                GroupBox2.Visible = True
            End If

            'お持ちのポイントがある場合はログインボタンを非表示にする。
            Button2.Visible = False
            Data_Refresh()

        Else

            GroupBox2.Visible = False
            Button2.Visible = True

        End If

        ' Lets pending UI messages run so the updated fields paint before the caller continues.
        My.Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Rebuilds the whole breakdown: one row per ordered standard size and per variety size, then
    ''' the print total, base fee, shipping, payment fee, points, optional tax and grand total,
    ''' storing each figure in Kakunin for the later steps. It reads ComboBox2, ComboBox3 and
    ''' ComboBox4. It also toggles ComboBox3's visibility, which the payment-fee step further down
    ''' depends on.
    ''' </summary>
    Private Sub Data_Refresh()

        With Me.DataGridView1

            .Rows.Clear()


            'メインリストの各要素のOrd_Cnt合計をTotalへ加算
            Dim Total_cnt As Integer = 0
            ' P553 accumulates the print total of both sections; Point_Back accumulates points
            ' earned on standard sizes, and only for a logged-in customer.
            Dim P553 As Single = 0
            Dim Point_Back As Single = 0
            Dim Kasan_Price As Boolean = False

            For i = 0 To size_list.Length - 1

                If size_list(i).Ord_Cnt > 0 Then

                    Total_cnt += size_list(i).Ord_Cnt

                    .Rows.Add()      '新規レコード追加
                    Dim Cnt_Row As Integer = .Rows.Count - 1
                    Dim discount_ON_PFF As Boolean = False
                    Dim discount_px As Single = 0

                    .Rows(Cnt_Row).Cells(0).Value = size_list(i).name
                    .Rows(Cnt_Row).Cells(1).Value = size_list(i).Ord_Cnt & " 枚"

                    ' Tiers are scanned from the last index down, and the first active one whose
                    ' count the order reaches prices the whole quantity. For example, 12 prints
                    ' with tiers (10 at 25) and (20 at 20) skip the second tier and give 12 × 25 =
                    ' 300.
                    For i2 = size_list(i).discount.Length - 1 To 0 Step -1
                        If size_list(i).discount(i2).yuko = True Then
                            If size_list(i).Ord_Cnt >= size_list(i).discount(i2).count Then
                                discount_ON_PFF = True
                                discount_px = size_list(i).Ord_Cnt * size_list(i).discount(i2).price
                                Exit For

                            End If
                        End If
                    Next

                    ' No tier applied, so the size's normal unit price is used.
                    If discount_ON_PFF = False Then
                        discount_px = size_list(i).Ord_Cnt * size_list(i).Price
                    End If
                    If cutmaer.cus_id > 0 AndAlso size_list(i).point.yuko = True Then
                        ' point_back is a percentage of the row amount: 300 yen at 5 gives 15
                        ' points.
                        Point_Back += discount_px * size_list(i).point.point_back / 100
                    End If
                    P553 += discount_px
                    .Rows(Cnt_Row).Cells(2).Value = discount_px & " 円"

                End If
            Next

            ' Kasan_Price gates the earned-points row at the end; it needs both the shop-level
            ' switch and some points earned.
            If size_info.Point_Back = True AndAlso Point_Back > 0 Then
                Kasan_Price = True
            End If

            'サイズ別バラ計算
            Dim vara_cnt As Integer = 0

            If Not (Sel_Img_variety Is Nothing) Then
                Dim vara_kensuu As Integer = 0
                ' The array starts with one blank slot. The first size met compares unequal to it
                ' and overwrites slot 0, so later new sizes are appended after it.
                ReDim varaSize(vara_kensuu)
                For S_y = 0 To Sel_Img_variety.Length - 1
                    Dim Vara_size_ON As Boolean = False
                    Dim Vara_Pointer As Integer = 0
                    ' Searches the existing entries for this size_name, and Vara_Pointer keeps the
                    ' index where the match was found.
                    For v_i = 0 To varaSize.Length - 1
                        Vara_Pointer = v_i
                        If varaSize(v_i).size_Name <> Sel_Img_variety(S_y).size_name Then
                            Vara_size_ON = True
                        ElseIf varaSize(v_i).size_Name = Sel_Img_variety(S_y).size_name Then
                            Vara_size_ON = False
                            Exit For
                        End If
                    Next

                    If Vara_size_ON = True Then
                        ' For a new size the unit price comes from this first item; later items of
                        ' the same size only add their counts. Example: L×1, L×2 and 2L×3 give L
                        ' with 3 and 2L with 3.
                        ReDim Preserve varaSize(vara_kensuu)
                        varaSize(vara_kensuu).size_Name = Sel_Img_variety(S_y).size_name
                        varaSize(vara_kensuu).tanka = Sel_Img_variety(S_y).Order_tanka
                        varaSize(vara_kensuu).Ttl_Cnt += Sel_Img_variety(S_y).Order_cnt
                        vara_kensuu += 1
                    Else
                        varaSize(Vara_Pointer).Ttl_Cnt += Sel_Img_variety(S_y).Order_cnt
                    End If
                Next

                For v_cnt = 0 To varaSize.Length - 1
                    .Rows.Add()      '新規レコード追加
                    Dim Cnt_Row As Integer = .Rows.Count - 1

                    .Rows(Cnt_Row).Cells(0).Value = varaSize(v_cnt).size_Name
                    .Rows(Cnt_Row).Cells(1).Value = varaSize(v_cnt).Ttl_Cnt & " 枚"
                    .Rows(Cnt_Row).Cells(2).Value = varaSize(v_cnt).Ttl_Cnt * varaSize(v_cnt).tanka & " 円"

                    P553 += varaSize(v_cnt).Ttl_Cnt * varaSize(v_cnt).tanka
                    ' Variety counts go into vara_cnt, not Total_cnt, so the count-based shipping
                    ' and fee waivers below only see standard sizes.
                    vara_cnt += varaSize(v_cnt).Ttl_Cnt
                Next

            End If
            'ポイント付与割合計算
            Dim Point_riritu As Single = Point_Back / P553

            .Rows.Add()      '新規レコード追加
            Dim Cnt_Row2 As Integer = .Rows.Count - 1

            .Rows(Cnt_Row2).Cells(0).Value = "プリント合計金額"
            .Rows(Cnt_Row2).Cells(2).Value = P553 & " 円"

            ' Kakunin carries these figures to the recheck and upload steps.
            Kakunin.Price_Print = P553

            .Rows(Cnt_Row2).Cells(0).Style.BackColor = Color.LightGray
            .Rows(Cnt_Row2).Cells(1).Style.BackColor = Color.LightGray
            .Rows(Cnt_Row2).Cells(2).Style.BackColor = Color.LightGray

            Dim kihon_Price As Integer = 0
            Dim soryo_Price As Integer = 0
            ' Reset before the lookup so a shipping method without a base fee records zero.
            Kakunin.Price_kihon = 0

            Dim v1 As Integer

            For v1 = 0 To soryo.Length - 1
                ' Only the entry named like the selected shipping method is used, and Exit For
                ' stops after it.
                If soryo(v1).name = ComboBox2.SelectedItem Then

                    If soryo(v1).kihon > 0 Then
                        kihon_Price = soryo(v1).kihon
                        .Rows.Add()      '新規レコード追加
                        .Rows(.Rows.Count - 1).Cells(0).Value = "基本料金"
                        .Rows(.Rows.Count - 1).Cells(2).Value = soryo(v1).kihon & " 円"
                        Kakunin.Price_kihon = soryo(v1).kihon
                    End If


                    ' Some shipping methods hide the payment selector; the payment step below then
                    ' stores the shipping name as the payment method and charges no fee.
                    If soryo(v1).siharai_OFF = True Then
                        ComboBox3.Visible = False
                        Label12.Visible = False
                    Else
                        ComboBox3.Visible = True
                        Label12.Visible = True
                    End If


                    ' When raiten is True no shipping row is added and the recorded shipping price
                    ' stays 0.
                    If soryo(v1).raiten = False Then

                        ' The fee comes from the per-prefecture table indexed by ComboBox4's
                        ' position, so that table has to follow the combo's order.
                        soryo_Price = soryo(v1).pref(ComboBox4.SelectedIndex).soryo

                        ' Any of three waivers sets the fee to 0: a count threshold, a print-price
                        ' threshold, or the muryo rule, which compares price or count depending on
                        ' ON_Count. Example: count_ALL 50 with 60 standard prints waives it.
                        If soryo(v1).discount.ON_OFF_ALL = True Then
                            If soryo(v1).discount.count_ALL <= Total_cnt Then
                                soryo_Price = 0
                            End If
                        End If

                        If soryo(v1).discount_price.ON_OFF_ALL = True Then
                            If soryo(v1).discount_price.count_ALL <= P553 Then
                                soryo_Price = 0
                            End If
                        End If

                        If soryo_Print.muryo.ON_OFF = True Then
                            If soryo_Print.muryo.ON_Count = False Then
                                If soryo_Print.muryo.price <= P553 Then
                                    soryo_Price = 0
                                End If
                            Else
                                If soryo_Print.muryo.count <= Total_cnt Then
                                    soryo_Price = 0
                                End If
                            End If
                        End If

                        .Rows.Add()      '新規レコード追加
                        .Rows(.Rows.Count - 1).Cells(0).Value = "送料"
                        .Rows(.Rows.Count - 1).Cells(1).Value = soryo(v1).name
                        .Rows(.Rows.Count - 1).Cells(2).Value = soryo_Price & " 円"

                        Kakunin.Price_soryo_Name = soryo(v1).name
                        Kakunin.Price_soryo = soryo_Price

                    Else

                        Kakunin.Price_soryo_Name = soryo(v1).name
                        Kakunin.Price_soryo = soryo_Price

                    End If

                    Kakunin.raiten = soryo(v1).raiten
                    Exit For

                End If
            Next

            Dim siharai_Price As Integer = 0
            Kakunin.Price_tesuuryo = 0

            ' Relies on the visibility set in the shipping step above, so that step has to run
            ' first.
            If ComboBox3.Visible = True Then

                For v2 = 0 To siharai.Length - 1
                    If ComboBox3.SelectedItem = siharai(v2).name Then
                        siharai_Price = siharai(v2).price


                        ' Same waiver pattern as shipping: ON_Count chooses between comparing the
                        ' print total and the standard-size count.
                        If siharai_muryo.ON_OFF = True Then
                            If siharai_muryo.ON_Count = False Then
                                If siharai_muryo.price <= P553 Then
                                    siharai_Price = 0
                                End If
                            Else
                                If siharai_muryo.count <= Total_cnt Then
                                    siharai_Price = 0
                                End If
                            End If
                        End If

                        .Rows.Add()      '新規レコード追加
                        .Rows(.Rows.Count - 1).Cells(0).Value = "支払手数料"
                        .Rows(.Rows.Count - 1).Cells(1).Value = siharai(v2).name
                        .Rows(.Rows.Count - 1).Cells(2).Value = siharai_Price & " 円"

                        Kakunin.Price_tesuuryo = siharai_Price
                        Kakunin.kessai = siharai(v2).name

                        Exit For
                    End If
                Next

            Else
                ' Without a payment selector, the shipping method's name is stored as kessai.
                Kakunin.kessai = ComboBox2.SelectedItem

            End If


            '合計枚数記録
            Kakunin.total_print_cnt = Total_cnt + vara_cnt

            Dim point_use As Integer = 0
            Dim Float1 As Single = P553 'ポイント切捨て対応=P553

            'ポイント使用

            Dim Point_riyo As Integer = cutmaer.point_riyo
            If cutmaer.cus_id > 0 Then

                ' point_use is the most points this order may take, the smaller of the balance and
                ' the print total; for example, 500 points on a 320 yen print total gives 320.
                ' Label19 shows it, and Button3 checks entries against it.
                If cutmaer.point <= Float1 Then

                    point_use = cutmaer.point

                ElseIf cutmaer.point > Float1 Then

                    point_use = Float1

                End If

                Label19.Text = point_use

                ' Point_riyo is the value Button3 accepted against the cap shown at that time.
                If Point_riyo > 0 Then

                    .Rows.Add()      '新規レコード追加
                    .Rows(.Rows.Count - 1).Cells(0).Value = "ご利用ポイント"
                    .Rows(.Rows.Count - 1).Cells(2).Value = "▲ " & Point_riyo & " 円"

                End If

                Kakunin.Riyo_Point = Point_riyo
                ' after_point is the balance left once the points used are deducted.
                Kakunin.after_point = cutmaer.point - Point_riyo

            End If

            ' Payment fee, print total, base fee and shipping, minus points used; Math.Floor drops
            ' any fraction the Single print total carries.
            Dim Price_Total As Integer = Math.Floor(siharai_Price + Float1 + kihon_Price + soryo_Price - Point_riyo)

            ' -1 marks a tax-inclusive shop, where no tax row is added.
            Kakunin.Price_Tax = -1
            If Shop_info.tax_inc = False Then
                .Rows.Add()      '新規レコード追加
                .Rows(.Rows.Count - 1).Cells(0).Value = "小計"
                .Rows(.Rows.Count - 1).Cells.Item(2).Value = Price_Total & " 円"

                .Rows(.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightGray
                .Rows(.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightGray
                .Rows(.Rows.Count - 1).Cells(2).Style.BackColor = Color.LightGray

                .Rows.Add()      '新規レコード追加
                .Rows(.Rows.Count - 1).Cells(0).Value = "消費税"
                .Rows(.Rows.Count - 1).Cells.Item(1).Value = Shop_info.tax & " %"
                ' Tax is the floor of the rate applied to the subtotal: 10 % of 1234 gives 123,
                ' making the total 1357.
                Dim syouhi As Integer = Math.Floor(Shop_info.tax / 100 * Price_Total)
                Kakunin.Price_Tax = syouhi
                .Rows(.Rows.Count - 1).Cells.Item(2).Value = syouhi & " 円"
                Price_Total += syouhi

            End If


            .Rows.Add()      '新規レコード追加
            .Rows(.Rows.Count - 1).Cells(0).Value = "お支払合計金額"
            .Rows(.Rows.Count - 1).Cells.Item(2).Value = Price_Total & " 円"
            Kakunin.Price_Total = Price_Total

            If cutmaer.cus_id > 0 And Kasan_Price = True Then

                ' The earning rate is Point_Back / P553 from the standard-size rows, applied to
                ' the print total less points used. For example, 15 points on 1000 yen is 0.015,
                ' and with 200 points used 800 × 0.015 = 12.
                Kakunin.Kasan_Point = (P553 - Point_riyo) * Point_riritu

                .Rows.Add()      '新規レコード追加
                .Rows(.Rows.Count - 1).Cells(0).Value = "御支払確認後加算ポイント"
                .Rows(.Rows.Count - 1).Cells.Item(2).Value = Kakunin.Kasan_Point & " ポイント"

            End If

            ' Colours whichever row was added last: the earned-points row if present, otherwise
            ' the grand total.
            .Rows(.Rows.Count - 1).Cells(0).Style.BackColor = Color.LightPink
            .Rows(.Rows.Count - 1).Cells(1).Style.BackColor = Color.LightPink
            .Rows(.Rows.Count - 1).Cells(2).Style.BackColor = Color.LightPink


        End With


    End Sub

    ''' <summary>
    ''' Shipping method, prefecture and payment method all feed the breakdown, so each selector
    ''' change rebuilds it.
    ''' </summary>
    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted
        Data_Refresh()
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged

        Data_Refresh()

    End Sub


    Private Sub ComboBox3_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectionChangeCommitted
        Data_Refresh()
    End Sub

    ''' <summary>
    ''' Returns to the previous screen: V_001_Form in multi-print or postcard mode, otherwise FrmON
    ''' is called.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
        If prm_Multi_print_ON_PFF = True OrElse prm_PostCard_ON_PFF = True Then
            V_001_Form.Show()
        Else

            FrmON()

        End If
    End Sub


    ''' <summary>
    ''' Looks up the address for the entered postal code through post_conect and fills prefecture,
    ''' city and town from the reply.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim Posttxt1 As String = Trim(TextBox1.Text) & Trim(TextBox2.Text)

        If Mach_suji(Posttxt1) = False Then
            MsgBox("半角英数字以外の文字が含まれています。")
            Exit Sub
        End If

        Dim postresult As String
        Dim P_Hash As New Hashtable
        P_Hash.Add("pstno", Posttxt1)

        postresult = post_conect("http://postcode.example/postno/postno/postinfo.php", "", P_Hash)

        ' The reply is either one of the error words err, NG or NGDB, or key=value pairs joined by
        ' &.
        If postresult = "err" Then
            MsgBox("通信処理ができません。回線を確認してください")
            Exit Sub
        ElseIf postresult = "NG" Then
            MsgBox("郵便番号に該当する住所が確認できません")
            Exit Sub
        ElseIf postresult = "NGDB" Then
            MsgBox("サーバーの郵便番号ﾃﾞｰﾀﾍﾞｰｽに接続ができませんでした")
            Exit Sub
        End If

        Dim Out_Str() As String = Split(postresult, "&")

        ' Keys other than pref, city and town are ignored; for example, pref=A&city=B&town=C fills
        ' all three.
        For o_index As Integer = 0 To Out_Str.Length - 1

            Dim tokens() As String = Split(Out_Str(o_index), "=")

            If Trim(tokens(0)) = "pref" Then
                ' Setting the prefecture also refreshes the grid through ComboBox4's change event.
                Me.ComboBox4.SelectedItem = (tokens(1))
            End If

            If Trim(tokens(0)) = "city" Then
                Me.TextBox4.Text = (tokens(1))
            End If

            If Trim(tokens(0)) = "town" Then
                Me.TextBox5.Text = (tokens(1))
            End If

        Next

    End Sub

    ''' <summary>
    ''' Checks each required field in order and copies it into Kakunin as soon as it passes, so an
    ''' early exit leaves the earlier fields already updated. The building name is optional.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        If Trim(TextBox1.Text) = "" OrElse Trim(TextBox2.Text) = "" Then
            MsgBox("郵便番号を入力してください。")
            Exit Sub
        End If

        Dim Posttxt1 As String = Trim(TextBox1.Text) & Trim(TextBox2.Text)

        If Mach_suji(Posttxt1) = False Then
            MsgBox("郵便番号に半角英数字以外の文字が含まれています。")
            Exit Sub
        End If

        Kakunin.PostNo = Posttxt1


        If Me.ComboBox4.SelectedItem = "" Then
            MsgBox("発送先の都道府県が選択されていません。")
            Exit Sub
        End If

        Kakunin.Pref = Me.ComboBox4.SelectedItem


        If Trim(Me.TextBox4.Text) = "" Then
            MsgBox("発送先の市町村名が入力されていません。")
            Exit Sub
        End If

        Kakunin.City = (Me.TextBox4.Text)

        If Trim(Me.TextBox5.Text) = "" Then
            MsgBox("発送先の町名番地が入力されていません。")
            Exit Sub
        End If

        Kakunin.Town = Me.TextBox5.Text

        Kakunin.Adress = Me.TextBox6.Text

        ' The building name and the phone are also kept in My.Settings.
        My.Settings.input_Adress = Me.TextBox6.Text

        If Trim(Me.TextBox7.Text) = "" Then
            MsgBox("発送先のお名前が入力されていません。")
            Exit Sub
        End If

        Kakunin.Name = Me.TextBox7.Text

        If Mach_MailAdress(Trim(Me.TextBox8.Text)) = False Then
            MsgBox("連絡先のメールアドレスが正しく入力されていません。")
            Exit Sub
        End If

        Kakunin.Mail = Me.TextBox8.Text

        If Trim(Me.TextBox9.Text) = "" Then
            MsgBox("連絡先の電話番号が入力されていません。")
            Exit Sub
        End If

        Kakunin.Tel = Me.TextBox9.Text

        My.Settings.input_tel = Me.TextBox9.Text

        ' The orderer fields count as empty when blank or left at the 送り先と同じ placeholder.
        Kakunin.OrderName = ""
        If Trim(Me.TextBox3.Text) <> "送り先と同じ" Then
            If Trim(Me.TextBox3.Text) <> "" Then
                Kakunin.OrderName = Trim(Me.TextBox3.Text)
            End If

        End If

        Kakunin.OrderNameAdress = ""
        If Trim(Me.TextBox10.Text) <> "送り先と同じ" Then
            If Trim(Me.TextBox10.Text) <> "" Then
                Kakunin.OrderNameAdress = Trim(Me.TextBox10.Text)
            End If

        End If

        Kakunin.Comment = Me.RichTextBox2.Text

        '領収書。
        Kakunin.reseept = Me.RadioButton1.Checked
        ' The receipt name and item are stored even when the receipt option is off.
        Kakunin.reseept_name = Me.TextBox12.Text
        Kakunin.reseept_hinmoku = Me.TextBox13.Text

        ' Temp_Bool is a shared flag set True here. If the recheck dialog leaves it True, this
        ' form closes and the upload form opens; otherwise the user stays here to edit.
        Temp_Bool = True

        Dim ret As DialogResult '//ret変数にボタンを押した結果を入れる
        ret = MessageBox.Show(
            "発送先住所、ご注文者様住所を登録しますか？",
            "登録しますか?",
            MessageBoxButtons.YesNo,
            MessageBoxIcon.Question
            )
        ' Saving happens before the recheck, so addresses are written even if the order is not
        ' confirmed afterwards.
        If ret = System.Windows.Forms.DialogResult.Yes Then
            'YESがクリックされたとき
            CSV_Write()
        End If

        s_0061_ReCheck.ShowDialog()

        If Temp_Bool = False Then
            Exit Sub

        Else
            Me.Close()
            My.Application.DoEvents()
            s_007_UpLoad.Show()

        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Moves focus to the second half once the three-digit first part is typed.
        If Trim(TextBox1.Text).Length = 3 Then
            TextBox2.Focus()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ''ログインボタン

        s_0011_Login.ShowDialog()
        ' Reapplies the customer after the login dialog closes; without a login the login button
        ' stays visible.
        custmar_Login()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ''Point_Riyo_TextBox=利用予定ポイント


        If Mach_suji(Trim(TextBox11.Text)) = False Then

            MsgBox("利用ポイントは半角数字で入力してください")
            Exit Sub

        End If

        ' The requested points may not exceed the cap Data_Refresh put in Label19, and Mach_suji
        ' has to accept the text before these conversions run.
        If CType(Trim(TextBox11.Text), Double) > CType(Label19.Text, Integer) Then

            MsgBox("ご利用いただけるポイントは " & Label19.Text & " ポイントまでです")
            Exit Sub

        End If

        ' The next Data_Refresh uses this value to add the points row and lower the total.
        cutmaer.point_riyo = CType(Trim(TextBox11.Text), Integer)

        ' cutmaer.point_riyo >= 今回利用ポイント
        ' 結局使うところは、後ろの数字のみに判定をさせれば、お持ちの数、または、注文総額を超える数
        ' にはならない。

        Data_Refresh()
    End Sub

    ''' <summary>
    ''' Yes closes this form, then calls OWARI and closes start; No leaves everything as it is.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ret As DialogResult '//ret変数にボタンを押した結果を入れる
        ret = MessageBox.Show(
            "注文中止ボタンが押されました。注文を中止しますか？" & vbNewLine & vbNewLine & "【はい】を押すとソフトを終了します",
            "中止の確認",
            MessageBoxButtons.YesNo,
            MessageBoxIcon.Question
            )

        If ret = System.Windows.Forms.DialogResult.No Then
            'Noがクリックされたとき
            Exit Sub

        ElseIf ret = System.Windows.Forms.DialogResult.Yes Then
            'YESがクリックされたとき

            Me.Close()

            OWARI("", 0)

            start.Close()

        ElseIf ret = System.Windows.Forms.DialogResult.Cancel Then
            '※何もしない

        End If

    End Sub

    ''' <summary>
    ''' Receipt off: its name and item fields are disabled but keep their text.
    ''' </summary>
    Private Sub RadioButton2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton2.MouseUp
        TextBox12.Enabled = False
        TextBox13.Enabled = False
    End Sub

    ''' <summary>
    ''' Receipt on: the name defaults to the delivery name in TextBox7.
    ''' </summary>
    Private Sub RadioButton1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton1.MouseUp
        TextBox12.Enabled = True
        TextBox13.Enabled = True
        MsgBox("領収書はお届け先に、商品と一緒に同梱されます")
        TextBox12.Text = TextBox7.Text
    End Sub

    ''' <summary>
    ''' Orderer same as delivery: clearing the fields makes Button6 store empty orderer values.
    ''' </summary>
    Private Sub RadioButton3_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton3.MouseUp
        ''TextBox3=注文者(Order)名前
        ''TextBox9=連絡先電話番号
        ''TextBox10=注文者(Order)住所
        TextBox3.Text = ""
        TextBox3.Enabled = False
        TextBox10.Text = ""
        TextBox10.Enabled = False
    End Sub

    ''' <summary>
    ''' Separate orderer: the fields become editable and keep any earlier text.
    ''' </summary>
    Private Sub RadioButton4_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioButton4.MouseUp
        ''TextBox3=注文者(Order)名前
        ''TextBox9=連絡先電話番号
        ''TextBox10=注文者(Order)住所
        TextBox3.Enabled = True
        TextBox10.Enabled = True
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click


        ' The list opens only when the file exists and CustArray was created at Load.
        If My.Computer.FileSystem.FileExists(CustomerRoot) = False Then

            MsgBox("登録されている住所はありません")
            Exit Sub
        Else
            If CustArray Is Nothing Then
                '初期化されていない
                Exit Sub
            End If

        End If

        If DbFrm Is Nothing Then
            DbFrm = New p_102
        End If

        ' With the extra new-record row turned off, Rows.Count - 1 below is the row just added.
        DbFrm.DataGridView1.AllowUserToAddRows = False

        ' DbFrm is reused, so its grid is emptied and rebuilt: the button column first, then
        ' ColumnCount 9 adds eight text columns after it.
        DbFrm.DataGridView1.Rows.Clear()
        DbFrm.DataGridView1.Columns.Clear()
        Dim btn As System.Windows.Forms.DataGridViewButtonColumn

        btn = New System.Windows.Forms.DataGridViewButtonColumn()
        btn.Name = "Button"
        btn.UseColumnTextForButtonValue = True
        btn.Text = "削除" ' Text
        DbFrm.DataGridView1.Columns.Add(btn)

        DbFrm.DataGridView1.ColumnCount = 9

        DbFrm.DataGridView1.Columns(0).HeaderText = "削除"
        DbFrm.DataGridView1.Columns(1).HeaderText = "名前"
        DbFrm.DataGridView1.Columns(2).HeaderText = "Mail"
        DbFrm.DataGridView1.Columns(3).HeaderText = "電話番号"
        DbFrm.DataGridView1.Columns(4).HeaderText = "郵便番号"
        DbFrm.DataGridView1.Columns(5).HeaderText = "都道府県"
        DbFrm.DataGridView1.Columns(6).HeaderText = "市町村名"
        DbFrm.DataGridView1.Columns(7).HeaderText = "町名番地"
        DbFrm.DataGridView1.Columns(8).HeaderText = "建物名"

        For Each r1 In CustArray

            DbFrm.DataGridView1.Rows.Add()      '新規レコード追加

            Dim Cnt_Row As Integer = DbFrm.DataGridView1.Rows.Count

            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(0).Value = "削除"
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(1).Value = r1.Name
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(2).Value = r1.Mail
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(3).Value = r1.Tel
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(4).Value = r1.PostNo
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(5).Value = r1.Pref
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(6).Value = r1.City
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(7).Value = r1.Town
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(8).Value = r1.Adress
        Next

        DbFrm.Text = "発送先住所登録一覧"
        Array_chenge = False

        DbFrm.ShowDialog(Me)

        ' Rereads the whole file after a change, clearing first because CSV_CustRead appends.
        If Array_chenge = True Then

            CustArray.Clear()

            CSV_CustRead(CustomerRoot)

        End If
    End Sub


    ''' <summary>
    ''' Same flow as Button7 for the orderer file, with three text columns: mail, orderer name and
    ''' orderer address.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        If My.Computer.FileSystem.FileExists(OrdererRoot) = False Then

            MsgBox("登録されている住所はありません")
            Exit Sub
        Else
            If OrdArray Is Nothing Then
                '初期化されていない
                Exit Sub
            End If

        End If

        If DbFrm Is Nothing Then
            DbFrm = New p_102
        End If

        DbFrm.DataGridView1.AllowUserToAddRows = False
        DbFrm.DataGridView1.Rows.Clear()
        DbFrm.DataGridView1.Columns.Clear()
        Dim btn As System.Windows.Forms.DataGridViewButtonColumn

        btn = New System.Windows.Forms.DataGridViewButtonColumn()
        btn.Name = "Button"
        btn.UseColumnTextForButtonValue = True
        btn.Text = "削除" ' Text
        DbFrm.DataGridView1.Columns.Add(btn)

        DbFrm.DataGridView1.ColumnCount = 4

        DbFrm.DataGridView1.Columns(0).HeaderText = "削除"
        DbFrm.DataGridView1.Columns(1).HeaderText = "Mail"
        DbFrm.DataGridView1.Columns(2).HeaderText = "名前"
        DbFrm.DataGridView1.Columns(3).HeaderText = "連絡先"

        For Each r1 In OrdArray

            DbFrm.DataGridView1.Rows.Add()      '新規レコード追加

            Dim Cnt_Row As Integer = DbFrm.DataGridView1.Rows.Count

            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(0).Value = "削除"
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(1).Value = r1.Mail
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(2).Value = r1.OrderName
            DbFrm.DataGridView1.Rows(Cnt_Row - 1).Cells(3).Value = r1.OrderNameAdress

        Next
        DbFrm.Text = "注文者登録一覧"
        Array_chenge = False
        DbFrm.ShowDialog(Me)
        If Array_chenge = True Then
            OrdArray.Clear()

            CSV_OrdRead(OrdererRoot)
        End If
    End Sub
    ''' <summary>
    ''' Parses the delivery CSV by position as postal code, prefecture, city, town, building, name,
    ''' mail and phone, the order CSV_Write writes, and appends each line as a record to CustArray,
    ''' which has to exist already. Quoted fields may hold commas, and surrounding spaces are
    ''' trimmed.
    ''' </summary>
    Private Function CSV_CustRead(ByVal CustRoot As String) As Boolean

        Using csv_data As New Microsoft.VisualBasic.FileIO.TextFieldParser(CustRoot)

            csv_data.TextFieldType = FileIO.FieldType.Delimited
            csv_data.SetDelimiters(",")
            csv_data.HasFieldsEnclosedInQuotes = True
            csv_data.TrimWhiteSpace = True

            While Not csv_data.EndOfData
                'ここでレコードを個別配列にして1レコードずつ処理
                '区切り文字で分割する

                Dim gyou As String() = csv_data.ReadFields()

                Dim p101 As STC_Kakunin

                p101.PostNo = gyou(0)
                p101.Pref = gyou(1)
                p101.City = gyou(2)
                p101.Town = gyou(3)
                p101.Adress = gyou(4)
                p101.Name = gyou(5)
                p101.Mail = gyou(6)
                p101.Tel = gyou(7)

                CustArray.Add(p101)

            End While

            csv_data.Close()
            csv_data.Dispose()

        End Using

    End Function

    ''' <summary>
    ''' Parses the orderer CSV as mail, orderer name and orderer address per line into OrdArray;
    ''' unlike the delivery reader it keeps surrounding spaces.
    ''' </summary>
    Private Function CSV_OrdRead(ByVal OrdRoot As String) As Boolean

        Using csv_data As New Microsoft.VisualBasic.FileIO.TextFieldParser(OrdRoot)

            csv_data.TextFieldType = FileIO.FieldType.Delimited
            csv_data.SetDelimiters(",")
            csv_data.HasFieldsEnclosedInQuotes = True
            csv_data.TrimWhiteSpace = False

            While Not csv_data.EndOfData
                'ここでレコードを個別配列にして1レコードずつ処理
                '区切り文字で分割する

                Dim gyou As String() = csv_data.ReadFields()

                Dim p101 As STC_Kakunin

                p101.Mail = gyou(0)
                p101.OrderName = gyou(1)
                p101.OrderNameAdress = gyou(2)
                OrdArray.Add(p101)

            End While

            csv_data.Close()
            csv_data.Dispose()

        End Using

    End Function

    ''' <summary>
    ''' Appends the current Kakunin addresses to the two CSV files, each only when no loaded record
    ''' matches: same postal code and name for the delivery file, same mail and orderer name for the
    ''' orderer file.
    ''' </summary>
    Private Function CSV_Write() As Boolean

        '保存

        Dim bool1 As Boolean = True

        ' When CustArray is Nothing because no file existed at Load, the record is written without
        ' a check, and opening in append mode creates the file.
        If Not CustArray Is Nothing Then

            For Each r1 In CustArray
                If r1.PostNo = Kakunin.PostNo AndAlso r1.Name = Kakunin.Name Then
                    bool1 = False
                    Exit For
                End If
            Next
        End If

        If bool1 = True Then
            ' Append mode in UTF-8; every field is quoted and passed through CsvEsc, in the order
            ' CSV_CustRead reads it.
            Dim objStreamWriter As New System.IO.StreamWriter(CustomerRoot, True, System.Text.Encoding.UTF8)

            Dim Moji_retu As String = ""

            Moji_retu &= """" & CsvEsc(Kakunin.PostNo) & ""","

            Moji_retu &= """" & CsvEsc(Kakunin.Pref) & """,""" & CsvEsc(Kakunin.City) & """,""" & CsvEsc(Kakunin.Town) & """,""" & CsvEsc(Kakunin.Adress) & """,""" & CsvEsc(Kakunin.Name) & """,""" & CsvEsc(Kakunin.Mail) & """,""" & CsvEsc(Kakunin.Tel) & """"

            ' The written record is not added to CustArray, so the duplicate check only sees what
            ' was loaded from the file.
            objStreamWriter.WriteLine(Moji_retu)

            objStreamWriter.Close()
            objStreamWriter.Dispose()

        End If

        bool1 = True
        If Not OrdArray Is Nothing Then
            For Each r1 In OrdArray
                If r1.Mail = Kakunin.Mail AndAlso r1.OrderName = Kakunin.OrderName Then
                    bool1 = False
                    Exit For
                End If
            Next
        End If

        If bool1 = True Then

            Dim objStreamWriter As New System.IO.StreamWriter(OrdererRoot, True, System.Text.Encoding.UTF8)

            Dim Moji_retu As String = ""

            ' Three quoted fields in the order CSV_OrdRead expects.
            Moji_retu &= """" & CsvEsc(Kakunin.Mail) & """,""" & CsvEsc(Kakunin.OrderName) & """,""" & CsvEsc(Kakunin.OrderNameAdress) & """"

            objStreamWriter.WriteLine(Moji_retu)

            objStreamWriter.Close()

            objStreamWriter.Dispose()

            ' The placeholder is cleared only when this branch has written a record.
            If Kakunin.OrderName = "送り先と同じ" Then
                Kakunin.OrderName = ""
            End If
            If Kakunin.OrderNameAdress = "送り先と同じ" Then
                Kakunin.OrderNameAdress = ""
            End If

        End If


    End Function

End Class
