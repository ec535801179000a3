Imports System
Imports System.IO
Imports System.Text
Imports System.Net
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports System.Math
Imports PrintOrderPro.MJ_pram
Imports PrintOrderPro.MJ_ImgFilter

Module MJ_Public
    ''' <summary>
    ''' Set once a chunk has received the leading 0x01 byte, so that only the first chunk of a
    ''' GrandFlD run starts with it. GrandFlD clears it when it begins.
    ''' </summary>
    Private Temp_Strat_FLG As Boolean
    ''' <summary>
    ''' In-memory buffer for the chunk being built. ByteWrite fills it and writes it out as a
    ''' numbered .cri file once the size limit would be passed, and GrandFlD writes out whatever is
    ''' left at the end.
    ''' </summary>
    Private TempBytes As System.IO.MemoryStream = Nothing
    ''' <summary>
    ''' Packs every file under RootPath, subfolders included, into one byte stream split across
    ''' files named destName &amp; "0001.cri", "0002.cri" and so on. Each file becomes a record: a
    ''' 4-byte length of its UTF-8 relative path, the path bytes, an 8-byte file length, then the
    ''' content. Returns the number of the last chunk file. If no file is found, nothing is written
    ''' and 1 is returned.
    ''' </summary>
    Public Function GrandFlD(ByVal RootPath As String, ByVal destName As String, Optional ByVal MaxMb As Integer = 5, Optional ByRef TotalSize As Long = 0) As Integer
        Temp_Strat_FLG = False
        Dim CopyFilePath As Long = 0
        Dim Cnt As Integer = 1
        ' Paths are stored relative to the parent of RootPath, so they keep the root folder's own
        ' name. For RootPath "C:\a\photos", "C:\a\photos\x.jpg" becomes "photos\x.jpg".
        Dim RootTemp As String = Directory.GetParent(RootPath).ToString
        RootTemp = RootTemp & "\"
        For Each i As String In My.Computer.FileSystem.GetFiles(RootPath, _
                   Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories)
            Dim SS As Integer = i.Length - RootTemp.Length
            Dim SB As String = i.Substring(i.Length - SS, SS)
            Dim B1 As Byte() = System.Text.Encoding.UTF8.GetBytes(SB)
            ' BitConverter uses the machine's byte order; the 0x01 byte at the start of the first
            ' chunk is only written on little-endian machines.
            Dim bb As Byte() = BitConverter.GetBytes(B1.Length)
            ByteWrite(MaxMb, bb, bb.Length, destName, Cnt, TotalSize)
            ByteWrite(MaxMb, B1, B1.Length, destName, Cnt, TotalSize)
            Using fs As New System.IO.FileStream(i, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Dim FLSIZE As Int64 = fs.Length
                Dim FLB As Byte() = BitConverter.GetBytes(FLSIZE)
                ByteWrite(MaxMb, FLB, FLB.Length, destName, Cnt, TotalSize)
                Dim sz As Integer = 1024
                Dim bytes(sz) As Byte
                Dim bytesRead As Integer
                Dim NBuff(sz) As Byte
                While True
                    Try
                        ' Reads in 1024-byte steps.
                        bytesRead = fs.Read(bytes, 0, sz)
                    Catch
                        ' When a read throws, the position is moved past the block that failed
                        ' (1024 bytes, or fewer at the end of the file) and that many bytes of the
                        ' zero-filled NBuff are written instead. This keeps the content exactly as
                        ' long as the file length already written.
                        If fs.Length - fs.Position < sz Then
                            bytesRead = fs.Length - fs.Position
                        Else
                            bytesRead = sz
                        End If
                        fs.Seek(bytesRead, IO.SeekOrigin.Current)
                        ByteWrite(MaxMb, NBuff, bytesRead, destName, Cnt, TotalSize)
                        Continue While
                    End Try
                    '読み込めなかったら終了
                    If bytesRead = 0 Then
                        Exit While
                    End If
                    ByteWrite(MaxMb, bytes, bytesRead, destName, Cnt, TotalSize)
                End While
            End Using
        Next
        ' Writes the last, partly filled chunk under the current Cnt and resets the shared state,
        ' so the next call starts a new stream.
        If Not TempBytes Is Nothing Then
            destName = destName & Format(Cnt, "0000") & ".cri"
            Using fs3 As New System.IO.FileStream(destName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Dim fwB As Byte() = TempBytes.ToArray
                fs3.Write(fwB, 0, fwB.Length)
                TempBytes.Close()
                TempBytes.Dispose()
                TempBytes = Nothing
                Temp_Strat_FLG = False

            End Using
        End If
        Return Cnt
    End Function
    ''' <summary>
    ''' Adds WriteSize bytes of WriteBuff to the current chunk. Returns True when the chunk was
    ''' first written out and a new one started. TotalSize counts all bytes passed in, the 0x01 byte
    ''' excluded, and drives the progress label.
    ''' </summary>
    Private Function ByteWrite(ByVal MaxMb As Integer, ByVal WriteBuff As Byte(), ByVal WriteSize As Integer, ByVal destName As String, ByRef Cnt As Integer, ByRef TotalSize As Long) As Boolean
        If Temp_Strat_FLG = False AndAlso TempBytes Is Nothing Then
            TempBytes = New System.IO.MemoryStream
            If System.BitConverter.IsLittleEndian Then
                TempBytes.WriteByte(&H1)
                Temp_Strat_FLG = True
            End If
        End If
        ' The limit uses decimal megabytes: MaxMb 5 gives 5,000,000 bytes.
        Dim MaxMM As Integer = MaxMb * 1000 * 1000
        TotalSize = TotalSize + WriteSize
        Dim bX As String = Format(CInt(TotalSize / 1000), "#,#")

        s_007_UpLoad.Label1.Text = "暗号化処理中　" & bX & "Kb 完了"
        ' Lets the form repaint the label and stay responsive during long runs.
        My.Application.DoEvents()
        ' If the data would push the chunk past the limit, the chunk is written first and the data
        ' goes into the next one. A record can therefore span two chunk files. destName is ByVal,
        ' so adding the suffix here does not change the caller's base name.
        If TempBytes.Length + WriteSize > MaxMM Then
            destName = destName & Format(Cnt, "0000") & ".cri"
            Using fs3 As New System.IO.FileStream(destName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                Dim fwB As Byte() = TempBytes.ToArray
                fs3.Write(fwB, 0, fwB.Length)
                TempBytes.Close()
                TempBytes.Dispose()
                TempBytes = Nothing
            End Using
            Cnt = Cnt + 1
            TempBytes = New System.IO.MemoryStream
            ' Temp_Strat_FLG is normally already set by this point, so later chunks start with
            ' data only.
            If Temp_Strat_FLG = False AndAlso System.BitConverter.IsLittleEndian Then
                TempBytes.WriteByte(&H1)
                Temp_Strat_FLG = True
            End If
            TempBytes.Write(WriteBuff, 0, WriteSize)
            Return True
        End If
        TempBytes.Write(WriteBuff, 0, WriteSize)
        Return False
    End Function
    ''' <summary>
    ''' Applies a manual colour correction by negating R, G, B and K before passing them to
    ''' MJ_ManuChenge. With autoPrint, the automatic RGB spread runs first and K is raised by 1.7
    ''' before negation: K 0 becomes -1.7.
    ''' </summary>
    Public Function MJ_Color_chenge(ByRef IMG As Image, ByVal R As Integer, ByVal G As Integer, ByVal B As Integer, ByVal K As Single, _
                  Optional ByVal autoPrint As Boolean = False, Optional ByVal autoUnder As Single = 1.5F, Optional ByVal autoOver As Single = 99.5F) As Boolean
        If autoPrint = True Then
            MJ_ImgFilter.Mj_FullAuto_spreadRGB(IMG, autoUnder, 50, autoOver, 0, 0, Nothing)
            K = K + 1.7
        End If
        R = R * -1
        G = G * -1
        B = B * -1
        K = K * -1

        MJ_ImgFilter.MJ_ManuChenge(IMG, R, G, B, K, 0, 0, True)

    End Function
    ''------実行終了------------
    Public Function OWARI(Optional ByVal FLD As String = "", Optional ByVal count As Int32 = 0) As Boolean
        If Not Sel_Img Is Nothing Then

            For i As Integer = 0 To Sel_Img.Length - 1
                Sel_Img(i).Fil_Path = ""
                Sel_Img(i).Fil_Name = ""
                Sel_Img(i).Fil_Date = ""
                Sel_Img(i).Temp_Fil = ""
                Sel_Img(i).Exif_Thumb = ""
                Sel_Img(i).HiQ_Thumb = ""
                Sel_Img(i).H = Nothing
                Sel_Img(i).W = Nothing
                Sel_Img(i).Hiritsu = Nothing
                Sel_Img(i).Y = Nothing
                Sel_Img(i).M = Nothing
                Sel_Img(i).C = Nothing
                Sel_Img(i).K = Nothing
                Sel_Img(i).CT = Nothing
                Sel_Img(i).SH = Nothing
            Next

        End If
        If Not Sel_Img_variety Is Nothing Then
            ReDim Sel_Img_variety(0)
        End If
        Sel_Img = Nothing
        Sel_Img_variety = Nothing
        auto_size = Nothing
        size_list = Nothing
        soryo = Nothing
        siharai = Nothing
        Multi_size = Nothing
        school_print_mihon = Nothing
        prm_Multi_print_ON_PFF = False
        prm_school_On_Off = False
        TempFldDispose(My.Settings.soft_fld)

    End Function
    ''' <summary>
    ''' Clears read-only flags through the whole tree first, so read-only entries don't block the
    ''' recursive delete. A folder that doesn't exist is left alone.
    ''' </summary>
    Public Function TempFldDispose(ByVal StrFldVal As String) As Boolean
        If Not My.Computer.FileSystem.DirectoryExists(StrFldVal) Then
            Exit Function
        End If
        Dim Fol As New System.IO.DirectoryInfo(StrFldVal)
        MJ_Public.RemoveReadonlyAttribute(Fol)
        My.Computer.FileSystem.DeleteDirectory(StrFldVal, FileIO.DeleteDirectoryOption.DeleteAllContents)
    End Function
    ''' <summary>
    ''' Works recursively. Any entry marked read-only gets its attributes set to Normal, which also
    ''' drops its other attributes such as Hidden. Entries that are not read-only are left
    ''' unchanged.
    ''' </summary>
    Public Sub RemoveReadonlyAttribute(ByRef dirInfo As System.IO.DirectoryInfo)
        '読み取り専用属性がある時は、読み取り専用を解除する
        If (dirInfo.Attributes And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly Then
            dirInfo.Attributes = System.IO.FileAttributes.Normal
        End If
        'フォルダ内の全ファイルの読み取り専用属性を解除する
        For Each fi As System.IO.FileInfo In dirInfo.GetFiles()
            If (fi.Attributes And System.IO.FileAttributes.ReadOnly) = System.IO.FileAttributes.ReadOnly Then
                fi.Attributes = System.IO.FileAttributes.Normal
            End If
        Next
        'サブフォルダの読み取り専用属性をすべて解除する
        For Each di As System.IO.DirectoryInfo In dirInfo.GetDirectories()
            RemoveReadonlyAttribute(di)
        Next
    End Sub
    '-------------------------------------
    Public Function ToRoundDown(ByVal dValue As Double, _
                              ByVal iDigits As Int32) As Double

        Dim dCoef As Double = System.Math.Pow(10, iDigits)

        If dValue > 0 Then
            Return System.Math.Floor(dValue * dCoef) / dCoef
        Else
            Return System.Math.Ceiling(dValue * dCoef) / dCoef
        End If
    End Function
    ''-------小数点以下指定位置で、強制的に切り上げ--------
    Public Function ToRoundUp(ByVal dValue As Double, _
                               ByVal iDigits As Int32) As Double

        Dim dCoef As Double = System.Math.Pow(10, iDigits)

        If dValue > 0 Then
            Return System.Math.Ceiling(dValue * dCoef) / dCoef
        Else
            Return System.Math.Floor(dValue * dCoef) / dCoef
        End If
    End Function

    ''-------小数点以下指定位置で、四捨五入--------
    ''---計算上のあまり発生する。小数点誤差は補正しておくように---
    Public Function ToHalfAdjust(ByVal dValue As Double, _
                             ByVal iDigits As Int32) As Double

        Dim dCoef As Double = System.Math.Pow(10, iDigits)

        If dValue > 0 Then
            Return System.Math.Floor((dValue * dCoef) + 0.5) / dCoef
        Else
            Return System.Math.Ceiling((dValue * dCoef) - 0.5) / dCoef
        End If
    End Function

    ''' <summary>
    ''' Posts HT to url with "?mode=" &amp; url_pram added. If that fails, it retries the built-in
    ''' address with url_pram placed directly after "?". If both attempts fail, it returns "err".
    ''' </summary>
    Public Function post_conect(Optional ByVal url As String = "", Optional ByVal url_pram As String = "", Optional ByRef HT As Hashtable = Nothing) As String
        Dim sPostData As String = ""
        Dim geturl As String
        If url = "" Then
            url = "http://order-service.example/onlin/user/user_start.php"
        End If
        geturl = url & "?mode=" & url_pram

        Dim FLG As Boolean = False
        ' Web_conect needs at least one form field, so a placeholder field is posted when the
        ' caller gave none. It is removed afterwards, so the caller's variable is Nothing again.
        If HT Is Nothing Then
            FLG = True
            HT = New Hashtable
            HT.Add("temp", 1)
        End If

        If Web_conect(geturl, HT, sPostData) = False Then
            geturl = "http://order-service.example/onlin/user/user_start.php?" & url_pram
            If Web_conect(geturl, HT, sPostData) = False Then
                sPostData = "err"
            End If
        End If
        If FLG = True Then
            HT.Clear()
            HT = Nothing
        End If
        Return sPostData
    End Function
    ''' <summary>
    ''' POSTs HT as an HTML form over HTTP 1.0 and stores the response body, decoded as UTF-8, in
    ''' ReqReturnData. Any exception gives False and leaves ReqReturnData as it was.
    ''' </summary>
    Public Function Web_conect(ByVal url As String, ByRef HT As Hashtable, ByRef ReqReturnData As String) As Boolean
        Try
            Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding("UTF-8")

            Dim req As System.Net.HttpWebRequest = _
                CType(System.Net.WebRequest.Create(url),  _
                      System.Net.HttpWebRequest)

            req.ProtocolVersion = System.Net.HttpVersion.Version10
            Dim postData As String = ""
            ' Values are URL-encoded as UTF-8 but keys are written as they are. Each pair ends in
            ' "&", and the last one is cut off below.
            For Each r As DictionaryEntry In HT
                postData += r.Key.ToString() & "=" & _
                    System.Web.HttpUtility.UrlEncode( _
                        r.Value.ToString(), enc) & "&"
            Next
            Dim pLength As Integer = postData.Length
            ' With an empty HT, postData is "" and Substring(0, -1) throws, so the call returns
            ' False.
            postData = postData.Substring(0, pLength - 1)
            ' After URL encoding the values are plain ASCII, so ASCII gives the exact byte count
            ' for ContentLength.
            Dim byteData As Byte() = System.Text.Encoding.ASCII.GetBytes(postData)
            req.Method = "POST"
            req.ContentType = "application/x-www-form-urlencoded"
            req.ContentLength = byteData.Length
            Using reqStream As System.IO.Stream = req.GetRequestStream()
                reqStream.Write(byteData, 0, byteData.Length)
            End Using
            Using res As System.Net.HttpWebResponse = _
                CType(req.GetResponse(), System.Net.HttpWebResponse)
                Using resStream As System.IO.Stream = _
                    res.GetResponseStream()
                    Using sr As _
                        New System.IO.StreamReader(resStream, enc)
                        ReqReturnData = sr.ReadToEnd()
                    End Using
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False

        End Try
    End Function
    Public Function FncStrSize(ByRef g As System.Drawing.Graphics, ByRef s As String, _
                      ByRef fnt As System.Drawing.Font) As System.Drawing.Size
        Dim strSize As New System.Drawing.Size()
        ''------テキストサイズを測定----------
        strSize = TextRenderer.MeasureText(g, s, fnt)
        Return strSize

    End Function
    ''' <summary>A field value for a quoted CSV field: Nothing gives "", and each " is doubled.</summary>
    Function CsvEsc(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("""", """""")
    End Function
    ''----正規表現-------
    Function Mach_suji(ByVal str As String) As Boolean
        ' True only for one or more ASCII digits. An empty string gives False, and because .NET's
        ' "$" accepts a final newline, "123" followed by a newline also passes.
        Return Regex.IsMatch(str, "^[0-9]+$")
    End Function
    ''-----正規表現-----
    Function Mach_MailAdress(ByVal str As String) As Boolean
        ' The local part is either a quoted string or dotted atoms with no ".." that start and end
        ' with a letter or digit. The domain is either a bracketed IPv4 literal or dotted labels
        ' ending in a 2 to 17 character top label. Matching ignores case.
        Return Regex.IsMatch(str, "^(?("")(""[^""]+?""@)|(([0-9a-z]((\.(?!\.))|[-!#\$%&'\*\+/=\?\^`\{\}\|~\w])*)(?<=[0-9a-z])@))(?(\[)(\[(\d{1,3}\.){3}\d{1,3}\])|(([0-9a-z][-\w]*[0-9a-z]*\.)+[a-z0-9]{2,17}))$", RegexOptions.IgnoreCase)
    End Function

    Public Function User_Toroku(ByVal str_URL As String, ByVal prm_mode As String, ByVal HT As Hashtable) As Boolean
    End Function
    ''' <summary>
    ''' Accepts only .jpg or .jpeg, in any letter case, and rejects names starting with ".", such as
    ''' hidden or sidecar files.
    ''' </summary>
    Public Function Jpg_filter(ByVal path As String) As Boolean
        Dim CutFilePath As String = System.IO.Path.GetExtension(path)
        '-----そんな変数代入処理--
        If LCase(CutFilePath) <> ".jpg" AndAlso LCase(CutFilePath) <> ".jpeg" Then
            Return False
        End If
        '------隠しファイルフィルター迷惑なファイルを排除しておきたい。
        If My.Computer.FileSystem.GetName(path)(0) = "." Then
            Return False
        End If
        Return True
    End Function
#Region "ピクチャーManuセレクト"
#End Region
    '***************************
#Region "寸法"
    ''' <summary>
    ''' 160 mm gives 160 / 25.4 = about 6.299 inches.
    ''' </summary>
    Public Function ChengeInch(ByVal mm As Integer) As Single '' 160mm=6ichi
        Const inchiCOMV As Double = 25.4 '' 一インチ=25.4ミリ
        Dim inchi As Single '' 160mm=6ichi 内部変換処理
        inchi = mm / inchiCOMV '' 160mm=6ichi
        Return inchi
    End Function
    Public Function ChengePixcel(ByVal inchi As Single, Optional ByVal dpi As Int32 = 250) As Integer '' *250is pixcel
        Dim Pxcel As Integer
        '--pixcel変換--
        Pxcel = inchi * dpi
        Return Pxcel
    End Function
    ''' <summary>
    ''' Converts millimetres to pixels at dpi: 160 mm at 250 dpi gives 1575 px.
    ''' </summary>
    Public Function ChengePxDpi(ByVal mm As Integer, Optional ByVal dpi As Int32 = 250) As Integer
        Dim inchi As Single
        '--------------------
        inchi = ChengeInch(mm)
        Return ChengePixcel(inchi, dpi)
    End Function
#End Region
    ''' <summary>
    ''' Returns True when str has none of the platform's invalid file-name characters and no "@".
    ''' The array is grown by one slot to add "@". An empty string gives True.
    ''' </summary>
    Public Function Str_prohibited_characters_Chenck(ByRef str As String) As Boolean
        Dim Flg As Boolean
        Dim strA() As Char = System.IO.Path.GetInvalidFileNameChars
        Dim Length As Integer = strA.Length
        ReDim Preserve strA(Length)
        strA(Length) = "@"c
        Dim i As Integer = str.IndexOfAny(strA)
        If i >= 0 Then

            Flg = False
            Return Flg
        Else

            Flg = True
            Return Flg
        End If
    End Function

End Module
