' Runs a connectivity diagnostic after an order upload has only partly succeeded. Load first
' repeats the server request; if the server answers OK, the form closes and the thanks form opens.
' Otherwise Load shows a message chosen by prm_Data_soshin. Shown, and each press of Button1, then
' run tuusincheck, which pings the local host, this machine's own address and the order site while
' Timer1 cycles through the Label3–Label7 indicators. The same server request decides the result,
' and Button2 ends the application.
Imports System.Threading
Imports System.Net
Imports System.Text.RegularExpressions


Public Class s_009_errForm

    ''' <summary>
    ''' Holds Label3 to Label7. Timer1_Tick shows one of them at a time, and tuusincheck hides them
    ''' all when its pings finish.
    ''' </summary>
    Private geninLbel() As Label
    ''' <summary>
    ''' Index of the indicator label shown on the next tick. It is reset to 0 before each diagnostic
    ''' run and wrapped back to 0 by the tick handler.
    ''' </summary>
    Private Int_tim As Integer

    Private Sub s_009_errForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Html As String = ""
        ' Success means the response, with CR and LF removed, equals exactly "OK". For example
        ' "OK\r\n" counts as success, but "ok" or "OK " does not.
        If Web_conect("http://order-service.example/onlin/user/user_start.php?mode=gazoupin", MJ_pram.Err_ht, Html) Then
            Dim Modorichi As String = Html.Replace(vbCr, "").Replace(vbLf, "")
            If Modorichi = "OK" Then

                'DBINSERTが成功している場合にはCloseしてしまう
                prm_Data_soshin = 0
                Me.Close()
                Me.Finalize()
                s_008_Thanks.Show()
                Return
            End If
        End If


        Dim boti As String = ""



        ' Code 2 means the database connection failed, 4 means mail sending failed, and 3 means
        ' both failed. Any other value leaves Label2 empty.
        Select Case prm_Data_soshin

            Case 2
                boti = "データ送信には成功しましが、" & vbCrLf & "ﾃﾞｰﾀﾍﾞｰｽへの接続に失敗しました"
            Case 4
                boti = "データ送信には成功しましが、" & vbCrLf & "メールの発信に失敗しました"
            Case 3
                boti = "データ送信には成功しましが、" & vbCrLf & "ﾃﾞｰﾀﾍﾞｰｽの登録とメールの発信に失敗しました"
        End Select
        Label2.Text = boti
        ' This array must be filled before Shown starts Timer1, because both Timer1_Tick and
        ' tuusincheck index it.
        geninLbel = New Label() {Label3, Label4, Label5, Label6, Label7}

        ' The buttons stay disabled until the check in Shown finishes, so the user cannot retry or
        ' quit while it runs.
        Button1.Enabled = False
        Button2.Enabled = False
       
    End Sub

    Private Sub s_009_errForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Int_tim = 0
        Timer1.Start()
        ' The check runs on the UI thread and blocks it with Thread.Sleep. The screen refreshes
        ' only at its Application.DoEvents calls.
        Dim Zentsuu As Boolean = tuusincheck()
        If Zentsuu = True Then
            MsgBox("原因解析中に通信が回復しました")
            Me.Close()
            Me.Finalize()
            s_008_Thanks.Show()
            Exit Sub
        End If

        Button1.Enabled = True
        Button2.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Button1.Enabled = False
        Button2.Enabled = False
        Int_tim = 0
        Timer1.Start()
        Dim Zentsuu As Boolean = tuusincheck()
        If Zentsuu = True Then
            MsgBox("通信が回復し正常に登録が完了しました。ご心配をおかけしました。")
            Me.Close()
            Me.Finalize()
            s_008_Thanks.Show()
            Exit Sub
        End If

        ' Answering Yes does nothing more; tuusincheck has already re-enabled the buttons, so the
        ' user can press Button1 again. Answering No shows the order number FldName in red as a
        ' fallback.
        Dim result As DialogResult = MessageBox.Show("通信ができません。もう一度確認する場合は、再送信ボタンを押してください", "もう一度確認しますか", MessageBoxButtons.YesNo)
        If result = DialogResult.No Then

            Label9.ForeColor = Color.Red
            Label9.Text = "ご注文番号は　" & FldName & " です。" & vbCrLf & _
            "お店にご注文番号をお知らせいただくことで、プリントができる場合があります"
        Else

        End If
        Application.DoEvents()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Me.Close()
        Me.Finalize()
        Call OWARI()
        start.Close()


    End Sub
    ''' <summary>
    ''' Three stages each write progress text to Label8. The result depends only on the final server
    ''' reply, and the ping outcomes only choose the advice placed in Label9.
    ''' </summary>
    Private Function tuusincheck() As Boolean
        Label9.Text = ""
        Label9.ForeColor = Color.Blue


        Dim nyuuryoku As String = "PC本体の通信状況を調べています"
        Label8.Text = nyuuryoku
        Application.DoEvents()
        'PCの確認
        Dim pctuusin As Boolean = True
        Dim i As Integer
        ' Each target gets two tries. A failed first try waits 1 second. If the second try also
        ' fails, the stage is marked NG. For example, fail then success appends " OK" after about
        ' 1 second.
        For i = 0 To 1
            Dim nanka As Boolean = pinging("localhost")
            If nanka Then
                nyuuryoku = nyuuryoku & " OK"
                Label8.Text = nyuuryoku
                Exit For
            Else
                If i = 1 Then
                    pctuusin = False
                    nyuuryoku = nyuuryoku & " NG"
                    Label8.Text = nyuuryoku
                Else
                    Thread.Sleep(1000)
                End If
            End If
        Next

        'ルータの確認
        Dim routerCHK As Boolean = True
        nyuuryoku = nyuuryoku & vbCrLf & "ルータの通信状況を調べています"
        Label8.Text = nyuuryoku


        Thread.Sleep(1000)
        ' stHostIPAdress keeps its value from one address entry to the next, and an IPv6 entry
        ' overwrites it. The check at 151 is an unanchored IPv4 pattern. Pings run for every entry
        ' where it matches, so one address can be pinged, and marked OK or NG, more than once.
        Dim stHostName As String = Dns.GetHostName
        Dim stHostIPAdress As String = ""
        Dim iphostentry As IPHostEntry = System.Net.Dns.GetHostEntry(stHostName)
        Dim ipadress As IPAddress() = iphostentry.AddressList
        For nn As Integer = 0 To ipadress.Length - 1
            If ipadress(nn).AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                'IPv4 アドレス
                stHostIPAdress = ipadress(nn).ToString()
            End If

            If ipadress(nn).AddressFamily = System.Net.Sockets.AddressFamily.InterNetworkV6 Then
                'IPv6 アドレス
                System.Console.WriteLine(ipadress(nn).IsIPv6LinkLocal)
                stHostIPAdress = ipadress(nn).ToString()
            End If
            If Regex.IsMatch(stHostIPAdress, "(25[0-5]|(2[0-4]|1[0-9]|[1-9])?[0-9]\.){3}(25[0-5]|(2[0-4]|1[0-9]|[1-9])?[0-9])") Then
                Dim ii As Integer
                For ii = 0 To 1
                    Dim nanka As Boolean = pinging(stHostIPAdress)
                    If nanka Then
                        nyuuryoku = nyuuryoku & " OK"
                        Label8.Text = nyuuryoku
                        Exit For
                    Else
                        If ii = 1 Then
                            routerCHK = False
                            nyuuryoku = nyuuryoku & " NG"
                            Label8.Text = nyuuryoku
                        Else
                            Thread.Sleep(1000)
                        End If
                    End If
                Next

            End If

        Next
        'インターネットの生存確認
        nyuuryoku = nyuuryoku & vbCrLf & "インターネットの通信状況を調べています"
        Label8.Text = nyuuryoku
        Dim internetCHK As Boolean = True
        Thread.Sleep(1000)

        Dim j As Integer
        For j = 0 To 1
            Dim nanka As Boolean = pinging("order-site.example")
            If nanka Then
                nyuuryoku = nyuuryoku & " OK"
                Label8.Text = nyuuryoku
                Exit For
            Else
                If j = 1 Then
                    nyuuryoku = nyuuryoku & " NG"
                    Label8.Text = nyuuryoku
                    internetCHK = False
                Else
                    Thread.Sleep(1000)
                End If
            End If
        Next
        Timer1.Stop()
        ' The indicator labels are hidden here because the timer has stopped and would otherwise
        ' leave the last one showing.
        For sten As Integer = 0 To geninLbel.Length - 1
            geninLbel(sten).Visible = False
        Next
        Application.DoEvents()


        Dim out As String = ""
        Dim webck As Boolean = Web_conect("http://order-service.example/onlin/user/user_start.php?mode=gazoupin", MJ_pram.Err_ht, out)

        If webck = True Then
            Dim Modorichi As String = out.Replace(vbCr, "").Replace(vbLf, "")
            If Modorichi = "OK" Then
                Return True
            End If


        End If

        ' The router advice is assigned after the internet advice, so when both checks fail, the
        ' firewall text is the one that remains.
        If internetCHK = False Then
            Label9.Text = "現在、インターネットの通信が遮断されています。" & vbCrLf & vbCrLf & _
                     "インターネットの画面を開くことで、回復することがありますので、このままの状態で一度インターネット画面を開いてみてください。" & vbCrLf & vbCrLf & _
                     "インターネットの確認ができたならば再通信ボタンを押してください"
        End If

        If routerCHK = False Then
            Label9.Text = "現在、通信のファイアーウォールが有効になっています。" & vbCrLf & vbCrLf & _
                    "セキュリティソフトを一時的に停止することで通信が回復することがあります。" & vbCrLf & vbCrLf & _
                    "セキュリティソフトを停止した後、再通信ボタンを押してください"
        End If

        Button1.Enabled = True
        Button2.Enabled = True
        Return False


    End Function
    ''' <summary>
    ''' Shows only the label at index Int_tim, then advances the index. With five labels, the
    ''' sequence runs 0,1,2,3,4,0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer
        For i = 0 To geninLbel.Length - 1
            If Int_tim = i Then
                geninLbel(i).Visible = True
            Else
                geninLbel(i).Visible = False
            End If
        Next
        Int_tim = Int_tim + 1
        If Int_tim >= geninLbel.Length Then
            Int_tim = 0
        End If
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Returns False when Send throws a PingException or a SocketException, and True only when the
    ''' reply status is Success. The Using block disposes of the Ping on every return path.
    ''' </summary>
    Private Function pinging(ByVal add As String) As Boolean
        Using p As New System.Net.NetworkInformation.Ping

        'ローカルでの対象名（www.~）
        Dim s As String = add
        Dim ret As System.Net.NetworkInformation.PingReply
        Try
            ret = p.Send(s)
        Catch ex As System.Net.NetworkInformation.PingException
            Return False
        Catch ex As System.Net.Sockets.SocketException ' Mono: 名前が引けない時
            Return False
        End Try

        'pingの返答がある場合
        If (ret.Status = System.Net.NetworkInformation.IPStatus.Success) Then
            Return True
        Else
            Return False
        End If
        End Using

    End Function

End Class
