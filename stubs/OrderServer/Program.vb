' Stand-in for the shop's order server, for running and testing the client on one machine.
' Not the real server: it answers the requests the client's code makes (see the README), from the
' data files in stubs/data and a state folder of its own.
' Usage: OrderServer.exe PORT DATA_FOLDER STATE_FOLDER
Module Program
    Sub Main(ByVal args() As String)
        Dim server As New StandIn(CInt(args(0)), args(1), args(2))
        server.Start()
        Console.WriteLine("order server stand-in on port " & args(0))
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub
End Module
