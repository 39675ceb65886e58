Imports System.IO

' The start's messages, the update check and the remote-help download, through the web stand-in.
Public Class WebTests
    ' The shipped version file holds the program's own version.
    <Fact>
    Sub TheStartShowsTheServedOpeningMessage()
        Dim served = Serve()
        NewDataFile()
        Dim main = OpenMain()
        Assert.Equal(File.ReadAllText(Path.Combine(served, "Hodaot.txt")), main.txtMessages.Text)
    End Sub

    <Fact>
    Sub AnotherServedVersionShowsTheUpgradeAndTheProgramsOwnHidesIt()
        Dim served = Serve()
        NewDataFile()
        Dim main = OpenMain()
        ' While the served version is the program's own, the upgrade button stays hidden and the
        ' no-update label shows.
        Assert.False(main.btnShadregNow.Visible)
        Assert.True(main.lblNoNeedUpdate.Visible)

        ' A different served version only takes effect on a new start, so the data file and window
        ' are made again.
        File.WriteAllText(Path.Combine(served, "Update.txt"), "9.9.9.9")
        NewDataFile()
        main = OpenMain()
        Assert.True(main.btnShadregNow.Visible)
        Assert.False(main.lblNoNeedUpdate.Visible)
        Assert.Equal("9.9.9.9", main.lblSoftwareVersionLast.Text)
        Assert.StartsWith("מנוי תוכנה, שלום", main.txtMessages.Text)

        ' The upgrade, answered yes while the updater is missing, downloads it over https.
        Dim downloaded = Path.Combine(Dir, "PostPromoterUpdate.exe")
        File.Delete(downloaded)
        ' Answered yes, the upgrade raises three messages: after the first, the second reports the
        ' updater missing and the third that its download began.
        Dim seen = Answering(Sub() main.btnShadregNow.PerformClick(), DialogResult.Yes)
        Assert.Equal(3, seen.Count)
        Assert.StartsWith("קובץ לא קיים: הקובץ לביצע השדרוג", seen(1))
        Assert.StartsWith("הורדה החלה: ההורדה מתבצעת כעת", seen(2))
        Assert.True(File.Exists(downloaded))
        File.Delete(downloaded)
        Assert.Contains("200 OK https://postsoft.example/progrun/postpromoter/hebrew/download/PostPromoterUpdate.exe", Printed)
    End Sub

    <Fact>
    Sub RemoteHelpAnsweredYesDownloadsShowmypcBesideTheProgram()
        Serve()
        NewDataFile()
        Dim downloaded = Path.Combine(Dir, "Showmypc.exe")
        File.Delete(downloaded)
        Dim main = OpenMain()
        ' Answered yes, remote help reports its program missing, starts the download, and the file
        ' appears beside the program.
        Dim seen = Answering(Sub() main.btnRemote.PerformClick(), DialogResult.Yes)
        Assert.Equal(2, seen.Count)
        Assert.StartsWith("קובץ לא קיים: קובץ הפעלת סיוע מרחוק", seen(0))
        Assert.StartsWith("הורדה החלה: ההורדה מתבצעת כעת", seen(1))
        Assert.True(File.Exists(downloaded))
        File.Delete(downloaded)
        Assert.Contains("200 OK https://www.remotehelp.example/showmypc.exe", Printed)
    End Sub
End Class
