Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

' What the tests share: a new data file beside the program, a look into it, and a user who opens the
' main window and reads and answers message boxes and dialogs.
Module Helpers
    Public ReadOnly Dir As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly DataFile As String = Path.Combine(Dir, "PostSaverDb.mdb")
    ' Set in a child process, which prints each message box as it comes, since its job ends the process.
    Public Echo As Boolean

    ' A new data file, and no main window left open on the old one: it is let go without closing it,
    ' since closing it ends the process.
    Sub NewDataFile()
        PostPromoter.My.MyProject.Forms.frmMain = Nothing
        File.Delete(DataFile)
        Exec(File.ReadAllText(Path.Combine(Dir, "PostSaverDb.sql")))
    End Sub

    Sub Exec(sql As String, ParamArray values() As Object)
        Scalar(sql, values)
    End Sub

    Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using c As New SqliteConnection("Data Source=" & DataFile)
            c.Open()
            Using cmd As New SqliteCommand(sql, c)
                For Each v In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Dim r = cmd.ExecuteScalar()
                Return If(TypeOf r Is DBNull, Nothing, r)
            End Using
        End Using
    End Function

    ' What the stand-ins print after they start, a line each: the web stand-in's "200 OK " and address
    ' for each file that it serves.
    Public ReadOnly Printed As New Concurrent.ConcurrentQueue(Of String)

    ' Starts a stand-in from stubs/, copied beside the tests, and waits for the line that it prints once
    ' it listens; it is stopped, and its folder deleted, when the tests end.
    Function StartStandIn(exe As String, args As String, folder As String) As Process
        Dim server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Dir, exe) & """ " & args & " """ & folder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        server.StandardOutput.ReadLine()
        Threading.Tasks.Task.Run(Sub()
                                     Dim line = server.StandardOutput.ReadLine()
                                     Do Until line Is Nothing
                                         Printed.Enqueue(line)
                                         line = server.StandardOutput.ReadLine()
                                     Loop
                                 End Sub)
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                             server.Kill()
                                                             Directory.Delete(folder, True)
                                                         End Sub
        Return server
    End Function

    Sub AddMessage(subject As String, body As String, Optional kishur As String = "", Optional milotMafteach As String = "")
        Exec("INSERT INTO tblMessage (Subject, MessageBody, Kishur, KishurPic, KishurSeret, MilotMafteach) VALUES (?, ?, ?, '', '', ?)", subject, body, kishur, milotMafteach)
    End Sub

    ' Opens the main window as a user does: the entry form, the password, Enter.
    Function OpenMain() As PostPromoter.frmMain
        Dim knisa As New PostPromoter.frmSismatKnisa
        knisa.Show()
        knisa.txtSisma.Text = "1234"
        knisa.btnKnisa.PerformClick()
        knisa.Dispose()
        Return PostPromoter.My.MyProject.Forms.frmMain
    End Function

    ' Runs action; each message box that it opens is read as "title: text" and answered with answer,
    ' and each other dialog that it opens is handed to dialog, once, from the dialog's own message loop,
    ' and closed if dialog leaves it open. The dialogs are disposed at the end, while the forms that own
    ' them are alive: Mono fails when it finalizes a dialog after its owner.
    Function Answering(action As Action, Optional answer As DialogResult = DialogResult.OK, Optional dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Try
                                   For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not f.Visible OrElse Not f.Modal OrElse Not answered.Add(f) Then Continue For
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           seen.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                           If Echo Then Console.WriteLine("MSG " & seen.Last())
                                           f.DialogResult = answer
                                       ElseIf dialog IsNot Nothing Then
                                           f.BeginInvoke(Sub()
                                                             Try
                                                                 dialog(f)
                                                             Catch ex As Exception
                                                                 seen.Add(ex.ToString())
                                                             End Try
                                                             If f.Visible Then f.Close()
                                                         End Sub)
                                       End If
                                   Next
                               Catch ex As Exception
                                   seen.Add(ex.ToString())
                               End Try
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
            For Each f In answered
                f.Dispose()
            Next
        End Try
        Return seen
    End Function
End Module
