Imports System.IO
Imports System.Net

' The vendor's web stand-in (stubs/WebServer), started once for the tests on a copy of its files,
' which a test may change; it is the proxy of this process and of the child processes.
Module WebStandIn
    Public Proxy As String
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "postpromoter-www-" & Process.GetCurrentProcess().Id)

    ' Lays the stand-in's files anew, starts it if it is not running, and returns the folder of the
    ' program's files on the vendor's server.
    Function Serve() As String
        My.Computer.FileSystem.CopyDirectory(Path.Combine(Dir, "www"), Root, True)
        If Proxy Is Nothing Then
            Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
            free.Start()
            Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
            free.Stop()
            StartStandIn("WebServer.exe", CStr(port), Root)
            Proxy = "http://127.0.0.1:" & port & "/"
            WebRequest.DefaultWebProxy = New WebProxy(Proxy)
        End If
        Return Path.Combine(Root, "postsoft.example", "progrun", "postpromoter", "hebrew")
    End Function
End Module
