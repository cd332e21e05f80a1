Imports System.Drawing

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test for each thing the program does, run through Form1 as the program runs it.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Runs this test assembly as a child process (ChildProcess.Main) and returns its output.
    ''' </summary>
    Private Shared Function RunChild(ParamArray args As String()) As String
        ' Runs the test assembly again under mono from the test assembly's folder, so that
        ' ChildProcess.Main starts Form1 beside the INI file the test wrote, with the given words
        ' as its arguments.
        Dim info As New ProcessStartInfo("mono", "WindowsApplication1.Tests.exe " & String.Join(" ", args)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = StartedForm.Folder}
        Using child = Process.Start(info)
            ' Reading starts before the wait, so a child that writes a lot of output cannot stall
            ' on a full pipe while this process waits for it to exit.
            Dim output = child.StandardOutput.ReadToEndAsync()
            ' If the child has not ended after 60 seconds, the assertion fails the test instead of
            ' leaving it hanging.
            Assert.True(child.WaitForExit(60000), "the program did not end")
            Return output.Result
        End Using
    End Function

    <Fact>
    Public Sub Start_WritesDefaultsWithoutIni_AndRestoresSavedState()
        ' With no INI file, the start is expected to write the defaults and show exactly one
        ' message box.
        IO.File.Delete(StartedForm.IniPath)
        Using started As New StartedForm()
            Assert.Equal(1, started.Answered)
            Dim ini = IO.File.ReadAllLines(StartedForm.IniPath)
            Assert.Contains("Version=" & StartedForm.Version, ini)
            Assert.Contains("KaitenTim=10", ini)
            Assert.Contains("ButtonV5=True", ini)
            Assert.False(started.Form.Button1.Enabled Or started.Form.Button5.Enabled)
            Assert.NotNull(started.Form.PictureBox7.Image)
        End Using
        ' Left=2500 is written but Left=10 is expected, so loading is expected to pull a far-off
        ' position back to 10, while Top=60 is kept.
        StartedForm.WriteIni(left:=2500, top:=60, kaitenTim:=30)
        Using started As New StartedForm()
            ' A current-version INI file is expected to start with no message box.
            Assert.Equal(0, started.Answered)
            Assert.Equal(10, started.Form.Left)
            Assert.Equal(60, started.Form.Top)
            Assert.Equal(30D, started.Form.NumericUpDown1.Value)
        End Using
    End Sub

    <Fact>
    Public Sub ChooseGame_ShowsItsReelsAndTurnsOnTheDrawButtons()
        StartedForm.WriteIni()
        Using started As New StartedForm()
            Dim form = started.Form
            form.RadioButton2.Checked = True
            Assert.True(form.PictureBox6.Visible)
            Assert.False(form.PictureBox7.Visible)
            Assert.Equal(Color.Red, form.RadioButton2.ForeColor)
            Assert.Equal("Loto6", form.Label4.Text)
            Assert.True(form.Button5.Enabled)
            Assert.Equal(Color.Yellow, form.Button5.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub Draw_SpinsTheGamesReelsAndStopsOnDifferentNumbers()
        StartedForm.WriteIni()
        Using started As New StartedForm()
            Dim form = started.Form
            form.RadioButton2.Checked = True
            form.Button1.PerformClick()
            Dim replaced = form.PictureBox1.Image
            Assert.False(form.Button1.Enabled)
            ' The draw must record its start time as StartTim1; the one-minute window allows for
            ' the time taken by the test.
            Assert.InRange(CDate(started.Field("StartTim1")), Date.Now.AddMinutes(-1), Date.Now)
            ' The interval is KaitenTim in seconds times 1000, so the written 10 gives 10000 ms.
            Assert.Equal(10000, started.Timer(10).Interval)
            Assert.True(started.Timer(6).Enabled)
            Assert.False(started.Timer(7).Enabled)
            ' Waits up to 40 seconds for Timer10 to stop, which covers the 10-second spin plus any
            ' 2-second respins of repeated numbers.
            started.Pump(40000, Function() Not started.Timer(10).Enabled)
            Assert.All(Enumerable.Range(1, 7), Sub(n) Assert.False(started.Timer(n).Enabled))
            Dim numbers = Enumerable.Range(1, 6).Select(Function(n) CInt(started.Field("Loto" & n))).ToList()
            Assert.All(numbers, Sub(number) Assert.InRange(number, 1, 43))
            ' Six distinct values mean no repeats remain after any respins.
            Assert.Equal(6, numbers.Distinct().Count())
            ' Reading Width from a disposed Bitmap throws ArgumentException, so this checks that
            ' the draw disposed the image PictureBox1 held before.
            Assert.Throws(Of ArgumentException)(Function() replaced.Width)
        End Using
    End Sub

    <Fact>
    Public Sub ManualStop_StopsAllReels()
        StartedForm.WriteIni()
        Using started As New StartedForm()
            started.Form.RadioButton3.Checked = True
            started.Form.Button2.PerformClick()
            Assert.True(started.Timer(7).Enabled)
            started.Form.Button12.PerformClick()
            ' Button12 must stop every reel timer and the spin timer (Timer10) at once.
            Assert.All({1, 2, 3, 4, 5, 6, 7, 10}, Sub(n) Assert.False(started.Timer(n).Enabled))
        End Using
    End Sub

    <Fact>
    Public Sub SpinTime_SetsTheNextSpinAndIsSaved()
        StartedForm.WriteIni()
        Using started As New StartedForm()
            started.Form.RadioButton5.Checked = True
            started.Form.NumericUpDown1.Value = 15
            started.Form.Button3.PerformClick()
            ' After Button3, the new 15 from NumericUpDown1 becomes a 15000 ms spin.
            Assert.Equal(15000, started.Timer(10).Interval)
            started.Run("SAVE_ini_File")
            Assert.Contains("KaitenTim=15", IO.File.ReadAllLines(StartedForm.IniPath))
        End Using
    End Sub

    <Fact>
    Public Sub Close_SavesTheStateAndEnds()
        ' Expected lines are built with the same Date-to-String conversion that WriteIni uses, so
        ' the StartTim1 line matches in format.
        Dim startTimes = {#3/1/2021 8:00:00 AM#, #1/1/2020#, #1/1/2020#, #1/1/2020#, #1/1/2020#}
        StartedForm.WriteIni(startTimes, left:=40, top:=50, kaitenTim:=25)
        RunChild("close")
        Dim ini = IO.File.ReadAllLines(StartedForm.IniPath)
        Assert.Contains("Left=40", ini)
        Assert.Contains("Top=50", ini)
        Assert.Contains("StartTim1=" & startTimes(0), ini)
        ' ButtonV1 was written as True but must be saved as False.
        Assert.Contains("ButtonV1=False", ini)
        Assert.Contains("KaitenTim=25", ini)
    End Sub

    <Fact>
    Public Sub CooldownAcrossStarts_EndsWhenNoDrawIsLeft()
        ' With every start time set to now, all draws are in cooldown. The child runs without
        ' "close", so it must end by itself after two message boxes and leave the INI file
        ' unchanged.
        StartedForm.WriteIni(Enumerable.Repeat(Date.Now, 5).ToArray())
        Dim before = IO.File.ReadAllText(StartedForm.IniPath)
        Dim output = RunChild()
        ' Splitting on n occurrences of "answered" gives n+1 parts.
        Assert.Equal(2, output.Split({"answered"}, StringSplitOptions.None).Length - 1)
        Assert.Equal(before, IO.File.ReadAllText(StartedForm.IniPath))
    End Sub

    <Fact>
    Public Sub LastDraw_ShowsTheFinalMessageThreeMinutesLater()
        ' Only the fifth draw is out of cooldown; ending its spin arms Timer11 for 180000 ms
        ' (three minutes), and the tick is then called directly instead of waiting.
        StartedForm.WriteIni({Date.Now, Date.Now, Date.Now, Date.Now, #1/1/2020#})
        Using started As New StartedForm()
            started.Form.RadioButton4.Checked = True
            started.Form.Button5.PerformClick()
            started.Run("Timer10_Tick")
            Assert.True(started.Timer(11).Enabled)
            Assert.Equal(180000, started.Timer(11).Interval)
            started.Run("Timer11_Tick")
            ' Waits up to a second for the 100 ms answerer timer to close the final message box.
            started.Pump(1000, Function() started.Answered = 1)
            Assert.Equal(1, started.Answered)
            Assert.False(started.Timer(11).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Clock_ShowsTheCurrentTime()
        StartedForm.WriteIni()
        Using started As New StartedForm()
            ' Pumping for a second lets the form's clock update; the check allows five seconds of
            ' slack.
            started.Pump(1000)
            Assert.InRange(started.Form.DateTimePicker1.Value, Date.Now.AddSeconds(-5), Date.Now)
        End Using
    End Sub

    <Fact>
    Public Sub ResultsPages_EndInTheHandlersOwnMessageWhereNoBrowserStarts()
        StartedForm.WriteIni()
        Using started As New StartedForm()
            started.Form.Button14.PerformClick()
            ' PerformClick raises no MouseDown, so the protected OnMouseDown is called through
            ' reflection; across the two presses, two message boxes are expected.
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                Invoke(started.Form.Button6, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            Assert.Equal(2, started.Answered)
        End Using
    End Sub
End Class
