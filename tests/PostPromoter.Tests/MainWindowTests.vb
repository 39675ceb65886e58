Imports PostPromoter

Public Class MainWindowTests
    ' A main window opened as the entry form opens it, on the data file as it is now.
    Private Function OpenMain() As frmMain
        Dim main As New frmMain
        main.Show()
        Return main
    End Function

    <Fact>
    Sub StartRecordsAnEntryListsTheMessagesAndShowsTheDemoDaysLeft()
        NewDataFile()
        Exec("INSERT INTO tblMessage (Subject, MessageBody, Kishur, KishurPic, KishurSeret, MilotMafteach) VALUES ('a', 'b', '', '', '', ''), ('c', 'd', '', '', '', '')")
        PostPromoter.My.MyProject.Forms.frmSismatKnisa.Show()
        Dim main = OpenMain()
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tblEntries"))
        Assert.Equal(Today, Scalar("SELECT TaarichKnisa FROM tblEntries"))
        Assert.Equal(Format(Now, "HH:mm"), Scalar("SELECT ZmanPticha FROM tblEntries"))
        Assert.Equal(Format(Now, "HH:mm"), Scalar("SELECT ZmanSgira FROM tblEntries"))
        Assert.Equal(2, main.dtgSubjects.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.Equal("חינם ל 30 יום נסיון", main.lblStatusTochna.Text)
        Assert.Equal("נותרו עוד: 30 יום לשימוש בתוכנה", main.lblSochenOrStatus.Text)
        Assert.Equal(30, main.prgYamimLeft.Value)
        main.Hide()
    End Sub
End Class
