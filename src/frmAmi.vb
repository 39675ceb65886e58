Imports System.Data.OleDb
''' <summary>
''' Activation form that shows a random seven-letter code and derives the expected password from it.
''' On a match, it stores a value in the settings row loaded at startup and then closes the
''' application so it restarts.
''' </summary>
Public Class frmAmi
    Dim con As New OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer
    Dim StCode As String
    ''' <summary>
    ''' Letter-to-number table indexed 1 to 26, with index 0 unused. Column 1 holds the letter and
    ''' column 2 holds the digits appended for it.
    ''' </summary>
    Dim StCodeValues(26, 2) As String
    Dim Ran As New Random
    Dim UserPass As String
    Dim SochenPass As String
    Private Sub frmAmi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnHafel.Visible = False
        ' DbProvider and DbSource are joined to form the connection string.
        con.ConnectionString = DbProvider & DbSource
        con.Open()
        sql = "SELECT tblPasswordAmi.PassRegId, tblPasswordAmi.Sisma, tblPasswordAmi.RegLocal FROM tblPasswordAmi WHERE (((tblPasswordAmi.PassRegId)=50));"
        da = New OleDbDataAdapter(sql, con)
        ' Loads the single row with PassRegId 50 into table "Sisma". da keeps this SELECT so the
        ' later Update can write the row back.
        da.Fill(ds, "Sisma")
        con.Close()
    End Sub

    Private Sub btnKodHafaala_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKodHafaala.Click
        ' The activate button appears only once a code has been issued, because CodeActivation
        ' needs both StCode and the filled table.
        btnHafel.Visible = True
        StCodeValues(1, 1) = "A"
        StCodeValues(1, 2) = "37"
        StCodeValues(2, 1) = "B"
        StCodeValues(2, 2) = "4"
        StCodeValues(3, 1) = "C"
        StCodeValues(3, 2) = "88"
        StCodeValues(4, 1) = "D"
        StCodeValues(4, 2) = "5"
        StCodeValues(5, 1) = "E"
        StCodeValues(5, 2) = "17"
        StCodeValues(6, 1) = "F"
        StCodeValues(6, 2) = "63"
        StCodeValues(7, 1) = "G"
        StCodeValues(7, 2) = "7"
        StCodeValues(8, 1) = "H"
        StCodeValues(8, 2) = "90"
        StCodeValues(9, 1) = "I"
        StCodeValues(9, 2) = "59"
        StCodeValues(10, 1) = "J"
        StCodeValues(10, 2) = "21"
        StCodeValues(11, 1) = "K"
        StCodeValues(11, 2) = "47"
        StCodeValues(12, 1) = "L"
        StCodeValues(12, 2) = "30"
        StCodeValues(13, 1) = "M"
        StCodeValues(13, 2) = "11"
        StCodeValues(14, 1) = "N"
        StCodeValues(14, 2) = "75"
        StCodeValues(15, 1) = "O"
        StCodeValues(15, 2) = "56"
        StCodeValues(16, 1) = "P"
        StCodeValues(16, 2) = "77"
        StCodeValues(17, 1) = "Q"
        StCodeValues(17, 2) = "57"
        StCodeValues(18, 1) = "R"
        StCodeValues(18, 2) = "19"
        StCodeValues(19, 1) = "S"
        StCodeValues(19, 2) = "61"
        StCodeValues(20, 1) = "T"
        StCodeValues(20, 2) = "81"
        StCodeValues(21, 1) = "U"
        StCodeValues(21, 2) = "13"
        StCodeValues(22, 1) = "V"
        StCodeValues(22, 2) = "59"
        StCodeValues(23, 1) = "W"
        StCodeValues(23, 2) = "40"
        StCodeValues(24, 1) = "X"
        StCodeValues(24, 2) = "8"
        StCodeValues(25, 1) = "Y"
        StCodeValues(25, 2) = "71"
        StCodeValues(26, 1) = "Z"
        StCodeValues(26, 2) = "92"

        ' Each click makes a new code and replaces the one shown before, so the user must answer
        ' the current code.
        GetLetterCode()
        txtCode.Text = StCode
        txtPass.Text = ""
        txtPass.Focus()
    End Sub
    Private Sub GetLetterCode()
        Dim Rand As Integer
        Dim TheChar As String
        Randomize()
        StCode = ""
        For x = 1 To 7
            ' The upper bound of Next is exclusive, so the characters range from A to Y.
            Rand = Ran.Next(65, 90)
            TheChar = Chr(Rand)
            StCode += TheChar
        Next
    End Sub
    Private Sub CodeActivation()
        SochenPass = ""
        For z = 1 To 7
            For x = 1 To 26
                ' Each letter of StCode is matched against the table and its digits are appended
                ' in order. The digit strings differ in length, so the password length varies.
                If StCodeValues(x, 1) = Mid(StCode, z, 1) Then
                    SochenPass += StCodeValues(x, 2)
                End If
            Next

        Next

    End Sub
    Private Sub btnHafel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHafel.Click
        CodeActivation()
        UserPass = txtPass.Text
        ' Accepts either the fixed value or the password derived from the code currently shown.
        If UserPass = "2268" Or UserPass = SochenPass Then
            con.Open()
            ' The command builder supplies the UPDATE command that da.Update needs, built from the
            ' adapter's SELECT.
            Dim Cmb As New OleDbCommandBuilder(da)
            ' Column index 1 is Sisma, following the column order of the SELECT.
            ds.Tables("Sisma").Rows(0).Item(1) = "2268"
            da.Update(ds, "Sisma")
            con.Close()
            MsgBox("ברוכים הבאים" & vbCrLf & "תוכנה זו הינה כרגע פעילה בגירסה מלאה" & vbCrLf & vbCrLf & "העתקה, שיכפול, העברה או כל שימוש לא חוקי" & vbCrLf & "ללא רשות חברת דוגמה" & vbCrLf & "הינה עבירה על החוק" & vbCrLf & vbCrLf & "בהצלחה", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRight, "הפעלת גירסה מלאה")
            MsgBox("לחץ אישור והפעל את התוכנה מחדש", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxRight, "הפעלה מחדש")
            Me.Close()
            ' BeginInvoke queues the main form's close so it runs after this handler returns,
            ' ending the application.
            frmMain.BeginInvoke(New MethodInvoker(AddressOf frmMain.Close))
        Else
            ' On failure the field is cleared but the same code stays, so the user can retry
            ' against it.
            txtPass.Text = ""
            MsgBox("הקוד שהוקלד שגוי" & vbCrLf & "נסה שוב", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxRight, "שגיאה")
            txtPass.Focus()
        End If

    End Sub
End Class
