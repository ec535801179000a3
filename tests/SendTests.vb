Imports System.Net
Imports System.Text

''' <summary>
''' The send: s_007_UpLoad packs the order, sends its parts by FTP (else fileup.php), registers it
''' with the stand-in, then s_008_Thanks or s_009_errForm. Each test runs an FTP server as start.sh
''' does, but on a free port, and points ftp_url (shop.txt's ftpdef) at it after the start.
''' </summary>
Public Class SendTests
    Implements IDisposable

    Private ReadOnly ftp As Process
    ''' <summary>
    ''' A port of its own for each test instance, so every test gets its own server.
    ''' </summary>
    Private ReadOnly ftpPort As Integer = FreePort()
    ''' <summary>
    ''' Concurrent, because ErrorDataReceived runs off the test thread.
    ''' </summary>
    Private ReadOnly ftpLog As New Concurrent.ConcurrentQueue(Of String)
    ''' <summary>
    ''' Titles of the boxes that Answering answered, in order.
    ''' </summary>
    Private ReadOnly asked As New List(Of String)

    Private Shared ReadOnly Property Forms As My.MyProject.MyForms
        Get
            Return My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        Dim s As Dictionary(Of String, String) = Ready().Settings()
        Directory.CreateDirectory(Ready().UpDir)
        ftp = Process.Start(New ProcessStartInfo("/usr/bin/python3", String.Format("-m pyftpdlib -i 127.0.0.1 -p {0} -d ""{1}"" -u {2} -P {3} -w",
                            ftpPort, Ready().StateDir, s("ftpuser"), s("ftppass"))) With {.UseShellExecute = False, .RedirectStandardError = True})
        AddHandler ftp.ErrorDataReceived, Sub(o, e) ftpLog.Enqueue(e.Data)
        ftp.BeginErrorReadLine()
        ' Waits until the server reports on stderr that it is starting, or until the process
        ' exits.
        While Not ftp.HasExited AndAlso Not ftpLog.Any(Function(l) l IsNot Nothing AndAlso l.Contains("starting FTP server"))
            Threading.Thread.Sleep(100)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' WaitForExit makes sure the server is gone before the next test starts its own.
        ftp.Kill()
        ftp.WaitForExit()
    End Sub

    Private Shared Function FreePort() As Integer
        ' Port 0 lets the OS choose a port. The listener is stopped at once, so nothing listens
        ' there until another process binds it.
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>The stand-in's unpacked order (or its file).</summary>
    Private Shared Function Order(Optional ByVal f As String = "") As String
        ' An empty f gives the order folder itself.
        Return Path.Combine(Ready().StateDir, "orders", MJ_pram.FldName, f)
    End Function

    ''' <summary>
    ''' The state s_0061_ReCheck leaves for s_007_UpLoad: photos a, b (upright), c loaded by p_052
    ''' as p_051 hands them over; on the order screen a 1 L with date, b 2 2L, c 1 L with Y+10; the
    ''' delivery from p_100, the label and receipt images, FldName as s_0061 makes it.
    ''' </summary>
    Private Sub Package(ByVal mail As String, Optional ByVal ftpDir As String = "up")
        StartProgram()
        MJ_pram.ftp_url = "ftp://127.0.0.1:" & ftpPort & "/" & ftpDir
        MJ_pram.Sel_Img = Nothing
        MJ_pram.Dragfilelist.Clear()
        For Each n As String In {"a", "b", "c"}
            MJ_pram.Dragfilelist.Add(Path.Combine(My.Settings.system_fld, n & ".jpg"))
            ' b is 800x1200 and upright, while a and c are 1200x800.
            Using b As New Bitmap(If(n = "b", 800, 1200), If(n = "b", 1200, 800)), g As Graphics = Graphics.FromImage(b)
                g.Clear(Color.SeaGreen)
                b.Save(MJ_pram.Dragfilelist(MJ_pram.Dragfilelist.Count - 1), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        MJ_pram.auto_size = {New MJ_pram.stc_auto_ord_size With {.size_listINDEX = 0, .size_Name = "L", .size_Hiritsu = MJ_pram.size_list(0).Hiritsu}}
        MJ_pram.Chice_NowPage = -1
        MJ_IF.Ord_frm = 10
        Call New p_052().Show()
        ' The order screen closes right after p_052 opens it, and Sel_Img stays filled.
        MJ_IF.FrmClose()
        ' L gets a and c, one each, which makes Ord_Cnt 2. 2L, index 1 of Fil_Order, gets two
        ' prints of b, which also makes 2.
        MJ_pram.Sel_Img(0).Fil_Order(0).order_count = 1
        MJ_pram.Sel_Img(0).Fil_Order(0).dpof_date = True
        MJ_pram.Sel_Img(0).Fil_Date = "2026.12.01" ' p_052 が Exif の日付から取るもの
        MJ_pram.Sel_Img(1).Fil_Order(1).order_count = 2
        MJ_pram.Sel_Img(2).Fil_Order(0).order_count = 1
        MJ_pram.Sel_Img(2).Y = 10
        MJ_pram.size_list(0).Ord_Cnt = 2
        MJ_pram.size_list(1).Ord_Cnt = 2
        MJ_pram.Exif_Print = 2
        MJ_pram.Kakunin = New MJ_pram.STC_Kakunin With {.Name = "見本 花子", .Mail = mail, .PostNo = "1000005", .Pref = "東京都",
            .City = "千代田区", .Town = "丸の内1", .Tel = "0312345678", .Adress = "", .Comment = "", .kessai = "代金引換", .Price_soryo_Name = "宅配便",
            .Price_Total = 1000, .total_print_cnt = 4, .Order_ADR_PCT = New Bitmap(692, 480), .Order_Res_PCT = New Bitmap(692, 480)}
        ' FldName is "0017_", then the timestamp from dt, then the mail address, then "_00000".
        MJ_pram.FldName = "0017_" & Format(MJ_pram.dt, "yy-MMdd-HHmmss") & "_" & mail & "_00000"
    End Sub

    ''' <summary>Answers every message box that opens while act runs with Yes (or OK), noting its title.</summary>
    Private Sub Answering(ByVal act As Action)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       ' Each modal form still at DialogResult None is noted once
                                       ' and given Yes, which ends its ShowDialog; on the next
                                       ' tick it no longer matches.
                                       If f.Modal AndAlso f.DialogResult = DialogResult.None Then asked.Add(f.Text) : f.DialogResult = DialogResult.Yes
                                   Next
                               End Sub
            t.Start()
            act()
        End Using
    End Sub

    <Fact>
    Public Sub Order_goes_by_FTP_is_unpacked_and_thanks_end_the_program()
        Package("ftp@example.com")
        Forms.s_007_UpLoad.Show()
        ' The first part, FldName plus "0001.cri", must appear in a STOR line of the server log.
        Assert.Contains(ftpLog, Function(l) l IsNot Nothing AndAlso l.Contains("STOR") AndAlso l.Contains(MJ_pram.FldName & "0001.cri"))
        ' In each size folder, photos are numbered from 001 in front of their original names, and
        ' each folder has its own AUTPRINT.MRK.
        For Each f As String In {"L/DCIM/001_a.jpg", "L/DCIM/002_c.jpg", "L/MISC/AUTPRINT.MRK", "2L/DCIM/001_b.jpg",
                                 "2L/MISC/AUTPRINT.MRK", "Adress/DCIM/Adress.jpg", "Adress/MISC/AUTPRINT.MRK", "注文書.txt"}
            Assert.True(File.Exists(Order(f)), f)
        Next
        Assert.Equal("ご注文番号" & MJ_pram.FldName, Forms.s_008_Thanks.Label3.Text)
        Forms.s_008_Thanks.Button1.PerformClick()
        Assert.Null(MJ_pram.Sel_Img)
    End Sub

    <Fact>
    Public Sub Package_MRK_and_summary_hold_counts_date_colour_and_back_print()
        Package("mrk@example.com")
        MJ_pram.Kakunin.reseept = True
        Forms.s_007_UpLoad.Show()
        ' The MRK and summary files are read as Shift_JIS.
        Dim sj As Encoding = Encoding.GetEncoding("shift_jis")
        Dim mrk As String = File.ReadAllText(Order("L/MISC/AUTPRINT.MRK"), sj)
        Assert.Contains("PRT PCH = L" & vbCrLf, mrk)
        Assert.Contains("PRT PID = 001" & vbCrLf & "PRT TYP = STD" & vbCrLf & "PRT QTY = 001" & vbCrLf & "IMG FMT = EXIF2 -J" & vbCrLf &
                        "<IMG SRC = ""../DCIM/001_a.jpg"">" & vbCrLf & "CFG DSC = ""2026.12.01"" -ATR DTM" & vbCrLf, mrk)
        ' c's Y of 10 appears with the other values at 0.
        Assert.Contains("PRT CVP2 = 1 -STR ""Y10 M0 C0 D0 A:OFF""", mrk)
        Assert.Contains("PRT QTY = 002", File.ReadAllText(Order("2L/MISC/AUTPRINT.MRK"), sj))
        Assert.Contains("PRT QTY = 001", File.ReadAllText(Order("Adress/MISC/AUTPRINT.MRK"), sj))
        Dim summary As String = File.ReadAllText(Order("注文書.txt"), sj)
        Assert.Contains("御注文番号：" & MJ_pram.FldName, summary)
        ' The L header counts 2, and a's line carries its date.
        Assert.Contains("===== L サイズ　　2 枚 =====" & vbCrLf & "/001_a.jpg　日付(2026.12.01)付　1　枚 Y:0", summary)
        Assert.Contains("/002_c.jpg　1　枚 Y:10 M:0 C:0 D:0 A:OFF", summary)
        Assert.Contains("裏面印字：補正値プリント", summary)
        Forms.s_008_Thanks.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub Parts_go_by_fileup_php_when_FTP_is_unreachable()
        Package("http@example.com")
        ' A fresh free port has no listener, so FTP fails and the part must land in UpDir through
        ' fileup.php.
        MJ_pram.ftp_url = "ftp://127.0.0.1:" & FreePort() & "/up"
        Forms.s_007_UpLoad.Show()
        Assert.True(File.Exists(Path.Combine(Ready().UpDir, MJ_pram.FldName & "0001.cri")))
        Assert.True(File.Exists(Order("2L/DCIM/001_b.jpg")))
        Assert.True(Forms.s_008_Thanks.Visible)
        Forms.s_008_Thanks.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub Registration_NG_shows_s_009_and_its_retry_registers_once_the_part_is_back()
        ' held lies outside UpDir. Parts sent to the "held" FTP folder therefore cannot be
        ' registered.
        Dim held As String = Directory.CreateDirectory(Path.Combine(Ready().StateDir, "held")).FullName
        ' 部品がアップロード先の外に届くので登録は NG
        Package("ng@example.com", "held")
        Forms.s_007_UpLoad.Show()
        Dim err As s_009_errForm = Forms.s_009_errForm
        Assert.Contains("メールの発信に失敗しました", err.Label2.Text)
        Assert.EndsWith("インターネットの通信状況を調べています NG", err.Label8.Text)
        Assert.NotEqual("", err.Label9.Text)
        ' The parts are moved into UpDir before Button1 retries the registration.
        For Each f As String In Directory.GetFiles(held)
            File.Move(f, Path.Combine(Ready().UpDir, Path.GetFileName(f)))
        Next
        Answering(Sub() err.Button1.PerformClick())
        ' Exactly one box must come up on the retry.
        Assert.Single(asked)
        Assert.True(Forms.s_008_Thanks.Visible)
        Assert.True(File.Exists(Order("注文書.txt")))
        Forms.s_008_Thanks.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub Cancel_during_the_send_asks_twice_and_ends()
        Package("stop@example.com")
        Dim up As s_007_UpLoad = Forms.s_007_UpLoad
        Using t As New Timer With {.Interval = 10}
            AddHandler t.Tick, Sub()
                                   ' Acts only once Label1 shows the sending text, then clicks
                                   ' Button1 a single time.
                                   If up.Label1.Text <> "データを送信しています" Then Exit Sub
                                   t.Stop()
                                   up.Button1.PerformClick()
                               End Sub
            t.Start()
            ' Show runs inside Answering, so both boxes raised by the cancel are answered Yes.
            Answering(Sub() up.Show())
        End Using
        Assert.Equal({"確認", "再確認"}, asked)
        Assert.True(up.IsDisposed)
        Assert.Null(MJ_pram.Sel_Img)
        ' No unpacked order folder may remain.
        Assert.False(Directory.Exists(Order()))
    End Sub

    <Fact>
    Public Sub GrandFlD_cuts_parts_at_the_size_and_they_join_to_the_records()
        Dim root As String = Path.Combine(Ready().StateDir, "cut")
        ' 1,500,000 bytes from seed 7, so every run sees the same content.
        Dim big(1499999) As Byte
        Call New Random(7).NextBytes(big)
        Directory.CreateDirectory(Path.Combine(root, "L"))
        File.WriteAllBytes(Path.Combine(root, "L", "a.jpg"), big)
        File.WriteAllText(Path.Combine(root, "注文書.txt"), "x")
        Dim total As Long
        ' With 1 as the part size, the first part is at most 1,000,000 bytes, and two parts are
        ' expected.
        Assert.Equal(2, MJ_Public.GrandFlD(root, root, 1, total))
        Dim first() As Byte = File.ReadAllBytes(root & "0001.cri")
        Assert.InRange(first.Length, 1000000 - 1025, 1000000)
        Dim joined() As Byte = first.Concat(File.ReadAllBytes(root & "0002.cri")).ToArray()
        ' The joined stream starts with the byte 1, and total counts everything after it.
        Assert.Equal(1, joined(0))
        Assert.Equal(total + 1, joined.Length)
        ' [Int32 長さ][UTF-8 パス][Int64 サイズ][中身] の並び
        Dim files As New Dictionary(Of String, Byte())
        Dim pos As Integer = 1
        While pos < joined.Length
            Dim n As Integer = BitConverter.ToInt32(joined, pos)
            ' A record takes 12 + n + size bytes. For example, a 10-byte path with 1,500,000 bytes
            ' of content spans 1,500,022 bytes.
            Dim size As Integer = CInt(BitConverter.ToInt64(joined, pos + 4 + n))
            files(Encoding.UTF8.GetString(joined, pos + 4, n)) = joined.Skip(pos + 12 + n).Take(size).ToArray()
            pos += 12 + n + size
        End While
        ' Keys are paths relative to root's parent, so they begin with "cut".
        Assert.Equal(big, files(Path.Combine("cut", "L", "a.jpg")))
        Assert.Equal("x", Encoding.UTF8.GetString(files(Path.Combine("cut", "注文書.txt"))))
    End Sub
End Class
