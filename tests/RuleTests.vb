''' <summary>
''' The rules that the draws, the cooldown and the INI file rest on.
''' </summary>
Public Class RuleTests

    Private Shared Function Game(form As Form1, radio As Integer) As RadioButton
        Return {form.RadioButton1, form.RadioButton2, form.RadioButton3, form.RadioButton4, form.RadioButton5}(radio - 1)
    End Function

    ''' <summary>
    ''' Every reel stays within the chosen game's range, hidden reels included, and a draw spins
    ''' only the game's reels.
    ''' </summary>
    <Theory>
    <InlineData(1, 5, 1, 31)>
    <InlineData(2, 6, 1, 43)>
    <InlineData(3, 7, 1, 37)>
    <InlineData(4, 3, 0, 9)>
    <InlineData(5, 4, 0, 9)>
    Public Sub Reels_StayInTheGamesRange(radio As Integer, reels As Integer, low As Integer, high As Integer)
        StartedForm.WriteIni()
        Using started As New StartedForm()
            Game(started.Form, radio).Checked = True
            For turn = 1 To 300
                For n = 1 To 7
                    started.Run("Timer" & n & "_Tick")
                    Assert.InRange(CInt(started.Field("Loto" & n)), low, high)
                Next
            Next
            started.Form.Button1.PerformClick()
            Assert.All(Enumerable.Range(1, 7), Sub(n) Assert.Equal(n <= reels, started.Timer(n).Enabled))
        End Using
    End Sub

    ''' <summary>
    ''' When a spin ends with two equal numbers among the game's reels, the lottery games spin the
    ''' later reel again for two seconds. Numbers 3 and 4 (no reels checked) keep their repeats.
    ''' </summary>
    <Theory>
    <InlineData(1, 5)>
    <InlineData(2, 6)>
    <InlineData(3, 7)>
    <InlineData(4, 0)>
    <InlineData(5, 0)>
    Public Sub EqualNumbers_AreSpunAgainInTheLotteryGames(radio As Integer, checkedReels As Integer)
        StartedForm.WriteIni()
        Using started As New StartedForm()
            Game(started.Form, radio).Checked = True
            For earlier = 1 To 6
                For later = earlier + 1 To 7
                    For n = 1 To 7
                        started.SetField("Loto" & n, If(n = later, earlier, n))
                    Next
                    started.Run("Timer10_Tick")
                    Dim again = later <= checkedReels
                    Dim respun = If(again, later, 0)
                    Assert.All(Enumerable.Range(1, 7), Sub(n) Assert.Equal(n = respun, started.Timer(n).Enabled))
                    Assert.Equal(again, started.Timer(10).Enabled)
                    If again Then Assert.Equal(2000, started.Timer(10).Interval)
                    started.Form.Button12.PerformClick()
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A draw button stays off while its start time is under 4 hours old.
    ''' </summary>
    <Fact>
    Public Sub Cooldown_KeepsAButtonOffUnderFourHours()
        StartedForm.WriteIni({Date.Now.AddHours(-3), Date.Now.AddHours(-4), #1/1/2020#, #1/1/2020#, #1/1/2020#})
        Using started As New StartedForm()
            started.Form.RadioButton1.Checked = True
            Assert.False(started.Form.Button1.Enabled)
            Assert.True(started.Form.Button2.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' What LOAD_ini_File reads, SAVE_ini_File writes back unchanged, but for the button states,
    ''' which Form1_Load turns off.
    ''' </summary>
    <Fact>
    Public Sub Ini_ReadsBackWhatItSaves()
        StartedForm.WriteIni({#1/2/2021 3:04:05 AM#, #2/3/2022 4:05:06 PM#, #3/4/2023#, #4/5/2024 11:00:00 PM#, #5/6/2025 6:07:08 AM#},
                             left:=40, top:=50, kaitenTim:=25)
        Dim written = IO.File.ReadAllText(StartedForm.IniPath)
        Using started As New StartedForm()
            started.Run("SAVE_ini_File")
        End Using
        Assert.Equal(written.Replace("=True", "=False"), IO.File.ReadAllText(StartedForm.IniPath))
    End Sub

    <Fact>
    Public Sub Ini_OfAnotherVersion_IsRewrittenWithTheCurrentOne()
        StartedForm.WriteIni(version:="Ver2020.01.01")
        Using started As New StartedForm()
            Assert.Equal(1, started.Answered)
            Assert.Equal(StartedForm.Version, started.Form.Label2.Text)
            Assert.Contains("Version=" & StartedForm.Version, IO.File.ReadAllLines(StartedForm.IniPath))
        End Using
    End Sub

    <Theory>
    <InlineData(8)>
    <InlineData(62)>
    Public Sub Ini_SpinTimeOutsideNineToSixtyOne_FallsBackToTwenty(kaitenTim As Integer)
        StartedForm.WriteIni(kaitenTim:=kaitenTim)
        Using started As New StartedForm()
            Assert.Equal(20D, started.Form.NumericUpDown1.Value)
        End Using
    End Sub
End Class
