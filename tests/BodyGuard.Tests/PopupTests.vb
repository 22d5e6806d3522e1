''' <summary>
''' Drives each popup (break, end of break and nag) through MainForm's ticked minutes and popup
''' timers. Most tests start from ShortWork, a 3-minute working time, so a few minutes reach the
''' event. A test then checks that the popup's Up timer has started and hands it to
''' AssertPopupSlides or AssertCloseHidesPopup. Other tests flip one settings line, which the test
''' names tie to a reminder or sound switch, and check that the popup or its sound stays off. The
''' nag tests share WorkAndSkipTheBreak to reach a missed break.
''' </summary>
Public Class PopupTests

    <Fact>
    Public Sub BreakDue_BreakPopupSlidesUp_PlaysItsSound_HoldsAndSlidesDown()
        Using bodyGuard As New MainForm(MainForm.ShortWork(2))
            bodyGuard.Startup()

            ' Three moving minutes reach the 3-minute working time, which makes the break due and
            ' starts the slide.
            bodyGuard.Minutes(3, True)

            Assert.True(bodyGuard("TimerBreakPopupUp").Enabled)
            bodyGuard.AssertPopupSlides("objBreakPopup", "TimerBreakPopup", "BreakStart.wav")
        End Using
    End Sub

    <Fact>
    Public Sub BreakPopupClose_HidesIt()
        Using bodyGuard As New MainForm(MainForm.ShortWork(2))
            bodyGuard.Startup()
            bodyGuard.Minutes(3, True)

            bodyGuard.AssertCloseHidesPopup("objBreakPopup", "btnCloseBrakeRecommended", "TimerBreakPopup")
        End Using
    End Sub

    <Fact>
    Public Sub BreakSoundOff_PlaysNothing()
        Dim lines As String() = MainForm.ShortWork(2)
        lines(18) = "False"
        Using bodyGuard As New MainForm(lines)
            bodyGuard.Startup()
            bodyGuard.Minutes(3, True)
            ' The sound is marked after the break is due but before the slide runs, because the
            ' sound plays when the popup comes to rest.
            Dim sound As String = bodyGuard.SoundMarked("BreakStart.wav")

            bodyGuard.RunUntilStopped("TimerBreakPopupUp")

            ' A false result always waits out the whole Pump timeout, so this test waits 2 seconds
            ' instead of 10.
            Assert.False(MainForm.WasRead(sound, 2))
        End Using
    End Sub

    <Fact>
    Public Sub BreakReminderOff_NoPopup_AndShowAtBreakShowsTheMainWindow()
        Dim lines As String() = MainForm.ShortWork(2)
        lines(4) = "True"
        lines(6) = "False"
        Using bodyGuard As New MainForm(lines)
            bodyGuard.Startup()

            bodyGuard.Minutes(3, True)

            Assert.False(bodyGuard("TimerBreakPopupUp").Enabled)
            ' The test never shows the form, so a visible form here was shown by the break itself.
            Assert.True(bodyGuard.Form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub BreakEnded_EndOfBreakPopupSlides_AndPlaysItsSound()
        Using bodyGuard As New MainForm(MainForm.ShortWork(1))
            bodyGuard.Startup()
            bodyGuard.Minutes(3, True)

            ' ShortWork(1) gives a 1-minute break, so the first still minute after the break is
            ' due ends it.
            bodyGuard.Minute(False)

            Assert.True(bodyGuard("TimerBreakEndedPopupUp").Enabled)
            bodyGuard.AssertPopupSlides("objBreakEndedPopup", "TimerBreakEndedPopup", "BreakEnd.wav")
        End Using
    End Sub

    <Fact>
    Public Sub EndOfBreakPopupClose_HidesIt()
        Using bodyGuard As New MainForm(MainForm.ShortWork(1))
            bodyGuard.Startup()
            bodyGuard.Minutes(3, True)
            bodyGuard.Minute(False)

            bodyGuard.AssertCloseHidesPopup("objBreakEndedPopup", "btnCloseBrakeIsOver", "TimerBreakEndedPopup")
        End Using
    End Sub

    <Fact>
    Public Sub EndOfBreakReminderOff_NoPopup()
        Dim lines As String() = MainForm.ShortWork(1)
        lines(8) = "False"
        Using bodyGuard As New MainForm(lines)
            bodyGuard.Startup()
            bodyGuard.Minutes(3, True)

            bodyGuard.Minute(False)

            ' The break still ends, at status 1, even though its popup is off.
            Assert.Equal(1, bodyGuard("iUserStatus"))
            Assert.False(bodyGuard("TimerBreakEndedPopupUp").Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Three working minutes, then a break ended by the 4th moving minute, so the session is longer
    ''' than one working time with next to no break in it.
    ''' </summary>
    Friend Shared Sub WorkAndSkipTheBreak(ByVal bodyGuard As MainForm)
        bodyGuard.Startup()
        ' Three working minutes make the break due at the third, and the 6th moving minute ends
        ' the 5-minute break early, leaving status 1.
        bodyGuard.Minutes(6, True)
        Assert.Equal(1, bodyGuard("iUserStatus"))
    End Sub

    <Fact>
    Public Sub MissedBreak_NagPopupStartsEveryNagInterval_AndSlides()
        Using bodyGuard As New MainForm(MainForm.ShortWork(5, 2))
            WorkAndSkipTheBreak(bodyGuard)

            ' With a nag interval of 2, the first minute after the skipped break starts no nag and
            ' the second one does.
            bodyGuard.Minute(True)
            Assert.False(bodyGuard("TimerNagPopupUp").Enabled)
            bodyGuard.Minute(True)

            Assert.True(bodyGuard("TimerNagPopupUp").Enabled)
            bodyGuard.AssertPopupSlides("objNaggingPopup", "TimerNagPopup", "BreakMissed.wav")
        End Using
    End Sub

    <Fact>
    Public Sub NagPopupClose_HidesIt()
        Using bodyGuard As New MainForm(MainForm.ShortWork(5, 1))
            WorkAndSkipTheBreak(bodyGuard)
            ' A nag interval of 1 lets the first minute after the skipped break start the nag.
            bodyGuard.Minute(True)

            bodyGuard.AssertCloseHidesPopup("objNaggingPopup", "btnCloseNag", "TimerNagPopup")
        End Using
    End Sub

    <Fact>
    Public Sub MissedBreakReminderOff_NoNag()
        Dim lines As String() = MainForm.ShortWork(5, 1)
        lines(9) = "False"
        Using bodyGuard As New MainForm(lines)
            WorkAndSkipTheBreak(bodyGuard)

            ' With an interval of 1, each of these two minutes would have started a nag if the
            ' reminder were on.
            bodyGuard.Minutes(2, True)

            Assert.False(bodyGuard("TimerNagPopupUp").Enabled)
        End Using
    End Sub

End Class
