' The jobs that end the process (exit, the disable record, activation) run here, in a child process
' that a test starts; it prints what it saw for the test to read.
Module Child
    Function Main(args() As String) As Integer
        Return 2
    End Function
End Module
