' Stand-in for the shop's order server (not the real one): the order's way in. fileup.php stores
' an uploaded part in the upload folder (StateDir/up, the FTP server's folder too); gazoupin joins
' an order's parts from there, unpacks them under StateDir/orders and keeps the posted fields.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Collections.Specialized

Partial Public Class StandIn
    ''' <summary>The upload folder: the parts arrive here by FTP or by fileup.php.</summary>
    Public ReadOnly Property UpDir As String
        Get
            Return Path.Combine(StateDir, "up")
        End Get
    End Property

    ''' <summary>
    ''' fileup.php: stores the multipart body's part "file" under its file name in the upload
    ''' folder; OK, or NG when there is no such part or it can't be stored.
    ''' </summary>
    Private Function FileUp(ByVal req As HttpListenerRequest) As String
        Dim body() As Byte
        Using ms As New MemoryStream
            req.InputStream.CopyTo(ms)
            body = ms.ToArray()
        End Using
        ' 1 文字 = 1 バイトで読み、位置をそのまま使う
        Dim latin As Encoding = Encoding.GetEncoding(28591)
        Dim text As String = latin.GetString(body)
        Dim boundary As String = vbCrLf & "--" & req.ContentType.Substring(req.ContentType.IndexOf("boundary=") + 9)
        Dim head As Integer = text.IndexOf("name=""file""; filename=""")
        If head < 0 Then Return "NG"
        head += 23
        Dim name As String = Encoding.UTF8.GetString(latin.GetBytes(text.Substring(head, text.IndexOf(""""c, head) - head)))
        Dim first As Integer = text.IndexOf(vbCrLf & vbCrLf, head) + 4
        Dim last As Integer = text.IndexOf(boundary, first)
        Try
            Directory.CreateDirectory(UpDir)
            Using fs As New FileStream(Path.Combine(UpDir, Path.GetFileName(name)), FileMode.Create)
                fs.Write(body, first, last - first)
            End Using
        Catch ex As Exception
            Return "NG"
        End Try
        Return "OK"
    End Function

    ''' <summary>
    ''' gazoupin: joins the parts file_name 0001..file_count, unpacks their records into
    ''' StateDir/orders and writes the posted fields to orders/file_name.txt. NG when a part is
    ''' missing, DBNG when the order can't be stored; a repeat registers it again.
    ''' </summary>
    Private Function Register(ByVal form As NameValueCollection) As String
        Dim name As String = form("file_name")
        Dim joined As New MemoryStream
        For n As Integer = 1 To CInt(form("file_count"))
            Dim part As String = Path.Combine(UpDir, name & n.ToString("0000") & ".cri")
            If Not File.Exists(part) Then Return "NG"
            Dim b() As Byte = File.ReadAllBytes(part)
            joined.Write(b, 0, b.Length)
        Next
        Try
            Dim orders As String = Path.Combine(StateDir, "orders")
            Unpack(joined.ToArray(), orders)
            Dim fields As New StringBuilder
            For Each k As String In form.AllKeys
                fields.Append(k & "=" & form(k) & vbLf)
            Next
            File.WriteAllText(Path.Combine(orders, name & ".txt"), fields.ToString(), Encoding.UTF8)
        Catch ex As Exception
            Return "DBNG"
        End Try
        Return "OK"
    End Function

    ''' <summary>
    ''' Unpacks joined parts: 0x01, then per file [Int32 LE length][UTF-8 path][Int64 LE size][bytes],
    ''' the path relative to the order folder's parent (either separator).
    ''' </summary>
    Private Shared Sub Unpack(ByVal data() As Byte, ByVal dest As String)
        If data.Length = 0 OrElse data(0) <> 1 Then Throw New InvalidDataException("no leading 0x01")
        Dim pos As Integer = 1
        While pos < data.Length
            Dim len As Integer = BitConverter.ToInt32(data, pos)
            Dim rel As String = Encoding.UTF8.GetString(data, pos + 4, len).Replace("\"c, "/"c)
            pos += 4 + len
            Dim size As Integer = CInt(BitConverter.ToInt64(data, pos))
            pos += 8
            Dim target As String = Path.Combine(dest, rel)
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            Using fs As New FileStream(target, FileMode.Create)
                fs.Write(data, pos, size)
            End Using
            pos += size
        End While
    End Sub
End Class
