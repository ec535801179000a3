''' <summary>
''' Shows an order confirmation window that draws a mailing or contact label on PictureBox1 and, in
''' the same paint pass, builds a receipt bitmap that it stores in Kakunin.Order_Res_PCT. Load runs
''' before the form is first painted, so Order_No is already set when both drawings print it. The
''' paint handler reads shared order state from Kakunin, Shop_info, size_list, Sel_Img_variety and
''' cutmaer. Button1 repaints the label into an off-screen bitmap, keeps it in
''' Kakunin.Order_ADR_PCT, sets Temp_Bool to True and closes. Button2 sets Temp_Bool to False and
''' closes.
''' </summary>
Public Class s_0061_ReCheck

    ''' <summary>
    ''' CStr(17).PadLeft(4, "0") yields "0017", so Order_No is "0017_" followed by dt as two-digit
    ''' year, month-day and hour-minute-second. FldName repeats that text and adds "_", Kakunin.Mail
    ''' and "_00000".
    ''' </summary>
    Private Sub s_0061_ReCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '注文№の生成
        Order_No = CStr(17).PadLeft(4, "0") + "_" & Format(dt, "yy-MMdd-HHmmss")
        FldName = CStr(17).PadLeft(4, "0") + "_" & Format(dt, "yy-MMdd-HHmmss") & "_" & Kakunin.Mail & "_00000"
    End Sub

    ''' <summary>
    ''' Runs on every repaint of PictureBox1 and also when Button1 calls InvokePaint, so the receipt
    ''' bitmap is rebuilt each time. The label goes to e.Graphics, while the receipt goes to its own
    ''' bitmap.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        ' Collects "name(count)," pairs, which are printed both on the label and in the receipt's
        ' breakdown.
        Dim zaiko_info As New System.Text.StringBuilder

        Dim i As Integer
        Dim inWork As Integer

        '写真枚数取得
        For i = 0 To size_list.Length - 1

            ' Only sizes with a positive count are listed, and a line break follows every fourth
            ' listed size, so six sizes give four on the first line and two on the second.
            If size_list(i).Ord_Cnt > 0 Then
                zaiko_info.Append(size_list(i).name & "(" & size_list(i).Ord_Cnt & "),")

                inWork = inWork + 1
                If inWork = 4 Then
                    inWork = 0
                    zaiko_info.Append(vbCrLf)
                End If
            End If

        Next i

        ' Merges Sel_Img_variety entries that share a size_name and sums their Order_cnt. The
        ' array starts with one empty slot, so the first entry fills index 0 instead of adding a
        ' second slot.
        If Sel_Img_variety IsNot Nothing Then
            Dim inSelCnt As Integer = 0
            Dim stc_sel_v(inSelCnt) As stc_vara
            For cnt As Integer = 0 To Sel_Img_variety.Length - 1
                Dim newFLG As Boolean = False
                Dim newcnt As Integer = 0
                ' newFLG ends True only when no slot matched; on a match, Exit For leaves newcnt
                ' pointing at that slot.
                For w_cntm As Integer = 0 To stc_sel_v.Length - 1
                    newcnt = w_cntm
                    If stc_sel_v(w_cntm).size_Name <> Sel_Img_variety(cnt).size_name Then
                        newFLG = True

                    ElseIf stc_sel_v(w_cntm).size_Name = Sel_Img_variety(cnt).size_name Then
                        'すでに同じデータがあれば加算
                        newFLG = False
                        Exit For
                    End If
                Next
                If newFLG = True Then
                    ' After the first fill this grows the array by one: with slots 0 and 1 filled,
                    ' inSelCnt is 2 and slot 2 is added. The new slot's Ttl_Cnt starts at 0, so +=
                    ' gives this entry's count.
                    ReDim Preserve stc_sel_v(inSelCnt)
                    stc_sel_v(inSelCnt).size_Name = Sel_Img_variety(cnt).size_name
                    stc_sel_v(inSelCnt).tanka = CInt(Sel_Img_variety(cnt).Order_tanka)
                    stc_sel_v(inSelCnt).Ttl_Cnt += Sel_Img_variety(cnt).Order_cnt
                    inSelCnt += 1
                Else
                    stc_sel_v(newcnt).Ttl_Cnt += Sel_Img_variety(cnt).Order_cnt
                End If
            Next

            ' Merged totals are appended without the four-per-line breaks used above.
            For cnt As Integer = 0 To stc_sel_v.Length - 1
                zaiko_info.Append(stc_sel_v(cnt).size_Name & "(" & stc_sel_v(cnt).Ttl_Cnt & "),")
            Next

        End If

        Dim g As Graphics = e.Graphics
        ' Because Button1 renders through this handler, this gray background also ends up in the
        ' stored label image.
        If Exif_Print = 3 Then g.FillRectangle(Brushes.LightGray, 0, 0, Me.PictureBox1.Width, Me.PictureBox1.Height)

        Dim fontA As New Font("MS ゴシック", 12, FontStyle.Regular)
        Dim fontAb As New Font("MS ゴシック", 12, FontStyle.Bold)
        Dim fontB As New Font("MS ゴシック", 15, FontStyle.Regular)
        Dim fontC As New Font("MS ゴシック", 14, FontStyle.Regular)
        Dim fontC2 As New Font("MS ゴシック", 13, FontStyle.Bold)
        Dim fontd As New Font("MS ゴシック", 18, FontStyle.Underline)
        Dim info(15) As String
        ' raiten chooses between the handling-warning text with a destination heading and the
        ' thank-you text with a customer-contact heading. The heading colour below and the sender
        ' heading in info(7) switch the same way.
        If Kakunin.raiten = False Then
            info(0) = "写真在中　二つ折厳禁　取扱注意"
            info(1) = "■■■　送付先　■■■"
        Else
            info(0) = "御注文、誠にありがとうございます"
            info(1) = "■■　御注文者様御連絡先　■■"
        End If
        info(2) = Kakunin.PostNo & " " & Kakunin.Pref & " " + Kakunin.City
        ' Removing the line feed keeps the postcode, prefecture and city on one line.
        info(2) = Replace(info(2), vbLf, "")
        info(3) = "　　　" + Kakunin.Town + Kakunin.Adress & vbCrLf
        info(4) = "　　" + Kakunin.Name & "　様"
        info(5) = Kakunin.Tel & " " & Order_No
        info(6) = "____________________________________" & vbCrLf
        If Kakunin.raiten = False Then
            info(7) = "--- 発送元 ---　:" + zaiko_info.ToString & vbCrLf + Shop_info.Post + Shop_info.Pref + Shop_info.City + Shop_info.Town + Shop_info.mantion
            info(8) = "　　" + Shop_info.Shop_name
            info(9) = "TEL : " + Shop_info.shop_tel + "  Mail : " + Shop_info.shop_mail + " " + CStr(Kakunin.Price_Total) + " "
        Else
            info(7) = "--- お店連絡先 ---　:" + zaiko_info.ToString & vbCrLf + Shop_info.Post + Shop_info.Pref + Shop_info.City + Shop_info.Town + Shop_info.mantion
            info(8) = "　　" + Shop_info.Shop_name
            info(9) = "TEL : " + Shop_info.shop_tel + "  Mail : " + Shop_info.shop_mail + " " + CStr(Kakunin.Price_Total) + " "
        End If
        ' Without an OrderName the requester block becomes an empty string, but its line is still
        ' drawn and spaced.
        If Kakunin.OrderName <> "" Then
            info(10) = "■■■　ご注文ご依頼主　■■■" & vbCrLf & Kakunin.OrderName & vbCrLf & Kakunin.OrderNameAdress
        Else
            info(10) = ""
        End If
        info(11) = vbCrLf + "御注文番号：" + Order_No

        ' A running Y cursor starts at 25 with X fixed at 50, and each drawn line advances Y by
        ' its measured height plus a gap.
        Dim OrderAdrY As Integer = 25
        Dim OrderAdrX As Integer = 50
        Dim sz As Size = FncStrSize(g, info(0), fontd)
        If Kakunin.raiten = False Then
            ' The heading is centred: X is half the leftover width, so a 600-pixel box with
            ' 300-pixel text gives X = 150.
            g.DrawString(info(0), fontd, Brushes.Red, CType((Me.PictureBox1.Width - sz.Width) / 2, Integer), OrderAdrY)
        Else
            g.DrawString(info(0), fontd, Brushes.Green, CType((Me.PictureBox1.Width - sz.Width) / 2, Integer), OrderAdrY)
        End If


        OrderAdrY += sz.Height + 15

        For cnt As Integer = 1 To 3
            sz = FncStrSize(g, info(cnt), fontC)
            g.DrawString(info(cnt), fontC, Brushes.Black, OrderAdrX, OrderAdrY)
            OrderAdrY += sz.Height + 1
        Next

        ' The gap after the name uses the height measured in fontB, even though the name is drawn
        ' in fontC.
        sz = FncStrSize(g, info(4), fontB)
        g.DrawString(info(4), fontC, Brushes.Black, OrderAdrX, OrderAdrY)


        OrderAdrY += sz.Height + 5

        sz = FncStrSize(g, info(5), fontA)
        g.DrawString(info(5), fontA, Brushes.Black, OrderAdrX, OrderAdrY)

        OrderAdrY += sz.Height + 5

        For cnt As Integer = 6 To 13
            sz = FncStrSize(g, info(cnt), fontA)
            g.DrawString(info(cnt), fontA, Brushes.Brown, OrderAdrX, OrderAdrY)
            OrderAdrY += sz.Height + 1
        Next

        Dim pr_Str As String = Kakunin.Price_soryo_Name
        ' When a receipt is requested, "領" is added to the shipping method name that is drawn in
        ' blue.
        If Kakunin.reseept = True Then
            pr_Str = Kakunin.Price_soryo_Name & "　領"
        End If

        sz = FncStrSize(g, pr_Str, fontC)
        ' X is three fifths of the width, and the text's bottom sits 25 pixels above a quarter of
        ' the height; for a 500×400 box, X is 300 and the bottom is at 75.
        g.DrawString(pr_Str, fontC, Brushes.Blue, CInt(Me.PictureBox1.Width / 5D * 3D), CInt(Me.PictureBox1.Height / 4) - sz.Height - 25)


        ' Each repaint replaces the receipt image, so the previous one is disposed first.
        If Kakunin.Order_Res_PCT IsNot Nothing Then
            Kakunin.Order_Res_PCT.Dispose()
            Kakunin.Order_Res_PCT = Nothing
        End If

        '領収書イメージ生成開始
        Dim bmp As New Bitmap(Me.PictureBox1.Width, Me.PictureBox1.Height)
        Dim g2 As Graphics = Graphics.FromImage(bmp)
        g2.FillRectangle(Brushes.White, 0, 0, bmp.Width, bmp.Height)

        OrderAdrY = 30
        OrderAdrX = 60
        Dim fontResTitle As New Font("MS ゴシック", 19, FontStyle.Bold)
        Dim fontE As New Font("MS ゴシック", 18, FontStyle.Underline)
        Dim fontF As New Font("MS ゴシック", 12, FontStyle.Regular)
        Dim fontF2 As New Font("MS ゴシック", 12, FontStyle.Underline)
        Dim fontG As New Font("MS ゴシック", 10, FontStyle.Regular)

        Dim reseeptHead As String
        reseeptHead = " 領　収　書 "

        sz = FncStrSize(g2, reseeptHead, fontResTitle)
        ' The backdrop extends 10 pixels left and right and 5 pixels above and below the centred
        ' title.
        g2.FillRectangle(Brushes.PaleTurquoise, CInt((Me.PictureBox1.Width - sz.Width) / 2) - 10, OrderAdrY - 5, sz.Width + 20, sz.Height + 10)

        g2.DrawString(reseeptHead, fontResTitle, Brushes.Black, CInt((Me.PictureBox1.Width - sz.Width) / 2), OrderAdrY)


        OrderAdrY += sz.Height + 20

        Dim reseeptHead2 As String
        ' A blank receipt name leaves a wide run of spaces before 様, leaving room to write a name
        ' by hand.
        If Trim(Kakunin.reseept_name) = "" Then reseeptHead2 = " 　　　　　　　　　　　　様 " Else reseeptHead2 = " " & Kakunin.reseept_name & "　様 "

        sz = FncStrSize(g, reseeptHead2, fontE)
        g2.DrawString(reseeptHead2, fontE, Brushes.Black, OrderAdrX, OrderAdrY)

        OrderAdrY += sz.Height + 15


        ' "#,0" adds thousands separators, so 12345 prints as "12,345".
        reseeptHead = " 領収金額　" & Format(Kakunin.Price_Total, "#,0") & " 円"

        sz = FncStrSize(g, reseeptHead, fontResTitle)
        g2.DrawString(reseeptHead, fontResTitle, Brushes.Black, CInt((Me.PictureBox1.Width - sz.Width) / 3), OrderAdrY)

        ' A negative Price_Tax prints a tax-inclusive note instead of a tax amount.
        If Kakunin.Price_Tax < 0 Then
            reseeptHead = "　(消費税は内税計算)"
        Else
            reseeptHead = "　(内消費税 " & Format(Kakunin.Price_Tax, "#,0") & " 円)"
        End If

        ' The tax note starts where the amount text ends and is lowered by a quarter of that
        ' text's height, so it sits beside the larger font.
        g2.DrawString(reseeptHead, fontF, Brushes.Black, CInt((Me.PictureBox1.Width - sz.Width) / 3) + sz.Width, OrderAdrY + CInt(sz.Height / 4D))

        OrderAdrY += sz.Height + 20

        reseeptHead = "但し　" & Kakunin.reseept_hinmoku

        ' sz still holds the amount line's size, so this line starts at the same X as the amount.
        g2.DrawString(reseeptHead, fontF, Brushes.Black, CInt((Me.PictureBox1.Width - sz.Width) / 3), OrderAdrY)
        OrderAdrY += MJ_Public.FncStrSize(g, reseeptHead, fontA).Height + 35

        ' Year, month and day are left blank and followed by the payment method, all drawn
        ' underlined.
        reseeptHead = "　　　　　年　　　　月　　　日　" & Kakunin.kessai

        g2.DrawString(reseeptHead, fontF2, Brushes.Black, OrderAdrX, OrderAdrY)
        reseeptHead = Shop_info.Post + " " + Shop_info.Pref + Shop_info.City + vbCrLf + Shop_info.Town + Shop_info.mantion + vbCrLf + "TEL : " + Shop_info.shop_tel
        sz = FncStrSize(g, reseeptHead, fontF)
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Far '右に揃える
        ' With far alignment the given X is the right edge, so the address ends 60 pixels from the
        ' right and is raised 35 pixels to sit beside the date line.
        g2.DrawString(reseeptHead, fontF, Brushes.Black, Me.PictureBox1.Width - OrderAdrX, OrderAdrY - 35, sf)


        OrderAdrY += sz.Height

        '印鑑の位置
        Dim myAssembly As System.Reflection.Assembly
        myAssembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim myStream As System.IO.Stream
        ' The stamp is read by its full manifest resource name; GetManifestResourceStream returns
        ' Nothing when no resource has that name.
        myStream = myAssembly.GetManifestResourceStream("PrintOrderPro.stamp.gif")
        Dim imgA As New Bitmap(myStream)

        reseeptHead = Shop_info.Shop_name
        ' Shop name and mail are right-aligned to end where the stamp begins, so the stamp drawn
        ' at that X sits to their right.
        g2.DrawString(reseeptHead, fontE, Brushes.Black, Me.PictureBox1.Width - OrderAdrX - imgA.Width, OrderAdrY - 35, sf)
        sz = FncStrSize(g, reseeptHead, fontE)

        reseeptHead = "Mail:" & Shop_info.shop_mail
        If Shop_info.shop_url <> "" Then reseeptHead += "　URL:" + Shop_info.shop_url
        g2.DrawString(reseeptHead, fontG, Brushes.Black, Me.PictureBox1.Width - OrderAdrX - imgA.Width, OrderAdrY - 35 + sz.Height, sf)

        ' The stamp's bottom edge sits 7 pixels below the cursor, so it overlaps the shop text
        ' above it.
        g2.DrawImage(imgA, Me.PictureBox1.Width - OrderAdrX - imgA.Width, OrderAdrY + 7 - imgA.Height, imgA.Width, imgA.Height)
        ' From here the breakdown uses fixed Y positions: a double blue rule at 325 and 327, a
        ' header at 335, then rows every 20 pixels down to 415, whatever the height of the part
        ' above.
        OrderAdrY = 325
        g2.DrawLine(Pens.Blue, OrderAdrX, OrderAdrY, Me.PictureBox1.Width - OrderAdrX, OrderAdrY)
        OrderAdrY = 327
        g2.DrawLine(Pens.Blue, OrderAdrX, OrderAdrY, Me.PictureBox1.Width - OrderAdrX, OrderAdrY)
        g2.DrawString("--- 内 訳 ---" & "     ご注文番号：" + Order_No, fontG, Brushes.Black, OrderAdrX, 335)


        reseeptHead = "発送方法：" & Kakunin.Price_soryo_Name & " " & "送料:" & Kakunin.Price_soryo & "円,　お支払方法：" & Kakunin.kessai & " 手数料：" & Kakunin.Price_tesuuryo & "円, 基本料金：" & Kakunin.Price_kihon & "円"
        g2.DrawString(reseeptHead, fontG, Brushes.Black, OrderAdrX, 355)
        reseeptHead = "写真代金：" & Kakunin.Price_Print & "円(ご注文総数：" & Kakunin.total_print_cnt & "枚)"
        g2.DrawString(reseeptHead, fontG, Brushes.Black, OrderAdrX, 375)

        reseeptHead = zaiko_info.ToString

        g2.DrawString(reseeptHead, fontG, Brushes.Black, OrderAdrX, 395)
        Try

            ' Points print only for a customer with a positive cus_id and when at least one point
            ' figure is positive. The final balance is after_point plus Kasan_Point, so 100 and 20
            ' give 120. Any exception here is caught and ignored, so the receipt is still stored.
            If cutmaer.cus_id > 0 Then

                If (cutmaer.point > 0) OrElse (Kakunin.Riyo_Point > 0) OrElse (Kakunin.Kasan_Point > 0) OrElse (Kakunin.after_point > 0) Then

                    reseeptHead = "ご利用前PT " & cutmaer.point & "pt, ご利用PT " & Kakunin.Riyo_Point & "pt, " & "ご利用後PT残高 " & Kakunin.after_point & "pt" & vbCrLf &
                                "御支払後加算されるPT " & Kakunin.Kasan_Point & "pt, " & "御支払後のポイント残高 " & Kakunin.after_point + Kakunin.Kasan_Point & "pt"

                    g2.DrawString(reseeptHead, fontG, Brushes.Black, OrderAdrX, 415)
                End If
            End If

        Catch ex As Exception

        End Try
        ' The stored image is a clone, so disposing bmp below leaves Kakunin.Order_Res_PCT usable.
        Kakunin.Order_Res_PCT = CType(bmp.Clone(), Image)

        g2.Dispose()
        bmp.Dispose()
        bmp = Nothing

        fontResTitle.Dispose()
        fontE.Dispose()
        fontF.Dispose()
        fontF2.Dispose()
        fontG.Dispose()
        sf.Dispose()
        imgA.Dispose()
        imgA = Nothing
        myStream.Dispose()

        '領収書イメージ生成終了'

        zaiko_info = Nothing
        fontA.Dispose()
        fontAb.Dispose()
        fontB.Dispose()
        fontC.Dispose()
        fontC2.Dispose()
        fontd.Dispose()

    End Sub

    ''' <summary>
    ''' Closes without capturing a label and leaves Temp_Bool False.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Temp_Bool = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Renders the label off-screen: a bitmap the size of the client area receives PictureBox1's
    ''' background and then PictureBox1_Paint through InvokePaint, so it holds the same label and
    ''' the receipt image is rebuilt as well.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Any earlier label image is released before it is replaced.
        If Kakunin.Order_ADR_PCT IsNot Nothing Then
            Kakunin.Order_ADR_PCT.Dispose()
            Kakunin.Order_ADR_PCT = Nothing
        End If

        Dim rect As Rectangle = Me.PictureBox1.ClientRectangle
        Dim bmp As New Bitmap(rect.Width, rect.Height)
        Dim g As Graphics = Graphics.FromImage(bmp)
        Dim pea As New PaintEventArgs(g, rect)
        Me.InvokePaintBackground(Me.PictureBox1, pea)
        Me.InvokePaint(Me.PictureBox1, pea)

        ' Keeping a clone lets bmp be disposed below without affecting the stored label.
        Kakunin.Order_ADR_PCT = CType(bmp.Clone, Image)

        g.Dispose()
        pea.Dispose()
        Me.Close()

        If bmp IsNot Nothing Then
            bmp.Dispose()
            bmp = Nothing
        End If

        ' Temp_Bool becomes True only on this path; Button2 sets it False.
        Temp_Bool = True
        Me.Close()
    End Sub
End Class
