Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

' What the tests share: a new data file beside the program, a look into it, and a user who reads and answers message boxes.
Module Helpers
    Public ReadOnly Dir As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly DataFile As String = Path.Combine(Dir, "PostSaverDb.mdb")

    Sub NewDataFile()
        File.Delete(DataFile)
        Exec(File.ReadAllText(Path.Combine(Dir, "PostSaverDb.sql")))
    End Sub

    Sub Exec(sql As String, ParamArray values() As Object)
        Scalar(sql, values)
    End Sub

    Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using c As New SqliteConnection("Data Source=" & DataFile)
            c.Open()
            Using cmd As New SqliteCommand(sql, c)
                For Each v In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Dim r = cmd.ExecuteScalar()
                Return If(TypeOf r Is DBNull, Nothing, r)
            End Using
        End Using
    End Function

    ' Runs action; each message box that it opens is read as "title: text" and answered with answer.
    Function Answering(action As Action, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso answered.Add(f) Then
                                       seen.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                       f.DialogResult = answer
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return seen
    End Function
End Module
