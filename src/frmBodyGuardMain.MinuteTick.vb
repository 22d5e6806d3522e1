' Runs on every tick of TimerSessionTime and treats each tick as one minute. It drives a
' three-state cycle held in iUserStatus: 1 is paused, 2 is working and 3 is on a break. Activity
' is judged only by whether the mouse pointer moved since the previous tick, so the position saved
' at the very end is what the next tick compares against. The three state blocks are separate If
' statements checked in order, so a state set in one block is handled by a later block in the same
' tick, but never by an earlier one. Each tick also advances the drink countdown and glass log,
' refreshes the h:mm labels and tray tooltip, and starts the timers for the break, break-ended and
' water popups hidden at the start of the tick.
Imports BodyGuard
Imports Microsoft.Win32

Partial Public Class frmBodyGuardMain
    Inherits System.Windows.Forms.Form

#Region "*** MOUSE POSITION ***"
    ' BALISE le 270210
    Private Sub TimerSessionTime_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerSessionTime.Tick
        ' Locals only; every counter that must survive to the next tick is a form field, so
        ' nothing declared here carries state between ticks.
        Dim iAverageBreakPerHour As Double
        Dim pReal As Double
        Dim LenghtOfBreaksAsInt32 As Int32
        Dim SessionLenghtAsInt32 As Int32
        Dim MinutesDifference As Int64
        Dim SessionMinutes As Int32
        Dim iRemainingDurationInMinutes As Int32
        Dim OurDateAndTime As DateTime

        ' BALISE le 270210
        Dim MousePoint As System.Drawing.Point = System.Windows.Forms.Control.MousePosition
        ' Sampled once per tick; every movement test below compares this with
        ' iPreviousMouseXPosition/iPreviousMouseYPosition, which are only updated at the end of
        ' the handler.
        MouseXPosition = MousePoint.X
        MouseYPosition = MousePoint.Y

        SessionMinutes = 0
        ' Counts ticks as session minutes and is only incremented here, so it is at least 1 by the
        ' time the sleep check and the nag ratio below use it.
        iSessionMinutesNumber = iSessionMinutesNumber + 1
        ' Zeroed every tick, and iWindowTop is reset further down before any popup timer is
        ' started, so each popup starts from the same position state.
        iWindowPositionStep = 0

        ' All four popups are hidden on every tick; they can reappear only through the popup
        ' timers started further down.
        objBreakPopup.Visible = False
        objBreakEndedPopup.Visible = False
        objNaggingPopup.Visible = False
        objWaterPopup.Visible = False

        iDrinkInterval = iDrinkInterval + 1
        ' Minutes until the next glass, clamped at zero below; for example an interval of 120 with
        ' a counter of 45 gives 75.
        iTimeToNextDrink = iDrinkIntervalValue - iDrinkInterval

        If iTimeToNextDrink < 0 Then
            iTimeToNextDrink = 0
        End If

        lblNextGlassHours.Text = Math.Floor((iTimeToNextDrink / 60)).ToString
        ' Fractional hours times 60 gives the leftover minutes, and the Int32 assignment rounds to
        ' nearest, which absorbs floating-point error. For example 75 gives 1.25 - 1 = 0.25, times
        ' 60 = 15, so 1:15, while 5 gives 0:05 through the zero-padding branch.
        SessionMinutes = (((iTimeToNextDrink / 60) - Math.Floor(iTimeToNextDrink / 60)) * 60)


        If SessionMinutes >= 10 Then
            lblNextGlassMinutes.Text = CInt(((iTimeToNextDrink / 60) - Math.Floor(iTimeToNextDrink / 60)) * 60).ToString
        ElseIf SessionMinutes < 10 Then
            lblNextGlassMinutes.Text = "0" & (SessionMinutes).ToString
        End If

        ' On the tick the countdown reaches zero the labels show 2:00; if the glass block at the
        ' end of the handler fires on the same tick, it overwrites them with 0:00.
        If iTimeToNextDrink = 0 Then
            lblNextGlassHours.Text = "2"
            lblNextGlassMinutes.Text = "00"
        End If

        ' Read on every tick for placing the popups at the bottom-right corner further down.
        iScreenWidth = Screen.Bounds.Width
        iScreenHeight = Screen.Bounds.Height

        If chkResetAfterSleep.Checked = True Then
            'Cancel the session if the computer goes in Sleep mode.
            CurrentTimeTicks = Math.Abs(DateTime.Now.Ticks)
            ' A minute is TimeSpan.TicksPerMinute ticks of 100 ns, so 90 minutes of wall time gives
            ' 90. If wall-clock minutes exceed the minutes this timer has counted, ticks were
            ' missed while the machine slept.
            MinutesDifference = Math.Abs(CurrentTimeTicks - StartSessionTicks) / TimeSpan.TicksPerMinute

            ' The Int64 assignment above rounds the minute quotient to nearest, and the test is
            ' strictly greater, so a wall clock that matches the tick count keeps the session. For
            ' example, 100 wall minutes against 60 counted ticks stops this timer, hides the form
            ' and starts TimerStartup. The rest of the handler still runs for this tick because
            ' nothing exits here.
            If MinutesDifference > iSessionMinutesNumber Then
                'if iSessionMinutesNumber is smaller tha MinutesDifference then the PC went to sleep
                TimerSessionTime.Stop()
                Me.Visible = False
                TimerStartup.Start()
            End If
        End If

        If iUserStatus = 1 Then
            '**************************************************************
            ' User Status = 1 Then 'Body Guard is paused by the user
            '**************************************************************

            TimerNagPopupUp.Stop()

            ' Any pointer movement while paused resumes work; because the working block below is a
            ' separate If, it runs in this same tick and already counts this minute as worked.
            If MouseXPosition <> iPreviousMouseXPosition Or MouseYPosition <> iPreviousMouseYPosition Then
                iUserStatus = 2
                lblBodyGuardPaused.Visible = False
                lblCurrentBreakTimeTitle.Visible = False
                lblCurrentBreakTimeHours.Visible = False
                lblEndBreakColon.Visible = False
                lblCurrentBreakTimeMinutes.Visible = False
                lblHmBreakTime.Visible = False

                lblTimetoNextBreak.Visible = True
                lblHoursToNextBreak.Visible = True
                lblToNextBreakColon.Visible = True
                lblMinutesToNextBreak.Visible = True
                lblhmTimeToNextBreak.Visible = True

            Else
                ' A still mouse while paused counts as one more minute of accumulated break time.
                iTotalAccumulationOfBreakTime = iTotalAccumulationOfBreakTime + 1

                lblCurrentBreakTimeTitle.Visible = False
                lblCurrentBreakTimeHours.Visible = False
                lblEndBreakColon.Visible = False
                lblCurrentBreakTimeMinutes.Visible = False
                lblHmBreakTime.Visible = False

                lblTimetoNextBreak.Visible = True
                lblHoursToNextBreak.Visible = True
                lblToNextBreakColon.Visible = True
                lblMinutesToNextBreak.Visible = True
                lblhmTimeToNextBreak.Visible = True

                lblTotalBreaksHours.Text = Math.Floor(iTotalAccumulationOfBreakTime / 60).ToString
                ' Same hours and leftover-minutes split as the drink countdown; for example 65
                ' break minutes give 1 and 05.
                iTotalBreaksMinutesAdd1 = ((iTotalAccumulationOfBreakTime / 60) - Math.Floor(iTotalAccumulationOfBreakTime / 60)) * 60

                If iTotalBreaksMinutesAdd1 >= 10 Then
                    lblTotalBreaksMinutes.Text = CInt(((iTotalAccumulationOfBreakTime / 60) - Math.Floor(iTotalAccumulationOfBreakTime / 60)) * 60).ToString
                ElseIf iTotalBreaksMinutesAdd1 < 10 Then
                    lblTotalBreaksMinutes.Text = "0" & iTotalBreaksMinutesAdd1.ToString
                End If

                lblWordsOfWorkingTime.Visible = False
                lblBodyGuardPaused.Visible = True

                iMinutesNumberFromStartWorking = 0
                ' While paused, the next-break countdown is held at the full working length, since
                ' iMinutesNumberFromStartWorking restarts from zero.
                iTimeLeftToNextBreak = tbWorkingTime.Value

                lblHoursToNextBreak.Text = Math.Floor(iTimeLeftToNextBreak / 60).ToString
                iMinutesLeftBeforNextBreak = ((iTimeLeftToNextBreak / 60) - Math.Floor(iTimeLeftToNextBreak / 60)) * 60

                If iMinutesLeftBeforNextBreak >= 10 Then
                    ' The value is already below 60 here, so taking its fraction of an hour and
                    ' multiplying by 60 returns it unchanged: 30 gives 0.5 * 60 = 30.
                    lblMinutesToNextBreak.Text = CInt(((iMinutesLeftBeforNextBreak / 60) - Math.Floor(iMinutesLeftBeforNextBreak / 60)) * 60).ToString
                ElseIf iMinutesLeftBeforNextBreak < 10 Then
                    lblMinutesToNextBreak.Text = "0" & iMinutesLeftBeforNextBreak.ToString
                End If

                ' The tray tooltip is built from the label texts, so it must come after both
                ' countdowns above are formatted.
                NotifyIconBodyGuard.Text = "Next break: " & lblHoursToNextBreak.Text & ":" & lblMinutesToNextBreak.Text & " h:m  /  Next drink: " & lblNextGlassHours.Text & ":" & lblNextGlassMinutes.Text & " h:m"
                lblWordsOfWorkingTime.Visible = False
                lblBodyGuardPaused.Visible = True

            End If

        End If

        If iUserStatus = 2 Then
            '*****************************************************************
            ' User is working and mouse is not pressed ***********************
            '*****************************************************************
            iWorkingTimeLenghtCounter = iWorkingTimeLenghtCounter + 1
            lblBodyGuardPaused.Visible = False
            lblWordsOfWorkingTime.Visible = True
            ' The end-of-break branch requires this flag, so the break-ended notification can only
            ' be raised once the working state has been reached.
            bAllowEndOfBreakPopup = True
            lblCurrentBreakTimeTitle.Visible = False
            lblCurrentBreakTimeHours.Visible = False
            lblEndBreakColon.Visible = False
            lblCurrentBreakTimeMinutes.Visible = False
            lblHmBreakTime.Visible = False

            lblTimetoNextBreak.Visible = True
            lblHoursToNextBreak.Visible = True
            lblToNextBreakColon.Visible = True
            lblMinutesToNextBreak.Visible = True
            lblhmTimeToNextBreak.Visible = True

            ' Equality on both axes means idle. The still counter is not cleared when the mouse
            ' moves, only when it triggers a pause or when a work period ends, so idle minutes add
            ' up across the working period.
            If MouseXPosition = iPreviousMouseXPosition And MouseYPosition = iPreviousMouseYPosition Then
                iWorkingTimeMouseIsStillCounter = iWorkingTimeMouseIsStillCounter + 1

                ' Idling for as long as a full break, for example 10 still minutes with a
                ' 10-minute break setting, counts as a break taken: work switches to paused and
                ' the countdown restarts at the full working length.
                If iWorkingTimeMouseIsStillCounter >= tbTimeOfBreak.Value Then
                    iWorkingTimeMouseIsStillCounter = 0
                    iUserStatus = 1
                    iTimeLeftToNextBreak = tbWorkingTime.Value

                    lblHoursToNextBreak.Text = Math.Floor(iTimeLeftToNextBreak / 60).ToString
                    iMinutesLeftBeforNextBreak = ((iTimeLeftToNextBreak / 60) - Math.Floor(iTimeLeftToNextBreak / 60)) * 60

                    If iMinutesLeftBeforNextBreak >= 10 Then
                        lblMinutesToNextBreak.Text = CInt(((iMinutesLeftBeforNextBreak / 60) - Math.Floor(iMinutesLeftBeforNextBreak / 60)) * 60).ToString
                    ElseIf iMinutesLeftBeforNextBreak < 10 Then
                        lblMinutesToNextBreak.Text = "0" & iMinutesLeftBeforNextBreak.ToString
                    End If

                    NotifyIconBodyGuard.Text = "Next break: " & lblHoursToNextBreak.Text & ":" & lblMinutesToNextBreak.Text & " h:m  /  Next drink: " & lblNextGlassHours.Text & ":" & lblNextGlassMinutes.Text & " h:m"
                    lblWordsOfWorkingTime.Visible = False
                    lblBodyGuardPaused.Visible = True

                End If

            End If

            ' These lines still run on a tick that has just switched to paused, because the
            ' enclosing status test was evaluated once; the nag test below rechecks iUserStatus,
            ' so nagging is skipped on such a tick.
            iMinutesNumberFromStartWorking = iMinutesNumberFromStartWorking + 1
            ' For example, a working length of 50 with 20 minutes worked leaves 30, shown as 0:30.
            iTimeLeftToNextBreak = tbWorkingTime.Value - iMinutesNumberFromStartWorking

            lblHoursToNextBreak.Text = Math.Floor(iTimeLeftToNextBreak / 60).ToString
            iMinutesLeftBeforNextBreak = ((iTimeLeftToNextBreak / 60) - Math.Floor(iTimeLeftToNextBreak / 60)) * 60

            If iMinutesLeftBeforNextBreak >= 10 Then
                lblMinutesToNextBreak.Text = CInt(((iMinutesLeftBeforNextBreak / 60) - Math.Floor(iMinutesLeftBeforNextBreak / 60)) * 60).ToString
            ElseIf iMinutesLeftBeforNextBreak < 10 Then
                lblMinutesToNextBreak.Text = "0" & iMinutesLeftBeforNextBreak.ToString
            End If

            NotifyIconBodyGuard.Text = "Next break: " & lblHoursToNextBreak.Text & ":" & lblMinutesToNextBreak.Text & " h:m  /  Next drink: " & lblNextGlassHours.Text & ":" & lblNextGlassMinutes.Text & " h:m"

            ' When the work period is complete, the counters reset and state 3 begins. The break
            ' block below is a later, separate If, so the first break minute is processed in this
            ' same tick.
            If iWorkingTimeLenghtCounter >= tbWorkingTime.Value Then
                iWorkingTimeLenghtCounter = 0
                iWorkingTimeMouseIsStillCounter = 0
                iMinutesNumberFromStartWorking = 0
                iUserStatus = 3

                iBreakingTimeLengthCounter = 0
                bThisIsNewBreak = True
                bAtivateBreakPopup = True

                lblHoursToNextBreak.Text = "0"
                lblMinutesToNextBreak.Text = "00"

                lblWordsOfWorkingTime.Visible = False

            End If

            ' Nags only while working, only after more than one working period of session time,
            ' and only when the actual break share is below the configured one. VB's / is
            ' floating-point, so neither ratio is truncated. For example, break 10 and work 50
            ' give 0.2, while 15 break minutes in a 120-minute session give 0.125, so nagging
            ' counts up.
            If iUserStatus = 2 And ((tbTimeOfBreak.Value / tbWorkingTime.Value) > (iTotalAccumulationOfBreakTime / iSessionMinutesNumber)) And iSessionMinutesNumber > tbWorkingTime.Value Then
                If CheckBoxNag.Checked = True Then
                    ' Counting waits while the nag timer runs. That timer is stopped in the paused
                    ' and break states; when it is off, it is started again after tbTimeNag
                    ' qualifying ticks and the count restarts.
                    If TimerNagPopupUp.Enabled = False Then
                        iTimerNagCounter = iTimerNagCounter + 1
                        If iTimerNagCounter >= tbTimeNag.Value Then
                            TimerNagPopupUp.Start()
                            iTimerNagCounter = 0
                        End If
                    End If
                End If
            End If
        End If

        If iUserStatus = 3 Then
            '********************************************************
            ' iUsetStatus 3 is True if it is time of a break
            '********************************************************
            lblCurrentBreakTimeTitle.Visible = True
            lblCurrentBreakTimeHours.Visible = True
            lblEndBreakColon.Visible = True
            lblCurrentBreakTimeMinutes.Visible = True
            lblHmBreakTime.Visible = True

            lblTimetoNextBreak.Visible = False
            lblHoursToNextBreak.Visible = False
            lblToNextBreakColon.Visible = False
            lblMinutesToNextBreak.Visible = False
            lblhmTimeToNextBreak.Visible = False

            lblBodyGuardPaused.Visible = False

            TimerNagPopupUp.Stop()

            ' Movement during a break takes back one minute from the running total, floored at
            ' zero. While the break continues, the increment at the end of this block adds it
            ' back, so a moving minute adds nothing net.
            If MouseXPosition <> iPreviousMouseXPosition Or MouseYPosition <> iPreviousMouseYPosition Then
                iBreakingTimeMouseMoveCounter = iBreakingTimeMouseMoveCounter + 1

                If iTotalAccumulationOfBreakTime > 0 Then
                    iTotalAccumulationOfBreakTime = iTotalAccumulationOfBreakTime - 1
                End If

                ' Still minutes do not clear this counter, so the fourth moving tick of a break,
                ' consecutive or not, ends the break as if the user resumed.
                If iBreakingTimeMouseMoveCounter > 3 Then
                    iUserStatus = 1
                    iBreakingTimeMouseMoveCounter = 0
                    iBreakingTimeLengthCounter = 0
                End If
            End If

            ' Runs once per break: bThisIsNewBreak is set when the break starts and is cleared
            ' here.
            If bThisIsNewBreak = True Then
                bAtivateBreakPopup = True
                bThisIsNewBreak = False

            End If

            If chkDisplayBodyGuardAtBreack.Checked = True And bThisIsStartOfBreak = True Then
                ' Form.Opacity is a 0 to 1 value and its setter caps larger values at 1, so this
                ' makes the form fully opaque. bThisIsStartOfBreak is re-armed when a break ends,
                ' so this happens once per break.
                Me.Opacity = 100
                Me.Show()
                bThisIsStartOfBreak = False
            End If


            lblBreakRecommendedNow.Visible = True

            ' For example, a 10-minute break with 3 minutes counted shows 0:07.
            iRemainingDurationInMinutes = tbTimeOfBreak.Value - iMinutesConunterToEndOfBreak

            lblCurrentBreakTimeHours.Text = Math.Floor(iRemainingDurationInMinutes / 60).ToString
            iTimeToEndOfBreak = ((iRemainingDurationInMinutes / 60) - Math.Floor(iRemainingDurationInMinutes / 60)) * 60

            If iTimeToEndOfBreak >= 10 Then
                lblCurrentBreakTimeMinutes.Text = CInt(((iRemainingDurationInMinutes / 60) - Math.Floor(iRemainingDurationInMinutes / 60)) * 60).ToString
            ElseIf iTimeToEndOfBreak < 10 Then
                lblCurrentBreakTimeMinutes.Text = "0" & iTimeToEndOfBreak.ToString
            End If

            NotifyIconBodyGuard.Text = "End of break: " & lblCurrentBreakTimeHours.Text & ":" & lblCurrentBreakTimeMinutes.Text & " h:m  /  Next drink: " & lblNextGlassHours.Text & ":" & lblNextGlassMinutes.Text & " h:m"

            ' Refreshed on every break minute, after any deduction for movement made above.
            lblTotalBreaksHours.Text = Math.Floor(iTotalAccumulationOfBreakTime / 60).ToString

            iTotalBreaksMinutesAdd1 = ((iTotalAccumulationOfBreakTime / 60) - Math.Floor(iTotalAccumulationOfBreakTime / 60)) * 60

            If iTotalBreaksMinutesAdd1 >= 10 Then
                lblTotalBreaksMinutes.Text = CInt(((iTotalAccumulationOfBreakTime / 60) - Math.Floor(iTotalAccumulationOfBreakTime / 60)) * 60).ToString
            ElseIf iTotalBreaksMinutesAdd1 < 10 Then
                lblTotalBreaksMinutes.Text = "0" & iTotalBreaksMinutesAdd1.ToString
            End If


            ' Elapsed minutes are incremented only after this test, so a 10-minute break counts
            ' ticks 0 through 9 and ends on the following tick. A status of 1 means enough mouse
            ' movement ended the break early.
            If iMinutesPassedFromBreakStart >= tbTimeOfBreak.Value Or iUserStatus = 1 Then
                '************************************************************************
                ' End of break *** Resets the counters for the tasks that were performed *
                '************************************************************************
                lblCurrentBreakTimeHours.Text = "0"
                lblCurrentBreakTimeMinutes.Text = "00"
                lblBreakRecommendedNow.Visible = False

                ' Raises the end-of-break popup only when the option is on and the working state
                ' has set bAllowEndOfBreakPopup.
                If chkNotifyEndOfBreak.Checked = True And bAllowEndOfBreakPopup = True Then
                    bActivateBreakEndedPopup = True

                End If

                bThisIsStartOfBreak = True
                lblCurrentBreakTimeTitle.Visible = False
                lblCurrentBreakTimeHours.Visible = False
                lblEndBreakColon.Visible = False
                lblCurrentBreakTimeMinutes.Visible = False
                lblHmBreakTime.Visible = False

                lblTimetoNextBreak.Visible = True
                lblHoursToNextBreak.Visible = True
                lblToNextBreakColon.Visible = True
                lblMinutesToNextBreak.Visible = True
                lblhmTimeToNextBreak.Visible = True

                iMinutesPassedFromBreakStart = 0
                iMinutesConunterToEndOfBreak = 0

                lblBreakRecommendedNow.Visible = False

                lblBodyGuardPaused.Visible = False
                iMinutesNumberFromStartWorking = 0
                iBreakingTimeLengthCounter = 0
                ' A finished break returns to paused, not working; the next tick with mouse
                ' movement resumes work.
                iUserStatus = 1

                iTimeLeftToNextBreak = tbWorkingTime.Value - iMinutesNumberFromStartWorking

                lblHoursToNextBreak.Text = Math.Floor(iTimeLeftToNextBreak / 60).ToString
                iMinutesLeftBeforNextBreak = ((iTimeLeftToNextBreak / 60) - Math.Floor(iTimeLeftToNextBreak / 60)) * 60

                If iMinutesLeftBeforNextBreak >= 10 Then
                    lblMinutesToNextBreak.Text = CInt(((iMinutesLeftBeforNextBreak / 60) - Math.Floor(iMinutesLeftBeforNextBreak / 60)) * 60).ToString
                ElseIf iMinutesLeftBeforNextBreak < 10 Then
                    lblMinutesToNextBreak.Text = "0" & iMinutesLeftBeforNextBreak.ToString
                End If
                NotifyIconBodyGuard.Text = ""
                NotifyIconBodyGuard.Text = "Next Break: " & lblHoursToNextBreak.Text & ":" & lblMinutesToNextBreak.Text & " h:m  /  Next drink: " & lblNextGlassHours.Text & ":" & lblNextGlassMinutes.Text & " h:m"
                ' Set to 1 after the tooltip is built. If the next tick resumes work, that tick
                ' counts from 2; a still next tick resets it to 0 in the paused block.
                iMinutesNumberFromStartWorking = iMinutesNumberFromStartWorking + 1
                lblWordsOfWorkingTime.Visible = True
            End If

            ' Still on a break: one more minute is added to the break length, the running total
            ' and both end-of-break counters.
            If iUserStatus = 3 Then
                iBreakingTimeLengthCounter = iBreakingTimeLengthCounter + 1
                iTotalAccumulationOfBreakTime = iTotalAccumulationOfBreakTime + 1
                iMinutesPassedFromBreakStart = iMinutesPassedFromBreakStart + 1
                iMinutesConunterToEndOfBreak = iMinutesConunterToEndOfBreak + 1
            End If

        End If

        ' The popup is placed flush with the right edge, with its top at the screen's bottom edge
        ' and so off the visible area. iWindowTop is reset to match before TimerBreakPopupUp
        ' starts, and this repeats on every tick while bAtivateBreakPopup stays set.
        If bAtivateBreakPopup = True And chkEnableBreakReminder.Checked = True Then
            iBreakPopupHeight = objBreakPopup.Height
            objBreakPopup.Left = iScreenWidth - objBreakPopup.Width
            objBreakPopup.Top = iScreenHeight
            iWindowTop = iScreenHeight
            TimerBreakPopupUp.Start()

        End If

        ' Same placement for the break-ended popup, triggered by the flag raised when a break
        ' ends.
        If bActivateBreakEndedPopup = True And chkNotifyEndOfBreak.Checked = True Then

            iBreakEndPopupHeight = objBreakEndedPopup.Height
            objBreakEndedPopup.Left = iScreenWidth - objBreakEndedPopup.Width
            objBreakEndedPopup.Top = iScreenHeight
            iWindowTop = iScreenHeight
            TimerBreakEndedPopupUp.Start()
        End If

        ' Session length is shown as h:mm; for example 125 ticks give 2 and 05.
        lblSessionHours.Text = Math.Floor(iSessionMinutesNumber / 60).ToString
        SessionMinutes = (((iSessionMinutesNumber / 60) - Math.Floor(iSessionMinutesNumber / 60)) * 60)

        If SessionMinutes >= 10 Then
            lblSessionMinutes.Text = CInt(((iSessionMinutesNumber / 60) - Math.Floor(iSessionMinutesNumber / 60)) * 60).ToString
        ElseIf SessionMinutes < 10 Then
            lblSessionMinutes.Text = "0" & (SessionMinutes).ToString
        End If

        'ALGORITHM TO FIND THE AVERAGE OF BREAK PER HOUR

        iAverageBreakPerHour = 0
        pReal = 0

        'Convert to integer minutes
        SessionLenghtAsInt32 = (CInt(lblSessionHours.Text) * 60) + CInt(lblSessionMinutes.Text)
        ' Minutes are rebuilt by parsing the label texts, so those labels must hold plain digits.
        ' The session is at least one minute here, so the divisor below is nonzero. For example, a
        ' 2:05 session is 125 and 0:20 of breaks is 20, giving 20 / 125 = 0.16, times 60 = 9.6,
        ' rounded to 10 break minutes per hour.
        LenghtOfBreaksAsInt32 = (CInt(lblTotalBreaksHours.Text) * 60) + CInt(lblTotalBreaksMinutes.Text)

        'Calculate the ratio of break time to session time
        pReal = (LenghtOfBreaksAsInt32 / SessionLenghtAsInt32)

        'Round the result
        iAverageBreakPerHour = Math.Round(pReal * 60, 0)

        'Display the result
        lblAverageBreakPerHour.Text = iAverageBreakPerHour.ToString

        ' Values under 10 get a leading zero, so 7 becomes 07. Math.Round rounds halves to even,
        ' so 4.5 gives 4.
        If iAverageBreakPerHour >= 10 Then
            lblAverageBreakPerHour.Text = iAverageBreakPerHour.ToString
        ElseIf iAverageBreakPerHour < 10 Then
            lblAverageBreakPerHour.Text = "0" & iAverageBreakPerHour.ToString
        End If

        'KEEP HYDRATED
        If iDrinkInterval >= iDrinkIntervalValue Then
            ' A glass is due, so the interval counter restarts and the glass count advances.
            iDrinkInterval = 0
            iGlassesNumber = iGlassesNumber + 1

            ' After 12 glasses the log wraps: all twelve slots are hidden and cleared, and
            ' counting restarts at glass 1.
            If iGlassesNumber = 13 Then
                iGlassesNumber = 1

                PictureBoxGlass1.Visible = False
                chkGlass1.Visible = False
                lblTimeGlass1.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass1, "")

                PictureBoxGlass2.Visible = False
                chkGlass2.Visible = False
                lblTimeGlass2.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass2, "")

                PictureBoxGlass3.Visible = False
                chkGlass3.Visible = False
                lblTimeGlass3.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass3, "")

                PictureBoxGlass4.Visible = False
                chkGlass4.Visible = False
                lblTimeGlass4.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass4, "")

                PictureBoxGlass5.Visible = False
                chkGlass5.Visible = False
                lblTimeGlass5.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass5, "")

                PictureBoxGlass6.Visible = False
                chkGlass6.Visible = False
                lblTimeGlass6.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass6, "")

                PictureBoxGlass7.Visible = False
                chkGlass7.Visible = False
                lblTimeGlass7.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass7, "")

                PictureBoxGlass8.Visible = False
                chkGlass8.Visible = False
                lblTimeGlass8.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass8, "")

                PictureBoxGlass9.Visible = False
                chkGlass9.Visible = False
                lblTimeGlass9.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass9, "")

                PictureBoxGlass10.Visible = False
                chkGlass10.Visible = False
                lblTimeGlass10.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass10, "")

                PictureBoxGlass11.Visible = False
                chkGlass11.Visible = False
                lblTimeGlass11.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass11, "")

                PictureBoxGlass12.Visible = False
                chkGlass12.Visible = False
                lblTimeGlass12.Text = ""
                toolTip1.SetToolTip(PictureBoxGlass12, "")
            End If

            iBreakEndPopupHeight = objBreakEndedPopup.Height
            objBreakEndedPopup.Left = Screen.Bounds.Width - objBreakEndedPopup.Width
            objBreakEndedPopup.Top = Screen.Bounds.Height
            ' iWindowTop is reset to the screen bottom before the water popup timers start, as for
            ' the other popups.
            iWindowTop = iScreenHeight

            If chkWaterPopUp.Checked = True Then
                TimerWaterPopupUp.Start()
            End If

            If chkDisplayBodyGuardAtWater.Checked = True Then
                Me.Opacity = 100
                Me.Show()
                TabControl1.SelectedIndex = 0
            End If

            ' The hold timer starts whenever a glass is due, even when chkWaterPopUp is unchecked.
            TimerWaterPopupHold.Start()
            OurDateAndTime = Now

            ' Reveals only the slot for the current count, stamped with the 24-hour time without a
            ' leading hour zero, such as 9:05 or 14:30. Earlier slots stay visible until the wrap.
            If iGlassesNumber = 1 Then
                toolTip1.SetToolTip(PictureBoxGlass1, "")
                PictureBoxGlass1.Visible = True
                ' The text is singular only for the first glass; from the second glass on it stays
                ' plural until the next wrap.
                lblGlassesText.Text = "glass"
                chkGlass1.Visible = True
                lblTimeGlass1.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 2 Then
                toolTip1.SetToolTip(PictureBoxGlass2, "")
                PictureBoxGlass2.Visible = True
                chkGlass2.Visible = True
                lblGlassesText.Text = "glasses"
                lblTimeGlass2.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 3 Then
                toolTip1.SetToolTip(PictureBoxGlass3, "")
                PictureBoxGlass3.Visible = True
                chkGlass3.Visible = True
                lblTimeGlass3.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 4 Then
                toolTip1.SetToolTip(PictureBoxGlass4, "")
                PictureBoxGlass4.Visible = True
                chkGlass4.Visible = True
                lblTimeGlass4.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 5 Then
                toolTip1.SetToolTip(PictureBoxGlass5, "")
                PictureBoxGlass5.Visible = True
                chkGlass5.Visible = True
                lblTimeGlass5.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 6 Then
                toolTip1.SetToolTip(PictureBoxGlass6, "")
                PictureBoxGlass6.Visible = True
                chkGlass6.Visible = True
                lblTimeGlass6.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 7 Then
                toolTip1.SetToolTip(PictureBoxGlass7, "")
                PictureBoxGlass7.Visible = True
                chkGlass7.Visible = True
                lblTimeGlass7.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 8 Then
                toolTip1.SetToolTip(PictureBoxGlass8, "")
                PictureBoxGlass8.Visible = True
                chkGlass8.Visible = True
                lblTimeGlass8.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 9 Then
                toolTip1.SetToolTip(PictureBoxGlass9, "")
                PictureBoxGlass9.Visible = True
                chkGlass9.Visible = True
                lblTimeGlass9.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 10 Then
                toolTip1.SetToolTip(PictureBoxGlass10, "")
                PictureBoxGlass10.Visible = True
                chkGlass10.Visible = True
                lblTimeGlass10.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 11 Then
                toolTip1.SetToolTip(PictureBoxGlass11, "")
                PictureBoxGlass11.Visible = True
                chkGlass11.Visible = True
                lblTimeGlass11.Text = OurDateAndTime.ToString("H:mm")
            ElseIf iGlassesNumber = 12 Then
                toolTip1.SetToolTip(PictureBoxGlass12, "")
                PictureBoxGlass12.Visible = True
                chkGlass12.Visible = True
                lblTimeGlass12.Text = OurDateAndTime.ToString("H:mm")
            End If

            lblRecommendedGlassNumber.Text = iGlassesNumber.ToString
            ' The volume is 200 per glass, so 3 glasses show 600.
            lblCC.Text = (iGlassesNumber * 200).ToString
            ' Overrides the 2:00 set earlier in this tick when the countdown reached zero.
            lblNextGlassHours.Text = "0"
            lblNextGlassMinutes.Text = "00"
        End If

        ' Saved last so that every comparison in this tick used the previous tick's position;
        ' saving it earlier would make the mouse always look still.
        iPreviousMouseXPosition = MouseXPosition
        iPreviousMouseYPosition = MouseYPosition

    End Sub


#End Region

End Class
