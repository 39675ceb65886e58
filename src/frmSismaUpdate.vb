Imports System.Data.OleDb

Public Class frmSismaUpdate
    ''' <summary>
    ''' One connection serves both the load and the save handlers; each opens it and closes it in
    ''' Finally, so it is never left open between calls.
    ''' </summary>
    Dim con As New OleDb.OleDbConnection
    Dim ds As New DataSet
    Dim da As New OleDb.OleDbDataAdapter
    Dim sql As String
    Dim incDec As Integer
    Dim MaxRows As Integer

    Private Sub frmSismaUpdate_Load(sender As Object, e As EventArgs) Handles Me.Load
        con.ConnectionString = DbProvider & DbSource
        txtNewSisma.Text = ""
        con.Open()
        Try
            ds.Clear()
            sql = "SELECT * FROM tblUser"
            da = New OleDbDataAdapter(sql, con)
            da.Fill(ds, "Sisma")
            MaxRows = ds.Tables("Sisma").Rows.Count
            ' When tblUser has no rows, the label shows "1234". Otherwise it shows the sixth
            ' column (index 5) of the first row.
            If MaxRows < 1 Then
                lblSismaCurrent.Text = "1234"
            Else
                lblSismaCurrent.Text = CStr(ds.Tables("Sisma").Rows(0)(5))
            End If
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub btnSaveNewSisma_Click(sender As Object, e As EventArgs) Handles btnSaveNewSisma.Click
        If String.IsNullOrEmpty(txtNewSisma.Text) Then
            MsgBox("לא הוקלדה סיסמא", MsgBoxStyle.Critical, "שגיאה")
        Else
            ' Refuses "1234", the same value the load handler shows when tblUser is empty.
            If txtNewSisma.Text = "1234" Then
                MsgBox("לא ניתן להגדיר סיסמא זו. נא הקלד סיסמא שונה", MsgBoxStyle.Critical, "סיסמא לא אפשרית")
                txtNewSisma.Text = ""
            Else
                con.Open()
                Try
                    ds.Clear()
                    ' OLE DB parameters are positional, so the name given to AddWithValue is
                    ' ignored; the value in lblSismaCurrent selects the row to change.
                    sql = "SELECT * FROM tblUser WHERE PasValid = ?"
                    da = New OleDbDataAdapter(sql, con)
                    da.SelectCommand.Parameters.AddWithValue("?", lblSismaCurrent.Text)
                    da.Fill(ds, "Idkun")
                    'saving:
                    Dim cb As New OleDb.OleDbCommandBuilder(da)
                    ds.Tables("Idkun").Rows(0)(5) = txtNewSisma.Text
                    da.Update(ds, "Idkun")
                Finally
                    con.Close()
                End Try
                MsgBox("שמירת הסיסמא החדשה בוצעה בהצלחה", MsgBoxStyle.OkOnly, "שמירה")
                Me.Close()
            End If
        End If
    End Sub

    Private Sub txtNewSisma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNewSisma.KeyPress
        ' Pressing Enter in the text box runs the same save path as clicking the button.
        If (e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return)) Then
            btnSaveNewSisma_Click(sender, e)
        End If
    End Sub

    Private Sub txtNewSisma_TextChanged(sender As Object, e As EventArgs) Handles txtNewSisma.TextChanged

    End Sub

End Class
