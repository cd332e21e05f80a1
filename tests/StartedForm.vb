Imports System.Reflection

''' <summary>
''' Form1 started in this process as the program starts it, reading the Loto_1010p.ini that the
''' test wrote beside the test assembly. Message boxes are answered and counted.
''' </summary>
Friend Class StartedForm
    Implements IDisposable

    Public Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
    Public Shared ReadOnly IniPath As String = IO.Path.Combine(Folder, "Loto_1010p.ini")
    Public Const Version As String = "Ver2025.12.23"
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    Public ReadOnly Form As New Form1
    Public Answered As Integer
    Private WithEvents Answerer As New Timer With {.Interval = 100}

    ''' <summary>
    ''' Writes the INI file in the form SAVE_ini_File writes it; by default all draws are past
    ''' their cooldown.
    ''' </summary>
    Public Shared Sub WriteIni(Optional startTimes As Date() = Nothing, Optional version As String = StartedForm.Version,
                               Optional left As Integer = 10, Optional top As Integer = 10,
                               Optional kaitenTim As Integer = 10)
        If startTimes Is Nothing Then startTimes = Enumerable.Repeat(#1/1/2020#, 5).ToArray()
        Dim lines As New List(Of String) From {"[Version]", "Version=" & version, "[Window Positions]",
            "Left=" & left, "Top=" & top, "[StartTim1-5]"}
        For n = 1 To 5
            lines.Add("StartTim" & n & "=" & startTimes(n - 1))
        Next
        lines.Add("[ButtonV1-5]")
        For n = 1 To 5
            lines.Add("ButtonV" & n & "=True")
        Next
        lines.Add("[KaitenTim]")
        lines.Add("KaitenTim=" & kaitenTim)
        IO.File.WriteAllLines(IniPath, lines)
    End Sub

    ''' <summary>
    ''' Starts the form. Outside a child process the startup folder is the test host's, so the
    ''' form is pointed at the folder of the test assembly, where the program's files are copied.
    ''' </summary>
    Public Sub New(Optional show As Boolean = True)
        SetField("MySoft_Path", Folder)
        Answerer.Start()
        If show Then Form.Show()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not TypeOf f Is Form1).ToList()
            box.Close()
            Answered += 1
            Console.WriteLine("answered")
        Next
    End Sub

    Public Function Field(name As String) As Object
        Return GetType(Form1).GetField(name, Hidden).GetValue(Form)
    End Function

    Public Sub SetField(name As String, value As Object)
        GetType(Form1).GetField(name, Hidden).SetValue(Form, value)
    End Sub

    ''' <summary>
    ''' Calls one of the form's private methods, an event handler with sender and EventArgs.
    ''' </summary>
    Public Sub Run(name As String)
        Dim method = GetType(Form1).GetMethod(name, Hidden)
        method.Invoke(Form, If(method.GetParameters().Length = 0, Nothing, {Form, EventArgs.Empty}))
    End Sub

    ''' <summary>
    ''' Lets the form's timers run for the given time, or until done is true.
    ''' </summary>
    Public Sub Pump(milliseconds As Integer, Optional done As Func(Of Boolean) = Nothing)
        Dim stopAt = Date.Now.AddMilliseconds(milliseconds)
        While Date.Now < stopAt AndAlso (done Is Nothing OrElse Not done())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Function Timer(n As Integer) As Timer
        Return CType(GetType(Form1).GetProperty("Timer" & n, Hidden).GetValue(Form), Timer)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        Form.Dispose()
    End Sub
End Class
