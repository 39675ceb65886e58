' Stand-in for the vendor's web server and the remote-help site, which can't be had here: a small
' HTTP server on 127.0.0.1 that the program reaches through http_proxy, for https addresses through
' a tunnel (CONNECT) in which it takes TLS with the certificate that stubs/setup.sh makes. It serves
' the files of a folder (www beside it, or the one named after the port), laid out by host name and
' path, and answers 404 for the rest. Usage: WebServer.exe [port] [folder] [certificate .pfx]
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates

Module WebServer
    Sub Main(args() As String)
        Dim port = If(args.Length > 0, CInt(args(0)), 8080)
        Dim root = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www"))
        Dim pfx = If(args.Length > 2, args(2), Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".postpromoter", "standin.pfx"))
        Dim certificate As New X509Certificate2(pfx, "")
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Serving " & root & " on 127.0.0.1:" & port)
        Do
            Dim client = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                       Try
                                                           Serve(client, root, certificate)
                                                       Catch ex As Exception
                                                           Console.WriteLine("Dropped: " & ex.Message)
                                                       End Try
                                                   End Sub)
        Loop
    End Sub

    ' The requests of one connection, kept open between them as HTTP/1.1 does: through a proxy a
    ' request's target is the whole address, else the path with a Host header. A CONNECT request opens
    ' a tunnel: TLS, then the requests of an https address.
    Private Sub Serve(client As TcpClient, root As String, certificate As X509Certificate2)
        Using client
            Dim stream As Stream = client.GetStream()
            Dim reader As New StreamReader(stream)
            Dim scheme = "http://"
            Dim request = reader.ReadLine()
            Do Until String.IsNullOrEmpty(request)
                Dim target = request.Split(" "c)(1)
                Dim host As String = ""
                Dim header = reader.ReadLine()
                Do Until String.IsNullOrEmpty(header)
                    If header.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = header.Substring(5).Trim()
                    header = reader.ReadLine()
                Loop
                If request.StartsWith("CONNECT ") Then
                    Dim established = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    stream.Write(established, 0, established.Length)
                    Dim tls As New SslStream(stream)
                    tls.AuthenticateAsServer(certificate)
                    stream = tls
                    reader = New StreamReader(stream)
                    scheme = "https://"
                    request = reader.ReadLine()
                    Continue Do
                End If
                Dim url = If(target.StartsWith("http://"), New Uri(target), New Uri(scheme & host & target))
                Dim file = Path.Combine(root, url.Host, Uri.UnescapeDataString(url.AbsolutePath).TrimStart("/"c))
                Dim status = "200 OK"
                Dim body As Byte()
                If IO.File.Exists(file) Then
                    body = IO.File.ReadAllBytes(file)
                Else
                    status = "404 Not Found"
                    body = Text.Encoding.ASCII.GetBytes("Not found")
                End If
                Console.WriteLine(status & " " & url.ToString())
                Dim head = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
                request = reader.ReadLine()
            Loop
        End Using
    End Sub
End Module
