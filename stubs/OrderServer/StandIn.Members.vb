' Stand-in for the shop's order server (not the real one): the member login (mode logon=1) from
' members.txt and the postcode look-up of postcode.example from postcode.txt.
Imports System.IO
Imports System.Text
Imports System.Collections.Specialized

Partial Public Class StandIn

    ''' <summary>
    ''' ?mode=logon=1: finds the member by user and pass in members.txt (tab-separated, first line
    ''' the keys) and answers the member's fields as key=value joined by &amp;; NG when none matches.
    ''' </summary>
    Private Function Logon(ByVal form As NameValueCollection) As String
        Dim lines() As String = File.ReadAllLines(Path.Combine(DataDir, "members.txt"), Encoding.UTF8)
        Dim keys() As String = lines(0).Split(ControlChars.Tab)
        For i As Integer = 1 To lines.Length - 1
            Dim vals() As String = lines(i).Split(ControlChars.Tab)
            If vals.Length <> keys.Length Then Continue For
            If vals(Array.IndexOf(keys, "user")) <> form("user") OrElse vals(Array.IndexOf(keys, "pass")) <> form("pass") Then Continue For
            Dim parts As New List(Of String)
            For k As Integer = 0 To keys.Length - 1
                ' The login id itself is not part of the reply.
                If keys(k) <> "user" Then parts.Add(keys(k) & "=" & vals(k))
            Next
            Return String.Join("&", parts.ToArray())
        Next
        Return "NG"
    End Function

    ''' <summary>
    ''' postinfo.php: looks pstno up in postcode.txt (code, prefecture, city, town a line, by
    ''' tabs) and answers pref=..&amp;city=..&amp;town=..; NG for an unknown code.
    ''' </summary>
    Private Function Postcode(ByVal form As NameValueCollection) As String
        For Each line As String In File.ReadAllLines(Path.Combine(DataDir, "postcode.txt"), Encoding.UTF8)
            Dim f() As String = line.Split(ControlChars.Tab)
            If f.Length = 4 AndAlso f(0) = form("pstno") Then
                Return "pref=" & f(1) & "&city=" & f(2) & "&town=" & f(3)
            End If
        Next
        Return "NG"
    End Function
End Class
