Imports System.Data.OleDb
Imports System.Text
Imports System.Net.Mail
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal
Public Class frmEmail

#Region " Variables "

    Dim con As New OleDbConnection '1) המשתנה הגלובאלי זה מכיל את המידע על החיבור למסד הנתונים
    Dim ds As New DataSet '2) זהו המשתנה אליו נטען המידע שצריך להביא מהדטה בייס
    Dim da As New OleDbDataAdapter '3)זהו המשתנה שמבצע את החיבור של הדטה סט להדטה בייס, מה שנקרא מאגר מידע מקושר על טעינתו
    Dim sql As String '4)הגלובאלי מחזיק את ההוראות לדטה בייס
    Dim incDec As Integer '5) מגדירים את המשתנה המונה שנמצא בשורת הקישור בין הגרידים

    Dim MaxRows As Integer '6) מחזיק את כמות השורות כלומר הרשומות שנשבכנו באותו שבוע
    Dim dsEM As New DataSet '7) זהו המשתנה אליו נטען המידע שצריך להביא מהדטה בייס
    Dim daEM As New OleDbDataAdapter '8)זהו המשתנה שמבצע את החיבור של הדטה סט להדטה בייס, מה שנקרא מאגר מידע מקושר על טעינתו
    Dim sqlEM As String '9)הגלובאלי מחזיק את ההוראות לדטה בייס
    Dim incDecEM As Integer '10) מגדירים את המשתנה המונה שנמצא בשורת הקישור בין הגרידים
    Dim MaxRowsEM As Integer '11) מחזיק את כמות השורות כלומר הרשומות שנשבכנו באותו שבוע
    Dim NimaanEmail As String '12) המשתנה מכיל את רשימת הנמענים 
    Dim NovDbIndicator As Byte '13) משתנה המוגדר כבית
#End Region


#Region " Buttons "
    Private Sub btnBitul_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBitul.Click
        MsgBox("לא בוצעה אף פעולה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "ביטול")
        Me.Close()
    End Sub

    Private Sub btnBitul_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBitul.MouseLeave
        btnBitul.BackgroundImage = frmMain.btnBlueSqr.BackgroundImage
        btnBitul.Cursor = Cursors.Default
    End Sub

    Private Sub btnBitul_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnBitul.MouseMove
        btnBitul.BackgroundImage = frmMain.btnGreenSqr.BackgroundImage
        btnBitul.Cursor = Cursors.Hand
    End Sub

    Private Sub btnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim NimaanArr As String()
        Dim Mismach As Attachment
        If String.IsNullOrEmpty(txtTo.Text) Then
            MsgBox("יש להוסיף נמענים לקבלת דואר אלקטרוני", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שגיאה")
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        Dim Message As New MailMessage()
        Dim SmtpMail As New SmtpClient("smtp.gmail.com")
        Dim SenderEmail As String = txtSenderEmail.Text & "@gmail.com"
        NimaanArr = txtTo.Text.Split(",")
        Message.Subject = txtSubject.Text
        For A As Byte = 0 To NimaanArr.Length - 1
            Message.To.Add(NimaanArr(A))
        Next
        Message.From = New MailAddress(SenderEmail, SenderEmail, System.Text.Encoding.UTF8)
        Message.Body = txtMessage.Text
        If NovDbIndicator = 1 Then
            Mismach = New Attachment(Variables.App_Path & "\AmutaDb.mdb")
            Message.Attachments.Add(Mismach)
        End If
        NovDbIndicator = 0 'מאפס את האינדיקטור
        Try
            SmtpMail.EnableSsl = True
            SmtpMail.Credentials = New System.Net.NetworkCredential(SenderEmail, txtSismaEmail.Text)
            SmtpMail.Port = 587
            SmtpMail.Send(Message)
            Cursor.Current = Cursors.Default
            If chkRememberMe.Checked Then ShmorSisma()
            MsgBox("ההודעה נשלחה בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "שליחה בוצעה")
            Me.Close()
        Catch ex As Exception
            Cursor.Current = Cursors.Default 'מחזיר מצב רגיל
            MsgBox(ex.ToString)
        End Try
        Message.Dispose()
        SmtpMail.Dispose()
    End Sub
    Private Sub ShmorSisma()
        Dim FilePathName As String = Path.Combine(Variables.App_Path, "LogIn.txt")
        If File.Exists(FilePathName) = False Then
            Dim FS As FileStream = File.Create(FilePathName)
            FS.Dispose()
        End If
        HagbelGishaLeKovetz(FilePathName)
        Dim SWriter As New StreamWriter(FilePathName)
        Try
            SWriter.WriteLine(txtSenderEmail.Text)
            SWriter.WriteLine(Convert.ToBase64String(Security.Cryptography.ProtectedData.Protect(Encoding.UTF8.GetBytes(txtSismaEmail.Text), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser)))
        Catch ex As Exception

        End Try
        SWriter.Close() 'סוגר את קובץ הטקסט
    End Sub
    Private Sub btnSend_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSend.MouseLeave
        btnSend.BackgroundImage = frmMain.btnBlueSqr.BackgroundImage
        btnSend.Cursor = Cursors.Default
    End Sub
    Private Sub btnSend_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSend.MouseMove
        btnSend.BackgroundImage = frmMain.btnGreenSqr.BackgroundImage
        btnSend.Cursor = Cursors.Hand
    End Sub

#End Region

#Region " Other Events "
    Private Sub frmEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.ConnectionString = Variables.DbProvider & Variables.DbSource
        NakeSadot()
        BdokEimSismaShmura()
    End Sub
#End Region

#Region " Functions "

    Private Sub BdokEimSismaShmura()
        Dim FilePathName As String = Path.Combine(Variables.App_Path, "LogIn.txt")
        If File.Exists(FilePathName) = False Then
            Dim FS As FileStream = File.Create(FilePathName)
            FS.Dispose()
        End If
        HagbelGishaLeKovetz(FilePathName)
        Dim SReader As New StreamReader(FilePathName)
        Try
            txtSenderEmail.Text = SReader.ReadLine
            Dim SismaShmura As String = SReader.ReadLine
            Try
                txtSismaEmail.Text = Encoding.UTF8.GetString(Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(SismaShmura), Nothing, Security.Cryptography.DataProtectionScope.CurrentUser))
            Catch ex As Exception
                txtSismaEmail.Text = SismaShmura 'סיסמא שנשמרה קודם לכן כפי שהוקלדה
            End Try
            SReader.Close()
        Catch ex As Exception
            txtSenderEmail.Text = ""
            txtSismaEmail.Text = ""
        End Try
    End Sub
    Private Sub HagbelGishaLeKovetz(ByVal FilePathName As String)
        Try
            Dim Security As New FileSecurity()
            Security.SetAccessRuleProtection(True, False)
            Security.AddAccessRule(New FileSystemAccessRule(WindowsIdentity.GetCurrent().User, FileSystemRights.FullControl, AccessControlType.Allow))
            File.SetAccessControl(FilePathName, Security)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub NakeSadot()
        txtSenderEmail.Text = ""
        txtSismaEmail.Text = ""
        txtTo.Text = ""
        txtSubject.Text = ""
        txtMessage.Text = ""
    End Sub
#End Region

End Class
