' Stand-in for Gmail's SMTP server (smtp.gmail.com, port 587), which can't be had here: it listens on
' 127.0.0.1, offers STARTTLS and AUTH, takes TLS with a certificate for smtp.gmail.com, accepts any
' login, takes MAIL FROM, each RCPT TO and DATA, and writes each message that it receives as a .eml
' file into a folder. stubs/setup.sh makes the certificate, has Mono trust it and points
' smtp.gmail.com at this machine. Usage: SmtpServer.exe [port] [mail folder] [certificate .pfx]
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates

Module SmtpServer
    Sub Main(args() As String)
        Dim port = If(args.Length > 0, CInt(args(0)), 587)
        Dim folder = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mail"))
        Dim pfx = If(args.Length > 2, args(2), Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".postpromoter", "standin.pfx"))
        Dim certificate As New X509Certificate2(pfx, "")
        Directory.CreateDirectory(folder)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SMTP on 127.0.0.1:" & port & ", mail into " & folder)
        Do
            Dim client = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                       Try
                                                           Serve(client, folder, certificate)
                                                       Catch ex As Exception
                                                           Console.WriteLine("Dropped: " & ex.Message)
                                                       End Try
                                                   End Sub)
        Loop
    End Sub

    Private Sub Serve(client As TcpClient, folder As String, certificate As X509Certificate2)
        Using client
            Dim stream As Stream = client.GetStream()
            Dim reader As New StreamReader(stream)
            Dim writer As New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
            Dim secure = False
            writer.WriteLine("220 smtp.gmail.com ESMTP stand-in")
            Dim line = reader.ReadLine()
            Do Until line Is Nothing
                Dim verb = line.Split(" "c)(0).ToUpperInvariant()
                Select Case verb
                    Case "EHLO"
                        writer.WriteLine("250-smtp.gmail.com")
                        If Not secure Then writer.WriteLine("250-STARTTLS")
                        writer.WriteLine("250 AUTH LOGIN PLAIN")
                    ' MAIL and RCPT get 250 here before any AUTH and whatever the address; Gmail
                    ' refuses MAIL from a client that has not logged in.
                    Case "HELO", "MAIL", "RCPT", "RSET", "NOOP"
                        writer.WriteLine("250 OK")
                    Case "STARTTLS"
                        writer.WriteLine("220 Ready to start TLS")
                        Dim tls As New SslStream(stream)
                        tls.AuthenticateAsServer(certificate)
                        stream = tls
                        reader = New StreamReader(stream)
                        writer = New StreamWriter(stream) With {.AutoFlush = True, .NewLine = vbCrLf}
                        secure = True
                    ' AUTH is answered 235 here even before STARTTLS; Gmail on port 587 wants
                    ' STARTTLS first and answers 535 to a login it does not accept.
                    Case "AUTH"
                        If line.Split(" "c).Length = 2 AndAlso line.EndsWith("LOGIN", StringComparison.OrdinalIgnoreCase) Then
                            writer.WriteLine("334 VXNlcm5hbWU6")
                            reader.ReadLine()
                            writer.WriteLine("334 UGFzc3dvcmQ6")
                            reader.ReadLine()
                        ElseIf line.Split(" "c).Length = 2 Then
                            writer.WriteLine("334 ")
                            reader.ReadLine()
                        End If
                        writer.WriteLine("235 2.7.0 Accepted")
                    Case "DATA"
                        writer.WriteLine("354 End data with <CR><LF>.<CR><LF>")
                        Dim message As New Text.StringBuilder()
                        Dim data = reader.ReadLine()
                        Do Until data = "."
                            message.Append(If(data.StartsWith(".."), data.Substring(1), data)).Append(vbCrLf)
                            data = reader.ReadLine()
                        Loop
                        Dim file = Path.Combine(folder, DateTime.Now.ToString("yyyyMMdd-HHmmss-fffffff") & ".eml")
                        IO.File.WriteAllText(file, message.ToString())
                        Console.WriteLine("Received " & file)
                        writer.WriteLine("250 OK queued")
                    Case "QUIT"
                        writer.WriteLine("221 Bye")
                        Exit Do
                    Case Else
                        writer.WriteLine("502 Command not implemented")
                End Select
                line = reader.ReadLine()
            Loop
        End Using
    End Sub
End Module
