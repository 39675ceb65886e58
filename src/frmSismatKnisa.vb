Imports System.Data.OleDb

Public Class frmSismatKnisa
    Dim con As New OleDb.OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDb.OleDbDataAdapter
    Dim sql As String

    ''' <summary>
    ''' Reads only the first row of tblUser into shared values that other forms use, so the table
    ''' must hold at least one row or Rows(0) throws.
    ''' </summary>
    Private Sub frmSismatKnisa_Load(sender As Object, e As EventArgs) Handles Me.Load
        con.ConnectionString = DbProvider & DbSource
        txtSisma.Text = ""
        con.Open()
        ' Fill appends to a table already in ds, so clearing first keeps Rows(0) the row that was
        ' just read.
        ds.Clear()
        sql = "SELECT * FROM tblUser"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "User")
        con.Close()
        NihulModoulType = CStr(ds.Tables("User").Rows(0)("ModoulType"))
        NihulRegStartDate = ds.Tables("User").Rows(0)("RegStartDate")
        NihulRegEndDate = ds.Tables("User").Rows(0)("RegEndDate")
        NihulHdSn = CStr(ds.Tables("User").Rows(0)("HdSn"))
        ' The column at index 5 is read by position; it is the password that btnKnisa_Click
        ' compares with.
        NihulPasValid = CStr(ds.Tables("User").Rows(0)(5))
        ' Days from today to the end date: an end date 3 days ahead gives 3, and yesterday gives
        ' -1.
        YamimLeft = DateDiff(DateInterval.Day, Today, NihulRegEndDate)
        ' A module type other than Demo or Rent leaves Matzav as it was.
        Select Case NihulModoulType
            Case "Demo"
                Matzav = 1
            Case "Rent"
                Matzav = 2
        End Select
        SyumDemo = "תקופת הנסיון של התוכנה הסתיימה" + vbNewLine + "להפעלה צור קשר: דני 050-0000001 / 052-0000002"
        SyumRent = "תקופת השכירות של התוכנה הסתיימה" + vbNewLine + "להמשך שימוש צור קשר: דני 050-0000001"
    End Sub

    Private Sub btnKnisa_Click(sender As Object, e As EventArgs) Handles btnKnisa.Click
        If String.IsNullOrEmpty(txtSisma.Text) Then
            MsgBox("לא הוקלדה סיסמא", MsgBoxStyle.Critical, "שגיאה")
        ElseIf txtSisma.Text <> NihulPasValid Then
            MsgBox("הסיסמא שהוקלדה שגויה. נא נסה שוב", MsgBoxStyle.Critical, "שגיאה")
            txtSisma.Text = ""
        Else
            frmMain.Show()
        End If
    End Sub

End Class
