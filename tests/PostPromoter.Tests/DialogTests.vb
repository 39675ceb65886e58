Imports System.IO
Imports System.Reflection
Imports PostPromoter

Public Class DialogTests
    ' The folder dialog, as a user answers it: the folder chosen in its tree (which finds folders under
    ' the home folder), or none, then OK or Cancel.
    Private Sub AnswerFolderDialog(f As Form, folder As String)
        ' Single throws unless the dialog holds exactly one tree, one OK button and one Cancel
        ' button, so a dialog laid out otherwise fails the test here.
        Dim tree = f.Controls.OfType(Of TreeView).Single()
        Dim ok = f.Controls.OfType(Of Button).Single(Function(b) b.Text = "OK")
        Dim cancel = f.Controls.OfType(Of Button).Single(Function(b) b.Text = "Cancel")
        If folder Is Nothing Then
            cancel.PerformClick()
        Else
            ' SelectedPath is found by reflection on the tree's run-time type, so no compile-time
            ' reference to that type is needed.
            tree.GetType().GetProperty("SelectedPath").SetValue(tree, folder)
            ok.PerformClick()
        End If
    End Sub

    <Fact>
    Sub BackupCopiesTheDataFileIntoANewDatedFolder()
        NewDataFile()
        ' A message makes the data file differ from a bare schema, so the byte comparison below
        ' shows that real content was copied.
        AddMessage("kept", "x")
        ' Under the personal folder so that the tree can find it, and with a fresh name so that
        ' Single below sees only the folder this run made.
        Dim target = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "gibuy-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(target)
        Dim main = OpenMain()
        ' Choosing the directory opens the folder dialog from inside frmGibuy; the same timer
        ' hands that dialog to the else branch, and only after it closes is the backup clicked.
        Dim seen = Answering(Sub() main.btnGibuy.PerformClick(), dialog:=Sub(f)
                                                                          If TypeOf f Is frmGibuy Then
                                                                              Dim g = DirectCast(f, frmGibuy)
                                                                              g.btnDirectoryChoose.PerformClick()
                                                                              g.btnGibuy.PerformClick()
                                                                          Else
                                                                              AnswerFolderDialog(f, target)
                                                                          End If
                                                                      End Sub)
        Assert.Equal({"גיבוי: הגיבוי בוצע בהצלחה"}, seen)
        Dim made = Directory.GetDirectories(target).Single()
        Assert.Matches("^GibuyPostPromoter-\d{1,2}-\d{1,2}-\d{4}-\d\d-\d\d-\d\d$", Path.GetFileName(made))
        Assert.Equal(File.ReadAllBytes(DataFile), File.ReadAllBytes(Path.Combine(made, "PostSaverDb.mdb")))
        Directory.Delete(target, True)
    End Sub

    <Fact>
    Sub BackupCancelledDoesNothing()
        NewDataFile()
        Dim main = OpenMain()
        ' Starts True so that the assertion passes only if the handler read a disabled button.
        Dim backupOn As Boolean = True
        Dim seen = Answering(Sub() main.btnGibuy.PerformClick(), dialog:=Sub(f)
                                                                          If TypeOf f Is frmGibuy Then
                                                                              Dim g = DirectCast(f, frmGibuy)
                                                                              g.btnDirectoryChoose.PerformClick()
                                                                              ' Read after the folder dialog was cancelled: with
                                                                              ' no folder chosen, the backup button must stay
                                                                              ' disabled.
                                                                              backupOn = g.btnGibuy.Enabled
                                                                              g.btnBitul.PerformClick()
                                                                          Else
                                                                              AnswerFolderDialog(f, Nothing)
                                                                          End If
                                                                      End Sub)
        Assert.False(backupOn)
        Assert.Equal({"ביטול: לא בוצעה אף פעולה"}, seen)
    End Sub

    <Fact>
    Sub PasswordChangeRefusesEmptyAnd1234SavesOnEnterAndTheNextStartAsksForTheNewOne()
        NewDataFile()
        Dim main = OpenMain()
        Dim shown As String = Nothing
        Dim seen = Answering(Sub() main.btnSismaUpdate.PerformClick(), dialog:=Sub(f)
                                                                                Dim u = DirectCast(f, frmSismaUpdate)
                                                                                ' Read before any change, so it shows the new data
                                                                                ' file's password, 1234.
                                                                                shown = u.lblSismaCurrent.Text
                                                                                ' The box is still empty here, which gives the first
                                                                                ' error; 1234 then gives the second one.
                                                                                u.btnSaveNewSisma.PerformClick()
                                                                                u.txtNewSisma.Text = "1234"
                                                                                u.btnSaveNewSisma.PerformClick()
                                                                                u.txtNewSisma.Text = "5678"
                                                                                ' OnKeyPress is protected, so it is invoked by
                                                                                ' reflection to raise KeyPress with Enter as a real
                                                                                ' keystroke would; saving on Enter is what this step
                                                                                ' checks.
                                                                                GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(u.txtNewSisma, {New KeyPressEventArgs(ChrW(Keys.Return))})
                                                                            End Sub)
        Assert.Equal("1234", shown)
        Assert.Equal({"שגיאה: לא הוקלדה סיסמא", "סיסמא לא אפשרית: לא ניתן להגדיר סיסמא זו. נא הקלד סיסמא שונה", "שמירה: שמירת הסיסמא החדשה בוצעה בהצלחה"}, seen)
        Assert.Equal("5678", Scalar("SELECT PasValid FROM tblUser"))

        ' Drops the main window's default instance so that the Visible check below sees the one
        ' that this entry form opens.
        PostPromoter.My.MyProject.Forms.frmMain = Nothing
        ' A new entry form runs Load again and so reads the changed password from tblUser.
        Dim knisa As New frmSismatKnisa
        knisa.Show()
        knisa.txtSisma.Text = "1234"
        ' The old password now gives exactly one message box and opens nothing.
        Assert.Single(Answering(Sub() knisa.btnKnisa.PerformClick()))
        knisa.txtSisma.Text = "5678"
        knisa.btnKnisa.PerformClick()
        Assert.True(PostPromoter.My.MyProject.Forms.frmMain.Visible)
    End Sub
End Class
