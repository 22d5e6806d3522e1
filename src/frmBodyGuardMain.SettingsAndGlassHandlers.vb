' Drives the main form's settings page and water-glass tracker. Trackbar scroll handlers split a
' minute count into an hours label and a two-digit minutes label, and the working-time handler
' also rebuilds the tray tooltip. Checkbox handlers enable or grey out the options that depend on
' them. Twelve glass checkboxes add to shared count and volume labels. The drink interval comes
' from the room radio buttons and the dry-air box through the shared fields iDrinkIntervalValue
' and iDrinkDrynessValueInfluence. Restore Defaults writes values and labels directly, and Close
' saves the configuration before hiding the form.
Imports System.IO 'Namespace for file-work

Imports System.Media

Imports Microsoft.VisualBasic
Imports System.Drawing
Imports System.Runtime.InteropServices


Partial Public Class frmBodyGuardMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The trackbar value is a minute count. It is split into whole hours and leftover minutes for
    ''' both the settings labels and the next-break labels. For example, 110 gives "1" and "50", and
    ''' 65 gives "1" and "05".
    ''' </summary>
    Private Sub tbWorkingTime_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbWorkingTime.Scroll
        ' Floor of value/60 gives whole hours, so 110/60 = 1.83 shows "1".
        lblHoursBeforeBreak.Text = Math.Floor(tbWorkingTime.Value / 60).ToString 'Difference is in minutes. 60 for getting the nr of hours.
        Dim ingUserPickMinutes As Integer
        ingUserPickMinutes = CInt((tbWorkingTime.Value / 60 - Math.Floor(tbWorkingTime.Value / 60)) * 60) 'this is a code to notice when user wants 35, 40, 45
        ' Minutes of 10 or more are shown as computed. Smaller ones get a leading zero so the
        ' clock reads like 1:05 rather than 1:5.
        If ingUserPickMinutes >= 10 Then : lblMinutesBeforeBreak.Text = CInt((tbWorkingTime.Value / 60 - Math.Floor(tbWorkingTime.Value / 60)) * 60).ToString
        ElseIf ingUserPickMinutes < 10 Then : lblMinutesBeforeBreak.Text = "0" & ingUserPickMinutes.ToString
        End If

        ' The countdown to the next break restarts from the full chosen working time, so moving
        ' the slider resets the pending break to the new value.
        Dim ingCurrentTimeLeftWorkingtime As Integer = 0
        Dim ingCurrentTimeLeftMinutes As Integer = 0
        ingCurrentTimeLeftWorkingtime = tbWorkingTime.Value

        lblHoursToNextBreak.Text = Math.Floor(ingCurrentTimeLeftWorkingtime / 60).ToString

        ingCurrentTimeLeftMinutes = CInt((ingCurrentTimeLeftWorkingtime / 60 - Math.Floor(ingCurrentTimeLeftWorkingtime / 60)) * 60) 'this is a code to notice when user wants 35, 40, 45

        ' For a remainder below 60 this expression yields the remainder itself, so 50 stays "50".
        If ingCurrentTimeLeftMinutes >= 10 Then : lblMinutesToNextBreak.Text = CInt((ingCurrentTimeLeftMinutes / 60 - Math.Floor(ingCurrentTimeLeftMinutes / 60)) * 60).ToString
        ElseIf ingCurrentTimeLeftMinutes < 10 Then : lblMinutesToNextBreak.Text = "0" & ingCurrentTimeLeftMinutes.ToString
        End If

        ' The tray tooltip joins the break countdown just computed with the current drink labels,
        ' which this handler reads but does not change.
        NotifyIconBodyGuard.Text = "BodyGuard - Break within: " & lblHoursToNextBreak.Text & ":" & lblMinutesToNextBreak.Text & " h:m  /  Next drink: " & lblNextGlassHours.Text & ":" & lblNextGlassMinutes.Text & " h:m"
        ' Changing the working time zeroes the shown break time and hides the break-recommended
        ' notice.
        lblCurrentBreakTimeHours.Text = "0"
        lblCurrentBreakTimeMinutes.Text = "00"
        lblBreakRecommendedNow.Visible = False
        ' Break minutes earned per hour of work, rounded. For example, a 10-minute break per 110
        ' minutes gives 10/110*60 = 5.45, shown as 5. A working time of zero would make the ratio
        ' infinite and CInt would throw, so the trackbar range has to start above zero.
        lblXminutesDefinedInSettings.Text = "(Minimum is: " & CInt(Math.Round((tbTimeOfBreak.Value / tbWorkingTime.Value * 60), 0)) & " minutes)"
    End Sub

    ''' <summary>
    ''' Only the minutes past a whole hour reach lblNgaMinutes, padded to two digits: 15 shows "15",
    ''' 5 shows "05", and 75 would show "15".
    ''' </summary>
    Private Sub tbTimeNag_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbTimeNag.Scroll
        Dim ingTempTimeNag As Integer = 0
        ingTempTimeNag = CInt((tbTimeNag.Value / 60 - Math.Floor(tbTimeNag.Value / 60)) * 60) 'this is a code to notice when user wants 35, 40, 45
        If ingTempTimeNag >= 10 Then : lblNgaMinutes.Text = ingTempTimeNag.ToString
        ElseIf ingTempTimeNag < 10 Then : lblNgaMinutes.Text = "0" & ingTempTimeNag.ToString
        End If
    End Sub

    ''' <summary>
    ''' Same hours/minutes split as the working-time slider, applied to break length. For example,
    ''' 10 gives "0" and "10".
    ''' </summary>
    Private Sub tbTimeOfBreak_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbTimeOfBreak.Scroll
        Dim ingBreakMinutes As Integer = 0
        lblBreakLengthHours.Text = Math.Floor(tbTimeOfBreak.Value / 60).ToString

        ingBreakMinutes = CInt((tbTimeOfBreak.Value / 60 - Math.Floor(tbTimeOfBreak.Value / 60)) * 60) 'this is a code to notice when user wants 35, 40, 45
        If ingBreakMinutes >= 10 Then : lblBreakLengthMinutes.Text = CInt((tbTimeOfBreak.Value / 60 - Math.Floor(tbTimeOfBreak.Value / 60)) * 60).ToString
        ElseIf ingBreakMinutes < 10 Then : lblBreakLengthMinutes.Text = "0" & ingBreakMinutes.ToString
        End If
        ' Recomputed here because the minimum depends on both sliders. See the working-time
        ' handler for the worked ratio.
        lblXminutesDefinedInSettings.Text = "(Minimum is: " & CInt(Math.Round((tbTimeOfBreak.Value / tbWorkingTime.Value * 60), 0)) & " minutes)"
        lblBreakRecommendedNow.Visible = False
    End Sub

    ''' <summary>
    ''' The session slider holds whole hours, so its value is shown unchanged.
    ''' </summary>
    Private Sub TrackBarSessionHours_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBarSessionHours.Scroll
        lblSessionHoursInSettings.Text = TrackBarSessionHours.Value.ToString
    End Sub

    ''' <summary>
    ''' Unticking greys out the nag interval slider, its labels and the missed-break sound option.
    ''' Ticking restores them. The two If blocks exclude each other, so exactly one branch runs.
    ''' </summary>
    Private Sub CheckBoxNag_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxNag.CheckedChanged
        If Not CheckBoxNag.Checked Then
            tbTimeNag.Enabled = False
            lblNgaMinutes.ForeColor = Color.Gray
            lblMinutes.ForeColor = Color.Gray
            lbl0.ForeColor = Color.Gray
        End If
        If CheckBoxNag.Checked Then
            tbTimeNag.Enabled = True
            lblNgaMinutes.ForeColor = Color.Black
            lblMinutes.ForeColor = Color.Black
            lbl0.ForeColor = Color.Black
        End If
        If Not CheckBoxNag.Checked Then : chkMissedBreakWithSound.Enabled = False
        ElseIf CheckBoxNag.Checked Then : chkMissedBreakWithSound.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Each glass checkbox adds one glass and 200 cc to the totals kept in the label texts. The
    ''' current count is parsed back from lblActualWaterGlasses, so that label must hold an integer
    ''' or CInt throws. Only a change to checked counts. The box is then disabled so it cannot be
    ''' unticked and ticked again to count twice.
    ''' </summary>
    Private Sub chkGlass1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass1.CheckedChanged
        If chkGlass1.Checked = True Then
            ' The shared field is rebuilt from the label, so all twelve glass handlers stay
            ' consistent with whatever the label shows.
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass1.Enabled = False

            ' One glass counted gives the singular title; more give "Glasses", whichever box is ticked.
            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ' Stamps the tick time in 24-hour form without a leading hour zero, for example "9:05"
            ' or "14:30".
            ToolTip1.SetToolTip(PictureBoxGlass1, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Swaps which tray menu entry is visible, so the menu always offers the opposite action. Both
    ''' branches stop the session timer. Only re-enabling starts TimerStartup, the same pair of
    ''' calls Reset Session makes.
    ''' </summary>
    Private Sub chkDisableBodyGuard_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDisableBodyGuard.CheckedChanged
        If chkDisableBodyGuard.Checked Then
            mnuDisableBodyGuard.Visible = False
            mnuEnableBodyGuard.Visible = True

            TimerSessionTime.Stop()
        ElseIf Not chkDisableBodyGuard.Checked Then
            mnuDisableBodyGuard.Visible = True
            mnuEnableBodyGuard.Visible = False

            TimerSessionTime.Stop()
            TimerStartup.Start()
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass: +1 glass and +200 cc, then the box is locked.
    ''' </summary>
    Private Sub chkGlass2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass2.CheckedChanged
        If chkGlass2.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass2.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass2, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass, with its own picture box tooltip.
    ''' </summary>
    Private Sub chkGlass3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass3.CheckedChanged
        If chkGlass3.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass3.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass3, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass. The singular title only appears when this is the first
    ''' glass counted.
    ''' </summary>
    Private Sub chkGlass4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass4.CheckedChanged
        If chkGlass4.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass4.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass4, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass. Five glasses reach 1000 cc when starting from zero.
    ''' </summary>
    Private Sub chkGlass5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass5.CheckedChanged
        If chkGlass5.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass5.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass5, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass.
    ''' </summary>
    Private Sub chkGlass6_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass6.CheckedChanged
        If chkGlass6.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass6.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass6, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass.
    ''' </summary>
    Private Sub chkGlass7_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass7.CheckedChanged
        If chkGlass7.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass7.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass7, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass.
    ''' </summary>
    Private Sub chkGlass8_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass8.CheckedChanged
        If chkGlass8.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass8.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass8, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass.
    ''' </summary>
    Private Sub chkGlass9_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass9.CheckedChanged
        If chkGlass9.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass9.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass9, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass.
    ''' </summary>
    Private Sub chkGlass10_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass10.CheckedChanged
        If chkGlass10.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass10.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass10, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass.
    ''' </summary>
    Private Sub chkGlass11_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass11.CheckedChanged
        If chkGlass11.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass11.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass11, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Same counting as the first glass. Twelve glasses give 2400 cc when starting from zero.
    ''' </summary>
    Private Sub chkGlass12_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkGlass12.CheckedChanged
        If chkGlass12.Checked = True Then
            iNumberOfGlassesConsumed = CInt(lblActualWaterGlasses.Text) + 1
            lblActualWaterGlasses.Text = iNumberOfGlassesConsumed.ToString
            lblActualWaterCc.Text = (CInt(lblActualWaterCc.Text) + 200).ToString
            chkGlass12.Enabled = False

            lblActualGlassesTitle.Text = If(iNumberOfGlassesConsumed = 1, "Glass", "Glasses")

            ToolTip1.SetToolTip(PictureBoxGlass12, "Marked as consumed at: " & Now.ToString("H:mm"))
        End If
    End Sub

    ''' <summary>
    ''' Dry air shortens the drink interval by 15 minutes from the base set by the checked room
    ''' radio button. For example, a normal room with dry air gives 120 - 15 = 105, shown as "1 :
    ''' 45". If no radio button is checked, iDrinkIntervalValue keeps its previous value.
    ''' </summary>
    Private Sub chkDryAir_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkDryAir.CheckedChanged
        If chkDryAir.Checked = True Then
            iDrinkDrynessValueInfluence = 15
        ElseIf chkDryAir.Checked = False Then
            iDrinkDrynessValueInfluence = 0
        End If
        ' Base intervals in minutes: cold 135, normal 120, hot 75.
        If rbColdRoom.Checked = True Then
            iDrinkIntervalValue = 135 - iDrinkDrynessValueInfluence
        ElseIf rbNormalRoom.Checked = True Then
            iDrinkIntervalValue = 120 - iDrinkDrynessValueInfluence
        ElseIf rbHotRoom.Checked = True Then
            iDrinkIntervalValue = 75 - iDrinkDrynessValueInfluence
        End If

        Dim ingMinuteInterval As Integer = 0
        Dim stgMinutesForLabel As String = ""
        Dim stgHoursForLabel As String = ""

        stgHoursForLabel = Math.Floor(iDrinkIntervalValue / 60).ToString
        ingMinuteInterval = CInt((iDrinkIntervalValue / 60 - Math.Floor(iDrinkIntervalValue / 60)) * 60) 'this is a code to notice when user wants 35, 40, 45
        ' Unlike the trackbar labels, minutes here are not zero-padded. A hot dry room gives 75 -
        ' 15 = 60, shown as "1 : 0".
        If ingMinuteInterval >= 10 Then : stgMinutesForLabel = CInt((iDrinkIntervalValue / 60 - Math.Floor(iDrinkIntervalValue / 60)) * 60).ToString
        ElseIf ingMinuteInterval < 10 Then : stgMinutesForLabel = ingMinuteInterval.ToString
        End If
        lblTimeBetweenGlassesExplanation.Text = "(Recommended minimum of 1 glass every  " & stgHoursForLabel & " : " & stgMinutesForLabel & "  h/m)."
    End Sub

    ''' <summary>
    ''' Applies the setting to all four popup objects together. They must already exist when this
    ''' fires, including when Restore Defaults sets the box.
    ''' </summary>
    Private Sub chkForcePopupsOnTop_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkForcePopupsOnTop.CheckedChanged
        If chkForcePopupsOnTop.Checked Then
            objBreakEndedPopup.TopMost = True
            objWaterPopup.TopMost = True
            objBreakPopup.TopMost = True
            objNaggingPopup.TopMost = True
        End If
        If Not chkForcePopupsOnTop.Checked Then
            objBreakEndedPopup.TopMost = False
            objWaterPopup.TopMost = False
            objBreakPopup.TopMost = False
            objNaggingPopup.TopMost = False
        End If
    End Sub

    ''' <summary>
    ''' The break sound option only makes sense with the reminder on, so it is disabled otherwise.
    ''' </summary>
    Private Sub chkEnableBreakReminder_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkEnableBreakReminder.CheckedChanged
        If Not chkEnableBreakReminder.Checked Then
            chkEnableBreakSound.Enabled = False
        ElseIf chkEnableBreakReminder.Checked Then
            chkEnableBreakSound.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The end-of-break sound option follows the end-of-break notice.
    ''' </summary>
    Private Sub chkNotifyEndOfBreak_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkNotifyEndOfBreak.CheckedChanged
        If Not chkNotifyEndOfBreak.Checked Then : chkEndBreakWithSound.Enabled = False
        ElseIf chkNotifyEndOfBreak.Checked Then : chkEndBreakWithSound.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The drinking sound option follows the water popup.
    ''' </summary>
    Private Sub chkWaterPopUp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkWaterPopUp.CheckedChanged
        If Not chkWaterPopUp.Checked Then
            chkDrinkingWithSound.Enabled = False
        ElseIf chkWaterPopUp.Checked Then
            chkDrinkingWithSound.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Restarting goes through TimerStartup rather than restarting the session timer directly, the
    ''' same path used when re-enabling the guard.
    ''' </summary>
    Private Sub btnResetSession_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetSession.Click
        TimerSessionTime.Stop()
        TimerStartup.Start()
    End Sub

    ''' <summary>
    ''' Setting a TrackBar Value from code does not raise Scroll, so each slider's labels are
    ''' written by hand here. Setting Checked does raise CheckedChanged, but only when the value
    ''' actually changes, so the dependent-option handlers above run only for boxes that were in the
    ''' other state.
    ''' </summary>
    Private Sub btnRestoreDefaults_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRestoreDefaults.Click
        tbWorkingTime.Value = 110
        lblHoursBeforeBreak.Text = "0"
        lblMinutesBeforeBreak.Text = "50"
        lblHoursBeforeBreak.Text = "1"
        lblHoursToNextBreak.Text = "1"
        lblMinutesToNextBreak.Text = "50"
        ' The default 10-minute break per 110-minute working time gives a minimum of 5 minutes in
        ' the label set at the end.
        tbTimeOfBreak.Value = 10
        lblBreakLengthHours.Text = "0"
        lblBreakLengthMinutes.Text = "10"
        chkNotifyEndOfBreak.Checked = True
        tbTimeNag.Value = 15
        lblNgaMinutes.Text = "15"
        CheckBoxNag.Checked = True
        ' The session slider is in whole hours, so the default is two hours.
        TrackBarSessionHours.Value = 2
        lblSessionHoursInSettings.Text = "2"
        ' If the guard was disabled, clearing this box runs its handler, which swaps the menu
        ' items and starts TimerStartup.
        chkDisableBodyGuard.Checked = False
        chkDisplayBodyGuardAtBreack.Checked = False

        chkEnableBreakReminder.Checked = True

        chkWaterPopUp.Checked = True
        chkDisplayBodyGuardAtWater.Checked = False
        chkDisableBodyGuard.Checked = False
        chkResetAfterSleep.Checked = True
        rbColdRoom.Checked = False
        ' No handler is shown for rbNormalRoom, so the matching 120-minute interval is assigned
        ' directly on the next lines.
        rbNormalRoom.Checked = True
        iDrinkIntervalValue = 120
        rbHotRoom.Checked = False
        ' If dry air was ticked, clearing it runs its handler. That handler recomputes the
        ' interval as 120 for the normal room and refreshes the explanation label. Otherwise that
        ' label is left as it was.
        chkDryAir.Checked = False

        ' Clearing this box, when it was ticked, drops TopMost on all four popups through its
        ' handler.
        chkForcePopupsOnTop.Checked = False

        chkEnableBreakSound.Checked = True
        chkEndBreakWithSound.Checked = True

        chkMissedBreakWithSound.Checked = True
        chkDrinkingWithSound.Checked = True

        ' Uses Floor where the scroll handlers round. With the defaults both give 10/110*60 = 5.45
        ' → 5.
        lblXminutesDefinedInSettings.Text = "(Minimum is: " & CInt(Math.Floor(tbTimeOfBreak.Value / tbWorkingTime.Value * 60)) & " minutes)"
    End Sub

    ''' <summary>
    ''' The configuration is written before the window goes away, and the visibility flag is cleared
    ''' to match.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        'Save data!
        SaveConfigFile()

        Form.ActiveForm.Hide()
        bIsMainWindowVisible = False
    End Sub

    ''' <summary>
    ''' Tray click toggles the window. Making it TopMost for the Show and then clearing the flag
    ''' brings it to the front without keeping it above other windows. Any Opacity of 1 or more
    ''' means fully opaque, so 100 shows the form solid.
    ''' </summary>
    Private Sub NotifyIconBodyGuard_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NotifyIconBodyGuard.Click
        If Not Me.Visible Then
            Me.TopMost = True
            Me.Opacity = 100
            Me.Show()
            Me.TopMost = False
            Me.ShowInTaskbar = True
        ElseIf Me.Visible Then
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The label's visible text is passed to the shell as the target, so that text must be an
    ''' address or path that Process.Start can open.
    ''' </summary>
    Private Sub LinkLabelCheckUpdates_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelCheckUpdates.LinkClicked
        System.Diagnostics.Process.Start(LinkLabelCheckUpdates.Text)
    End Sub


    ''' <summary>
    ''' CheckedChanged also fires when this radio button loses its check, so work is done only on
    ''' becoming checked. The interval is 135 minus the dry-air reduction. For example, 135 with no
    ''' dry air gives "2 : 15", and 120 with dry air gives "2 : 0".
    ''' </summary>
    Private Sub rbColdRoom_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbColdRoom.CheckedChanged
        If rbColdRoom.Checked Then
            iDrinkIntervalValue = 135 - iDrinkDrynessValueInfluence
            Dim ingMinuteInterval As Integer = 0
            Dim stgMinutesForLabel As String = ""
            Dim stgHoursForLabel As String = ""

            stgHoursForLabel = Math.Floor(iDrinkIntervalValue / 60).ToString
            ingMinuteInterval = CInt((iDrinkIntervalValue / 60 - Math.Floor(iDrinkIntervalValue / 60)) * 60) 'this is a code to notice when user wants 35, 40, 45
            If ingMinuteInterval >= 10 Then : stgMinutesForLabel = CInt((iDrinkIntervalValue / 60 - Math.Floor(iDrinkIntervalValue / 60)) * 60).ToString
            ElseIf ingMinuteInterval < 10 Then : stgMinutesForLabel = ingMinuteInterval.ToString
            End If
            lblTimeBetweenGlassesExplanation.Text = "(Recommended minimum of 1 glass every  " & stgHoursForLabel & " : " & stgMinutesForLabel & "  h/m)."
        End If

    End Sub
End Class
