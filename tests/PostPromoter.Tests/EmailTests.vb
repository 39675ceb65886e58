Imports System.IO
Imports PostPromoter

' Sending e-mail from the main window, through the SMTP stand-in.
Public Class EmailTests
    ' Opens the e-mail form as a user does and hands it to use; it is closed if use leaves it open.
    Private Function UseEmailForm(use As Action(Of frmEmail)) As List(Of String)
        ' Both the message boxes and the form run inside Answering, so the returned list holds the
        ' boxes seen while the form was open.
        Dim main = OpenMain()
        Return Answering(Sub() main.btnEmail.PerformClick(), dialog:=Sub(f) use(DirectCast(f, frmEmail)))
    End Function

    Private Sub Fill(form As frmEmail, recipients As String)
        form.txtSenderEmail.Text = "dani"
        form.txtSismaEmail.Text = "secret"
        form.txtTo.Text = recipients
        form.txtSubject.Text = "Hello"
        form.txtMessage.Text = "Body text"
    End Sub

    <Fact>
    Sub SendWritesOneMessageWithBothRecipientsTheSubjectTheBodyAndTheSender()
        Dim mail = ServeMail()
        NewDataFile()
        Dim seen = UseEmailForm(Sub(form)
                                    Fill(form, "a@x.example,b@y.example")
                                    form.btnSend.PerformClick()
                                End Sub)
        Assert.Equal({"שליחה בוצעה: ההודעה נשלחה בהצלחה"}, seen)
        ' Single fails unless both recipients went into one message.
        Dim message = File.ReadAllText(Directory.GetFiles(mail).Single())
        Assert.Contains("To: a@x.example, b@y.example", message)
        Assert.Contains("Subject: Hello", message)
        ' The body follows the blank line that ends the headers.
        Assert.Contains(vbCrLf & vbCrLf & "Body text", message)
        Assert.Matches("From: .*<dani@gmail.com>", message)
    End Sub

    <Fact>
    Sub SendWithNoRecipientsShowsTheErrorAndSendsNothing()
        Dim mail = ServeMail()
        NewDataFile()
        Dim seen = UseEmailForm(Sub(form)
                                    Fill(form, "")
                                    form.btnSend.PerformClick()
                                End Sub)
        Assert.Equal({"שגיאה: יש להוסיף נמענים לקבלת דואר אלקטרוני"}, seen)
        Assert.Empty(Directory.GetFiles(mail))
    End Sub

    ' The password is kept protected for this user, not as typed; a login kept as typed before is read.
    <Fact>
    Sub RememberMeWritesTheLoginThatTheNextOpeningFillsIn()
        ServeMail()
        NewDataFile()
        ' Deleted so that the file read below can only be the one that this send writes.
        Dim login = Path.Combine(PostPromoter.App_Path(), "LogIn.txt")
        File.Delete(login)
        UseEmailForm(Sub(form)
                         Fill(form, "a@x.example")
                         form.chkRememberMe.Checked = True
                         form.btnSend.PerformClick()
                     End Sub)
        Dim kept = File.ReadAllLines(login)
        Assert.Equal(2, kept.Length)
        Assert.Equal("dani", kept(0))
        Assert.DoesNotContain("secret", kept(1))

        Dim shown As String() = Nothing
        ' The first pass reads the protected form written above and the second pass a plain-text
        ' file; both must fill in the typed password.
        For Each keptAsTyped In {False, True}
            If keptAsTyped Then File.WriteAllLines(login, {"dani", "secret"})
            ' Dropping the default instance makes the form load anew and read LogIn.txt again.
            PostPromoter.My.MyProject.Forms.frmEmail = Nothing
            UseEmailForm(Sub(form) shown = {form.txtSenderEmail.Text, form.txtSismaEmail.Text})
            Assert.Equal({"dani", "secret"}, shown)
        Next
    End Sub
End Class
