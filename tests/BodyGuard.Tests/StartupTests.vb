Imports System.IO
Imports BodyGuard.BodyGuard

Public Class StartupTests

    <Fact>
    Public Sub SettingsFile_ReachesTheSettingsTab_AndTheMinuteTimerRuns()
        ' Index 4 and 5 are the two "show BodyGuard" flags, index 13 is the cold room and index 17
        ' forces popups on top. Every other flag is False.
        Dim lines As String() = {"90", "20", "25", "3", "True", "True", "False", "False", "False", "False", "False", "False", "False", "True", "False", "False", "False", "True", "False", "False", "False", "False"}
        Using bodyGuard As New MainForm(lines)
            bodyGuard.Startup()

            Assert.Equal(New Integer() {90, 20, 25, 3}, New Integer() {bodyGuard("tbWorkingTime").Value, bodyGuard("tbTimeOfBreak").Value, bodyGuard("tbTimeNag").Value, bodyGuard("TrackBarSessionHours").Value})
            For Each checkedBox As String In New String() {"chkDisplayBodyGuardAtBreack", "chkDisplayBodyGuardAtWater", "rbColdRoom", "chkForcePopupsOnTop"}
                Assert.True(bodyGuard(checkedBox).Checked, checkedBox)
            Next
            For Each clearBox As String In New String() {"chkEnableBreakReminder", "chkWaterPopUp", "chkNotifyEndOfBreak", "CheckBoxNag", "chkResetAfterSleep", "rbNormalRoom", "chkDryAir", "chkEnableBreakSound", "chkDrinkingWithSound"}
                Assert.False(bodyGuard(clearBox).Checked, clearBox)
            Next
            ' Forcing popups on top must already apply to the water popup at startup.
            Assert.True(bodyGuard("objWaterPopup").TopMost)

            Assert.Equal("1:30 1:30 0:20 25 3", bodyGuard.HoursMinutes("lblHoursBeforeBreak", "lblMinutesBeforeBreak") & " " & bodyGuard.HoursMinutes("lblHoursToNextBreak", "lblMinutesToNextBreak") & " " & bodyGuard.HoursMinutes("lblBreakLengthHours", "lblBreakLengthMinutes") & " " & bodyGuard("lblNgaMinutes").Text & " " & bodyGuard("lblSessionHoursInSettings").Text)
            Assert.Equal("(Minimum is: 13 minutes)", bodyGuard("lblXminutesDefinedInSettings").Text)
            Assert.Equal("(Recommended minimum of 1 glass every  2 : 15  h/m).", bodyGuard("lblTimeBetweenGlassesExplanation").Text)
            ' The tray text counts down from the full work time. It shows the first drink 5
            ' minutes away, which matches the glass WaterTests expects at minute five.
            Assert.Equal("Next break: 1:30 h:m  /  Next drink: 0:05 h:m", bodyGuard("NotifyIconBodyGuard").Text)

            Assert.True(bodyGuard("TimerSessionTime").Enabled)
            ' The session timer ticks once a minute, 60000 ms. The startup timer is off by now,
            ' the tray icon is shown and the window stays hidden.
            Assert.Equal(60000, bodyGuard("TimerSessionTime").Interval)
            Assert.False(bodyGuard("TimerStartup").Enabled)
            Assert.True(bodyGuard("NotifyIconBodyGuard").Visible)
            Assert.False(bodyGuard.Form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub MissingSettingsFile_GivesTheDefaults_SaysSo_AndRewritesTheFileWithThemForTheNextStart()
        Dim folder As String
        ' With no settings file, a startup message titled "BodyGuard Beta Program" is raised and a
        ' 22-line default file is written.
        Using bodyGuard As New MainForm(Nothing)
            Assert.Equal("BodyGuard Beta Program", bodyGuard.StartupMessageTitle())
            Assert.Equal(New String() {"110", "10", "15", "2", "False", "False", "True", "True", "True", "True", "False", "True", "False", "False", "True", "False", "False", "False", "True", "True", "True", "True"}, File.ReadAllLines(bodyGuard.SettingsFile))
            AssertDefaults(bodyGuard)
            folder = bodyGuard.Folder
        End Using

        ' A second start in the same folder finds the written file, so there is no message and the
        ' defaults come back.
        Using bodyGuard As New MainForm(Nothing, folder)
            Assert.Null(bodyGuard.StartupMessageTitle())
            AssertDefaults(bodyGuard)
        End Using
    End Sub

    <Fact>
    Public Sub MissingSettingsFile_InAFolderThatCannotBeWritten_StillGivesTheDefaults_AndSaysSo()
        Using bodyGuard As New MainForm(Nothing)
            ' Even where the default file cannot be written, the defaults still apply and the
            ' message is still shown.
            Environment.CurrentDirectory = "/proc"
            Assert.Equal("BodyGuard Beta Program", bodyGuard.StartupMessageTitle())
            AssertDefaults(bodyGuard)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyOrCutSettingsFile_OrANumberOutOfRange_GivesTheDefaults_AndSaysSo()
        ' There are three bad inputs: no lines, a working time of 500, and a last line cut to
        ' "Tr". Each one must raise the message, fall back to the defaults and write a full
        ' 22-line file.
        Dim outOfRange As String() = MainForm.Settings()
        outOfRange(0) = "500"
        Dim cutInTheLastLine As String() = MainForm.Settings()
        cutInTheLastLine(21) = "Tr"
        For Each lines As String() In New String()() {New String() {}, outOfRange, cutInTheLastLine}
            Using bodyGuard As New MainForm(lines)
                Assert.Equal("BodyGuard Beta Program", bodyGuard.StartupMessageTitle())
                Assert.Equal(22, File.ReadAllLines(bodyGuard.SettingsFile).Length)
                AssertDefaults(bodyGuard)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Checks the default values shared by the fallback tests, including the unpadded "2 : 0" label
    ''' that the fallback path produces and the running minute timer.
    ''' </summary>
    Private Shared Sub AssertDefaults(ByVal bodyGuard As MainForm)
        Assert.Equal(New Integer() {110, 10, 15, 2}, New Integer() {bodyGuard("tbWorkingTime").Value, bodyGuard("tbTimeOfBreak").Value, bodyGuard("tbTimeNag").Value, bodyGuard("TrackBarSessionHours").Value})
        Assert.True(bodyGuard("rbNormalRoom").Checked)
        Assert.Equal("(Recommended minimum of 1 glass every  2 : 0  h/m).", bodyGuard("lblTimeBetweenGlassesExplanation").Text)
        Assert.True(bodyGuard("chkResetAfterSleep").Checked)
        Assert.True(bodyGuard("chkEnableBreakSound").Checked)
        Assert.False(bodyGuard("chkForcePopupsOnTop").Checked)
        Assert.True(bodyGuard("TimerSessionTime").Enabled)
    End Sub

    <Fact>
    Public Sub FirstStart_ShowsTheWelcomePanel()
        Dim lines As String() = MainForm.Settings()
        ' Index 12 set to True marks a first start, which shows the window with the welcome panel.
        lines(12) = "True"
        Using bodyGuard As New MainForm(lines)
            bodyGuard.Startup()

            Assert.True(bodyGuard.Form.Visible)
            Assert.True(bodyGuard("Panel1").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WelcomePanelOk_HidesIt()
        Dim lines As String() = MainForm.Settings()
        lines(12) = "True"
        Using bodyGuard As New MainForm(lines)
            bodyGuard.Startup()

            bodyGuard.Click("btnOkClosePanel")

            Assert.False(bodyGuard("Panel1").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ResetSession_StartsTheSessionAgainThroughTimerStartup()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            ' Twelve minutes go by and then the session is reset. The reset hands control back to
            ' TimerStartup, whose work the explicit Startup() call completes: minutes back to 0,
            ' status 1, and the full 1:50 countdown.
            bodyGuard.Minutes(12, True)
            Assert.Equal("12", bodyGuard("lblSessionMinutes").Text)

            bodyGuard.Click("btnResetSession")

            Assert.False(bodyGuard("TimerSessionTime").Enabled)
            Assert.True(bodyGuard("TimerStartup").Enabled)
            bodyGuard.Startup()
            Assert.Equal(0, bodyGuard("iSessionMinutesNumber"))
            Assert.Equal(1, bodyGuard("iUserStatus"))
            Assert.Equal("0:00", bodyGuard.HoursMinutes("lblSessionHours", "lblSessionMinutes"))
            Assert.Equal("1:50", bodyGuard.HoursMinutes("lblHoursToNextBreak", "lblMinutesToNextBreak"))
            Assert.True(bodyGuard("TimerSessionTime").Enabled)
        End Using
    End Sub

End Class
