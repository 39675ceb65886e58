' Stand-in for System.Data.OleDb, which Mono does not implement (every constructor throws), and for
' the Jet engine, which can't be had here. It holds only the members that the program calls and hands
' the work on to SQLite through Mono.Data.Sqlite, on the file that the connection string's Data Source
' names; the provider and the database password in that string are not used. It is compiled into the
' program, where it is taken before System.Data's classes of the same names.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Inner As New SqliteConnection

        Public Property ConnectionString As String
            Get
                Return Inner.ConnectionString
            End Get
            Set(value As String)
                Dim parts As New Common.DbConnectionStringBuilder With {.ConnectionString = value}
                Inner.ConnectionString = "Data Source=" & CStr(parts("Data Source")).Replace("\", "/")
            End Set
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Friend Sub New(inner As SqliteCommand)
            Parameters = New OleDbParameterCollection(inner.Parameters)
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private Inner As SqliteParameterCollection

        Friend Sub New(inner As SqliteParameterCollection)
            Me.Inner = inner
        End Sub

        ' OLE DB binds each ? by its position, whatever the name: an unnamed SQLite parameter does the same.
        Public Sub AddWithValue(parameterName As String, value As Object)
            Inner.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend Inner As New SqliteDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Inner = New SqliteDataAdapter(selectCommandText, selectConnection.Inner)
        End Sub

        Public ReadOnly Property SelectCommand As OleDbCommand
            Get
                Return New OleDbCommand(Inner.SelectCommand)
            End Get
        End Property

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Inner.Fill(dataSet, srcTable)
        End Function

        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            Return Inner.Update(dataSet, srcTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private Inner As SqliteCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Inner)
        End Sub
    End Class

End Namespace
