''' <summary>
''' Tests the main window against a fresh data file for each test. Each test seeds rows with SQL or
''' helper calls, opens the window, and drives its grid, text boxes and buttons directly. It then
''' checks the stored rows through scalar queries, and the dialog texts the window raised as
''' collected by Answering. Row indices in the grid follow the order the messages were added.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Sub StartRecordsAnEntryListsTheMessagesAndShowsTheDemoDaysLeft()
        NewDataFile()
        AddMessage("a", "b")
        AddMessage("c", "d")
        ' The clock is read before and after the window opens, so the stored minute matches one of
        ' them even across a minute change: a start from 10:59:59 to 11:00:00 gives before 10:59
        ' and after 11:00.
        Dim before = Format(Now, "HH:mm")
        Dim main = OpenMain()
        Dim after = Format(Now, "HH:mm")
        ' Opening the window writes exactly one entry row, dated today.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tblEntries"))
        Assert.Equal(Today, Scalar("SELECT TaarichKnisa FROM tblEntries"))
        ' The opening and closing times are both written at the start, each in HH:mm form.
        Assert.Contains(CStr(Scalar("SELECT ZmanPticha FROM tblEntries")), {before, after})
        Assert.Contains(CStr(Scalar("SELECT ZmanSgira FROM tblEntries")), {before, after})
        ' The grid's placeholder new row is skipped, so two added messages count as two rows.
        Assert.Equal(2, main.dtgSubjects.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        ' The status labels and the progress bar all report 30 days left on a new data file.
        Assert.Equal("חינם ל 30 יום נסיון", main.lblStatusTochna.Text)
        Assert.Equal("נותרו עוד: 30 יום לשימוש בתוכנה", main.lblSochenOrStatus.Text)
        Assert.Equal(30, main.prgYamimLeft.Value)
    End Sub

    <Fact>
    Sub AnEndedPeriodIsShownAndTurnsTheMessageButtonsOff()
        NewDataFile()
        ' Moving RegEndDate to the start of yesterday in local time puts the period in the past
        ' before the window opens.
        Exec("UPDATE tblUser SET RegEndDate = datetime('now', 'localtime', 'start of day', '-1 days')")
        Dim main = OpenMain()
        Assert.StartsWith("תקופת הנסיון של התוכנה הסתיימה", main.txtMessages.Text)
        Assert.StartsWith("זמן השימוש בתוכנה הסתיים", main.lblSochenOrStatus.Text)
        ' Or joins the four Enabled flags, so the check passes only when every message button is
        ' off.
        Assert.False(main.btnAddNewMessage.Enabled Or main.btnUpdateMessage.Enabled Or main.btnDeleteMessage.Enabled Or main.btnClearForm.Enabled)
    End Sub

    Private Function Subjects(main As PostPromoter.frmMain) As String()
        ' Column 1 holds the subject; rows come back in grid order, without the placeholder new
        ' row.
        Return main.dtgSubjects.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    <Fact>
    Sub SearchListsTheMessagesThatHoldTheTextInAnyFieldAndAllClearsIt()
        NewDataFile()
        ' Each of the first four messages holds "apple" in a different field (subject, body, link,
        ' keywords), and the fifth holds it nowhere.
        AddMessage("apple pie", "x")
        AddMessage("b", "an apple")
        AddMessage("c", "x", kishur:="http://apple.example")
        AddMessage("d", "x", milotMafteach:="fruit, apple")
        AddMessage("e", "pear")
        Dim main = OpenMain()
        ' Setting the search text filters the grid at once, with no button press, and the added
        ' order is kept.
        main.txtSearch.Text = "apple"
        Assert.Equal({"apple pie", "b", "c", "d"}, Subjects(main))
        ' Checking the all box empties the search box and brings back all five messages.
        main.chkAll.Checked = True
        Assert.Equal("", main.txtSearch.Text)
        Assert.Equal(5, Subjects(main).Length)
    End Sub

    <Fact>
    Sub ChoosingARowShowsItsMessage()
        NewDataFile()
        AddMessage("s1", "b1", "k1", "m1")
        AddMessage("s2", "b2", "k2", "m2")
        Dim main = OpenMain()
        ' Choosing a cell in row 1 fills the form from the second message, whose id is 2 in a
        ' fresh data file.
        main.dtgSubjects.CurrentCell = main.dtgSubjects.Rows(1).Cells(1)
        Assert.Equal({"2", "s2", "b2", "k2", "m2"}, {main.txtMessageId.Text, main.txtSubject.Text, main.txtMessageBody.Text, main.txtKishur.Text, main.txtMilotMafteach.Text})
    End Sub

    <Fact>
    Sub AddThenSaveStoresTheMessageAndRefusesAMissingSubjectOrBody()
        NewDataFile()
        Dim main = OpenMain()
        ' Add only prepares the form; nothing is stored until save is pressed.
        main.btnAddNewMessage.PerformClick()
        Assert.True(main.btnSaveNewMessage.Enabled)
        ' The four save presses meet no input, then a body without a subject, then a subject
        ' without a body, and then every field filled; only the last is stored.
        Dim seen = Answering(Sub()
                                 main.btnSaveNewMessage.PerformClick()
                                 main.txtMessageBody.Text = "body"
                                 main.btnSaveNewMessage.PerformClick()
                                 main.txtSubject.Text = "subject"
                                 main.txtMessageBody.Text = ""
                                 main.btnSaveNewMessage.PerformClick()
                                 main.txtMessageBody.Text = "body"
                                 main.txtKishur.Text = "k"
                                 main.txtKishurPic.Text = "p"
                                 main.txtKishurSeret.Text = "v"
                                 main.txtMilotMafteach.Text = "m"
                                 main.btnSaveNewMessage.PerformClick()
                             End Sub)
        Assert.Equal({"שגיאה: לא הוקלדו נתונים", "שגיאה: לא הוקלד נושא להודעה", "שגיאה: לא הוקלד תוכן להודעה", "שמירה: הודעה חדשה נשמרה בהצלחה"}, seen)
        ' The six stored fields are joined with a bar so one query checks them all.
        Assert.Equal("subject|body|k|p|v|m", Scalar("SELECT Subject||'|'||MessageBody||'|'||Kishur||'|'||KishurPic||'|'||KishurSeret||'|'||MilotMafteach FROM tblMessage"))
        Assert.Equal({"subject"}, Subjects(main))
    End Sub

    <Fact>
    Sub UpdateStoresTheChosenMessageAndRefusesAMissingSubject()
        NewDataFile()
        AddMessage("a", "x")
        AddMessage("b", "x")
        Dim main = OpenMain()
        main.dtgSubjects.CurrentCell = main.dtgSubjects.Rows(1).Cells(1)
        main.txtSubject.Text = "new"
        main.txtKishur.Text = "k"
        Dim seen = Answering(Sub()
                                 ' The first press stores "new" and "k" in the chosen second
                                 ' message; the second press, with an empty subject, is refused
                                 ' and leaves the row as it was.
                                 main.btnUpdateMessage.PerformClick()
                                 main.txtSubject.Text = ""
                                 main.btnUpdateMessage.PerformClick()
                             End Sub)
        Assert.Equal({"עדכון הודעה: ההודעה עודכנה בהצלחה", "שגיאה: לא הוקלד נושא הודעה"}, seen)
        ' group_concat gives "a,new", showing only the chosen row changed, and max(Kishur) returns
        ' the new link "k".
        Assert.Equal("a,new|k", Scalar("SELECT group_concat(Subject) || '|' || max(Kishur) FROM tblMessage"))
    End Sub

    <Fact>
    Sub DeleteRemovesTheChosenMessageButNotTheOnlyOneLeft()
        NewDataFile()
        AddMessage("a", "x")
        AddMessage("b", "x")
        Dim main = OpenMain()
        main.dtgSubjects.CurrentCell = main.dtgSubjects.Rows(1).Cells(1)
        Dim seen = Answering(Sub()
                                 ' Deleting the second message succeeds; then only "a" remains,
                                 ' and deleting it is refused because it is the only message left.
                                 main.btnDeleteMessage.PerformClick()
                                 main.dtgSubjects.CurrentCell = main.dtgSubjects.Rows(0).Cells(1)
                                 main.btnDeleteMessage.PerformClick()
                             End Sub)
        Assert.Equal(2, seen.Count)
        Assert.Equal("מחיקת הודעה: ההודעה נמחקה ממסד הנתונים בהצלחה", seen(0))
        Assert.StartsWith("לא ניתן למחוק הודעה זו: זוהי ההודעה היחידה", seen(1))
        Assert.Equal("a", Scalar("SELECT group_concat(Subject) FROM tblMessage"))
        Assert.Equal({"a"}, Subjects(main))
    End Sub

    <Fact>
    Sub ClearEmptiesTheFields()
        NewDataFile()
        AddMessage("a", "b", "k", "m")
        Dim main = OpenMain()
        main.dtgSubjects.CurrentCell = main.dtgSubjects.Rows(0).Cells(1)
        ' Clearing empties every field but does not start a new message, so save stays off.
        main.btnClearForm.PerformClick()
        Assert.Equal("", main.txtMessageId.Text & main.txtSubject.Text & main.txtMessageBody.Text & main.txtKishur.Text & main.txtMilotMafteach.Text)
        Assert.False(main.btnSaveNewMessage.Enabled)
    End Sub

    <Fact>
    Sub CopyPutsEachFieldOnTheClipboardAndAnEmptyFieldIsRefused()
        NewDataFile()
        ' Inserted with SQL so that each of the six fields, the picture and video links included,
        ' holds a value.
        Exec("INSERT INTO tblMessage (Subject, MessageBody, Kishur, KishurPic, KishurSeret, MilotMafteach) VALUES ('s', 'b', 'k', 'p', 'v', 'm')")
        Dim main = OpenMain()
        main.dtgSubjects.CurrentCell = main.dtgSubjects.Rows(0).Cells(1)
        ' The buttons are in the same order as the expected clipboard texts.
        Dim copies = {main.btnSubjectCopy, main.btnMessageCopy, main.btnKishurCopy, main.btnKishurPicCopy, main.btnKishurSeretCopy, main.btnMilotMafteachCopy}
        Dim copied As New List(Of String)
        For Each b In copies
            b.PerformClick()
            ' The clipboard is read after each click, so each entry shows what that one button
            ' copied.
            copied.Add(Clipboard.GetText())
        Next
        Assert.Equal({"s", "b", "k", "p", "v", "m"}, copied)
        main.btnClearForm.PerformClick()
        ' After clearing, all six copy buttons refuse with the same message.
        Dim seen = Answering(Sub() Array.ForEach(copies, Sub(b) b.PerformClick()))
        Assert.Equal(Enumerable.Repeat("שגיאה: אין נתונים להעתקה", 6), seen)
    End Sub

    <Fact>
    Sub ShowingALinkPutsItsAddressInTheAddressBox()
        NewDataFile()
        Exec("INSERT INTO tblMessage (Subject, MessageBody, Kishur, KishurPic, KishurSeret, MilotMafteach) VALUES ('s', 'b', 'http://k.example/', 'http://p.example/', 'http://v.example/', '')")
        Dim main = OpenMain()
        main.dtgSubjects.CurrentCell = main.dtgSubjects.Rows(0).Cells(1)
        Dim shown As New List(Of String)
        ' Each show button puts its own link into the address box, which is read before the next
        ' click.
        For Each b In {main.btnKishurHatzeg, main.btnKishurPicHatzeg, main.btnKishurSeretHatzeg}
            b.PerformClick()
            shown.Add(main.txtWebUrl.Text)
        Next
        Assert.Equal({"http://k.example/", "http://p.example/", "http://v.example/"}, shown)
    End Sub
End Class
