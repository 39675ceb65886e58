''' <summary>
''' Backs up the PostSaverDb.mdb database by copying it from App_Path() into a new time-stamped
''' folder under a directory the user picks in a folder browser. Load disables the destination text
''' box, so the path can only arrive through the browse button, and TextChanged enables the backup
''' button only while that path is non-empty. The cancel button's hover handlers swap in background
''' images from frmMain's buttons.
''' </summary>
Public Class frmGibuy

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
    Private Sub btnDirectoryChoose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDirectoryChoose.Click
        Dim fbdGibuy As New FolderBrowserDialog
        Dim result As DialogResult
        fbdGibuy.Description = "בחר תיקיית יעד לגיבוי"
        fbdGibuy.ShowNewFolderButton = False
        result = fbdGibuy.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            txtDirectoryDestination.Text = fbdGibuy.SelectedPath
        End If
    End Sub

    Private Sub frmGibuy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnGibuy.Enabled = False
        txtDirectoryDestination.Enabled = False
        txtDirectoryDestination.Text = ""
    End Sub

    Private Sub txtDirectoryDestination_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDirectoryDestination.TextChanged
        If Len(txtDirectoryDestination.Text) <> 0 Then
            btnGibuy.Enabled = True
        Else
            btnGibuy.Enabled = False
        End If
    End Sub

    Private Sub btnGibuy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGibuy.Click
        Cursor = Cursors.WaitCursor

        Dim path As String
        Dim pathGibou As String
        Dim Pathdestination As String
        Dim FileName As String

        Dim sTimeOfBackup As String = Format(Now, "hh-mm-ss")
        ' Day and month come from DatePart without zero-padding, so day 5 of month 3 at 09:07:05
        ' gives the suffix "5-3-" followed by the year and "-09-07-05".
        pathGibou = txtDirectoryDestination.Text & "\GibuyPostPromoter-" & DatePart("d", Now) & "-" & DatePart("m", Now) & "-" & DatePart("yyyy", Now) & "-" & sTimeOfBackup

        ' The folder must exist before FileCopy writes into it; CreateDirectory also makes any
        ' missing parent folders.
        System.IO.Directory.CreateDirectory(pathGibou)

        ' The leading backslash lets this name be appended directly to the folder path.
        FileName = "\PostSaverDb.mdb"
        path = App_Path() & "\PostSaverDb.mdb"
        Pathdestination = pathGibou & FileName
        FileCopy(path, Pathdestination)
        Cursor = Cursors.Default
        MsgBox("הגיבוי בוצע בהצלחה", MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRtlReading, "גיבוי")
        Me.Close()
    End Sub
End Class
