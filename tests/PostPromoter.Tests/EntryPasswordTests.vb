''' <summary>
''' Drives the entry form through its default instance: an empty password and then a wrong one each
''' give one error box and leave the main window hidden, and 1234, the new data file's password,
''' shows the main window and hides the entry form.
''' </summary>
Public Class EntryPasswordTests
    <Fact>
    Sub RefusesAnEmptyAndAWrongPasswordAndOpensTheMainWindowWithTheRightOne()
        NewDataFile()
        Dim knisa = PostPromoter.My.MyProject.Forms.frmSismatKnisa
        knisa.Show()
        Dim seen = Answering(Sub()
                                 knisa.btnKnisa.PerformClick()
                                 knisa.txtSisma.Text = "4321"
                                 knisa.btnKnisa.PerformClick()
                             End Sub)
        Assert.Equal({"שגיאה: לא הוקלדה סיסמא", "שגיאה: הסיסמא שהוקלדה שגויה. נא נסה שוב"}, seen)
        Assert.False(PostPromoter.My.MyProject.Forms.frmMain.Visible)

        knisa.txtSisma.Text = "1234"
        knisa.btnKnisa.PerformClick()
        Assert.True(PostPromoter.My.MyProject.Forms.frmMain.Visible)
        Assert.False(knisa.Visible)
    End Sub
End Class
