Imports PostPromoter

' The jobs that end the process (exit, the disable record, activation) run here, in a child process
' that a test starts on the data file that it made; the child prints what it saw for the test to read.
Module Child
    ' What the activation form's letter table gives for A to Z.
    ReadOnly LetterAnswers() As String = "37,4,88,5,17,63,7,90,59,21,47,30,11,75,56,77,57,19,61,81,13,59,40,8,71,92".Split(","c)

    <STAThread>
    Function Main(args() As String) As Integer
        Echo = True
        Console.OutputEncoding = Text.Encoding.UTF8
        Select Case args(0)
            Case "start"
                Answering(Sub() OpenMain())
            Case "exit"
                Dim window = OpenMain()
                Exec("UPDATE tblEntries SET ZmanSgira = '--:--'")
                Answering(Sub() window.Close())
            Case "activate"
                Dim window = OpenMain()
                Answering(Sub() window.btnSoftwareActivate.PerformClick(), dialog:=Sub(f)
                                                                                     Dim ami = DirectCast(f, frmAmi)
                                                                                     ami.btnKodHafaala.PerformClick()
                                                                                     Console.WriteLine("CODE " & ami.txtCode.Text)
                                                                                     ami.txtPass.Text = "1"
                                                                                     ami.btnHafel.PerformClick()
                                                                                     ami.txtPass.Text = String.Concat(ami.txtCode.Text.Select(Function(c) LetterAnswers(Asc(c) - Asc("A"c))))
                                                                                     ami.btnHafel.PerformClick()
                                                                                 End Sub)
                Application.DoEvents()
        End Select
        Console.WriteLine("NOT ENDED")
        Return 1
    End Function
End Module
