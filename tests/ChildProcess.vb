''' <summary>
''' Entry point of the test assembly as a child process, for the paths that end the program with
''' End: it starts Form1 as the program does, answers its messages and, with "close", closes it.
''' </summary>
Module ChildProcess
    Sub Main(args As String())
        Dim started As New StartedForm(show:=False)
        If args.Contains("close") Then AddHandler started.Form.Shown, Sub() started.Form.Close()
        Application.Run(started.Form)
    End Sub
End Module
