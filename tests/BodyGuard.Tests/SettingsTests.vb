Imports System.Drawing
Imports System.IO

Public Class SettingsTests

    ''' <summary>
    ''' Shared prefix of the hydration explanation label; it ends in two spaces, so the expected
    ''' texts below join the interval straight onto it.
    ''' </summary>
    Private Const GlassEvery As String = "(Recommended minimum of 1 glass every  "

    ''' <summary>
    ''' Each sub-step checks that a settings slider updates its own label and anything derived from
    ''' it.
    ''' </summary>
    <Fact>
    Public Sub Sliders_UpdateTheirLabels_AndTheCountdown()
        ' Every test builds the form from the settings lines it is given and then runs Startup()
        ' before touching any control.
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()

            ' 65 minutes of work must show as 1:05, both in the settings tab and in the countdown
            ' to the next break.
            bodyGuard.Scroll("tbWorkingTime", 65)
            Assert.Equal("1:05", bodyGuard.HoursMinutes("lblHoursBeforeBreak", "lblMinutesBeforeBreak"))
            Assert.Equal("1:05", bodyGuard.HoursMinutes("lblHoursToNextBreak", "lblMinutesToNextBreak"))
            ' The minimum label changes with both sliders: 9 minutes here for 65 minutes of work
            ' and the default break, and 23 once the break becomes 25 minutes.
            Assert.Equal("(Minimum is: 9 minutes)", bodyGuard("lblXminutesDefinedInSettings").Text)

            bodyGuard.Scroll("tbTimeOfBreak", 25)
            Assert.Equal("0:25", bodyGuard.HoursMinutes("lblBreakLengthHours", "lblBreakLengthMinutes"))
            Assert.Equal("(Minimum is: 23 minutes)", bodyGuard("lblXminutesDefinedInSettings").Text)

            ' The session slider's label shows whole hours with no minutes part.
            bodyGuard.Scroll("TrackBarSessionHours", 5)
            Assert.Equal("5", bodyGuard("lblSessionHoursInSettings").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NagSlider_SetsItsLabel_AndTheMissedBreakPopupStillSlidesUpAtTheTimersPace()
        ' The test starts from a short work period and skips the break, so the missed-break popup
        ' is already running before the nag slider moves.
        Using bodyGuard As New MainForm(MainForm.ShortWork(5))
            PopupTests.WorkAndSkipTheBreak(bodyGuard)

            bodyGuard.Scroll("tbTimeNag", 2)
            ' A nag of 2 minutes is shown zero-padded as "02".
            Assert.Equal("02", bodyGuard("lblNgaMinutes").Text)
            ' After two more minutes the popup's slide-up timer must be enabled. Pump then runs
            ' until the popup reaches its resting place, giving up after 5, so the slide still
            ' follows the timer.
            bodyGuard.Minutes(2, True)

            Assert.True(bodyGuard("TimerNagPopupUp").Enabled)
            Dim popup As Form = bodyGuard("objNaggingPopup")
            MainForm.Pump(Function() popup.Location = MainForm.RestPlace(popup), 5)
            Assert.True(popup.Visible)
            Assert.Equal(MainForm.RestPlace(popup), popup.Location)
        End Using
    End Sub

    <Fact>
    Public Sub RoomButtons_SetTheDrinkInterval()
        ' Each room radio button sets the drink interval in minutes and writes it as hours :
        ' minutes with two-digit minutes.
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()

            bodyGuard("rbColdRoom").Checked = True
            ' Cold room gives 135 minutes, shown as 2 : 15.
            Assert.Equal(135, bodyGuard("iDrinkIntervalValue"))
            Assert.Equal(GlassEvery & "2 : 15  h/m).", bodyGuard("lblTimeBetweenGlassesExplanation").Text)

            bodyGuard("rbHotRoom").Checked = True
            ' Hot room gives 75 minutes, shown as 1 : 15.
            Assert.Equal(75, bodyGuard("iDrinkIntervalValue"))
            Assert.Equal(GlassEvery & "1 : 15  h/m).", bodyGuard("lblTimeBetweenGlassesExplanation").Text)

            bodyGuard("rbNormalRoom").Checked = True
            ' Normal room gives 120 minutes, shown as 2 : 00.
            Assert.Equal(120, bodyGuard("iDrinkIntervalValue"))
            Assert.Equal(GlassEvery & "2 : 00  h/m).", bodyGuard("lblTimeBetweenGlassesExplanation").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DryAir_InAHotRoom_GivesAGlassEveryHour()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            bodyGuard("rbHotRoom").Checked = True

            ' Dry air in a hot room shortens 75 minutes to 60. On this path the minutes are not
            ' padded, so the label reads "1 : 0".
            bodyGuard("chkDryAir").Checked = True

            Assert.Equal(GlassEvery & "1 : 0  h/m).", bodyGuard("lblTimeBetweenGlassesExplanation").Text)
            ' A glass is due on the first minute. The count stays at 1 through minute 60 and
            ' becomes 2 on minute 61, one full 60-minute interval later.
            bodyGuard.Minute(False)
            Assert.Equal("1", bodyGuard("lblRecommendedGlassNumber").Text)
            bodyGuard.Minutes(59, False)
            Assert.Equal("1", bodyGuard("lblRecommendedGlassNumber").Text)
            bodyGuard.Minute(False)
            Assert.Equal("2", bodyGuard("lblRecommendedGlassNumber").Text)

            ' Clearing dry air returns the hot room's 75 minutes.
            bodyGuard("chkDryAir").Checked = False
            Assert.Equal(75, bodyGuard("iDrinkIntervalValue"))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsFileWithDryAir_StartsWithTheShorterInterval()
        ' Index 14 is the normal room, 15 the hot room and 16 dry air, so this file describes a
        ' hot room with dry air.
        Dim lines As String() = MainForm.Settings()
        lines(14) = "False"
        lines(15) = "True"
        lines(16) = "True"
        Using bodyGuard As New MainForm(lines)
            bodyGuard.Startup()

            ' The shorter 60-minute interval must already apply after startup, with no click on
            ' the controls.
            Assert.Equal(60, bodyGuard("iDrinkIntervalValue"))
            Assert.Equal(GlassEvery & "1 : 0  h/m).", bodyGuard("lblTimeBetweenGlassesExplanation").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Reminders_EnableOrDisableTheirSoundOptions()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()

            ' Turning the nag off disables its sound box and slider and greys the minutes label.
            ' Turning it back on must re-enable both.
            bodyGuard("CheckBoxNag").Checked = False
            Assert.False(bodyGuard("chkMissedBreakWithSound").Enabled)
            Assert.False(bodyGuard("tbTimeNag").Enabled)
            Assert.Equal(Color.Gray, bodyGuard("lblNgaMinutes").ForeColor)
            bodyGuard("CheckBoxNag").Checked = True
            Assert.True(bodyGuard("chkMissedBreakWithSound").Enabled)
            Assert.True(bodyGuard("tbTimeNag").Enabled)

            ' Each pair is a reminder checkbox followed by the sound checkbox it controls. The
            ' sound box's name is passed as the assertion message, so a failure says which pair
            ' broke.
            For Each reminder As String() In New String()() {
                    New String() {"chkEnableBreakReminder", "chkEnableBreakSound"},
                    New String() {"chkNotifyEndOfBreak", "chkEndBreakWithSound"},
                    New String() {"chkWaterPopUp", "chkDrinkingWithSound"}}
                bodyGuard(reminder(0)).Checked = False
                Assert.False(bodyGuard(reminder(1)).Enabled, reminder(1))
                bodyGuard(reminder(0)).Checked = True
                Assert.True(bodyGuard(reminder(1)).Enabled, reminder(1))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PopupsOnTop_SetsTopMostOnAllFourPopups()
        ' Every one of the four popups must follow the on-top checkbox in both directions.
        Dim popups As String() = {"objBreakPopup", "objBreakEndedPopup", "objNaggingPopup", "objWaterPopup"}
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()

            bodyGuard("chkForcePopupsOnTop").Checked = True
            For Each popup As String In popups
                Assert.True(bodyGuard(popup).TopMost, popup)
            Next
            bodyGuard("chkForcePopupsOnTop").Checked = False
            For Each popup As String In popups
                Assert.False(bodyGuard(popup).TopMost, popup)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RestoreDefaults_PutsEverySettingBack()
        ' Start from non-default settings so that each restored value is a real change.
        Dim lines As String() = {"45", "30", "5", "8", "True", "True", "False", "False", "False", "False", "False", "False", "False", "False", "False", "True", "True", "True", "False", "False", "False", "False"}
        Using bodyGuard As New MainForm(lines)
            bodyGuard.Startup()

            bodyGuard.Click("btnRestoreDefaults")

            ' Defaults are 110 minutes of work, a 10-minute break, a 15-minute nag and 2 session
            ' hours. All the labels are compared in one string, so one failure shows them
            ' together.
            Assert.Equal(New Integer() {110, 10, 15, 2}, New Integer() {bodyGuard("tbWorkingTime").Value, bodyGuard("tbTimeOfBreak").Value, bodyGuard("tbTimeNag").Value, bodyGuard("TrackBarSessionHours").Value})
            Assert.Equal("1:50 1:50 0:10 15 2", bodyGuard.HoursMinutes("lblHoursBeforeBreak", "lblMinutesBeforeBreak") & " " & bodyGuard.HoursMinutes("lblHoursToNextBreak", "lblMinutesToNextBreak") & " " & bodyGuard.HoursMinutes("lblBreakLengthHours", "lblBreakLengthMinutes") & " " & bodyGuard("lblNgaMinutes").Text & " " & bodyGuard("lblSessionHoursInSettings").Text)
            For Each checkedBox As String In New String() {"chkNotifyEndOfBreak", "CheckBoxNag", "chkEnableBreakReminder", "chkWaterPopUp", "chkResetAfterSleep", "rbNormalRoom", "chkEnableBreakSound", "chkEndBreakWithSound", "chkMissedBreakWithSound", "chkDrinkingWithSound"}
                Assert.True(bodyGuard(checkedBox).Checked, checkedBox)
            Next
            For Each clearBox As String In New String() {"chkDisableBodyGuard", "chkDisplayBodyGuardAtBreack", "chkDisplayBodyGuardAtWater", "rbColdRoom", "rbHotRoom", "chkDryAir", "chkForcePopupsOnTop"}
                Assert.False(bodyGuard(clearBox).Checked, clearBox)
            Next
            ' Restoring also selects the normal room and its 120-minute interval. The minimum
            ' label reads 5 minutes for the default work and break lengths.
            Assert.Equal(120, bodyGuard("iDrinkIntervalValue"))
            Assert.Equal("(Minimum is: 5 minutes)", bodyGuard("lblXminutesDefinedInSettings").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Hide_WritesTheSettingsInReadingOrder_HidesTheWindow_AndTheNextStartReadsThem()
        Dim folder As String
        Using bodyGuard As New MainForm(MainForm.Settings())
            ' The folder is kept so that a second form can read what the first one wrote.
            folder = bodyGuard.Folder
            bodyGuard.Startup()
            bodyGuard.Scroll("tbWorkingTime", 95)
            bodyGuard("chkDryAir").Checked = True
            bodyGuard("rbColdRoom").Checked = True
            ' The form must be active before Close is clicked.
            MainForm.Activate(bodyGuard.Form)

            bodyGuard.Click("btnClose")

            Assert.False(bodyGuard.Form.Visible)
            ' The written file is compared line by line in the order the reader expects. Index 12
            ' is expected as lowercase "false", while the other flags are capitalised. Cold room
            ' plus dry air appear as index 13 and index 16.
            Assert.Equal(New String() {"95", "10", "15", "2", "False", "False", "True", "True", "True", "True", "False", "True", "false", "True", "False", "False", "True", "False", "True", "True", "True", "True"}, File.ReadAllLines(bodyGuard.SettingsFile))
        End Using
        ' Passing Nothing makes the new form read the file left in the folder. Cold room with dry
        ' air comes back as 120 minutes, which is the cold room's 135 less 15.
        Using nextStart As New MainForm(Nothing, folder)
            nextStart.Startup()

            Assert.Equal(95, nextStart("tbWorkingTime").Value)
            Assert.True(nextStart("rbColdRoom").Checked)
            Assert.Equal(120, nextStart("iDrinkIntervalValue"))
        End Using
    End Sub

    <Fact>
    Public Sub Hide_InAFolderThatCannotBeWritten_StillHidesTheWindow()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            MainForm.Activate(bodyGuard.Form)
            ' Moving the current directory to /proc, which cannot be written, must not stop Close
            ' from hiding the window.
            Environment.CurrentDirectory = "/proc"

            bodyGuard.Click("btnClose")

            Assert.False(bodyGuard.Form.Visible)
        End Using
    End Sub

End Class
