' Turns a confirmed photo order into an upload package, sends it, and then hands off to the next
' form. When the form is shown, the order folder is built under temp_order_fld: an Adress folder
' with the address and receipt images, one folder per print size filled by MakeDpof, and one per
' grouped variety. Each folder has a DCIM image folder and a MISC/AUTPRINT.MRK DPOF-style job list
' built on the header made in Load. A 注文書.txt order sheet is collected in the shared OrderList.
' The numbered .cri parts counted by MJ_Public.GrandFlD are sent by FTP with retries, falling back
' to an HTTP upload, and the order details are then posted to the web service before the thanks or
' error form opens. The GoFlg field, cleared by the cancel button and polled between DoEvents
' calls, stops the work part way.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Threading 'スレッド用
Imports System.Net
Imports System.IO
Imports System.Text
Imports MJ_ExifReader
Imports MJ_pram

Public Class s_007_UpLoad
    ''' <summary>
    ''' Order folder, temp_order_fld/FldName. It is the root for every size folder and also the base
    ''' name of the numbered parts, so RootPath &amp; "0001.cri" names the first part in
    ''' temp_order_fld.
    ''' </summary>
    Dim RootPath As String
    ''' <summary>
    ''' Folder currently being filled. It is reassigned for the Adress folder, before each MakeDpof
    ''' call and for each variety group, and MakeDpof writes its images and AUTPRINT.MRK under
    ''' whatever value it holds at call time.
    ''' </summary>
    Dim SizePath As String
    Private Const DCIM As String = "/DCIM"
    Private Const MISC As String = "/MISC"

    ''' <summary>
    ''' Cleared only by Button1_Click. The Shown work, MakeDpof and FTP_File_Upload poll it after
    ''' yielding to the message loop and stop when it is False.
    ''' </summary>
    Dim GoFlg As Boolean '本番中ON OFF
    ''' <summary>
    ''' Text of the 注文書.txt order sheet. It is created in the Shown handler and appended to there
    ''' and by MakeDpof in the order the lines should appear, so MakeDpof must not run before it
    ''' exists.
    ''' </summary>
    Private OrderList As StringBuilder

    ''' <summary>
    ''' Shared DPOF header. MakeDpof copies it and substitutes the "PRT PCH = 000" line, so that
    ''' exact text must stay in it.
    ''' </summary>
    Dim strHDR As String
    Dim strtyumon As String


    ''' <summary>
    ''' Runs before Shown, so strHDR and GoFlg are ready when the long work starts. The GEN DTM line
    ''' formats dt as yyyy:MM:dd: followed by HH:mm:ss, giving six colon-separated fields.
    ''' </summary>
    Private Sub s_007_UpLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "送信するデータを編集(作成)しています"

        strHDR = "[HDR]" & vbCrLf _
                & "GEN REV = 01.00" & vbCrLf _
                & "GEN CRT = ""インターネット写真注文""" & vbCrLf _
                & "GEN DTM = " & Format(dt, "yyyy:MM:dd:") & Format(dt, "HH:mm:ss") & vbCrLf _
                & "VUQ RGN = BGN" & vbCrLf _
                & "VUQ VNM = ""NORITSU KOKI"" -ATR ""QSSPrint""" & vbCrLf _
                & "VUQ VER = 01.00" & vbCrLf _
                & "PRT PCH = 000" & vbCrLf _
                & "VUQ RGN = END" & vbCrLf & vbCrLf


        GoFlg = True
    End Sub

    ''' <summary>
    ''' Does all the packaging, uploading and hand-off on the UI thread, yielding with DoEvents so
    ''' the progress bars redraw and the cancel button can be handled. Every exit path closes this
    ''' form.
    ''' </summary>
    Private Sub s_007_UpLoad_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim imgAll As Integer

        Dim cri_path As String


        ' Processes pending messages so the form is painted before the synchronous work below
        ' begins.
        Application.DoEvents()

        ProgressBar1.Minimum = 0

        ' ProgressBar1 counts prints: the ordered quantity of every size plus every variety, with
        ' one extra step taken once the Adress folder is done. For example, size counts 3 and 2
        ' plus one variety of 4 give imgAll 9 and a maximum of 10.
        For s As Integer = 0 To size_list.Length - 1
            imgAll += size_list(s).Ord_Cnt
        Next

        If Sel_Img_variety Is Nothing = False Then
            For sl As Integer = 0 To Sel_Img_variety.Length - 1
                imgAll += Sel_Img_variety(sl).Order_cnt
            Next
        End If

        ProgressBar1.Maximum = imgAll + 1
        ProgressBar2.Minimum = 0
        ' ProgressBar2 shows the upload percentage set by FTP_File_Upload and by the HTTP
        ' fallback.
        ProgressBar2.Maximum = 101
        ProgressBar3.Minimum = 0
        ProgressBar3.Maximum = ProgressBar1.Maximum * 2
        ProgressBar1.Value = 0
        ProgressBar2.Value = 0
        ProgressBar3.Value = 0

        ' The current directory is set to the executable's folder, so any relative temp_order_fld
        ' path resolves there.
        cri_path = Application.ExecutablePath

        cri_path = IO.Directory.GetParent(cri_path).ToString

        IO.Directory.SetCurrentDirectory(cri_path)
        RootPath = temp_order_fld & "/" & FldName
        My.Computer.FileSystem.CreateDirectory(RootPath) 'Rootフォルダの作成

        ' RootPath/Adress holds the address image as job 001 and, when it can be saved, the
        ' receipt image as job 002.
        SizePath = RootPath & "/Adress"
        My.Computer.FileSystem.CreateDirectory(SizePath)         'フォルダの作成

        My.Computer.FileSystem.CreateDirectory(SizePath & DCIM)         'フォルダの作成
        My.Computer.FileSystem.CreateDirectory(SizePath & MISC)         'フォルダの作成

        Dim _pict As Bitmap = Kakunin.Order_ADR_PCT
        TH_hozon_ImageNonDespose(_pict, SizePath & "/DCIM/Adress.jpg")

        ' Any failure here, including a missing receipt image, is swallowed, and the job file
        ' below is still written, without the receipt job.
        Dim resSaved As Boolean = False
        Try

            _pict = Kakunin.Order_Res_PCT

            Kakunin.Order_Res_PCT.Save(SizePath & "/DCIM/Reseept.jpg", Imaging.ImageFormat.Jpeg)
            resSaved = True

            _pict = Nothing

        Catch ex As Exception


        End Try

        Dim Tax_Str As String
        Dim Reseept_Str As String
        Dim Reseept_Print As String
        Dim strnorescopy As String

        ' The address job and the receipt job both print with this quantity, so without a
        ' requested receipt both are listed with quantity 000.
        strnorescopy = "PRT QTY = 000"

        If Kakunin.reseept = True Then strnorescopy = "PRT QTY = 001"


        Dim strtmp As String

        strtmp = strHDR

        strtmp += "[JOB]" & vbCrLf & _
                "PRT PID = 001" & vbCrLf & _
                "PRT TYP = STD" & vbCrLf & _
                strnorescopy & vbCrLf & _
                "IMG FMT = EXIF2 -J" & vbCrLf & _
                "<IMG SRC = ""../DCIM/Adress.jpg"">" & vbCrLf


        ' Job 002 is added only when the receipt image was written, so the job file never
        ' references a Reseept.jpg that is not on disk.
        If resSaved Then
            strtmp += "[JOB]" & vbCrLf & _
                    "PRT PID = 002" & vbCrLf & _
                    "PRT TYP = STD" & vbCrLf & _
                    strnorescopy & vbCrLf & _
                    "IMG FMT = EXIF2 -J" & vbCrLf & _
                    "<IMG SRC = ""../DCIM/Reseept.jpg"">" & vbCrLf
        End If


        ' Written as Shift_JIS, like every job file and the order sheet in this form.
        My.Computer.FileSystem.WriteAllText(SizePath + "/MISC/AUTPRINT.MRK", strtmp, False, System.Text.Encoding.GetEncoding("shift_jis"))

        ' Both Kakunin bitmaps are disposed and set to Nothing only now, after the files above are
        ' written; nothing later in this form reads them.
        If Kakunin.Order_ADR_PCT Is Nothing = False Then
            Kakunin.Order_ADR_PCT.Dispose()
            Kakunin.Order_ADR_PCT = Nothing
        End If

        If Kakunin.Order_Res_PCT Is Nothing = False Then
            Kakunin.Order_Res_PCT.Dispose()
            Kakunin.Order_Res_PCT = Nothing
        End If


        ' The extra step reserved in ProgressBar1, and the first step of ProgressBar3, mark the
        ' Adress folder as done.
        ProgressBar1.Value = 1
        ProgressBar3.Value = 1

        Dim small_str As String

        ' OrderListData collects one "name(count)," line per size and per variety group and is
        ' posted later as data_naiyo, while OrderList holds the order sheet text.
        Dim OrderListData As New System.Text.StringBuilder
        OrderList = New System.Text.StringBuilder


        Tax_Str = ""

        ' Any Price_Tax below 0 shows the tax-included label instead of an amount. A value of 0 is
        ' still shown as an amount, 0円.
        If Kakunin.Price_Tax > -1 Then
            Tax_Str = "（消費税 " & CStr(Kakunin.Price_Tax) & "円含む）"
        Else
            Tax_Str = "(消費税は内税)"
        End If

        Reseept_Str = ""
        If Kakunin.reseept = True Then
            Reseept_Str = " あり 宛名：" & Kakunin.reseept_name & "　品目：" & Kakunin.reseept_hinmoku
        Else
            Reseept_Str = "なし"
        End If

        Reseept_Print = ""
        ' Exif_Print selects the back-print mode that MakeDpof also uses per image: 1 EXIF data, 2
        ' correction values, 4 file name only, 3 nothing. Any other value adds no line. Mode 3
        ' also appends a note to Kakunin.Comment, which reaches the order sheet and the posted
        ' comment; because the shared Kakunin is changed, running this again would append the note
        ' twice.
        Select Case Exif_Print
            Case 1
                Reseept_Print = "裏面印字：EXIFプリント"
            Case 2
                Reseept_Print = "裏面印字：補正値プリント"
            Case 4
                Reseept_Print = "裏面印字：ファイルネームのみプリント"
            Case 3
                Reseept_Print = "裏面印字：無印字（裏印字不要）"
                Kakunin.Comment = Kakunin.Comment & vbCrLf & "写真プリント裏面には何も印字しない（バックプリント不要）"
            Case Else

        End Select

        ' Header block of the order sheet. The per-size and per-image lines are appended after it.
        OrderList.Append("SoftVer Ver.4.02" & vbCrLf _
                        & "注文先 : " & Shop_info.Shop_name & "　Tel:" & Shop_info.shop_tel & "  Mail:" & Shop_info.shop_mail & vbCrLf _
                        & "御注文番号：" & FldName & "　基本料金：" & Kakunin.Price_kihon & vbCrLf _
                        & "発送先住所:" & Kakunin.PostNo & "　" & Kakunin.Pref & "　" & Kakunin.City & "　" & Kakunin.Town & Kakunin.Adress _
                        & vbCrLf & "発送先お名前:" & Kakunin.Name & "　" & Kakunin.Mail & "　" & Kakunin.Tel _
                        & "　" & vbCrLf & "ご注文者様:" & Kakunin.OrderName & "　" & Kakunin.OrderNameAdress _
                        & vbCrLf & "お支払方法 :" & Kakunin.kessai & " 支払い手数料：" & Kakunin.Price_tesuuryo _
                        & vbCrLf & "発送方法 :" & Kakunin.Price_soryo_Name & "　送料：" & Kakunin.Price_soryo _
                        & vbCrLf & "ご利用料金：" & Kakunin.Price_Total & "　" & Tax_Str & _
                         " 領収書の発行：" & Reseept_Str _
                        & vbCrLf & "申送りコメント：" & Kakunin.Comment & vbCrLf _
                        & Reseept_Print & vbCrLf)


        ' Sizes with no prints get no folder. SizePath must be set to the size folder before
        ' MakeDpof runs, because MakeDpof reads it for both image output and AUTPRINT.MRK.
        For s As Integer = 0 To size_list.Length - 1
            If size_list(s).Ord_Cnt > 0 Then
                ' Cancel check between sizes. MakeDpof returns early on cancel, and this check and
                ' the one after the loop then end the form.
                If GoFlg = False Then
                    Me.Close()
                    Me.Finalize()
                    start.Close()
                    Exit Sub
                End If
                SizePath = RootPath & "/" & size_list(s).name
                My.Computer.FileSystem.CreateDirectory(SizePath)         'フォルダの作成
                My.Computer.FileSystem.CreateDirectory(SizePath & DCIM)         'フォルダの作成
                My.Computer.FileSystem.CreateDirectory(SizePath & MISC)         'フォルダの作成

                OrderList.Append("=====" & " " & size_list(s).name & " " & "サイズ　　" & size_list(s).Ord_Cnt & " " & "枚" & " " & "=====" & vbCrLf)

                OrderListData.Append(size_list(s).name & "(" & size_list(s).Ord_Cnt & ")," & vbCrLf)

                MakeDpof(s)
            End If

        Next
        If GoFlg = False Then
            Me.Close()
            Me.Finalize()
            start.Close()
            Exit Sub
        End If

        '※バリエーション内容をコンボ名ごとにまとめ
        If Sel_Img_variety Is Nothing = False Then
            ' Varieties are grouped by size_name into BariNameList, one folder per name. The array
            ' starts with one empty slot, and the inner loop leaves tu_ku True only when no entry
            ' matched; otherwise tw_ct holds the matching index. For names L, 2L, L with counts 1,
            ' 2, 3: L fills slot 0, 2L grows the array into slot 1, and the second L adds to slot
            ' 0, giving L 4 and 2L 2. The unit price kept is the first one seen for a name.
            Dim size_lt_cnt As Integer = 0
            Dim BariNameList(size_lt_cnt) As stc_vara

            For h As Integer = 0 To Sel_Img_variety.Length - 1
                Dim tu_ku As Boolean = False
                Dim tw_ct As Integer = 0
                For i As Integer = 0 To BariNameList.Length - 1
                    tw_ct = i
                    If BariNameList(i).size_Name <> Sel_Img_variety(h).size_name Then
                        tu_ku = True
                    ElseIf BariNameList(i).size_Name = Sel_Img_variety(h).size_name Then
                        tu_ku = False
                        Exit For
                    End If
                Next
                If tu_ku = True Then
                    ReDim Preserve BariNameList(size_lt_cnt)
                    BariNameList(size_lt_cnt).size_Name = Sel_Img_variety(h).size_name
                    BariNameList(size_lt_cnt).tanka = Sel_Img_variety(h).Order_tanka
                    BariNameList(size_lt_cnt).Ttl_Cnt += Sel_Img_variety(h).Order_cnt
                    size_lt_cnt += 1
                Else
                    BariNameList(tw_ct).Ttl_Cnt += Sel_Img_variety(h).Order_cnt
                End If

                ' Variety prints advance ProgressBar1 here, during grouping, rather than when
                ' their files are copied.
                ProgressBar1.Value += Sel_Img_variety(h).Order_cnt
                My.Application.DoEvents()

            Next
            ' For each group, the files are copied unchanged and numbered from 001 within the
            ' group, and each job uses that variety's own Order_cnt. These job files use strHDR
            ' without the per-size PCH substitution.
            For u As Integer = 0 To BariNameList.Length - 1
                SizePath = RootPath & "/" & BariNameList(u).size_Name
                My.Computer.FileSystem.CreateDirectory(SizePath)
                My.Computer.FileSystem.CreateDirectory(SizePath & DCIM)
                My.Computer.FileSystem.CreateDirectory(SizePath & MISC)

                OrderList.Append("=====" & " " & BariNameList(u).size_Name & " " & "サイズ　　" & BariNameList(u).Ttl_Cnt & " " & "枚" & " " & "=====" & vbCrLf)
                OrderListData.Append(BariNameList(u).size_Name & "(" & BariNameList(u).Ttl_Cnt & ")," & vbCrLf)

                Dim imgT As Integer = 1

                Dim strVari As New StringBuilder

                Dim strhensu As String = Nothing
                strVari.Append(strHDR)

                imgT = 1

                For i As Integer = 0 To Sel_Img_variety.Length - 1
                    If Sel_Img_variety(i).size_name = BariNameList(u).size_Name Then
                        ' For example, the second matching variety named a.jpg becomes /002_a.jpg
                        ' in DCIM with PID 002.
                        strhensu = "/" & Format(imgT, "000") & "_" & Sel_Img_variety(i).Fil_Name

                        FileCopy(Sel_Img_variety(i).Fil_Path, SizePath & DCIM & strhensu)

                        strVari.Append("[JOB]" & vbCrLf & "PRT PID = " _
                                       & Format(imgT, "000") & vbCrLf & "PRT TYP = STD" & vbCrLf & "PRT QTY = " & _
                                             Format(Sel_Img_variety(i).Order_cnt, "000") & vbCrLf & "IMG FMT = EXIF2 -J" & vbCrLf & _
                                             "<IMG SRC = ""../DCIM" & strhensu & """>" & vbCrLf)
                        OrderList.Append(Sel_Img_variety(i).Fil_Name & "  " & Format(Sel_Img_variety(i).Order_cnt, "000") & "　枚" & vbCrLf)

                        imgT += 1
                    End If
                Next

                Using sWs As New System.IO.StreamWriter(SizePath & "/MISC/AUTPRINT.MRK", False, System.Text.Encoding.GetEncoding("shift_jis"))
                    sWs.Write(strVari.ToString)
                    sWs.Close()
                End Using

            Next
        End If

        '商品内容の出力
        Using sWs As New System.IO.StreamWriter(RootPath & "/注文書" & ".txt", False, System.Text.Encoding.GetEncoding("shift_jis"))
            ' The order sheet is written only after every size and group has appended its lines to
            ' OrderList.
            sWs.Write(OrderList.ToString)
            sWs.Close()
        End Using

        Dim files As New ArrayList

        Dim cri_fl As String
        cri_fl = RootPath & ".cri"


        Dim _totalread As Long = 0
        ' The returned count is used as the number of parts FldName0001.cri, FldName0002.cri and
        ' so on in temp_order_fld. _totalread is used as their byte total for the upload
        ' percentage and for the posted fil_size.
        Dim CriCnt As Integer = MJ_Public.GrandFlD(RootPath, RootPath, 5, _totalread)

        Label2.BackColor = System.Drawing.Color.White

        Label3.BackColor = System.Drawing.Color.Pink
        Label1.Text = "データを送信しています"
        Application.DoEvents()

        Dim uploadDa As Boolean = False

        Dim sumOKURI As Long = 0
        Dim cri_no As Integer = 0
        ' Each part gets up to three FTP attempts, with a 2 s pause after each failed one.
        ' kurikaesiCH starts at the bytes already sent by earlier parts and is passed as
        ' totalread, so the percentage runs over all parts against _totalread; it is committed to
        ' sumOKURI only on success. The first part that fails every attempt ends the loop with
        ' cri_no still pointing at it, and the HTTP fallback resumes from there.
        For cri_no = 0 To CriCnt - 1
            Dim shouFN As String

            shouFN = FldName & Format(cri_no + 1, "0000") & ".cri"

            Dim kurikaesiCH As Long = sumOKURI

            Dim FTPavlCHk As Integer = 0
            Dim Fw As Integer
            For h As Integer = 0 To 2

                uploadDa = FTP_File_Upload(ftp_url, ftp_user, ftp_pass, shouFN, temp_order_fld & "/" & shouFN, _totalread, kurikaesiCH)

                If uploadDa = False Then
                    If GoFlg = False Then
                        start.Close()
                        Exit Sub
                    End If
                    Thread.Sleep(2000)
                End If
                ' After a successful upload, cutFTP lists the remote name up to twice. Its Boolean
                ' result becomes -1 or 0 in the Integer, and True also converts to -1, so the
                ' comparison matches. The local part is deleted whatever the check returns.
                If uploadDa = True Then
                    For Fw = 0 To 1
                        FTPavlCHk = cutFTP(ftp_url, ftp_user, ftp_pass, shouFN)
                        If FTPavlCHk = True Then Exit For
                    Next Fw
                    Del_FILE(temp_order_fld & "/" & shouFN)
                    Exit For
                End If

            Next h
            ' With no parts at all (CriCnt 0), uploadDa stays False, so an empty package is
            ' reported as a failed send.
            If uploadDa = True Then sumOKURI = kurikaesiCH

            If uploadDa = False Then
                Exit For
            End If

        Next cri_no

        ' HTTP fallback, starting at the part that failed over FTP. The file name follows cri_no,
        ' which advances only on an OK reply, so it stays in step with j. For example, if part 3
        ' of 4 failed over FTP, this sends FldName0003.cri and then FldName0004.cri.
        If uploadDa = False Then
            Label1.Text = "低速データ送信に切り替えて送信をしています"

            ProgressBar2.Value = 0
            Label6.Text = Format(0, "##,##0.00") + " % 送信完了"


            For j As Integer = cri_no To CriCnt - 1
                Dim shouFN As String = RootPath & Format(cri_no + 1, "0000") & ".cri"
                uploadDa = False
                ' Two attempts per part. Only the exact reply "OK", decoded as UTF-8 and not
                ' trimmed, counts as success. "NG" or any other text retries at once, and only an
                ' exception waits 2 s. A part that fails both attempts stops the fallback with a
                ' message.
                For h As Integer = 0 To 1
                    Dim uploadURL As String
                    uploadURL = httpUpLoadURL + "/fileup.php"

                    Try
                        Using wc As New WebClient()
                            Dim resByte As Byte()
                            resByte = wc.UploadFile(uploadURL, shouFN)
                            Dim resStr As String
                            resStr = Encoding.UTF8.GetString(resByte)

                            If resStr = "OK" Then
                                uploadDa = True
                                cri_no += 1
                                Dim Per As Double
                                ' Percentage of parts sent; for example, 3 of 4 parts gives 75.
                                Per = cri_no / CriCnt * 100
                                Label6.Text = Format(Per, "##,##0.00") + " % 送信完了"
                                ProgressBar2.Value = CInt(Per)
                                Del_FILE(shouFN)
                                My.Application.DoEvents()
                                Exit For
                            ElseIf resStr = "NG" Then
                                uploadDa = False
                            End If

                        End Using
                    Catch ex As Exception
                        uploadDa = False
                        Thread.Sleep(2000)

                    End Try
                Next h
                If uploadDa = False Then
                    MsgBox("データの送信ができません")
                    Exit For
                End If
            Next j

        End If

        Thread.Sleep(1000)


        Dim ht As Hashtable = Nothing
        If uploadDa = False Then
            MsgBox("インターネットから、データの送信ができませんでした。")
        Else
            ' The order record is posted only after every part was sent. after_point is also
            ' stored back into Kakunin; for example, a balance of 500 with 100 used and 30 earned
            ' gives 430.
            ht = New Hashtable
            ht.Clear()
            ht.Add("shop", 17)
            ht.Add("shop_id", 17)
            ht.Add("user_id", cutmaer.cus_id)
            ht.Add("upload_url", ftp_url)
            ht.Add("file_name", FldName)
            ht.Add("file_count", CriCnt)
            ht.Add("data_naiyo", OrderListData.ToString)
            ht.Add("order_price", Kakunin.Price_Total)
            ht.Add("up_count", Kakunin.total_print_cnt)
            ht.Add("kessai", Kakunin.kessai)
            ht.Add("hasso", Kakunin.Price_soryo_Name)
            ht.Add("befopoint", cutmaer.point)
            ht.Add("riyo_point", Kakunin.Riyo_Point)
            ht.Add("on_point", Kakunin.Kasan_Point)
            Kakunin.after_point = cutmaer.point - Kakunin.Riyo_Point + Kakunin.Kasan_Point
            ht.Add("after_point", Kakunin.after_point)
            ht.Add("comment", Kakunin.Comment)
            ht.Add("fil_size", _totalread)
            ht.Add("http_url", MJ_pram.httpUpLoadURL)

            ' The orderer's name is posted when one is given; otherwise the ship-to name is used.
            If Kakunin.OrderName <> "" Then
                ht.Add("name", Kakunin.OrderName)
            Else
                ht.Add("name", Kakunin.Name)
            End If

            ' csv holds the eight ship-to fields, each wrapped in single quotes and joined by
            ' commas.
            small_str = "'" + Kakunin.PostNo + "','" + Kakunin.Pref + "','" + Kakunin.City + "','" + Kakunin.Town + "','" + Kakunin.Adress + "','" + Kakunin.Name + "','" + Kakunin.Mail + "','" + Kakunin.Tel + "'"
            ht.Add("mail", Kakunin.Mail)
            ht.Add("csv", small_str)


            My.Application.DoEvents()

            Dim strH As String = ""

            prm_Data_soshin = 0
            ' Up to three posts, waiting 1, 2 and 3 s after failed requests. prm_Data_soshin
            ' becomes 0 on OK, 2 when no request got OK, 3 on DBNG and 4 on NG, judged from the
            ' last reply.
            For t As Integer = 0 To 2
                If Web_conect("http://order.example/onlin/user/user_start.php?mode=gazoupin", ht, strH) = False Then
                    Thread.Sleep(1000 * (t + 1))
                    If t = 2 Then
                        prm_Data_soshin = 2
                    End If
                Else
                    prm_Data_soshin = 2
                    If strH.Replace(vbLf, "").Replace(vbCr, "") = "OK" Then
                        prm_Data_soshin = 0
                        Exit For
                    End If
                End If

            Next t
            strH = strH.Replace(vbLf, "").Replace(vbCr, "")
            If strH = "DBNG" Then
                prm_Data_soshin = 3
            End If
            If strH = "NG" Then
                prm_Data_soshin = 4
            End If

        End If
        ' On cancel or a failed upload, every numbered part still on disk is removed, with
        ' Del_FILE ignoring missing ones, and the application is ended through OWARI.
        If Not (GoFlg = True AndAlso uploadDa <> False) Then
            For n As Integer = 0 To CriCnt - 1
                Dim shouFN As String = RootPath & Format(n + 1, "0000") & ".cri"
                Del_FILE(shouFN)
            Next n

            MJ_Public.OWARI("", 0)
            Me.Close()
            Me.Finalize()
            start.Close()

        Else
            ' A non-zero prm_Data_soshin here means the parts arrived but the order record did
            ' not. A copy of ht goes to Err_ht for the error form; Hashtable.Clone is shallow, so
            ' the values themselves are shared.
            If prm_Data_soshin > 0 Then
                Err_ht = ht.Clone
                Me.Close()
                Me.Finalize()
                s_009_errForm.Show()
            Else
                Me.Close()
                Me.Finalize()
                s_008_Thanks.Show()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes a file and ignores every exception, so a missing or undeletable file raises no
    ''' error.
    ''' </summary>
    Private Sub Del_FILE(ByVal name As String)
        Try
            My.Computer.FileSystem.DeleteFile(name)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds one print size's folder. Each selected image with a count for this size is written
    ''' into SizePath/DCIM as NNN_name, resized, colour-adjusted or copied as needed, and gets a job
    ''' with its quantity, an optional date and a back-print block; matching lines go to OrderList.
    ''' The job file is written to SizePath/MISC/AUTPRINT.MRK at the end, so SizePath must already
    ''' point at this size's folder.
    ''' </summary>
    Private Sub MakeDpof(ByVal val As Integer)

        Dim dpof As New System.Text.StringBuilder

        Dim strQsssize As String = Nothing

        ' A non-empty QSS value for the size replaces the 000 in the header's PRT PCH line.
        If size_list(val).QSS IsNot Nothing AndAlso size_list(val).QSS <> "" Then
            strQsssize = strHDR.Replace("PRT PCH = 000", "PRT PCH = " & size_list(val).QSS)

            dpof.Append(strQsssize)
        Else
            dpof.Append(strHDR)
        End If

        Dim qss As Integer

        Dim workKEI As Single
        Dim Jsize_fale As Integer
        Dim gazo_min As Integer
        Dim strSize_fl As String
        Dim c_cnt As Integer


        ' The shorter side of the print size picks qss, and the target short side in pixels is
        ' (side / 25.4) × qss × 0.1, rounded to an integer and then multiplied by 10, so it is
        ' always a multiple of 10. For example, 127 falls under 203, so qss is 290: 127/25.4 = 5,
        ' and 5 × 290 × 0.1 = 145, giving a target of 1450. A side of 89 gives qss 270 and 94.6,
        ' which rounds to 95 for a target of 950.
        workKEI = Math.Min(size_list(val).W, size_list(val).H)

        Select Case workKEI
            Case Is < 90
                qss = 270
                QR = 93
            Case Is < 120
                qss = 280
                QR = 94
            Case Is < 203
                qss = 290
                QR = 95
            Case Else
                qss = 300
                QR = 97

        End Select

        Jsize_fale = ((workKEI / 25.4) * qss * 0.1)
        Jsize_fale = Jsize_fale * 10

        strSize_fl = ""

        c_cnt = 1


        Dim lp As Integer
        Dim workpath As String

        ' c_cnt numbers only the images actually printed in this size. With counts 2, 0, 1, the
        ' files become 001_ and 002_, and the PIDs match.
        For lp = 0 To Sel_Img.Length - 1
            If GoFlg = False Then Exit Sub
            If Sel_Img(lp).Fil_Order(val).order_count > 0 Then

                Dim ChangeImg As Image = Nothing

                '元のファイル
                If Sel_Img(lp).Fil_Order(val).kako_path = "" Then
                    ' An unprocessed image uses the original file and its stored dimensions. A
                    ' processed one uses its kako_path file and kako sizes, and its Kako_temp is
                    ' rendered through TH_Func_MINI into ChangeImg.
                    strSize_fl = Sel_Img(lp).Fil_Path

                    gazo_min = Math.Min(Sel_Img(lp).W, Sel_Img(lp).H)

                Else '画像加工済みの場合
                    strSize_fl = Sel_Img(lp).Fil_Order(val).kako_path

                    gazo_min = Math.Min(Sel_Img(lp).Fil_Order(val).kako_W, Sel_Img(lp).Fil_Order(val).Kako_H)

                    'カラー調整 文字入れ
                    ChangeImg = TH_Func_MINI(160, 120, Sel_Img(lp).Fil_Order(val).Kako_temp, 1.0!, Nothing)

                End If

                workpath = "/" & Format(c_cnt, "000") & "_" & Sel_Img(lp).Fil_Name

                OrderList.Append(workpath)


                Dim naisc As Boolean

                ' The name is checked after OrderList already holds the original workpath, so the
                ' sheet shows the real name followed by the error marker, while the file is saved
                ' as NNN_FileNameErr.jpg.
                naisc = Str_prohibited_characters_Chenck(Sel_Img(lp).Fil_Name)

                If naisc = False Then
                    workpath = "/" & Format(c_cnt, "000") & "_" & "FileNameErr.jpg"
                    OrderList.Append("(ファイル名エラー)　")
                Else
                    OrderList.Append("　")
                End If


                ' An image is rebuilt when it is larger than the target or when ChangeImg exists;
                ' otherwise the original is copied or only colour-adjusted. Because ChangeImg is
                ' set only on the processed path, a processed image takes this branch whenever
                ' TH_Func_MINI returned an image, and one smaller than the target is scaled up.
                ' For example, a 3000 × 4000 original with a target of 1450 gives a scale of
                ' 0.4833 and a 1450 × 1933 image.
                If Not (gazo_min <= Jsize_fale AndAlso ChangeImg Is Nothing) Then
                    Dim dscaol As Image
                    Dim scall As Double
                    scall = Jsize_fale / gazo_min

                    dscaol = DoResize(lp, val, scall, strSize_fl)

                    ' C, M, Y and K are passed negated. Images with Moji_Kako set skip the colour
                    ' change here.
                    If Sel_Img(lp).Y <> 0 OrElse Sel_Img(lp).M <> 0 _
                                OrElse Sel_Img(lp).C <> 0 OrElse Sel_Img(lp).K <> 0 OrElse Sel_Img(lp).auto = True Then
                        If Sel_Img(lp).Fil_Order(val).Moji_Kako = False Then
                            MJ_Color_chenge(dscaol, -Sel_Img(lp).C, -Sel_Img(lp).M, -Sel_Img(lp).Y, -Sel_Img(lp).K, Sel_Img(lp).auto, Sel_Img(lp).autoUnder, Sel_Img(lp).autoOver)
                        End If
                    End If

                    If ChangeImg Is Nothing = False Then
                        ' When TH_ExifFile reports failure, the resized bitmap is saved with
                        ' TH_hozon instead.
                        If TH_ExifFile(strSize_fl, dscaol, SizePath & DCIM & workpath, ChangeImg, False) = False Then

                            TH_hozon(CType(dscaol, System.Drawing.Bitmap), SizePath & DCIM & workpath)

                        End If
                    Else
                        If TH_ExifFile(strSize_fl, dscaol, SizePath & DCIM & workpath, Nothing, False) = False Then

                            TH_hozon(CType(dscaol, System.Drawing.Bitmap), SizePath & DCIM & workpath)
                        End If
                    End If
                    If ChangeImg Is Nothing = False Then ChangeImg.Dispose()

                Else

                    ' With no colour settings, the file is copied byte for byte. Otherwise it is
                    ' loaded, colour-adjusted and re-saved at its own size.
                    If Sel_Img(lp).Y = 0 AndAlso Sel_Img(lp).M = 0 AndAlso Sel_Img(lp).C = 0 AndAlso Sel_Img(lp).K = 0 AndAlso Sel_Img(lp).auto = False Then
                        FileCopy(strSize_fl, SizePath & DCIM & workpath)
                    Else
                        Dim DImg As Image = Image.FromFile(strSize_fl)

                        '画像データより色調整のみの加工をする

                        MJ_Color_chenge(DImg, -Sel_Img(lp).C, -Sel_Img(lp).M, -Sel_Img(lp).Y, -Sel_Img(lp).K, Sel_Img(lp).auto, Sel_Img(lp).autoUnder, Sel_Img(lp).autoOver)
                        Dim dcpic As Bitmap = DImg

                        TH_hozon(dcpic, SizePath & DCIM & workpath)

                        If DImg Is Nothing = False Then
                            DImg.Dispose()
                            DImg = Nothing
                        End If

                    End If
                End If


                dpof.Append("[JOB]" & vbCrLf & "PRT PID = " _
                            & Format(c_cnt, "000") & vbCrLf & "PRT TYP = STD" & vbCrLf & "PRT QTY = " & _
                            Format(Sel_Img(lp).Fil_Order(val).order_count, "000") & vbCrLf & "IMG FMT = EXIF2 -J" & vbCrLf & _
                            "<IMG SRC = ""../DCIM" & workpath & """>" & vbCrLf)

                ' When dpof_date is set, the job gets a date print line with the stored Fil_Date,
                ' and the sheet notes it.
                If Sel_Img(lp).Fil_Order(val).dpof_date = True Then
                    dpof.Append("CFG DSC = """ & Sel_Img(lp).Fil_Date & """ -ATR DTM" & vbCrLf)
                    OrderList.Append("日付(" & Sel_Img(lp).Fil_Date & ")付　")
                End If

                Select Case Exif_Print
                    ' In mode 1, PropertyExifFileName is set to the source file before the
                    ' ExifRead values are read. The first print line is NNN_count<name> plus the
                    ' camera, so the third image with count 2 gives 003_2<a.jpg>. The second print
                    ' line joins whichever S:, F:, I: and D: fields are present and ends with
                    ' -ObjGaso-; when none is present it falls back to W: and H:.
                    Case 1

                        'exif

                        PropertyExifFileName = strSize_fl

                        dpof.Append("VUQ RGN = BGN" & vbCrLf)
                        dpof.Append("VUQ VNM = ""NORITSU KOKI"" -ATR ""QSSPrint""" & vbCrLf)
                        dpof.Append("VUQ VER = 01.00 " & vbCrLf)

                        Dim s01 As String

                        s01 = Format(c_cnt, "000_") & Sel_Img(lp).Fil_Order(val).order_count & "<" & Sel_Img(lp).Fil_Name & ">"

                        If ExifRead.ObjExif.ExifCamera = "" OrElse ExifRead.ObjExif.ExifCamera Is Nothing Then

                        Else

                            s01 = s01 & Trim(ExifRead.ObjExif.ExifCamera)

                        End If

                        dpof.Append("PRT CVP1 = 1 -STR """ & s01 & """" & vbCrLf)

                        Dim s02 As String = ""

                        If ExifRead.ObjExif.ExifSSpeed = "" OrElse ExifRead.ObjExif.ExifSSpeed Is Nothing Then
                        Else
                            s02 = s02 & "S:" & Trim(ExifRead.ObjExif.ExifSSpeed)
                        End If

                        If ExifRead.ObjExif.ExifFNomber = "" OrElse ExifRead.ObjExif.ExifFNomber Is Nothing Then
                        Else
                            s02 = s02 & "F:" & Trim(ExifRead.ObjExif.ExifFNomber)
                        End If

                        If ExifRead.ObjExif.ExifIso = "" OrElse ExifRead.ObjExif.ExifIso Is Nothing Then
                        Else
                            s02 = s02 & "I:" & Trim(ExifRead.ObjExif.ExifIso)
                        End If

                        If ExifRead.ObjExif.ExifDate = "" OrElse ExifRead.ObjExif.ExifDate Is Nothing Then
                        Else
                            s02 = s02 & "D:" & ExifRead.ObjExif.ExifDate
                        End If

                        If s02 = "" Then
                            s02 = "W:" & ExifRead.ObjWidth & "  H:" & ExifRead.ObjHigth
                        Else
                            s02 = s02 & "-" & ExifRead.ObjGaso & "-"
                        End If

                        dpof.Append("PRT CVP2 = 1 -STR """ & s02 & """" & vbCrLf)
                        dpof.Append("VUQ RGN = END" & vbCrLf)

                        s01 = Nothing
                        s02 = Nothing

                    Case 3

                        dpof.Append("VUQ RGN = BGN" & vbCrLf)
                        dpof.Append("VUQ VNM = ""NORITSU KOKI"" -ATR ""QSSPrint""" & vbCrLf)
                        dpof.Append("VUQ VER = 01.00 " & vbCrLf)
                        dpof.Append("PRT CVP1 = 1 -STR ""  """ & vbCrLf)
                        dpof.Append("PRT CVP2 = 1 -STR ""  """ & vbCrLf)
                        dpof.Append("VUQ RGN = END" & vbCrLf)

                    Case 4
                        dpof.Append("VUQ RGN = BGN" & vbCrLf)
                        dpof.Append("VUQ VNM = ""NORITSU KOKI"" -ATR ""QSSPrint""" & vbCrLf)
                        dpof.Append("VUQ VER = 01.00 " & vbCrLf)
                        dpof.Append("PRT CVP1 = 1 -STR """ & Sel_Img(lp).Fil_Name & """" & vbCrLf)
                        dpof.Append("PRT CVP2 = 1 -STR ""  """ & vbCrLf)
                        dpof.Append("VUQ RGN = END" & vbCrLf)

                    ' Mode 2 prints the colour values, with O shown as 100 minus autoOver; for
                    ' example, autoOver 95 prints O5.
                    Case 2
                        dpof.Append("VUQ RGN = BGN" & vbCrLf)
                        dpof.Append("VUQ VNM = ""NORITSU KOKI"" -ATR ""QSSPrint""" & vbCrLf)
                        dpof.Append("VUQ VER = 01.00 " & vbCrLf)

                        dpof.Append("PRT CVP1 = 1 -STR """ & Format(c_cnt, "000_") & Sel_Img(lp).Fil_Order(val).order_count & "<" & Sel_Img(lp).Fil_Name & ">""" & vbCrLf)

                        Dim s02 As String
                        s02 = "Y" & Sel_Img(lp).Y & " M" & Sel_Img(lp).M & " C" & Sel_Img(lp).C & " D" & Sel_Img(lp).K & " A:"

                        If Sel_Img(lp).auto = True Then
                            s02 = s02 & "ON O" & 100 - Sel_Img(lp).autoOver & " U" & Sel_Img(lp).autoUnder
                        Else
                            s02 = s02 & "OFF"
                        End If

                        dpof.Append("PRT CVP2 = 1 -STR """ & s02 & """" & vbCrLf)
                        dpof.Append("VUQ RGN = END" & vbCrLf)
                    Case Else

                End Select


                ' The order sheet repeats the same colour values in the same O and U form as
                ' back-print mode 2.
                OrderList.Append(Sel_Img(lp).Fil_Order(val).order_count & "　枚 " & "Y:" & Sel_Img(lp).Y & " M:" & Sel_Img(lp).M & " C:" & Sel_Img(lp).C & " D:" & Sel_Img(lp).K & " A:")

                If Sel_Img(lp).auto = True Then
                    OrderList.Append("ON O:" & 100 - Sel_Img(lp).autoOver & " U:" & Sel_Img(lp).autoUnder)
                Else
                    OrderList.Append("OFF")
                End If

                OrderList.Append(vbCrLf)



                c_cnt += 1
                ' ProgressBar1 and ProgressBar3 advance by the print count, not by one per image.
                ProgressBar1.Value += Sel_Img(lp).Fil_Order(val).order_count
                ProgressBar3.Value += Sel_Img(lp).Fil_Order(val).order_count
                My.Application.DoEvents()
            End If
        Next




        ' The job file is written only after every image has been handled; a cancel returns
        ' earlier and leaves this size without one.
        Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(SizePath & "/MISC/AUTPRINT.MRK", False, System.Text.Encoding.GetEncoding("shift_jis"))

        sw.Write(dpof.ToString())
        sw.Close()

    End Sub

    Private Function ExifFileSave(ByVal OldImg As String, ByVal NewImg As Image, ByVal savePath As String, Optional ByVal Opt As Boolean = False) As Boolean

        Dim ici As ImageCodecInfo
        ici = MJ_Thumb.FncGetEncoderInfo("image/jpeg")
        Dim ei As Imaging.Encoder
        ei = Imaging.Encoder.Quality

        Dim eps As EncoderParameters
        Dim ep As EncoderParameter
        Dim QL As Long

        QL = 95

        eps = New EncoderParameters(1)
        ep = New EncoderParameter(ei, QL)
        eps.Param(0) = ep


        Dim cf As System.IO.MemoryStream = Nothing

        NewImg.Save(cf, ici, eps)


        Dim FW As FileStream = Nothing
        Dim BR As BinaryReader = Nothing

        Dim BW As BinaryWriter = Nothing
        Dim fir1 As FileStream = Nothing


        fir1 = IO.File.OpenRead(OldImg)

        FW = IO.File.Open(savePath, FileMode.Create)
        BW = New BinaryWriter(FW)

        BR = New BinaryReader(fir1)


    End Function

    '指定倍率で縮小・拡大して再描画する
    Private Function DoResize(ByRef i As Integer, ByRef size As Integer, _
                        ByRef scall As Double, Optional ByVal StrPath As String = "") As Image

        ' Loading from a stream with validation off is tried first, falling back to
        ' Image.FromFile. The stream stays open until drawing is done, as Image.FromStream
        ' requires. Width and height are multiplied by scall and rounded to integers, and the
        ' caller owns the returned bitmap.
        Dim file_path As String = StrPath

        'inage部品
        Dim dcFile As FileStream = Nothing
        Dim dcImage As Image = Nothing
        Try

            dcFile = System.IO.File.OpenRead(file_path)
            dcImage = Image.FromStream(dcFile, False, False)
        Catch ex As Exception

            dcImage = Image.FromFile(file_path)

        End Try

        Dim Wscall As Integer = Nothing
        Dim Hscall As Integer = Nothing

        Wscall = dcImage.Width * scall
        Hscall = dcImage.Height * scall

        Dim ResizeImg As System.Drawing.Bitmap

        ResizeImg = New System.Drawing.Bitmap(Wscall, Hscall)

        Dim xgraph As System.Drawing.Graphics
        xgraph = System.Drawing.Graphics.FromImage(ResizeImg)

        xgraph.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        xgraph.DrawImage(dcImage, 0, 0, Wscall, Hscall)

        xgraph.Dispose()

        If dcFile Is Nothing = False Then
            dcFile.Close()
            dcFile.Dispose()
        End If

        dcImage.Dispose()
        dcImage = Nothing


        Return ResizeImg

    End Function

    '再帰呼出しをつかって
    'rootフォルダの全てのファイル名を返す（フォルダも含む）
    Private Sub Make_List(ByVal folder As String, ByRef files As ArrayList)
        ' Each level adds its subfolders, then its files, and then recurses into each subfolder,
        ' so a subfolder's contents come after all of its parent's entries.
        Dim D As String
        Dim dirs As String() = System.IO.Directory.GetDirectories(folder)
        files.AddRange(dirs)

        Dim fls As String() = System.IO.Directory.GetFiles(folder)
        files.AddRange(fls)

        For Each D In dirs
            Make_List(D, files)

        Next

    End Sub

    Private Sub ftp_upload(Optional ByRef ftp_file As String = Nothing)
        Dim FInfo As New System.IO.FileInfo(ftp_file)

        Dim Filsize As Long = FInfo.Length

        Label2.BackColor = System.Drawing.Color.White

        Label3.BackColor = System.Drawing.Color.Pink
        Label1.Text = "データを送信しています"
        Application.DoEvents()

        If FTP_File_Upload(ftp_url, ftp_user, subftp_pass, FldName, ftp_file) = False Then

        End If

    End Sub

    ''' <summary>
    ''' Uploads one local file to strURL/NewFile in passive mode with no proxy, 1025 bytes at a
    ''' time, since a VB array bound of 1024 gives 1025 elements. fileSize and totalread are the
    ''' denominator and the running byte count of the percentage, both passed by reference, so the
    ''' caller can make the percentage span several files; a zero fileSize is replaced by this
    ''' file's length. Returns True once the server response is read. Returns False on cancel, or on
    ''' a URI, I/O or web error, the last two after a 2 s or 3 s pause; other exceptions reach the
    ''' caller.
    ''' </summary>
    Public Function FTP_File_Upload(ByRef strURL As String, ByRef StrID As String, ByRef StrPass As String, _
                        ByRef NewFile As String, ByRef LocalPath As String, _
                        Optional ByRef fileSize As Long = Nothing, Optional ByRef totalread As Long = Nothing, Optional ByRef okuri As Double = Nothing) As Boolean
        Dim FtpFolder As String
        FtpFolder = strURL + "/" + NewFile

        Dim reqFTP As FtpWebRequest = Nothing

        '新規ファイル名をftp先のフォルダ指定とする
        Dim response As FtpWebResponse = Nothing

        Try


            reqFTP = Nothing

            reqFTP = CType(FtpWebRequest.Create(FtpFolder), FtpWebRequest)

            reqFTP.Credentials = New NetworkCredential(StrID, StrPass)

            reqFTP.Method = WebRequestMethods.Ftp.UploadFile
            reqFTP.UsePassive = True

            reqFTP.Proxy = Nothing


            Using ftpStream As System.IO.Stream = reqFTP.GetRequestStream()

                If fileSize = Nothing Then fileSize = My.Computer.FileSystem.GetFileInfo(LocalPath).Length
                ' The pause applies when fileSize, which is the overall total when the caller
                ' passes one, is under 100000 bytes.
                If fileSize < 100000 Then Thread.Sleep(2500)

                Using fstream As System.IO.FileStream = File.Open(LocalPath, FileMode.Open)

                    Dim buffer(1024) As Byte
                    Dim bytesSent As Integer = 0

                    If ProgressBar2.Value > 0 Then ProgressBar2.Value = 0

                    While True

                        bytesSent = fstream.Read(buffer, 0, buffer.Length)
                        If bytesSent = 0 Then
                            ' アップロードするデータがなくなったら、終了
                            Exit While
                        Else
                            ' アップロードするデータがあれば、ストリームに書き込む
                            totalread = totalread + bytesSent

                            ftpStream.Write(buffer, 0, bytesSent)

                            ' For example, 512000 of 1024000 bytes gives 50. A value out of range
                            ' for ProgressBar2 is swallowed, while the label still shows it.
                            okuri = (CDbl(totalread) / CDbl(fileSize)) * 100

                            Try
                                ProgressBar2.Value = CInt(okuri)

                            Catch ex As Exception

                            End Try
                            Label6.Text = Format(okuri, "##,##0.00") + " % 送信完了"

                            My.Application.DoEvents()

                            ' Cancel is checked after each chunk. Returning here leaves both Using
                            ' blocks, which closes the streams without reading a response.
                            If GoFlg = False Then
                                Return False
                            End If

                        End If

                    End While

                    If fstream Is Nothing = False Then
                        fstream.Close()
                    End If
                End Using

                ftpStream.Close()

                response = CType(reqFTP.GetResponse, Net.FtpWebResponse)
                Application.DoEvents()

                Return True
            End Using

        Catch ex As UriFormatException

            MsgBox(ex.ToString & vbCrLf & "4")
            Return False

        Catch ex As System.IO.IOException

            Thread.Sleep(2000)
            Return False
        Catch ex As WebException

            Thread.Sleep(3000)
            Return False


        Finally

            If response Is Nothing = False Then
                response.Close()
                response = Nothing

            End If

        End Try


    End Function

    ''' <summary>
    ''' Checks the remote name by sending a ListDirectory request for strURL/NewFolder. Returns True
    ''' when a response comes back and False on a URI, I/O or web error; KeepAlive False closes the
    ''' control connection after the request.
    ''' </summary>
    Public Function cutFTP(ByRef strURL As String, ByRef StrID As String, ByRef StrPass As String, ByVal NewFolder As String) As Boolean

        Dim ftpStream As System.IO.Stream = Nothing
        Dim fstream As System.IO.FileStream = Nothing

        Dim response As FtpWebResponse = Nothing
        Dim FtpFolder As String

        FtpFolder = strURL + "/" + NewFolder

        Dim reqFTP As FtpWebRequest = Nothing

        Try

            reqFTP = Nothing

            reqFTP = CType(FtpWebRequest.Create(FtpFolder), FtpWebRequest)

            reqFTP.Credentials = New NetworkCredential(StrID, StrPass)
            reqFTP.Method = WebRequestMethods.Ftp.ListDirectory
            reqFTP.UsePassive = True
            reqFTP.Proxy = Nothing
            reqFTP.KeepAlive = False

            response = CType(reqFTP.GetResponse, Net.FtpWebResponse)

            Application.DoEvents()

            Return True

        Catch ex As UriFormatException

            Return False

        Catch ex As System.IO.IOException

            Return False

        Catch ex As WebException


            Return False

        Finally

            If response Is Nothing = False Then response.Close()
            If fstream Is Nothing = False Then fstream.Close()
            If ftpStream Is Nothing = False Then ftpStream.Close()

        End Try

    End Function


    ''' <summary>
    ''' Needs two confirmations. Clearing GoFlg is what stops the Shown work, which sees it the next
    ''' time it polls after DoEvents; the order folder is then removed with TempFldDispose, and the
    ''' application is ended through OWARI.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim res As DialogResult _
                    = MessageBox.Show("注文作業を中止しますか？", "確認", MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Exclamation)

        If res = DialogResult.No Then
            Exit Sub
        End If

        res = MessageBox.Show("注文作業を中止しますか？" & vbCrLf & _
                                            "【はい】を押すと全ての作業は中止されます", "再確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        If res = DialogResult.No Then
            Exit Sub
        End If

        GoFlg = False
        TempFldDispose(RootPath)
        Me.Close()
        'アプリケーションの終了
        Me.Finalize()

        OWARI("", 0)


    End Sub

    Private Sub ProgressBar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressBar3.Click

    End Sub
End Class
