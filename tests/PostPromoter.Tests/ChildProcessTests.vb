Imports System.IO
Imports System.Text.RegularExpressions

' Jobs whose end is the end of the process, each run by the child process in Child.vb.
Public Class ChildProcessTests
    ''' <summary>
    ''' Runs one job of Child.Main in a new mono process on the test assembly and returns its
    ''' standard output, where message boxes appear as MSG lines and NOT ENDED shows that the job
    ''' returned instead of ending the process.
    ''' </summary>
    Private Function RunChild(job As String) As String
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(Dir, "PostPromoter.Tests.exe") & """ " & job) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        If Proxy IsNot Nothing Then start.EnvironmentVariables("http_proxy") = Proxy
        Using p = Process.Start(start)
            ' Both pipes are read in the background so the child cannot block on a full pipe;
            ' after 60 s it is killed, and the wait without a limit lets the output reach its end.
            Dim output = p.StandardOutput.ReadToEndAsync()
            p.StandardError.ReadToEndAsync()
            If Not p.WaitForExit(60000) Then p.Kill()
            p.WaitForExit()
            Return output.Result
        End Using
    End Function

    <Fact>
    Sub ExitWritesTheCloseTimeThanksTheUserAndEnds()
        NewDataFile()
        ' The close time may fall in the minute before or after the run ends, so both are
        ' accepted: a run that starts at 10:59 and ends at 11:00 passes with either.
        Dim before = Format(Now, "HH:mm")
        Dim output = RunChild("exit")
        Assert.Contains("MSG יציאה: תודה שהשתמשתם בתוכנה מקדם פוסט", output)
        Assert.DoesNotContain("NOT ENDED", output)
        Assert.Contains(CStr(Scalar("SELECT ZmanSgira FROM tblEntries ORDER BY KnisaId DESC LIMIT 1")), {before, Format(Now, "HH:mm")})
    End Sub

    <Fact>
    Sub TheDisableRecordShowsTheDisabledMessageAndEndsTheStart()
        NewDataFile()
        Exec("UPDATE tblPasswordAdmin SET Sisma = '5252' WHERE PassRegId = 49")
        Dim output = RunChild("start")
        Assert.Contains("MSG יציאה: התוכנה מושבתת מסיבה לא ברורה", output)
        Assert.DoesNotContain("NOT ENDED", output)
    End Sub

    <Fact>
    Sub AServedDisabledSerialWritesTheDisableRecordAndEndsTheStart()
        Dim served = Serve()
        NewDataFile()
        ' The last line of the served HashbetTochna.txt, set as this install's HdSn, is the serial
        ' that the program finds listed there.
        Exec("UPDATE tblUser SET HdSn = ?", File.ReadAllLines(Path.Combine(served, "HashbetTochna.txt")).Last())
        Dim output = RunChild("start")
        Assert.Contains("MSG יציאה: התוכנה מושבתת מסיבה לא ברורה", output)
        Assert.DoesNotContain("NOT ENDED", output)
        Assert.Equal("5252", Scalar("SELECT Sisma FROM tblPasswordAdmin WHERE PassRegId = 49"))
    End Sub

    <Fact>
    Sub ActivationRefusesAWrongAnswerThenWritesTheFullVersionAndClosesTheMainWindow()
        NewDataFile()
        Dim output = RunChild("activate")
        Assert.Matches("CODE [A-Z]{7}\n", output)
        Dim messages = Regex.Matches(output, "^MSG (.*?):", RegexOptions.Multiline).Cast(Of Match).Select(Function(m) m.Groups(1).Value)
        ' The wrong answer 1 gives the error first, then the right answer gives the other three
        ' boxes in this order.
        Assert.Equal({"שגיאה", "הפעלת גירסה מלאה", "הפעלה מחדש", "יציאה"}, messages)
        Assert.DoesNotContain("NOT ENDED", output)
        Assert.Equal("2268", Scalar("SELECT Sisma FROM tblPasswordAmi WHERE PassRegId = 50"))
    End Sub
End Class
