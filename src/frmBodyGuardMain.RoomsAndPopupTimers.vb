' Sets the drinking interval from the room-type radio buttons and shows it as hours and minutes.
' It also animates four popup windows that slide up at the bottom-right of the screen, wait, and
' slide back down. Each popup uses the same chain of three timers. The Up timer raises it a
' fraction of its height per tick, and once it rests it starts a Hold timer. Hold fires once and
' starts a Down timer only if the popup is still visible, and Down lowers and hides it. All four
' chains share iWindowPositionStep as their tick counter and iWindowTop as their working top
' coordinate.
Imports System.Data.OleDb
Imports System.Resources.ResourceManager
Partial Public Class frmBodyGuardMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the button that becomes checked recalculates, so unchecking the other room button does
    ''' not overwrite the interval. The normal room starts from 120 minutes, less the dryness
    ''' influence.
    ''' </summary>
    Private Sub rbNormalRoom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNormalRoom.CheckedChanged
        If rbNormalRoom.Checked Then
            ' Worked example: an influence of 15 gives 105 minutes, which is shown as "1 : 45".
            iDrinkIntervalValue = 120 - iDrinkDrynessValueInfluence
            Dim iMinute As Integer
            Dim stgHours, stgMinutes As String
            stgHours = ""
            stgMinutes = ""
            stgHours = Math.Floor(iDrinkIntervalValue / 60).ToString
            ' The fractional hour times 60 gives the minutes, converted implicitly to Integer. For
            ' 105 minutes that is (1.75 - 1) * 60 = 45.
            iMinute = (iDrinkIntervalValue / 60 - Math.Floor(iDrinkIntervalValue / 60)) * 60
            ' Minutes below 10 get a leading zero, so 65 minutes shows as "1 : 05" and 60 minutes
            ' shows as "1 : 00".
            If iMinute >= 10 Then
                stgMinutes = iMinute.ToString
            ElseIf iMinute < 10 Then
                stgMinutes = "0" & iMinute.ToString
            End If
            lblTimeBetweenGlassesExplanation.Text = "(Recommended minimum of 1 glass every  " & stgHours & " : " & stgMinutes & "  h/m)."

        End If
    End Sub

    ''' <summary>
    ''' Same calculation as the normal room, but with a 75-minute base. An influence of 20 gives 55
    ''' minutes, shown as "0 : 55".
    ''' </summary>
    Private Sub rbHotRoom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHotRoom.CheckedChanged
        If rbHotRoom.Checked Then
            iDrinkIntervalValue = 75 - iDrinkDrynessValueInfluence
            Dim iMinute As Integer
            Dim stgHours, stgMinutes As String
            stgHours = ""
            stgMinutes = ""
            stgHours = Math.Floor(iDrinkIntervalValue / 60).ToString
            iMinute = (iDrinkIntervalValue / 60 - Math.Floor(iDrinkIntervalValue / 60)) * 60
            If iMinute >= 10 Then
                stgMinutes = iMinute.ToString
            ElseIf iMinute < 10 Then
                stgMinutes = "0" & iMinute.ToString
            End If
            lblTimeBetweenGlassesExplanation.Text = "(Recommended minimum of 1 glass every  " & stgHours & " : " & stgMinutes & "  h/m)."

        End If
    End Sub

    ''' <summary>
    ''' One tick of the break popup's slide-up. Each tick counts a step, moves the window up, and
    ''' pins it to the right screen edge. The 49th step, or the tick after the window reaches its
    ''' resting place, finishes the slide.
    ''' </summary>
    Private Sub TimerBreakPopupUp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBreakPopupUp.Tick
        iWindowPositionStep = iWindowPositionStep + 1
        objBreakPopup.Visible = True
        ' Finishing step: places the window 30 pixels above the bottom edge and resets the shared
        ' counter to 0 so the Down timer can count from zero. It then plays the optional sound and
        ' hands control to the Hold timer.
        If iWindowPositionStep >= 49 Then
            objBreakPopup.Top = Screen.Bounds.Height - objBreakPopup.Height - 30
            objBreakPopup.Left = Screen.Bounds.Width - objBreakPopup.Width
            iWindowPositionStep = 0
            If Me.chkEnableBreakSound.Checked = True Then
                Dim objSound As New SoundClass()
                objSound.PlaySoundFile(Me.stgApplicationPath & "\BreakStart.wav")
            End If
            Me.bAtivateBreakPopup = False
            ' Setting TopMost on and straight off raises the popup above other windows without
            ' leaving it permanently on top.
            objBreakPopup.TopMost = True
            objBreakPopup.TopMost = False
            TimerBreakPopupUp.Stop()
            TimerBreakPopupHold.Start()
        Else
            ' The step is (height + 30) / 50 rounded to an Integer. For a height of 200 that is
            ' CInt(4.6) = 5 pixels, so 230 pixels of travel take 46 ticks. The height comes from
            ' iBreakPopupHeight, which the Hold tick records.
            iWindowTop = iWindowTop - CInt((Me.iBreakPopupHeight + 30) / 50)
            objBreakPopup.Top = iWindowTop
            objBreakPopup.Left = Screen.Bounds.Width - objBreakPopup.Width
            objBreakPopup.Visible = True
            ' Once the top passes the resting position, it is snapped back to that position.
            ' Setting the counter to 48 makes the very next tick take the finishing branch.
            If objBreakPopup.Top <= (Screen.Bounds.Height - objBreakPopup.Height - 30) Then
                objBreakPopup.Top = Screen.Bounds.Height - objBreakPopup.Height - 30
                objBreakPopup.Left = Screen.Bounds.Width - objBreakPopup.Width
                objBreakPopup.Visible = True
                iWindowPositionStep = 48
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs once per display, after the interval of TimerBreakPopupHold. It records which popup is
    ''' showing (1 for the break popup) and its height for the next slide-up, and resets iWindowTop
    ''' to one popup-height above the screen bottom.
    ''' </summary>
    Private Sub TimerBreakPopupHold_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBreakPopupHold.Tick
        iCurrentPopUp = 1
        iBreakPopupHeight = objBreakPopup.Height
        iWindowTop = Screen.Bounds.Height - objBreakPopup.Height
        objBreakPopup.Left = Screen.Bounds.Width - objBreakPopup.Width
        TimerBreakPopupHold.Stop()
        ' If the popup was hidden while it was held, the slide-down is skipped and the chain ends
        ' here.
        If objBreakPopup.Visible Then
            TimerBreakPopupDown.Start()

        End If
    End Sub

    ''' <summary>
    ''' One tick of the break popup's slide-down. Each tick reads the current Top, so it does not
    ''' depend on iWindowTop from the Hold tick. After 48 moves the 49th tick resets the counter,
    ''' clears the activation flag, stops the timer and hides the window.
    ''' </summary>
    Private Sub TimerBreakPopupDown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBreakPopupDown.Tick
        iWindowPositionStep = iWindowPositionStep + 1
        objBreakPopup.Visible = True
        If iWindowPositionStep >= 49 Then
            objBreakPopup.Visible = True
            iWindowPositionStep = 0
            bAtivateBreakPopup = False
            TimerBreakPopupDown.Stop()
            objBreakPopup.Visible = False
        Else
            iWindowTop = objBreakPopup.Top
            ' With a height of 200, 48 moves of 5 pixels lower the window by 240 pixels, from 230
            ' above the bottom edge to 10 below it.
            iWindowTop = iWindowTop + CInt((Me.iBreakPopupHeight + 30) / 50)
            objBreakPopup.Top = iWindowTop
            objBreakPopup.Left = Screen.Bounds.Width - objBreakPopup.Width
            objBreakPopup.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same slide-up as the break popup, but for the break-ended popup. The step size uses the
    ''' popup's live Height rather than a stored value, and the sound plays only when
    ''' chkEndBreakWithSound is checked.
    ''' </summary>
    Private Sub TimerBreakEndedPopupUp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBreakEndedPopupUp.Tick
        iWindowPositionStep = iWindowPositionStep + 1
        objBreakEndedPopup.Visible = True
        If iWindowPositionStep >= 49 Then
            objBreakEndedPopup.Top = Screen.Bounds.Height - objBreakEndedPopup.Height - 30
            objBreakEndedPopup.Left = Screen.Bounds.Width - objBreakEndedPopup.Width
            iWindowPositionStep = 0
            If Me.chkEndBreakWithSound.Checked = True Then
                Dim objSound As New SoundClass()
                objSound.PlaySoundFile(Me.stgApplicationPath & "\BreakEnd.wav")
            End If
            Me.bActivateBreakEndedPopup = False
            objBreakEndedPopup.TopMost = True
            objBreakEndedPopup.TopMost = False
            TimerBreakEndedPopupUp.Stop()
            TimerBreakEndedPopupHold.Start()
        Else
            iWindowTop = iWindowTop - CInt((objBreakEndedPopup.Height + 30) / 50)
            objBreakEndedPopup.Top = iWindowTop
            objBreakEndedPopup.Left = Screen.Bounds.Width - objBreakEndedPopup.Width
            objBreakEndedPopup.Visible = True
            If objBreakEndedPopup.Top <= (Screen.Bounds.Height - objBreakEndedPopup.Height - 30) Then
                objBreakEndedPopup.Top = Screen.Bounds.Height - objBreakEndedPopup.Height - 30
                objBreakEndedPopup.Left = Screen.Bounds.Width - objBreakEndedPopup.Width
                objBreakEndedPopup.Visible = True
                iWindowPositionStep = 48
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hold stage for the break-ended popup, recorded as popup 2. The Down timer starts only while
    ''' the popup is still visible.
    ''' </summary>
    Private Sub TimerBreakEndedPopupHold_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBreakEndedPopupHold.Tick
        iCurrentPopUp = 2
        iBreakEndPopupHeight = objBreakEndedPopup.Height
        iWindowTop = Screen.Bounds.Height - objBreakEndedPopup.Height
        objBreakEndedPopup.Left = Screen.Bounds.Width - objBreakEndedPopup.Width
        TimerBreakEndedPopupHold.Stop()
        If objBreakEndedPopup.Visible Then
            TimerBreakEndedPopupDown.Start()
        End If
    End Sub

    ''' <summary>
    ''' Slide-down for the break-ended popup. It works like the break popup's Down tick and hides
    ''' the window on the 49th tick.
    ''' </summary>
    Private Sub TimerBreakEndedPopupDown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBreakEndedPopupDown.Tick
        iWindowPositionStep = iWindowPositionStep + 1
        objBreakEndedPopup.Visible = True
        If iWindowPositionStep >= 49 Then
            iWindowPositionStep = 0
            bActivateBreakEndedPopup = False
            TimerBreakEndedPopupDown.Stop()
            objBreakEndedPopup.Visible = False
        Else
            iWindowTop = objBreakEndedPopup.Top
            iWindowTop = iWindowTop + CInt((objBreakEndedPopup.Height + 30) / 50)
            objBreakEndedPopup.Top = iWindowTop
            objBreakEndedPopup.Left = Screen.Bounds.Width - objBreakEndedPopup.Width
            objBreakEndedPopup.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Slide-up for the missed-break popup. On its finishing tick it sets only Top, because earlier
    ''' ticks already pinned Left to the right edge.
    ''' </summary>
    Private Sub TimerNagPopupUp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNagPopupUp.Tick
        iWindowPositionStep = iWindowPositionStep + 1
        objNaggingPopup.Visible = True

        If iWindowPositionStep >= 49 Then
            objNaggingPopup.Top = Screen.Bounds.Height - objNaggingPopup.Height - 30
            iWindowPositionStep = 0
            If Me.chkMissedBreakWithSound.Checked = True Then
                Dim objSoundNag As New SoundClass()
                objSoundNag.PlaySoundFile(Me.stgApplicationPath & "\BreakMissed.wav")
            End If
            bActivateNagPopup = False
            TimerNagPopupUp.Stop()
            ' Here the Hold timer starts before the TopMost toggle, while the other popups toggle
            ' first. Both steps still happen in the same tick.
            TimerNagPopupHold.Start()
            objNaggingPopup.TopMost = True
            objNaggingPopup.TopMost = False
        Else
            iWindowTop = iWindowTop - CInt((objNaggingPopup.Height + 30) / 50)
            objNaggingPopup.Top = iWindowTop
            objNaggingPopup.Left = Screen.Bounds.Width - objNaggingPopup.Width
            objNaggingPopup.Visible = True
            If objNaggingPopup.Top <= (Screen.Bounds.Height - objNaggingPopup.Height - 30) Then
                objNaggingPopup.Top = Screen.Bounds.Height - objNaggingPopup.Height - 30
                objNaggingPopup.Left = Screen.Bounds.Width - objNaggingPopup.Width
                objNaggingPopup.Visible = True
                iWindowPositionStep = 48
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hold stage for the missed-break chain, recorded as popup 3. Whether the chain continues to
    ''' the slide-down depends on objNaggingPopup.Visible.
    ''' </summary>
    Private Sub TimerNagPopupHold_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNagPopupHold.Tick
        iCurrentPopUp = 3
        iNagPopupHeight = objNagPopup.Height
        iWindowTop = Screen.Bounds.Height - objNagPopup.Height
        objNagPopup.Left = Screen.Bounds.Width - objNagPopup.Width
        TimerNagPopupHold.Stop()
        If objNaggingPopup.Visible Then
            TimerNagPopupDown.Start()
        End If
    End Sub

    ''' <summary>
    ''' Slide-down for objNaggingPopup. It follows the same 48 moves and finishing 49th tick as the
    ''' other Down timers.
    ''' </summary>
    Private Sub TimerNagPopupDown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerNagPopupDown.Tick
        iWindowPositionStep = iWindowPositionStep + 1
        objNaggingPopup.Visible = True
        If iWindowPositionStep >= 49 Then
            iWindowPositionStep = 0
            bActivateNagPopup = False
            TimerNagPopupDown.Stop()
            objNaggingPopup.Visible = False
        Else
            iWindowTop = objNaggingPopup.Top
            iWindowTop = iWindowTop + CInt((objNaggingPopup.Height + 30) / 50)
            objNaggingPopup.Top = iWindowTop
            objNaggingPopup.Left = Screen.Bounds.Width - objNaggingPopup.Width
            objNaggingPopup.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Slide-up for the drinking popup. It uses chkDrinkingWithSound and DrinkingTime.wav, and like
    ''' the nag popup it sets only Top on the finishing tick.
    ''' </summary>
    Private Sub TimerWaterPopupUp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerWaterPopupUp.Tick
        iWindowPositionStep = iWindowPositionStep + 1
        objWaterPopup.Visible = True
        If iWindowPositionStep >= 49 Then
            objWaterPopup.Top = Screen.Bounds.Height - objWaterPopup.Height - 30
            iWindowPositionStep = 0
            If Me.chkDrinkingWithSound.Checked = True Then
                Dim objSound As New SoundClass()
                objSound.PlaySoundFile(Me.stgApplicationPath & "\DrinkingTime.wav")
            End If
            Me.bActivateWaterPopup = False
            objWaterPopup.TopMost = True
            objWaterPopup.TopMost = False
            TimerWaterPopupUp.Stop()
            TimerWaterPopupHold.Start()
        Else
            iWindowTop = iWindowTop - CInt((objWaterPopup.Height + 30) / 50)
            objWaterPopup.Top = iWindowTop
            objWaterPopup.Left = Screen.Bounds.Width - objWaterPopup.Width
            objWaterPopup.Visible = True
            If objWaterPopup.Top <= (Screen.Bounds.Height - objWaterPopup.Height - 30) Then
                objWaterPopup.Top = Screen.Bounds.Height - objWaterPopup.Height - 30
                objWaterPopup.Left = Screen.Bounds.Width - objWaterPopup.Width
                objWaterPopup.Visible = True
                iWindowPositionStep = 48
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hold stage for the drinking popup, recorded as popup 4. The Down timer starts only while the
    ''' popup is still visible.
    ''' </summary>
    Private Sub TimerWaterPopupHold_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerWaterPopupHold.Tick
        iCurrentPopUp = 4
        iWaterPopupHeight = objWaterPopup.Height
        iWindowTop = Screen.Bounds.Height - objWaterPopup.Height
        objWaterPopup.Left = Screen.Bounds.Width - objWaterPopup.Width
        TimerWaterPopupHold.Stop()
        If objWaterPopup.Visible Then
            TimerWaterPopupDown.Start()
        End If
    End Sub

    ''' <summary>
    ''' Slide-down for the drinking popup. It clears bActivateWaterPopup and hides the window on the
    ''' 49th tick.
    ''' </summary>
    Private Sub TimerWaterPopupDown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerWaterPopupDown.Tick
        iWindowPositionStep = iWindowPositionStep + 1
        objWaterPopup.Visible = True
        If iWindowPositionStep >= 49 Then
            iWindowPositionStep = 0
            bActivateWaterPopup = False
            TimerWaterPopupDown.Stop()
            objWaterPopup.Visible = False
        Else
            iWindowTop = objWaterPopup.Top
            iWindowTop = iWindowTop + CInt((objWaterPopup.Height + 30) / 50)
            objWaterPopup.Top = iWindowTop
            objWaterPopup.Left = Screen.Bounds.Width - objWaterPopup.Width
            objWaterPopup.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only hides Panel1; nothing else changes.
    ''' </summary>
    Private Sub btnOkClosePanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkClosePanel.Click
        Me.Panel1.Visible = False
    End Sub

    ''' <summary>
    ''' Process.Start with a web address opens it in the system's default browser.
    ''' </summary>
    Private Sub lnkBuyBodyGuard_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkBuyBodyGuard.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor-shop.example/buy.html")
    End Sub

End Class
