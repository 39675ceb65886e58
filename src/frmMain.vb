Imports System.Environment
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO
Imports System.Management
Imports System.IO
Imports System.Diagnostics.Process

''' <summary>
''' Main window for storing and reusing posts: each post has a subject, a body, three links and
''' keywords, kept in the tblMessage table. It runs a licence check and a remote status check, lets
''' the user search, add, update, delete and copy posts, and previews their links in an embedded
''' browser. Load opens the single connection, logs the entry in tblEntries and stops if the system
''' clock is behind the last logged date; it then fills the subject grid, fetches online notices and
''' the latest version, shows licence status and checks a disable flag. Each area uses its own trio
''' of DataSet, adapter and SQL fields, and each query rebuilds the adapter over the shared
''' connection `con`. Entering a grid row stores its MessageId, which display, update and delete
''' then use. Closing writes the exit time, sends a usage report through the default browser and
''' ends the process.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Every query on the form goes through this one connection. Load opens it and FormClosing
    ''' closes it.
    ''' </summary>
    Dim con As New OleDbConnection
    ''' <summary>
    ''' ds, da and sql are shared by the entry log and the disable-flag methods. Each call clears ds
    ''' and replaces da, so no two of those methods can use them at the same time.
    ''' </summary>
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    ''' <summary>
    ''' Index of the last row of the table just filled into ds, computed as MaxRows - 1.
    ''' </summary>
    Dim incDec As Integer
    Dim MaxRows As Integer
    Private cmd As OleDbCommand
    Dim dsUC As New DataSet
    Dim daUC As New OleDbDataAdapter
    Dim sqlUC As String
    Dim incDecUC As Integer
    Dim MaxRowsUC As Integer
    Dim dsM As New DataSet
    Dim daM As New OleDbDataAdapter
    Dim sqlM As String
    Dim incDecM As Integer
    Dim MaxRowsM As Integer
    ''' <summary>
    ''' LoadSubjects and KamutPostim share this set. Clearing dsLS empties every table in it,
    ''' including the Subjects table the grid is bound to.
    ''' </summary>
    Dim dsLS As New DataSet
    Dim daLS As New OleDbDataAdapter
    Dim sqlLS As String
    Dim incDecLS As Integer
    Dim MaxRowsLS As Integer
    ''' <summary>
    ''' HatzegHodaa uses this set to load the full record of the selected post.
    ''' </summary>
    Dim dsMS As New DataSet
    Dim daMS As New OleDbDataAdapter
    Dim sqlMS As String
    Dim incDecMS As Integer
    Dim MaxRowsMS As Integer
    ''' <summary>
    ''' Used by both save and update. Each click clears it and fills a fresh table.
    ''' </summary>
    Dim dsSM As New DataSet
    Dim daSM As New OleDbDataAdapter
    Dim sqlSM As String
    Dim incDecSM As Integer
    Dim MaxRowsSM As Integer
    Dim dsSH As New DataSet
    Dim daSH As New OleDbDataAdapter
    Dim sqlSH As String
    Dim incDecSH As Integer
    Dim MaxRowsSH As Integer
    ''' <summary>
    ''' Holds the adapter that runs the DELETE statement.
    ''' </summary>
    Dim dsDE As New DataSet
    Dim daDE As New OleDbDataAdapter
    Dim sqlDE As String
    Dim incDecDE As Integer
    Dim MaxRowsDE As Integer
    ''' <summary>
    ''' DemoCheck and DemoCheckMessages use this set to read the activation row and count rows.
    ''' </summary>
    Dim dsDM As New DataSet
    Dim daDM As New OleDbDataAdapter
    Dim sqlDM As String
    Dim incDecDM As Integer
    Dim MaxRowsDM As Integer
    ''' <summary>
    ''' The demo checks set this to True once the row count reaches the demo limit.
    ''' </summary>
    Dim DemoActive As Boolean
    Dim HodaatDemo As String
    ''' <summary>
    ''' MessageId of the grid row the user last entered. It is set in dtgSubjects_CellEnter and read
    ''' by HatzegHodaa, update and delete. It stays 0 until a row has been entered.
    ''' </summary>
    Dim SubjectIdUserChoose As Long
    ''' <summary>
    ''' KnisotLaTochna sets this to 1 when tblEntries had no rows at startup.
    ''' </summary>
    Dim KnisaRishona As Byte
    ''' <summary>
    ''' Number of tblMessage rows, counted at exit and sent in the usage report.
    ''' </summary>
    Dim SachPosts As Integer = 0

    ''' <summary>
    ''' The order here matters. The closing time is written and the thank-you box is shown while the
    ''' connection is still open. The form then hides and sends the report, and End stops the
    ''' process at once, so nothing after this handler runs.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim s As String = ""
        s += "תודה שהשתמשתם בתוכנה מקדם פוסט" + vbNewLine
        s += "אנא ספרו גם לאחרים" + vbNewLine
        s += vbNewLine
        s += "סופט-פלוס" + vbNewLine
        s += "http://postsoft.example/postpromoter" + vbNewLine
        s += "info@postsoft.example" + vbNewLine
        s += ""
        AdkenZmanSgiratTochna()
        MsgBox(s, vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "יציאה")
        con.Close()
        Me.Hide()
        ' Any report failure is ignored, so End is always reached.
        Try : ShelachToSql() : Catch ex As Exception : End Try
        End
    End Sub

    ''' <summary>
    ''' Builds a GET query string and opens it in the default browser. The string carries the
    ''' version label, module type, the C: volume serial, the registration start and end dates as
    ''' dd/MM/yyyy, and the post count. The values are joined in as they are, with no URL encoding.
    ''' </summary>
    Private Sub ShelachToSql()
        Me.Cursor = Cursors.WaitCursor
        ' The serial is stored in the shared NihulHdSn before it is used in the URL below.
        NihulHdSn = GetHDSerialNo("C")
        KamutPostim()
        ' Any failure while building or launching the URL is swallowed, and the cursor is then
        ' restored.
        Try
            Dim URLPost As String = "http://www.postsoft.example/progrun/mysoft.php?tochna=P-S-פוסטים&girsa=" + lblSoftwareVersion.Text + "&sug=" + NihulModoulType + "&hdsn=" + NihulHdSn + "&startdate=" + Format(NihulRegStartDate, "dd/MM/yyyy") + "&enddate=" + Format(NihulRegEndDate, "dd/MM/yyyy") + "&shem=--&ktovet=--&s1=פוסטים: " & SachPosts & "&s2=--&s3=--&s4=--&s5=--&s6=--&s7=--&s8=--&s9=--&"
            NavigateWebURL(URLPost)
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' When a browser executable is named, it is started with the URL as its argument. If that
    ''' fails, the URL is passed to the shell. With the "default" value the shell opens the URL in
    ''' its registered handler.
    ''' </summary>
    Private Sub NavigateWebURL(ByVal URL As String, Optional ByVal browser As String = "default")
        If browser <> "default" Then
            Try : Process.Start(browser, URL) : Catch ex As Exception : Process.Start(URL) : End Try
        Else
            Process.Start(URL)
        End If
    End Sub

    ''' <summary>
    ''' Counts posts by loading every tblMessage row. An empty table gives 0. Fill opens the
    ''' connection itself if it is closed, so this still works after FormClosing has closed con.
    ''' </summary>
    Private Sub KamutPostim()
        dsLS.Clear()
        sqlLS = "SELECT * FROM " & "tblMessage"
        daLS = New OleDbDataAdapter(sqlLS, con)
        daLS.Fill(dsLS, "KamutPosts")
        SachPosts = dsLS.Tables("KamutPosts").Rows.Count
    End Sub

    ''' <summary>
    ''' Queries WMI for the logical disk whose DeviceID is the drive letter plus a colon. For
    ''' example, "C" gives Win32_LogicalDisk.DeviceID="C:". An empty argument falls back to C. Get
    ''' loads the object's properties and throws if no such disk exists.
    ''' </summary>
    Function GetHDSerialNo(ByVal strDrive As String) As String
        If strDrive = "" Then strDrive = "C"
        Dim HD As ManagementObject = New ManagementObject( _
        "Win32_LogicalDisk.DeviceID=""" & strDrive & ":""")
        HD.Get()
        Return HD("VolumeSerialNumber").ToString()
    End Function

    ''' <summary>
    ''' Writes the current HH:mm into column 3 of the last row of tblEntries, meaning the last in
    ''' the order the provider returns the rows. With 5 rows, incDec is 4. An empty table gives
    ''' index -1, and Rows(-1) throws.
    ''' </summary>
    Private Sub AdkenZmanSgiratTochna()
        ds.Clear()
        sql = "SELECT * FROM " & "tblEntries"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "AdkenZmanSgira")
        MaxRows = ds.Tables("AdkenZmanSgira").Rows.Count
        incDec = MaxRows - 1
        ' The builder must exist before Update so the adapter has a generated UPDATE command.
        ' OleDbCommandBuilder can only generate it when the table has a primary key or unique
        ' column.
        Dim AdkenZmanSgira As OleDbCommandBuilder = New OleDbCommandBuilder(da)
        ds.Tables("AdkenZmanSgira").Rows(incDec)(3) = Format(Now, "HH:mm")
        da.Update(ds, "AdkenZmanSgira")
    End Sub

    ''' <summary>
    ''' Steps run in a set order. The connection opens first. KnisotLaTochna may close the form. The
    ''' grid loads next. HodaatPticha, which also runs BdokNeedUpdate, fills txtMessages, and the
    ''' licence block below may then overwrite that text.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmSismatKnisa.Visible = False
        con.ConnectionString = DbProvider & DbSource
        con.Open()
        KnisotLaTochna()
        LoadSubjects()
        HodaatPticha()
        ' A YamimLeft from 0 to 19 shows a warning. For example, 5 shows "ends in 5 days", and 0
        ' also lands in this branch. A negative value means expired: in modes 1 and 2 the four
        ' editing buttons are disabled and the matching end message is shown.
        If YamimLeft < 20 And YamimLeft >= 0 Then
            txtMessages.Text = ""
            txtMessages.Text = "תקופת השימוש בתוכנה עומדת להסתיים בעוד " & YamimLeft & " ימים"
            lblSochenOrStatus.ForeColor = Color.Red
        ElseIf YamimLeft < 0 Then
            txtMessages.Text = ""
            If Matzav = 1 Then
                txtMessages.Text = SyumDemo
                btnAddNewMessage.Enabled = False
                btnUpdateMessage.Enabled = False
                btnDeleteMessage.Enabled = False
                btnClearForm.Enabled = False
            End If
            If Matzav = 2 Then
                txtMessages.Text = SyumRent
                btnAddNewMessage.Enabled = False
                btnUpdateMessage.Enabled = False
                btnDeleteMessage.Enabled = False
                btnClearForm.Enabled = False
            End If
            lblSochenOrStatus.ForeColor = Color.Red
        End If
        ' The progress bar's Value must lie between 0 and its Maximum. Demo mode uses a 30-day
        ' scale and Rent mode a 365-day scale, so YamimLeft must fit within them. A YamimLeft of 0
        ' or less sets the bar to 0 and shows the ended text.
        Select Case NihulModoulType
            Case "Demo"
                prgYamimLeft.Visible = True
                prgYamimLeft.Maximum = 30
                lblStatusTochna.Text = "חינם ל 30 יום נסיון"
                lblSochenOrStatus.Text = "להפעלה צור קשר: דני 050-0000001 / 052-0000002"
                If YamimLeft <= 0 Then
                    lblSochenOrStatus.Text = "זמן השימוש בתוכנה הסתיים" + vbNewLine + "להפעלה צור קשר: דני 050-0000001 / 052-0000002"
                    prgYamimLeft.Value = 0
                Else
                    lblSochenOrStatus.Text = "נותרו עוד: " + YamimLeft.ToString + " יום לשימוש בתוכנה"
                    prgYamimLeft.Value = YamimLeft
                End If
            Case "Rent"
                prgYamimLeft.Visible = True
                prgYamimLeft.Maximum = 365
                lblStatusTochna.Text = "תוכנה בשכירות לתקופה מוגבלת"
                If YamimLeft <= 0 Then
                    lblSochenOrStatus.Text = "זמן השימוש בתוכנה הסתיים" + vbNewLine + "צור קשר. 050-0000001 דני"
                    prgYamimLeft.Value = 0
                Else
                    lblSochenOrStatus.Text = "נותרו עוד: " + YamimLeft.ToString + " יום לשימוש בתוכנה"
                    prgYamimLeft.Value = YamimLeft
                End If
                prgYamimLeft.Visible = True
            Case "Ownr"
                prgYamimLeft.Visible = False
                lblStatusTochna.Text = "תוכנה ברכישה ללא הגבלת זמן"
                lblSochenOrStatus.Text = ""
        End Select
        ' Runs after the status display, so the disable check can still kill the process once the
        ' form has been prepared.
        BdokEimTochnaMushbetet()
        ' Loads the start page into the embedded browser. Any navigation error is ignored.
        Try : wbrInternet.Navigate("http://postsoft.example/progrun/main/cubes.htm") : Catch ex As Exception : End Try
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Runs the remote check first, which may itself store the flag and kill the process. It then
    ''' reads the Sisma value of tblPasswordAdmin row 49. If that value equals the code
    ''' ShabeshManuyKavua writes, it shows the message and kills the process. Killing the process
    ''' skips FormClosing. Row 49 must exist, or Rows(0) throws.
    ''' </summary>
    Private Sub BdokEimTochnaMushbetet()
        HashbetTochna()
        ds.Clear()
        sql = "SELECT * FROM " & "tblPasswordAdmin " & "WHERE " & "[PassRegId]" & " = 49"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "TochnaMushbetet")
        Select Case CStr(ds.Tables("TochnaMushbetet").Rows(0)("Sisma"))
            Case "5252"
                Dim s As String = ""
                s += "התוכנה מושבתת מסיבה לא ברורה" + vbNewLine
                s += vbNewLine
                s += "נא צור קשר בדחיפות לטיפול בבעיה" + vbNewLine
                s += "050-0000001 / 052-0000002" + vbNewLine
                s += "דני כהן" + vbNewLine
                s += "סופט-פלוס - תוכנות" + vbNewLine
                s += ""
                MsgBox(s, vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "יציאה")
                Dim pro As Process = Process.GetCurrentProcess
                pro.Kill()
        End Select
    End Sub

    ''' <summary>
    ''' Downloads a text list and reads it one line at a time until Peek returns -1. A line exactly
    ''' equal to NihulHdSn triggers shutdown. Any network or read error is swallowed and startup
    ''' goes on.
    ''' </summary>
    Private Sub HashbetTochna()
        Try
            Dim X As System.Net.HttpWebRequest
            Dim Y As System.Net.HttpWebResponse
            Dim sBuff As String = ""
            X = System.Net.HttpWebRequest.Create("http://postsoft.example/progrun/postpromoter/hebrew/HashbetTochna.txt")
            Y = X.GetResponse()
            Dim sr As New System.IO.StreamReader(Y.GetResponseStream())
            While sr.Peek <> -1
                sBuff = sr.ReadLine
                If NihulHdSn = sBuff Then
                    Dim s2 As String = ""
                    s2 += "התוכנה מושבתת מסיבה לא ברורה" + vbNewLine
                    s2 += vbNewLine
                    s2 += "נא צור קשר בדחיפות לטיפול בבעיה" + vbNewLine
                    s2 += "050-0000001 / 052-0000002" + vbNewLine
                    s2 += "דני כהן" + vbNewLine
                    s2 += "סופט-פלוס - תוכנות" + vbNewLine
                    s2 += ""
                    ' The flag is stored before the dialog and Kill. Because it is kept locally,
                    ' BdokEimTochnaMushbetet blocks later starts even when the list cannot be
                    ' reached.
                    ShabeshManuyKavua()
                    MsgBox(s2, vbCritical + vbMsgBoxRight + vbMsgBoxRtlReading, "יציאה")
                    Dim pro As Process = Process.GetCurrentProcess
                    pro.Kill()
                End If
            End While
            sr.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets Sisma of tblPasswordAdmin row 49 to the same literal that BdokEimTochnaMushbetet checks
    ''' for, and saves it through a generated UPDATE.
    ''' </summary>
    Private Sub ShabeshManuyKavua()
        ds.Clear()
        sql = "SELECT * FROM " & "tblPasswordAdmin " & "WHERE " & "[PassRegId]" & " = 49"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "MashbitTochna")
        Dim mt As OleDbCommandBuilder = New OleDbCommandBuilder(da)
        ds.Tables("MashbitTochna").Rows(0)("Sisma") = "5252"
        da.Update(ds, "MashbitTochna")
    End Sub

    ''' <summary>
    ''' Shows the downloaded notice text in txtMessages, or a fixed greeting if the download fails
    ''' for any reason. BdokNeedUpdate then runs in either case and may replace that text.
    ''' </summary>
    Private Sub HodaatPticha()
        Try
            Dim uri As String = "http://postsoft.example/progrun/postpromoter/hebrew/Hodaot.txt"
            Dim wc As New System.Net.WebClient
            Dim sr As New IO.StreamReader(wc.OpenRead(uri))
            txtMessages.Text = sr.ReadToEnd
            sr.Close()
            wc.Dispose()
        Catch ex As Exception
            txtMessages.Text = "עבודה נעימה"
        End Try
        BdokNeedUpdate()
    End Sub

    ''' <summary>
    ''' Logs this entry in tblEntries. It first resets the date-error indicator and the first-entry
    ''' flag. An empty table marks a first entry. Otherwise today is compared with column 1 of the
    ''' last row.
    ''' </summary>
    Private Sub KnisotLaTochna()
        ShgiatZmanIndicator = 0
        KnisaRishona = 0
        ds.Clear()
        sql = "SELECT * FROM " & "tblEntries"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "Knisot")
        MaxRows = ds.Tables("Knisot").Rows.Count
        If MaxRows < 1 Then 'אין ערכים בטבלה = כנראה זו פעם ראשונה שנכנסים לתוכנה
            KnisaRishona = 1
        Else
            incDec = MaxRows - 1
            Dim HierTableDate As Date = ds.Tables("Knisot").Rows(incDec)(1) ' לוקח את הערך האחרון השמור בטבלה
            Dim CurrentDate As Date = Today
            ' The formatted string is converted back to a Date by the current culture, so both
            ' sides of the comparison below are Date values.
            Dim KnisaDate As Date = Format(CurrentDate.Date, "dd/MM/yyyy") 'לוקח את התאריך הנוכחי של המחשב
            ' If the clock is behind the last logged date, the form closes without logging a row.
            ' For example, last row 10/03 and today 09/03 gives an error. The same date or a later
            ' one passes.
            If KnisaDate < HierTableDate Then
                ShgiatZmanIndicator = 1
                MsgBox("תאריך מערכת ההפעלה שלך שגוי. נא בדוק ושנה לתאריך הנוכחי" + vbNewLine + "התוכנה תיסגר בשלב זה עד לביצוע שינוי התאריך", vbCritical + vbMsgBoxRight, "שגיאת תאריך נוכחי")
                Me.Close()
                Exit Sub
            End If
        End If
        ' The new row holds the date in column 1 and the start time in column 2. Column 3 also
        ' gets the start time for now, and AdkenZmanSgiratTochna replaces it with the exit time.
        Dim KnisotLaTochna As OleDbCommandBuilder = New OleDbCommandBuilder(da)
        Dim NewRowKnisotLaTochna As DataRow
        NewRowKnisotLaTochna = ds.Tables("Knisot").NewRow
        NewRowKnisotLaTochna(1) = Format(Today.Date, "dd/MM/yyyy") ' סוגר את השורה בתאריך הנוכחי ללא השעה
        NewRowKnisotLaTochna(2) = Format(Now, "HH:mm")
        NewRowKnisotLaTochna(3) = Format(Now, "HH:mm")
        ds.Tables("Knisot").Rows.Add(NewRowKnisotLaTochna)
        da.Update(ds, "Knisot")
    End Sub

    ''' <summary>
    ''' With an empty search box, every post is listed. Otherwise a post is listed if any of six
    ''' text columns contains the search text. MaxRowsLS keeps the count of the rows currently
    ''' listed, which the delete guard reads.
    ''' </summary>
    Private Sub LoadSubjects()
        ' The grid is detached first, so it is not bound to the table while the table is cleared
        ' and refilled.
        dtgSubjects.DataSource = Nothing
        dsLS.Clear()
        If String.IsNullOrEmpty(txtSearch.Text) Then
            sqlLS = "SELECT " & "MessageId" & "," & "Subject" & "," & "MessageBody" & "," & "Kishur" & "," & "KishurPic" & "," & "KishurSeret" & "," & "MilotMafteach" & " " & "FROM " & "tblMessage"
        Else
            sqlLS = "SELECT " & "MessageId" & "," & "Subject" & "," & "MessageBody" & "," & "Kishur" & "," & "KishurPic" & "," & "KishurSeret" & "," & "MilotMafteach" & " " & "FROM " & "tblMessage" & " WHERE " & "(Subject LIKE ?)" & " OR " & "(MessageBody LIKE ?)" & " OR " & "(Kishur LIKE ?)" & " OR " & "(KishurPic LIKE ?)" & " OR " & "(KishurSeret LIKE ?)" & " OR " & "(MilotMafteach LIKE ?) "
        End If
        daLS = New OleDbDataAdapter(sqlLS, con)
        ' OLE DB parameters are positional, so six identical values are added in the order of the
        ' six "?" marks. For example, "sale" becomes "%sale%" for each column. MessageId is not
        ' searched.
        If Not String.IsNullOrEmpty(txtSearch.Text) Then
            Dim SearchValue As String = "%" & txtSearch.Text & "%"
            For p As Integer = 1 To 6
                daLS.SelectCommand.Parameters.AddWithValue("?", SearchValue)
            Next
        End If
        daLS.Fill(dsLS, "Subjects")
        MaxRowsLS = dsLS.Tables("Subjects").Rows.Count
        ' Column 0 holds the hidden MessageId, which CellEnter reads. Only the subject column is
        ' visible.
        With dtgSubjects
            .DataSource = dsLS.Tables("Subjects")
            .Columns(0).HeaderText = "קוד"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "נושא"
            .Columns(1).ReadOnly = False
            .Columns(2).Visible = False
            .Columns(3).Visible = False
            .Columns(4).Visible = False
            .Columns(5).Visible = False
            .Columns(6).Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Every keystroke reloads the list. chkAll is unchecked here so that checking it again raises
    ''' CheckedChanged.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        chkAll.CheckState = CheckState.Unchecked
        LoadSubjects()
    End Sub

    ''' <summary>
    ''' Reads column 1 of tblPasswordAdmin row 50. If it equals a fixed code, the method sets the
    ''' full-site address, leaves DemoActive False and returns. Otherwise it sets the demo address
    ''' and counts tblAtar rows, where 20 or more sets DemoActive. It also builds the demo notice
    ''' text, and it opens and closes con itself.
    ''' </summary>
    Private Sub DemoCheck()
        DemoActive = False
        Dim s As String = Today.Date
        con.Open()
        dsDM.Clear()
        sqlDM = "SELECT * FROM " & "tblPasswordAdmin " & "WHERE " & "([PassRegId] = 50) "
        daDM = New OleDbDataAdapter(sqlDM, con)
        daDM.Fill(dsDM, "PasswordAdmin")
        If dsDM.Tables("PasswordAdmin").Rows(0)(1) = "2268" Then
            DemoActive = False
            con.Close()
            AtarShow = "http://www.postsoft.example/progrun/websubmitter/"
            Exit Sub
        Else
            AtarShow = "http://www.postsoft.example/progrun/websubmitter/demo.htm"
        End If
        dsDM.Clear()
        sqlDM = "SELECT" & " " & "tblAtar.AtarId," & " " & _
                           "tblAtar.AtarName," & " " & _
                           "tblAtar.UrlAddress," & " " & _
                           "tblAtar.SugAtar," & " " & _
                           "tblAtar.Email," & " " & _
                           "tblAtar.UserName," & " " & _
                           "tblAtar.Sisma," & " " & _
                           "tblAtar.Remark" & " " & _
               "FROM" & " " & "tblAtar"
        daDM = New OleDbDataAdapter(sqlDM, con)
        daDM.Fill(dsDM, "OutMail")
        MaxRowsDM = dsDM.Tables("OutMail").Rows.Count
        If MaxRowsDM >= 20 Then
            DemoActive = True
        End If
        HodaatDemo = ""
        HodaatDemo += "שלום" + vbNewLine
        HodaatDemo += " " + vbNewLine
        HodaatDemo += "הינך משתמש בגרסת החינם של תוכנה לקידום אתרים" + vbNewLine
        HodaatDemo += "בגרסה זו, ניתן לשמור עד 20 הרשמות לאתרים בלבד" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "לשימוש בגרסה המלאה ללא הגבלת כמות ההרשמות" + vbNewLine
        HodaatDemo += "צור קשר עוד היום להפעלה קבועה" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "050-0000001  /  050-0000003" + vbNewLine
        HodaatDemo += "info@postsoft.example" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "מחיר לרכישת התוכנה: 180 שח בלבד" + vbNewLine
        HodaatDemo += "המחיר כולל מע'מ והינו חד-פעמי" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "לא כדאי לחשוב פעמיים" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "בהצלחה" + vbNewLine
        HodaatDemo += "דני" + vbNewLine
        HodaatDemo += "סופט-פלוס" + vbNewLine
        con.Close()
    End Sub

    ''' <summary>
    ''' Works like DemoCheck but counts tblMessage rows against a limit of 10 and does not change
    ''' AtarShow. For example, 10 stored posts make DemoActive True.
    ''' </summary>
    Private Sub DemoCheckMessages()
        DemoActive = False
        Dim s As String = Today.Date
        con.Open()
        dsDM.Clear()
        sqlDM = "SELECT * FROM " & "tblPasswordAdmin " & "WHERE " & "([PassRegId] = 50) "
        daDM = New OleDbDataAdapter(sqlDM, con)
        daDM.Fill(dsDM, "PasswordAdmin")
        If dsDM.Tables("PasswordAdmin").Rows(0)(1) = "2268" Then
            DemoActive = False
            con.Close()
            Exit Sub
        End If
        dsDM.Clear()
        sqlDM = "SELECT * FROM " & "tblMessage"
        daDM = New OleDbDataAdapter(sqlDM, con)
        daDM.Fill(dsDM, "OutMail")
        MaxRowsDM = dsDM.Tables("OutMail").Rows.Count
        If MaxRowsDM >= 10 Then
            DemoActive = True
        End If
        HodaatDemo = ""
        HodaatDemo += "שלום" + vbNewLine
        HodaatDemo += " " + vbNewLine
        HodaatDemo += "הינך משתמש בגרסת החינם של תוכנה לקידום אתרים" + vbNewLine
        HodaatDemo += "בגרסה זו, ניתן לשמור עד 10 הודעות בלבד" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "לשימוש בגרסה המלאה ללא הגבלת כמות ההודעות" + vbNewLine
        HodaatDemo += "צור קשר עוד היום להפעלה קבועה" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "050-0000001  /  050-0000003" + vbNewLine
        HodaatDemo += "info@postsoft.example" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "מחיר לרכישת התוכנה: 180 שח בלבד" + vbNewLine
        HodaatDemo += "המחיר כולל מע'מ והינו חד-פעמי" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "לא כדאי לחשוב פעמיים" + vbNewLine
        HodaatDemo += vbNewLine
        HodaatDemo += "בהצלחה" + vbNewLine
        HodaatDemo += "דני" + vbNewLine
        HodaatDemo += "סופט-פלוס" + vbNewLine
        con.Close()
    End Sub

    ''' <summary>
    ''' Assigning "" to a box that is already empty raises no TextChanged event. The detour through
    ''' "a" forces two changes, and the second one reloads the unfiltered list.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        If chkAll.CheckState = CheckState.Checked Then
            txtSearch.Text = "a"
            txtSearch.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Clipboard.SetText throws on an empty string, so empty text is rejected first. SelectAll
    ''' followed by SelectedText copies the whole box. The other copy buttons below follow the same
    ''' pattern.
    ''' </summary>
    Private Sub btnSubjectCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubjectCopy.Click
        If String.IsNullOrEmpty(txtSubject.Text) Then
            MsgBox("אין נתונים להעתקה", vbCritical, "שגיאה")
            Exit Sub
        Else
            txtSubject.SelectAll()
            Clipboard.Clear()
            Clipboard.SetText(txtSubject.SelectedText)
            Clipboard.GetText()
        End If
    End Sub

    ''' <summary>
    ''' Fills the id, subject and body boxes from row incDecM of the Messages table in dsM. That
    ''' table must be filled and incDecM must be a valid row index.
    ''' </summary>
    Private Sub Navigate()
        txtMessageId.Text = dsM.Tables("Messages").Rows(incDecM)(0)
        txtSubject.Text = dsM.Tables("Messages").Rows(incDecM)(1)
        txtMessageBody.Text = dsM.Tables("Messages").Rows(incDecM)(2)
    End Sub

    Private Sub btnMessageCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMessageCopy.Click
        If Len(txtMessageBody.Text) = 0 Then
            MsgBox("אין נתונים להעתקה", vbCritical, "שגיאה")
            Exit Sub
        Else
            txtMessageBody.SelectAll()
            Clipboard.Clear()
            Clipboard.SetText(txtMessageBody.SelectedText)
            Clipboard.GetText()
        End If
    End Sub

    ''' <summary>
    ''' Puts the buttons back in normal edit mode and empties all seven fields. Add and save call it
    ''' through PerformClick.
    ''' </summary>
    Private Sub btnClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearForm.Click
        btnSaveNewMessage.Enabled = False
        btnAddNewMessage.Enabled = True
        btnUpdateMessage.Enabled = True
        btnDeleteMessage.Enabled = True
        txtMessageId.Clear()
        txtSubject.Clear()
        txtMessageBody.Clear()
        txtKishur.Clear()
        txtKishurPic.Clear()
        txtMilotMafteach.Clear()
        txtKishurSeret.Clear()
    End Sub

    ''' <summary>
    ''' MaxRowsLS is the count from the last LoadSubjects, so with a search active it is the
    ''' filtered count. The DELETE runs through Fill, which executes the command and returns no
    ''' rows. For example, id 17 gives "DELETE FROM tblMessage WHERE MessageId = 17". An id of 0
    ''' matches nothing.
    ''' </summary>
    Private Sub btnDeleteMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteMessage.Click
        If MaxRowsLS = 1 Then
            MsgBox("זוהי ההודעה היחידה במסד הנתונים ולא ניתן למחוק אותה. כדי לפתור את הבעיה יש ליצור הודעה חדשה ולאחר מכן למחוק הודעה זו", vbCritical, "לא ניתן למחוק הודעה זו")
            Exit Sub
        End If
        dsDE.Clear()
        sqlDE = "DELETE FROM " & "tblMessage" & " WHERE " & "MessageId" & " = " & SubjectIdUserChoose
        daDE = New OleDbDataAdapter(sqlDE, con)
        daDE.Fill(dsDE, "MessageDelete")
        MsgBox("ההודעה נמחקה ממסד הנתונים בהצלחה", vbInformation, "מחיקת הודעה")
        LoadSubjects()
    End Sub

    ''' <summary>
    ''' Clears the form, then leaves only the save button enabled until save or clear restores the
    ''' normal state.
    ''' </summary>
    Private Sub btnAddNewMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewMessage.Click
        btnClearForm.PerformClick()
        btnSaveNewMessage.Enabled = True
        btnAddNewMessage.Enabled = False
        btnUpdateMessage.Enabled = False
        btnDeleteMessage.Enabled = False
        txtSubject.Focus()
    End Sub

    ''' <summary>
    ''' Both subject and body are required, and each missing one gets its own message. The whole
    ''' table is loaded to get its schema for NewRow and the generated INSERT. The new row gets no
    ''' MessageId from this code.
    ''' </summary>
    Private Sub btnSaveNewMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveNewMessage.Click
        If String.IsNullOrEmpty(txtSubject.Text) And String.IsNullOrEmpty(txtMessageBody.Text) Then
            MsgBox("לא הוקלדו נתונים", vbCritical, "שגיאה")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtSubject.Text) Then
            MsgBox("לא הוקלד נושא להודעה", vbCritical, "שגיאה")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtMessageBody.Text) Then
            MsgBox("לא הוקלד תוכן להודעה", vbCritical, "שגיאה")
            Exit Sub
        End If
        dsSM.Clear()
        sqlSM = "SELECT * FROM " & "tblMessage"
        daSM = New OleDbDataAdapter(sqlSM, con)
        daSM.Fill(dsSM, "SaveNewMessage")
        MaxRowsSM = dsSM.Tables("SaveNewMessage").Rows.Count
        Dim cbSaveNew As OleDbCommandBuilder = New OleDbCommandBuilder(daSM)
        Dim NewRowSaveNew As DataRow
        NewRowSaveNew = dsSM.Tables("SaveNewMessage").NewRow
        NewRowSaveNew("Subject") = txtSubject.Text
        NewRowSaveNew("MessageBody") = txtMessageBody.Text
        NewRowSaveNew("Kishur") = txtKishur.Text
        NewRowSaveNew("KishurPic") = txtKishurPic.Text
        NewRowSaveNew("KishurSeret") = txtKishurSeret.Text
        NewRowSaveNew("MilotMafteach") = txtMilotMafteach.Text
        dsSM.Tables("SaveNewMessage").Rows.Add(NewRowSaveNew)
        daSM.Update(dsSM, "SaveNewMessage")
        btnClearForm.PerformClick()
        MsgBox("הודעה חדשה נשמרה בהצלחה", vbInformation, "שמירה")
        LoadSubjects()
    End Sub

    ''' <summary>
    ''' Uses the same validation as save. It loads only the row with SubjectIdUserChoose, so Rows(0)
    ''' throws if that row no longer exists or no row was ever entered. The generated UPDATE needs a
    ''' key column.
    ''' </summary>
    Private Sub btnUpdateMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateMessage.Click
        If String.IsNullOrEmpty(txtSubject.Text) And String.IsNullOrEmpty(txtMessageBody.Text) Then
            MsgBox("לא הוקלדו נתונים", vbCritical, "שגיאה")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtSubject.Text) Then
            MsgBox("לא הוקלד נושא הודעה", vbCritical, "שגיאה")
            Exit Sub
        End If
        If String.IsNullOrEmpty(txtMessageBody.Text) Then
            MsgBox("לא הוקלד תוכן להודעה", vbCritical, "שגיאה")
            Exit Sub
        End If
        dsSM.Clear()
        sqlSM = "SELECT * FROM " & "tblMessage " & "WHERE " & "MessageId" & " = " & SubjectIdUserChoose
        daSM = New OleDbDataAdapter(sqlSM, con)
        daSM.Fill(dsSM, "UpdateMessage")
        Dim cbUpdate As OleDbCommandBuilder = New OleDbCommandBuilder(daSM)
        dsSM.Tables("UpdateMessage").Rows(0)("Subject") = txtSubject.Text
        dsSM.Tables("UpdateMessage").Rows(0)("MessageBody") = txtMessageBody.Text
        dsSM.Tables("UpdateMessage").Rows(0)("Kishur") = txtKishur.Text
        dsSM.Tables("UpdateMessage").Rows(0)("KishurPic") = txtKishurPic.Text
        dsSM.Tables("UpdateMessage").Rows(0)("KishurSeret") = txtKishurSeret.Text
        dsSM.Tables("UpdateMessage").Rows(0)("MilotMafteach") = txtMilotMafteach.Text
        daSM.Update(dsSM, "UpdateMessage")
        MsgBox("ההודעה עודכנה בהצלחה", vbInformation, "עדכון הודעה")
        LoadSubjects()
    End Sub

    ''' <summary>
    ''' Copies the browser's progress to the bar. Values outside the bar's range throw, and those
    ''' errors are ignored.
    ''' </summary>
    Private Sub wbrInternet_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles wbrInternet.ProgressChanged
        Try
            prgInternet.Maximum = e.MaximumProgress
            prgInternet.Value = e.CurrentProgress
        Catch ex As Exception : End Try
    End Sub

    Private Sub btnKishurCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKishurCopy.Click
        If String.IsNullOrEmpty(txtKishur.Text) Then
            MsgBox("אין נתונים להעתקה", vbCritical, "שגיאה")
            Exit Sub
        Else
            txtKishur.SelectAll()
            Clipboard.Clear()
            Clipboard.SetText(txtKishur.SelectedText)
            Clipboard.GetText()
        End If
    End Sub

    Private Sub btnKishurPicCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKishurPicCopy.Click
        If String.IsNullOrEmpty(txtKishurPic.Text) Then
            MsgBox("אין נתונים להעתקה", vbCritical, "שגיאה")
            Exit Sub
        Else
            txtKishurPic.SelectAll()
            Clipboard.Clear()
            Clipboard.SetText(txtKishurPic.SelectedText)
            Clipboard.GetText()
        End If
    End Sub

    Private Sub btnMilotMafteachCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMilotMafteachCopy.Click
        If String.IsNullOrEmpty(txtMilotMafteach.Text) Then
            MsgBox("אין נתונים להעתקה", vbCritical, "שגיאה")
            Exit Sub
        Else
            txtMilotMafteach.SelectAll()
            Clipboard.Clear()
            Clipboard.SetText(txtMilotMafteach.SelectedText)
            Clipboard.GetText()
        End If
    End Sub

    ''' <summary>
    ''' Navigate returns before the page loads, so the wait cursor shows only briefly. The URL box
    ''' is updated only when Navigate does not throw. The picture and video buttons below work the
    ''' same way.
    ''' </summary>
    Private Sub btnKishurHatzeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKishurHatzeg.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wbrInternet.Navigate(txtKishur.Text)
            txtWebUrl.Text = txtKishur.Text
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnKishurPicHatzeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKishurPicHatzeg.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wbrInternet.Navigate(txtKishurPic.Text)
            txtWebUrl.Text = txtKishurPic.Text
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub dtgSubjects_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgSubjects.CellContentClick
    End Sub

    ''' <summary>
    ''' The grid's new-row placeholder has no id, so it is skipped. Column 0 is the hidden
    ''' MessageId, and storing it lets update and delete act on this post.
    ''' </summary>
    Private Sub dtgSubjects_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dtgSubjects.CellEnter
        If dtgSubjects.CurrentRow Is Nothing OrElse dtgSubjects.CurrentRow.IsNewRow Then Exit Sub
        Dim i As Integer = dtgSubjects.CurrentRow.Index
        SubjectIdUserChoose = dtgSubjects.Item(0, i).Value
        HatzegHodaa()
    End Sub

    ''' <summary>
    ''' Loads the full record for SubjectIdUserChoose into the seven boxes. The id must match a row,
    ''' and a Null in any of these columns makes its assignment throw.
    ''' </summary>
    Private Sub HatzegHodaa()
        dsMS.Clear()
        sqlMS = "SELECT * FROM " & "tblMessage " & "WHERE " & "MessageId" & " = " & SubjectIdUserChoose
        daMS = New OleDbDataAdapter(sqlMS, con)
        daMS.Fill(dsMS, "SubjectShow")
        txtSubject.Text = dsMS.Tables("SubjectShow").Rows(0)("Subject")
        txtMessageId.Text = dsMS.Tables("SubjectShow").Rows(0)("MessageId")
        txtMessageBody.Text = dsMS.Tables("SubjectShow").Rows(0)("MessageBody")
        txtKishur.Text = dsMS.Tables("SubjectShow").Rows(0)("Kishur")
        txtKishurPic.Text = dsMS.Tables("SubjectShow").Rows(0)("KishurPic")
        txtKishurSeret.Text = dsMS.Tables("SubjectShow").Rows(0)("KishurSeret")
        txtMilotMafteach.Text = dsMS.Tables("SubjectShow").Rows(0)("MilotMafteach")
    End Sub

    Private Sub btnKishurSeretHatzeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKishurSeretHatzeg.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wbrInternet.Navigate(txtKishurSeret.Text)
            txtWebUrl.Text = txtKishurSeret.Text
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnKishurSeretCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKishurSeretCopy.Click
        If String.IsNullOrEmpty(txtKishurSeret.Text) Then
            MsgBox("אין נתונים להעתקה", vbCritical, "שגיאה")
            Exit Sub
        Else
            txtKishurSeret.SelectAll()
            Clipboard.Clear()
            Clipboard.SetText(txtKishurSeret.SelectedText)
            Clipboard.GetText()
        End If
    End Sub


    ''' <summary>
    ''' Tries to start the helper from the application folder. If that fails, it offers a download.
    ''' DownloadFile gets empty credentials, shows its progress UI, uses a 500000 ms timeout and
    ''' overwrites any existing file.
    ''' </summary>
    Private Sub btnRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemote.Click
        Try
            Process.Start(App_Path() + "\" + "Showmypc.exe")
        Catch ex As Exception
            Dim s As String = ""
            s += "קובץ הפעלת סיוע מרחוק" + vbNewLine
            s += "ShowMyPcNow" + vbNewLine
            s += "אינו קיים בגרסה זו" + vbNewLine
            s += vbNewLine
            s += "כדי להפעיל קובץ זה, יש לבצע הורדה מהאינטרנט" + vbNewLine
            s += "האם ברצונך לבצע זאת כעת" + vbNewLine
            Dim answer As Integer = MsgBox(s, vbQuestion + vbYesNo + vbMsgBoxRight + vbMsgBoxRtlReading, "קובץ לא קיים")
            Select Case answer
                Case MsgBoxResult.Yes
                    Try
                        Me.Cursor = Cursors.WaitCursor
                        Dim Source As String = "https://www.remotehelp.example/showmypc.exe"
                        Dim Dest As String = App_Path() + "\" + "Showmypc.exe"
                        My.Computer.Network.DownloadFile(Source, Dest, "", "", False, 500000, True)
                        Me.Cursor = Cursors.Default
                        s = ""
                        s += "ההורדה מתבצעת כעת. גודל הקובץ הוא כ 2 מגהביט" + vbNewLine
                        s += vbNewLine
                        s += "נסה להפעיל את הסיוע מרחוק בעוד מספר דקות" + vbNewLine
                        s += ""
                        MsgBox(s, vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "הורדה החלה")
                    Catch ex1 As Exception
                        MsgBox(ex1.Message)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End Try
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' Hover effect: the background image is swapped between the images of two template buttons,
    ''' green while the mouse moves over the button and blue when it leaves. The other buttons below
    ''' use the same pair of handlers.
    ''' </summary>
    Private Sub btnRemote_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemote.MouseLeave
        btnRemote.BackgroundImage = btnBlueSqr.BackgroundImage
        btnRemote.Cursor = Cursors.Default
    End Sub

    Private Sub btnRemote_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRemote.MouseMove
        btnRemote.BackgroundImage = btnGreenSqr.BackgroundImage
        btnRemote.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Opens the password-update form modally. This form waits until it closes.
    ''' </summary>
    Private Sub btnSismaUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSismaUpdate.Click
        frmSismaUpdate.ShowDialog()
    End Sub

    Private Sub btnSismaUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSismaUpdate.MouseLeave
        btnSismaUpdate.BackgroundImage = btnBlueSqr.BackgroundImage
        btnSismaUpdate.Cursor = Cursors.Default
    End Sub

    Private Sub btnSismaUpdate_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSismaUpdate.MouseMove
        btnSismaUpdate.BackgroundImage = btnGreenSqr.BackgroundImage
        btnSismaUpdate.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Opens the backup form modally.
    ''' </summary>
    Private Sub btnGibuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGibuy.Click
        frmGibuy.ShowDialog()
    End Sub

    Private Sub btnGibuy_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGibuy.MouseLeave
        btnGibuy.BackgroundImage = btnBlueSqr.BackgroundImage
        btnGibuy.Cursor = Cursors.Default
    End Sub

    Private Sub btnGibuy_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnGibuy.MouseMove
        btnGibuy.BackgroundImage = btnGreenSqr.BackgroundImage
        btnGibuy.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' DoEvents lets pending messages run before the cursor is reset. The page goes on loading
    ''' after this handler returns.
    ''' </summary>
    Private Sub btnVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVideo.Click
        Me.Cursor = Cursors.WaitCursor
        wbrInternet.Navigate("http://www.postsoft.example/homesoftware/homedemosoftware/postpromoter/video/")
        Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnVideo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVideo.MouseLeave
        btnVideo.BackgroundImage = btnBlueSqr.BackgroundImage
        btnVideo.Cursor = Cursors.Default
    End Sub

    Private Sub btnVideo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnVideo.MouseMove
        btnVideo.BackgroundImage = btnGreenSqr.BackgroundImage
        btnVideo.Cursor = Cursors.Hand
    End Sub

    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        ' The shared indicator is set to 11 before the modal email form opens.
        DayarimPeulaIndicator = 11
        frmEmail.ShowDialog()
    End Sub

    Private Sub btnEmail_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmail.MouseLeave
        btnEmail.BackgroundImage = btnBlueSqr.BackgroundImage
        btnEmail.Cursor = Cursors.Default
    End Sub

    Private Sub btnEmail_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnEmail.MouseMove
        btnEmail.BackgroundImage = btnGreenSqr.BackgroundImage
        btnEmail.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Opens the contact page in the embedded browser, the same way the video button does.
    ''' </summary>
    Private Sub btnContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContact.Click
        Me.Cursor = Cursors.WaitCursor
        wbrInternet.Navigate("http://www.postsoft.example/contact/")
        Application.DoEvents()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnContact_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContact.MouseLeave
        btnContact.BackgroundImage = btnBlueSqr.BackgroundImage
        btnContact.Cursor = Cursors.Default
    End Sub

    Private Sub btnContact_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnContact.MouseMove
        btnContact.BackgroundImage = btnGreenSqr.BackgroundImage
        btnContact.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Opens the payment page in the default browser instead of the embedded one.
    ''' </summary>
    Private Sub btnPayForTochna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPayForTochna.Click
        Process.Start("http://www.postsoft.example/software/homedemosoftware/postpromoter/payfortochna/")
    End Sub

    Private Sub btnPayForTochna_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPayForTochna.MouseLeave
        btnPayForTochna.BackgroundImage = btnBlueSqr.BackgroundImage
        btnPayForTochna.Cursor = Cursors.Default
    End Sub

    Private Sub btnPayForTochna_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPayForTochna.MouseMove
        btnPayForTochna.BackgroundImage = btnGreenSqr.BackgroundImage
        btnPayForTochna.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Opens the activation form modally.
    ''' </summary>
    Private Sub btnSoftwareActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSoftwareActivate.Click
        frmAmi.ShowDialog()
    End Sub

    Private Sub btnSoftwareActivate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSoftwareActivate.MouseLeave
        btnSoftwareActivate.BackgroundImage = btnBlueSqr.BackgroundImage
        btnSoftwareActivate.Cursor = Cursors.Default
    End Sub

    Private Sub BdokNeedUpdate()
        Dim Haracha As String
        Dim ckedNewExist As String
        Dim varRequestShedrogExist As System.Net.HttpWebRequest
        Dim varResponseShedrogExist As System.Net.HttpWebResponse
        Dim rdrShedrogExist As System.IO.StreamReader
        Try
            varRequestShedrogExist = System.Net.HttpWebRequest.Create("http://postsoft.example/progrun/postpromoter/hebrew/Update.txt")
            varResponseShedrogExist = varRequestShedrogExist.GetResponse()
            rdrShedrogExist = New System.IO.StreamReader(varResponseShedrogExist.GetResponseStream())
            ckedNewExist = rdrShedrogExist.ReadToEnd()
            rdrShedrogExist.Close()
            varResponseShedrogExist.Close()
        Catch ex As Exception
            ckedNewExist = ""
        End Try
        Haracha = Application.ProductVersion
        lblSoftwareVersion.Text = Haracha
        lblSoftwareVersionLast.Text = ckedNewExist
        If lblSoftwareVersion.Text = lblSoftwareVersionLast.Text Then
            btnShadregNow.Visible = False
            lblNoNeedUpdate.Visible = True
        Else
            btnShadregNow.Visible = True
            lblNoNeedUpdate.Visible = False
        End If
        If ckedNewExist.Contains(Haracha) Then
            IdkunNewAvailable = Nothing
        Else
            IdkunNewAvailable = "מנוי תוכנה, שלום" + vbNewLine
            IdkunNewAvailable += vbNewLine
            IdkunNewAvailable += "קיימת גרסה חדשה לתוכנה" + vbNewLine
            IdkunNewAvailable += "כדי לבצע שדרוג אוטומטי לתוכנה" + vbNewLine
            IdkunNewAvailable += "יש ללחוץ על: לחץ כאן לביצוע שדרוג" + vbNewLine
            IdkunNewAvailable += vbNewLine
            IdkunNewAvailable += "לתשומת ליבך" + vbNewLine
            IdkunNewAvailable += "יש להמתין עד שהשדרוג יסתיים" + vbNewLine
            IdkunNewAvailable += "והתוכנה תיפתח שוב מחדש" + vbNewLine
            IdkunNewAvailable += vbNewLine
            IdkunNewAvailable += "מומלץ ליצור קשר טלפוני" + vbNewLine
            IdkunNewAvailable += "במידה וזו פעם ראשונה" + vbNewLine
            IdkunNewAvailable += "שהינך מבצע שדרוג לתוכנה" + vbNewLine
            IdkunNewAvailable += vbNewLine
            IdkunNewAvailable += "בברכה" + vbNewLine
            IdkunNewAvailable += "דני כהן" + vbNewLine
            IdkunNewAvailable += "050-0000001 / 052-0000002" + vbNewLine
            IdkunNewAvailable += ""
            txtMessages.Text = IdkunNewAvailable
        End If
        ' When nothing was downloaded, the label shows the local version and the button stays
        ' hidden, whatever the equality test above decided.
        If lblSoftwareVersionLast.Text = "" Then
            lblSoftwareVersionLast.Text = lblSoftwareVersion.Text
            btnShadregNow.Visible = False
            lblNoNeedUpdate.Visible = True
        End If
    End Sub

    Private Sub btnSoftwareActivate_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSoftwareActivate.MouseMove
        btnSoftwareActivate.BackgroundImage = btnGreenSqr.BackgroundImage
        btnSoftwareActivate.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then starts the updater from the application folder and kills this
    ''' process at once, which skips FormClosing. If the updater cannot start, it offers a download
    ''' with the same DownloadFile settings as the remote-help button. The user then has to press
    ''' upgrade again.
    ''' </summary>
    Private Sub btnShadregNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShadregNow.Click
        Dim s As String = ""
        s += "שימו לב!" + vbNewLine
        s += vbNewLine
        s += vbNewLine
        s += "אם זו פעם ראשונה לביצוע שדרוג התוכנה" + vbNewLine
        s += "חשוב מאד לבצע גיבוי נתונים תחילה" + vbNewLine
        s += "מאחר והשדרוג יכול למחוק את הנתונים לגמרי" + vbNewLine
        s += "כדי להימנע מכך, מומלץ ליצור קשר" + vbNewLine
        s += "כדי לקבל הדרכה מדויקת לשדרוג" + vbNewLine
        s += vbNewLine
        s += vbNewLine
        s += "האם לבצע שדרוג כעת?"
        Dim UpgradeAnswer As Integer = MsgBox(s, vbQuestion + vbYesNo + vbMsgBoxRight + vbMsgBoxRtlReading, "שדרוג תוכנה")
        Select Case UpgradeAnswer
            Case MsgBoxResult.No
                Exit Sub
            Case MsgBoxResult.Yes
                Try
                    Process.Start(App_Path() + "/" + "PostPromoterUpdate.exe")
                    Dim pro As Process = Process.GetCurrentProcess()
                    pro.Kill()
                Catch ex As Exception
                    s = ""
                    s += "הקובץ לביצע השדרוג" + vbNewLine
                    s += "אינו קיים בגרסה זו" + vbNewLine
                    s += vbNewLine
                    s += vbNewLine
                    s += "כדי להפעיל קובץ זה, יש לבצע הורדה מהאינטרנט" + vbNewLine
                    s += "האם ברצונך לבצע זאת כעת" + vbNewLine
                    Dim answer As Integer = MsgBox(s, vbQuestion + vbYesNo + vbMsgBoxRight + vbMsgBoxRtlReading, "קובץ לא קיים")
                    Select Case answer
                        Case MsgBoxResult.Yes
                            Me.Cursor = Cursors.WaitCursor
                            Dim Source As String = "https://postsoft.example/progrun/postpromoter/hebrew/download/PostPromoterUpdate.exe"
                            Dim Dest As String = App_Path() + "\" + "PostPromoterUpdate.exe"
                            My.Computer.Network.DownloadFile(Source, Dest, "", "", False, 500000, True)
                            Me.Cursor = Cursors.Default
                            s = ""
                            s += "ההורדה מתבצעת כעת. גודל הקובץ הוא כ 2 מגהביט" + vbNewLine
                            s += vbNewLine
                            s += "נסה להפעיל את השדרוג מחדש בעוד מספר דקות" + vbNewLine
                            s += ""
                            MsgBox(s, vbInformation + vbMsgBoxRight + vbMsgBoxRtlReading, "הורדה החלה")
                    End Select
                End Try
        End Select
    End Sub

End Class
