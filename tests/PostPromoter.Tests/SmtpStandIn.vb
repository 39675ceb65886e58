Imports System.IO

' The SMTP stand-in (stubs/SmtpServer), started once for the tests on port 587, where setup.sh has
' pointed smtp.gmail.com and made its certificate; it writes each message into a folder of the tests.
Module SmtpStandIn
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "postpromoter-mail-" & Process.GetCurrentProcess().Id)
    Private Server As Process

    ' Starts the stand-in if it is not running, empties its folder and returns it.
    Function ServeMail() As String
        If Server Is Nothing Then Server = StartStandIn("SmtpServer.exe", "587", Folder)
        Array.ForEach(Directory.GetFiles(Folder), AddressOf File.Delete)
        Return Folder
    End Function
End Module
