''' <summary>
''' The member login, opened by p_100's 会員ログイン with ShowDialog.
''' </summary>
Public Class s_0011_Login

    ''' <summary>
    ''' Posts the member id and password as start's own login does (user, pass, shop 17,
    ''' acces_no). When line 1 of the reply names a member (userno above 0), fills cutmaer and
    ''' closes; a wrong password or no server shows a message and leaves cutmaer as it was.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim data_url As New Hashtable
        data_url.Add("user", Trim(TextBox1.Text))
        data_url.Add("pass", Trim(TextBox2.Text))
        data_url.Add("shop", 17)
        data_url.Add("id", acces_no)
        Dim sr As String = post_conect(sub_url, "logon=1", data_url)

        If sr = "err" Then
            MsgBox("サーバーに接続できません")
            Exit Sub
        End If

        ' 1行目が会員情報（key=value を & でつないだもの）
        Dim member As New stc_custmer
        For Each pair As String In New IO.StringReader(sr).ReadLine().Split("&"c)
            Dim i As Integer = pair.IndexOf("="c)
            If i < 0 Then Continue For
            Dim val As String = pair.Substring(i + 1)
            Select Case pair.Substring(0, i)
                Case "userno" : member.cus_id = CInt(val)
                Case "shopname" : member.shop = val
                Case "tanto" : member.tanto = val
                Case "name" : member.name = val
                Case "post" : member.post = val
                Case "ken" : member.pref = val
                Case "city" : member.city = val
                Case "town" : member.town = val
                Case "mantion" : member.mantion = val
                Case "phone" : member.phone = val
                Case "mail" : member.mail = val
                Case "pass" : member.pass = val
                Case "lebel" : member.lebel = CInt(val)
                Case "point" : member.point = CInt(val)
            End Select
        Next

        If member.cus_id > 0 Then
            cutmaer = member
            Me.Close()
        Else
            MsgBox("会員IDまたはパスワードが正しくありません")
        End If
    End Sub

    ''' <summary>
    ''' Goes back to p_100 without logging in.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
