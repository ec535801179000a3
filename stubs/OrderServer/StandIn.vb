' Stand-in for the shop's order server (not the real one): an HttpListener that receives the
' client's requests through http_proxy and answers them by host, path and mode.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Collections.Specialized

Partial Public Class StandIn
    Private ReadOnly listener As New HttpListener
    ''' <summary>The stand-in's data files: 17_*.dat and shop.txt.</summary>
    Public ReadOnly DataDir As String
    ''' <summary>What the stand-in keeps: uploaded parts and registered orders.</summary>
    Public ReadOnly StateDir As String

    Public Sub New(ByVal port As Integer, ByVal dataDir As String, ByVal stateDir As String)
        Me.DataDir = dataDir
        Me.StateDir = stateDir
        Directory.CreateDirectory(stateDir)
        listener.Prefixes.Add("http://*:" & port & "/")
    End Sub

    Public Sub Start()
        listener.Start()
        Dim t As New Threading.Thread(AddressOf Serve)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch ex As Exception
                Return
            End Try
            Dim reply As String
            Dim status As Integer = 200
            Try
                reply = Answer(ctx.Request)
                If reply Is Nothing Then
                    status = 404
                    reply = "not found"
                End If
            Catch ex As Exception
                status = 500
                reply = ex.Message
            End Try
            Dim body() As Byte = Encoding.UTF8.GetBytes(reply)
            ctx.Response.StatusCode = status
            ctx.Response.ContentType = "text/plain; charset=utf-8"
            ctx.Response.ContentLength64 = body.Length
            ctx.Response.OutputStream.Write(body, 0, body.Length)
            ctx.Response.Close()
        End While
    End Sub

    ''' <summary>
    ''' Answers one request; Nothing when nothing here serves that host and path.
    ''' </summary>
    Private Function Answer(ByVal req As HttpListenerRequest) As String
        Dim host As String = req.Url.Host
        Dim path As String = req.Url.AbsolutePath
        Dim mode As String = req.QueryString("mode")
        Dim form As NameValueCollection = ReadForm(req)
        Select Case True
            Case (host = "order-service.example" OrElse host = "order.example") AndAlso path = "/onlin/user/user_start.php"
                Select Case mode
                    Case "top" : Return Top()
                    Case "file" : Return Files(form)
                    Case "logon=1" : Return Logon(form)
                    Case "gazoupin" : Return Register(form)
                End Select
            Case host = "postcode.example" AndAlso path = "/postno/postno/postinfo.php"
                Return Postcode(form)
            Case path.EndsWith("/fileup.php") : Return FileUp(req)
        End Select
        Return Nothing
    End Function

    Private Shared Function ReadForm(ByVal req As HttpListenerRequest) As NameValueCollection
        If req.ContentType Is Nothing OrElse Not req.ContentType.StartsWith("application/x-www-form-urlencoded") Then
            Return New NameValueCollection
        End If
        Using sr As New StreamReader(req.InputStream, Encoding.ASCII)
            Return Web.HttpUtility.ParseQueryString(sr.ReadToEnd(), Encoding.UTF8)
        End Using
    End Function

    ''' <summary>
    ''' shop.txt: one key=value a line, the keys the client reads from `top`.
    ''' </summary>
    Public Function Settings() As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)
        For Each line As String In File.ReadAllLines(Path.Combine(DataDir, "shop.txt"), Encoding.UTF8)
            Dim i As Integer = line.IndexOf("="c)
            If i > 0 Then d(line.Substring(0, i).Trim()) = line.Substring(i + 1).Trim()
        Next
        Return d
    End Function

    ''' <summary>?mode=top: the shop's state and the version of each settings file.</summary>
    Private Function Top() As String
        Dim parts As New List(Of String)
        For Each kv As KeyValuePair(Of String, String) In Settings()
            parts.Add(kv.Key & "=" & kv.Value)
        Next
        Return String.Join("&", parts.ToArray())
    End Function

    ''' <summary>?mode=file: the content of each settings file asked for, as name==content joined by &&.</summary>
    Private Function Files(ByVal form As NameValueCollection) As String
        Dim parts As New List(Of String)
        For Each name As String In New String() {"size", "soryo", "siharai", "data"}
            If form(name) = name Then
                parts.Add(name & "==" & File.ReadAllText(Path.Combine(DataDir, "17_" & name & ".dat"), Encoding.UTF8))
            End If
        Next
        Return String.Join("&&", parts.ToArray())
    End Function
End Class
