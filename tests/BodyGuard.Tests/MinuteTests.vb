''' <summary>The tests that read a label's Visible show the form first: a control reads as visible only while its form is.</summary>
Public Class MinuteTests

    ''' <summary>
    ''' Startup leaves iUserStatus at 1, the paused state, and one moving minute turns it into 2,
    ''' working. The break countdown then drops one minute for each moving minute: the shipped
    ''' settings give 1:49 after the first minute and 1:48 after the second.
    ''' </summary>
    <Fact>
    Public Sub MovingPointer_TurnsPausedIntoWorking_AndTheCountdownFalls()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            bodyGuard.Form.Show()
            Assert.Equal(1, bodyGuard("iUserStatus"))

            bodyGuard.Minute(True)
            Assert.Equal(2, bodyGuard("iUserStatus"))
            Assert.True(bodyGuard("lblWordsOfWorkingTime").Visible)
            Assert.False(bodyGuard("lblBodyGuardPaused").Visible)
            Assert.Equal("1:49", bodyGuard.HoursMinutes("lblHoursToNextBreak", "lblMinutesToNextBreak"))

            bodyGuard.Minute(True)
            Assert.Equal("1:48", bodyGuard.HoursMinutes("lblHoursToNextBreak", "lblMinutesToNextBreak"))
            ' The tray tooltip holds the same countdown as the labels, joined in one fixed-format
            ' line with the drink countdown.
            Assert.Equal("Next break: 1:48 h:m  /  Next drink: 0:03 h:m", bodyGuard("NotifyIconBodyGuard").Text)
        End Using
    End Sub

    <Fact>
    Public Sub StillPointerForTheBreakLength_Pauses()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            bodyGuard.Form.Show()
            bodyGuard.Minute(True)

            ' After the first move, nine still minutes keep status 2. The tenth still minute
            ' returns it to 1, so stillness is counted in whole ticked minutes before the session
            ' pauses.
            bodyGuard.Minutes(9, False)
            Assert.Equal(2, bodyGuard("iUserStatus"))
            bodyGuard.Minute(False)

            Assert.Equal(1, bodyGuard("iUserStatus"))
            Assert.True(bodyGuard("lblBodyGuardPaused").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WorkingTimeReached_MakesABreakDue()
        ' ShortWork(2) gives a 3-minute working time and a 2-minute break. Two moving minutes keep
        ' status 2, and the third reaches the working time: status becomes 3 and the break clock
        ' starts at the full break length, 0:02.
        Using bodyGuard As New MainForm(MainForm.ShortWork(2))
            bodyGuard.Startup()
            bodyGuard.Form.Show()

            bodyGuard.Minutes(2, True)
            Assert.Equal(2, bodyGuard("iUserStatus"))
            bodyGuard.Minute(True)

            Assert.Equal(3, bodyGuard("iUserStatus"))
            Assert.True(bodyGuard("lblBreakRecommendedNow").Visible)
            Assert.True(bodyGuard("lblCurrentBreakTimeTitle").Visible)
            Assert.False(bodyGuard("lblTimetoNextBreak").Visible)
            Assert.Equal("0:02", bodyGuard.HoursMinutes("lblCurrentBreakTimeHours", "lblCurrentBreakTimeMinutes"))
            Assert.StartsWith("End of break: 0:02 h:m", bodyGuard("NotifyIconBodyGuard").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Break_EndsAfterItsLength()
        Using bodyGuard As New MainForm(MainForm.ShortWork(2))
            bodyGuard.Startup()
            bodyGuard.Form.Show()
            bodyGuard.Minutes(3, True)

            ' Once the break is due, each still minute takes one minute off the break clock, from
            ' 0:02 to 0:01. The second still minute ends the break: status falls to 1, not 2, the
            ' countdown restarts at the full 3-minute working time, and both break minutes go into
            ' the total.
            bodyGuard.Minute(False)
            Assert.Equal(3, bodyGuard("iUserStatus"))
            Assert.Equal("0:01", bodyGuard.HoursMinutes("lblCurrentBreakTimeHours", "lblCurrentBreakTimeMinutes"))
            bodyGuard.Minute(False)

            Assert.Equal(1, bodyGuard("iUserStatus"))
            Assert.False(bodyGuard("lblBreakRecommendedNow").Visible)
            Assert.True(bodyGuard("lblTimetoNextBreak").Visible)
            Assert.Equal("0:03", bodyGuard.HoursMinutes("lblHoursToNextBreak", "lblMinutesToNextBreak"))
            Assert.Equal("0:02", bodyGuard.HoursMinutes("lblTotalBreaksHours", "lblTotalBreaksMinutes"))
        End Using
    End Sub

    <Fact>
    Public Sub Break_EndsAtTheFourthMovingMinute()
        Using bodyGuard As New MainForm(MainForm.ShortWork(10))
            bodyGuard.Startup()
            bodyGuard.Form.Show()
            bodyGuard.Minutes(3, True)

            ' With a 10-minute break, moving does not end the break at once. The 4th and 5th
            ' minutes stay at status 3, and the 6th ends it, well before its length runs out. The
            ' 6th is the fourth moving minute if the one that made the break due is counted.
            bodyGuard.Minutes(2, True)
            Assert.Equal(3, bodyGuard("iUserStatus"))
            bodyGuard.Minute(True)

            Assert.Equal(1, bodyGuard("iUserStatus"))
            Assert.False(bodyGuard("lblBreakRecommendedNow").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SessionFigures_FollowTheMinutes()
        ' No Show here, since only label text is read. One moving minute, ten still ones (the
        ' tenth pauses) and four more still ones make a 15-minute session with 4 break minutes. 4
        ' minutes in 15 is 16 per hour, and the next-break countdown is back at its full 1:50.
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            bodyGuard.Minute(True)
            bodyGuard.Minutes(10, False)

            bodyGuard.Minutes(4, False)

            Assert.Equal("0:15", bodyGuard.HoursMinutes("lblSessionHours", "lblSessionMinutes"))
            Assert.Equal("0:04", bodyGuard.HoursMinutes("lblTotalBreaksHours", "lblTotalBreaksMinutes"))
            Assert.Equal("16", bodyGuard("lblAverageBreakPerHour").Text)
            Assert.Equal("Next break: 1:50 h:m  /  Next drink: 1:50 h:m", bodyGuard("NotifyIconBodyGuard").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetAfterSleep_RestartsTheSession_WhenTheClockRanAhead()
        Using bodyGuard As New MainForm(MainForm.Settings())
            bodyGuard.Startup()
            ' The session start is moved 90 minutes back while only one minute is ticked, so the
            ' clock runs well ahead of the counted session. With chkResetAfterSleep as the shipped
            ' settings leave it, that tick stops the session timer and rearms TimerStartup to
            ' start over.
            bodyGuard("StartSessionTicks") = Now.Ticks - TimeSpan.FromMinutes(90).Ticks

            bodyGuard.Minute(True)

            Assert.False(bodyGuard("TimerSessionTime").Enabled)
            Assert.True(bodyGuard("TimerStartup").Enabled)

            ' The second round runs Startup again and unchecks the box before setting the same
            ' 90-minute gap, so the gap is ignored and the moving minute simply sets working.
            bodyGuard.Startup()
            bodyGuard("chkResetAfterSleep").Checked = False
            bodyGuard("StartSessionTicks") = Now.Ticks - TimeSpan.FromMinutes(90).Ticks
            bodyGuard.Minute(True)
            Assert.True(bodyGuard("TimerSessionTime").Enabled)
            Assert.Equal(2, bodyGuard("iUserStatus"))
        End Using
    End Sub

End Class
