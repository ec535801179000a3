Imports System.Net

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the order-server stand-in on a loopback port, reached through the
''' program's own server URLs by a proxy, as the start command does with http_proxy, and the five
''' folder settings pointed at a fresh folder.
''' </summary>
Friend Module TestEnv
    Private server As OrderServer.StandIn
    Private root As String

    ''' <summary>The repository's top folder.</summary>
    Friend Function RepoDir() As String
        Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not File.Exists(Path.Combine(d.FullName, "start.sh"))
            d = d.Parent
        End While
        Return d.FullName
    End Function

    ''' <summary>
    ''' Starts the stand-in once and gives the program empty working folders; returns the stand-in.
    ''' </summary>
    Friend Function Ready() As OrderServer.StandIn
        If server Is Nothing Then
            root = Path.Combine(Path.GetTempPath(), "pop-test-" & Process.GetCurrentProcess().Id)
            Dim port As Integer = New Random().Next(20000, 40000)
            server = New OrderServer.StandIn(port, Path.Combine(RepoDir(), "stubs", "data"), Path.Combine(root, "server"))
            server.Start()
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
        End If
        ' Each test begins with no order screen of an earlier test left open.
        For Each frm As Form In Application.OpenForms.OfType(Of IF_Frm)().Cast(Of Form)().ToArray()
            frm.Dispose()
        Next
        For Each f As String In {"system", "soft", "order", "school", "setting"}
            Directory.CreateDirectory(Path.Combine(root, f))
        Next
        With My.Settings
            .system_fld = Path.Combine(root, "system")
            .soft_fld = Path.Combine(root, "soft")
            .order_fld = Path.Combine(root, "order")
            .school_fld = Path.Combine(root, "school")
            .setting_fld = Path.Combine(root, "setting")
        End With
        Return server
    End Function

    ''' <summary>
    ''' Whether this runs inside a form's Load or Shown (a DoEvents there), where a dialog is not yet
    ''' ready for a test to act on it.
    ''' </summary>
    Friend Function InsideFormShow() As Boolean
        Return New StackTrace().GetFrames().Any(Function(f) f.GetMethod().Name = "SetVisibleCore")
    End Function

    ''' <summary>Runs the start form as the program does, up to the screen after it.</summary>
    Friend Sub StartProgram()
        Ready()
        Dim frm As New start()
        frm.Show()
        Application.DoEvents()
    End Sub
End Module
