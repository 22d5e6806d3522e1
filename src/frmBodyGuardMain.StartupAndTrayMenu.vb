' Starts a work session from settings kept in BodyGuardConfig.txt and handles the tray-icon menu.
' StartupProcedures reads the file line by line into an array indexed by position. If the file is
' missing, too short, too long or out of range, it writes factory defaults and uses those instead.
' The values are then loaded into the settings controls, and the drink interval, label texts and
' popup timer intervals are worked out from those controls before every counter is zeroed and
' TimerSessionTime starts. SaveConfigFile writes the same positions back from the controls, so the
' reader and the writer must agree on the line order.
#Region " Imports and namespace "

Imports System.Drawing.Drawing2D
Imports System.Drawing.Design
Imports System.Runtime.InteropServices
Imports System.Resources
Imports Microsoft.Win32

Imports ComObject = IsLicenseDotNet

#End Region

Partial Public Class frmBodyGuardMain
    Inherits System.Windows.Forms.Form

#Region " this functions sets BodyGuard for first run "

    ''' <summary>
    ''' Resets the whole session and reloads settings. Its steps depend on order: the controls must
    ''' be loaded from the file before anything is derived from their values, and the session timer
    ''' starts only after every counter has been zeroed.
    ''' </summary>
    Private Sub StartupProcedures()

        ' Both timers are stopped first so that no tick runs against half-reset counters while the
        ' method works.
        ShowInTaskbar = False
        TimerSessionTime.Stop()
        TimerStartup.Stop()
        ' Each popup flag is written True and then False, so all four end False and no popup
        ' counts as shown when the session begins.
        bBreakPopupVisible = True
        bBreakEndPopupVisible = True
        bNagPopupVisible = True
        bWaterPopupVisible = True
        bBreakPopupVisible = False
        bBreakEndPopupVisible = False
        bNagPopupVisible = False
        bWaterPopupVisible = False
        CurrentTimeTicks = 0
        StartSessionTicks = 0
        iTimerNagCounter = 0
        ' Converts track-bar minutes to milliseconds, so 15 becomes 900000. This uses the track
        ' bar's value from before the file is applied, and the timer is set to 30 further down.
        TimerNagPopupUp.Interval = tbTimeNag.Value * 60000
        Dim stgDrinkHours As System.String
        Dim stgDrinkMinutes As System.String
        Dim iDrinkMinutesValue As Integer

        'Reading the configuration file 
        Dim ConfigItems(iNumberOfConfigurationItems) As String
        ' Stays Nothing if the StreamReader constructor throws, for example when the file is
        ' missing. The Catch checks for this before closing.
        Dim objReadingStream As System.IO.StreamReader


        ' The file lives in the process's current working directory, so launching from another
        ' folder looks for, and writes, a different file.
        stgApplicationPath = System.Environment.CurrentDirectory
        Try
            ' A missing or unreadable file throws right here, and control goes straight to the
            ' default settings in the Catch.
            objReadingStream = New System.IO.StreamReader(stgApplicationPath & "\BodyGuardConfig.txt")
            Dim iReaderCounter As Integer = 0
            Dim strConfigFileLine As String = "0"
            ' Each line is one setting, stored by position. Index 0 to 3 are track-bar numbers and
            ' 4 to 21 are True/False flags. The writers in this method and in
            ' SaveConfigFile must keep exactly this order.
            Do
                strConfigFileLine = objReadingStream.ReadLine
                If strConfigFileLine Is Nothing Then
                    Exit Do
                End If
                ' ConfigItems has an upper bound of iNumberOfConfigurationItems. A file with extra
                ' lines makes SetValue throw an out-of-range exception, so an overlong file is
                ' also treated as damaged.
                ConfigItems.SetValue(strConfigFileLine, iReaderCounter)
                iReaderCounter = iReaderCounter + 1
            Loop
            objReadingStream.Close()
            ' A short file, or an entry that its track bar or check box can't take, is damaged too:
            ' it throws here, so the Catch restores the defaults.
            If iReaderCounter <= iNumberOfConfigurationItems Then Throw New System.IO.InvalidDataException()
            ' Positions 0 to 3 line up with these four track bars. Every later position is checked
            ' as a Boolean instead.
            Dim ConfigTrackBars() As TrackBar = {tbWorkingTime, tbTimeOfBreak, tbTimeNag, TrackBarSessionHours}
            For iCheckCounter As Integer = 0 To iNumberOfConfigurationItems
                If iCheckCounter >= ConfigTrackBars.Length Then
                    ' The result is discarded. CBool is only there to throw on text that is
                    ' neither True/False nor numeric. Case does not matter, so the "false" written
                    ' by SaveConfigFile passes.
                    Dim bConfigFlag As Boolean = CBool(ConfigItems(iCheckCounter))
                ElseIf CInt(ConfigItems(iCheckCounter)) < ConfigTrackBars(iCheckCounter).Minimum Or CInt(ConfigItems(iCheckCounter)) > ConfigTrackBars(iCheckCounter).Maximum Then
                    Throw New System.IO.InvalidDataException()
                End If
            Next
        Catch objConfigReadException As System.Exception
            ' This closes the reader if the failure happened after the file was opened, so the
            ' file can be rewritten right below.
            If Not objReadingStream Is Nothing Then objReadingStream.Close()
            ' The factory defaults, in file order: working time 110, break 10, nag 15 and session
            ' hours 2, then the Boolean flags from position 4 to 21.
            ConfigItems.SetValue("110", 0)
            ConfigItems.SetValue("10", 1)
            ConfigItems.SetValue("15", 2)
            ConfigItems.SetValue("2", 3)
            ConfigItems.SetValue("False", 4)
            ConfigItems.SetValue("False", 5)
            ConfigItems.SetValue("True", 6)
            ConfigItems.SetValue("True", 7)
            ConfigItems.SetValue("True", 8)
            ConfigItems.SetValue("True", 9)
            ConfigItems.SetValue("False", 10)
            ConfigItems.SetValue("True", 11)
            ' Position 12 is the first-run flag. A restore sets it False, so the main window stays
            ' hidden after a restore, just as it does on a normal start.
            ConfigItems.SetValue("False", 12)
            ConfigItems.SetValue("False", 13)
            ConfigItems.SetValue("True", 14)
            ConfigItems.SetValue("False", 15)
            ConfigItems.SetValue("False", 16)
            ConfigItems.SetValue("False", 17)
            ConfigItems.SetValue("True", 18)
            ConfigItems.SetValue("True", 19)
            ConfigItems.SetValue("True", 20)
            ConfigItems.SetValue("True", 21)

            'creating the configuration file
            stgApplicationPath = System.Environment.CurrentDirectory
            Dim stgRestoreResult As System.String = "BodyGuard restored the file and you can continue to use BodyGuard normaly."
            Try
                Dim objConfigWriter As New System.IO.StreamWriter(stgApplicationPath & "\BodyGuardConfig.txt")
                ' This writes every slot from 0 up to the array's upper bound, one per line,
                ' giving the same layout the reader expects.
                For iWriterCounter As Integer = 0 To iNumberOfConfigurationItems
                    objConfigWriter.WriteLine(ConfigItems.GetValue(iWriterCounter))
                Next
                objConfigWriter.Close()
            Catch objFileWriteException As System.Exception
                ' A working folder that can't be written, such as a protected one, gets no file.
                stgRestoreResult = "BodyGuard could not restore the file in " & stgApplicationPath & ", so settings changed now will not be kept."
            End Try
            ' The message box is modal, so startup pauses here until the user dismisses it, before
            ' any control is loaded.
            Dim stgMessage, stgTitle As System.String
            Dim olkButtonClicked As MsgBoxResult
            Dim olkTypeOfMessageBox As MsgBoxStyle

            stgMessage = "BodyGuard uses default settings as configuration file was damaged or deleted." & vbNewLine & stgRestoreResult & vbNewLine & vbNewLine & "If you want other settings then the factory defaults, update configuration in the 'Settings tab'."
            olkTypeOfMessageBox = MsgBoxStyle.Information
            stgTitle = "BodyGuard Beta Program"
            olkButtonClicked = MsgBox(stgMessage, olkTypeOfMessageBox, stgTitle)
        End Try
        'Reading the configuration file 
        tbWorkingTime.Value = ConfigItems.GetValue(0)
        tbTimeOfBreak.Value = ConfigItems.GetValue(1)
        tbTimeNag.Value = ConfigItems.GetValue(2)
        TrackBarSessionHours.Value = ConfigItems.GetValue(3)
        chkDisplayBodyGuardAtBreack.Checked = ConfigItems.GetValue(4)
        chkDisplayBodyGuardAtWater.Checked = ConfigItems.GetValue(5)
        chkEnableBreakReminder.Checked = ConfigItems.GetValue(6)
        chkWaterPopUp.Checked = ConfigItems.GetValue(7)
        chkNotifyEndOfBreak.Checked = ConfigItems.GetValue(8)
        CheckBoxNag.Checked = ConfigItems.GetValue(9)
        chkDisableBodyGuard.Checked = ConfigItems.GetValue(10)
        chkResetAfterSleep.Checked = ConfigItems.GetValue(11)
        ' Decides, at the end of this method, whether the form is shown with Panel1 or stays
        ' hidden in the tray.
        bIsThisFirstTimeOperation = ConfigItems.GetValue(12)
        rbColdRoom.Checked = ConfigItems.GetValue(13)
        rbNormalRoom.Checked = ConfigItems.GetValue(14)
        rbHotRoom.Checked = ConfigItems.GetValue(15)
        chkDryAir.Checked = ConfigItems.GetValue(16)
        chkForcePopupsOnTop.Checked = ConfigItems.GetValue(17)
        chkEnableBreakSound.Checked = ConfigItems.GetValue(18)
        chkEndBreakWithSound.Checked = ConfigItems.GetValue(19)
        chkMissedBreakWithSound.Checked = ConfigItems.GetValue(20)
        chkDrinkingWithSound.Checked = ConfigItems.GetValue(21)

        ' TopMost on all four popups follows the check box, whichever way it is set.
        If chkForcePopupsOnTop.Checked = True Then
            objBreakEndedPopup.TopMost = True
            objWaterPopup.TopMost = True
            objBreakPopup.TopMost = True
            objNaggingPopup.TopMost = True
        End If
        If chkForcePopupsOnTop.Checked = False Then
            objBreakEndedPopup.TopMost = False
            objWaterPopup.TopMost = False
            objBreakPopup.TopMost = False
            objNaggingPopup.TopMost = False
        End If

        ' Sets the drink interval in minutes by room type, minus the dryness adjustment. For
        ' example, a normal room with an adjustment of 0 gives 120, a cold room 135 and a hot room
        ' 75. If no room button is checked, the previous value stays.
        If rbColdRoom.Checked = True Then
            iDrinkIntervalValue = 135 - iDrinkDrynessValueInfluence
        Else
           
            If rbNormalRoom.Checked = True Then
                iDrinkIntervalValue = 120 - iDrinkDrynessValueInfluence
            Else

                If rbHotRoom.Checked = True Then
                    iDrinkIntervalValue = 75 - iDrinkDrynessValueInfluence
                End If
            End If
        End If


        'translating 120 minutes into 2 hours + 0 minutes
        iDrinkMinutesValue = 0
        stgDrinkHours = ""
        stgDrinkMinutes = ""

        ' Splits the minutes into whole hours and the remainder. 135 gives "2" and 15, and 75
        ' gives "1" and 15.
        stgDrinkHours = Math.Floor(iDrinkIntervalValue / 60).ToString

        iDrinkMinutesValue = CInt(((iDrinkIntervalValue / 60) - Math.Floor(iDrinkIntervalValue / 60)) * 60)

        If iDrinkMinutesValue >= 10 Then
            stgDrinkMinutes = CInt(((iDrinkIntervalValue / 60) - Math.Floor(iDrinkIntervalValue / 60)) * 60).ToString
        Else


            ' Unlike the other splits below, this one adds no leading zero, so 120 minutes reads
            ' "2 : 0".
            If iDrinkMinutesValue < 10 Then
                stgDrinkMinutes = iDrinkMinutesValue.ToString
            End If
        End If

        lblTimeBetweenGlassesExplanation.Text = "(Recommended minimum of 1 glass every  " & stgDrinkHours & " : " & stgDrinkMinutes & "  h/m)."
        ' Keeps the interval five minutes short, for example 115 for a normal room, while the
        ' label shows the first glass due in 0:05.
        iDrinkInterval = iDrinkIntervalValue - 5
        lblNextGlassMinutes.Text = "05"
        bBodyGuardJustStarted = False
        ' TimerSessionTime ticks once a minute, which is the unit all the minute counters below
        ' count in.
        TimerSessionTime.Interval = 60000


        TimerStartup.Stop()
        ' The slide-in and slide-out timers for all four popups step every 30 ms. This also
        ' replaces the nag interval set at the top of the method.
        TimerBreakPopupUp.Interval = 30
        TimerBreakPopupDown.Interval = 30
        TimerBreakEndedPopupUp.Interval = 30
        TimerBreakEndedPopupDown.Interval = 30
        TimerNagPopupUp.Interval = 30
        TimerNagPopupDown.Interval = 30
        TimerWaterPopupUp.Interval = 30
        TimerWaterPopupDown.Interval = 30
        lblSessionHoursInSettings.Text = TrackBarSessionHours.Value.ToString
        lblSessionHours.Text = "0"
        lblSessionMinutes.Text = "00"
        lblTotalBreaksHours.Text = "0"
        lblTotalBreaksMinutes.Text = "00"
        lblAverageBreakPerHour.Text = "00"
        lblWordsOfWorkingTime.Visible = True 'Adjusting gui
        lblNextGlassHours.Text = "0"
        lblActualWaterGlasses.Text = "0"
        lblActualWaterCc.Text = "0"
        lblBodyGuardPaused.Visible = False
        lblWordsOfWorkingTime.Visible = True
        'necessary declarations and assigning values
        iTimeToNextDrink = 0
        iGlassesNumber = 0


        lblSessionMinutes.Text = "00"
        lblSessionHours.Text = "0"
        lblTimeAndDate.Text = "--/--/----   --:--"
        lblHoursToNextBreak.Text = "0"
        lblMinutesToNextBreak.Text = "00"
        lblBreakRecommendedNow.Visible = False
        lblCurrentBreakTimeHours.Text = "0"
        lblCurrentBreakTimeMinutes.Text = "00"
        ' Minimum break minutes per working hour, rounded to a whole number. With the defaults, 10
        ' / 110 * 60 = 5.45, which rounds to 5.
        lblXminutesDefinedInSettings.Text = "(Minimum is: " & CInt(Math.Round((tbTimeOfBreak.Value / tbWorkingTime.Value) * 60, 0)) & " minutes)"
        iWorkingTimeLenghtCounter = 0
        iWorkingTimeMouseIsStillCounter = 0
        iBreakingTimeLengthCounter = 0
        iBreakingTimeMouseMoveCounter = 0
        iMinutesNumberFromStartWorking = 0
        iMinutesConunterToEndOfBreak = 0
        iTotalAccumulationOfBreakTime = 0
        iMinutesPassedFromBreakStart = 0
        bActivateNagPopup = False
        bAtivateBreakPopup = False
        iGlassesNumber = 0
        iSessionMinutesNumber = 0
        MouseXPosition = 0
        MouseYPosition = 0
        ' iUserStatus is assigned 1 here and again further down.
        iUserStatus = 1
        iPreviousMouseXPosition = 0
        iPreviousMouseYPosition = 0
        bStopNagging = False
        bThisIsNewBreak = True
        iTimeLeftToNextBreak = 0
        iMinutesLeftBeforNextBreak = 0
        iTimeToEndOfBreak = 0
        iTotalBreaksMinutesAdd1 = 0
        bAllowEndOfBreakPopup = False
        iNumberOfGlassesConsumed = 0
        bActivateBreakEndedPopup = False
        iScreenWidth = 0
        iScreenHeight = 0
        iWindowPositionStep = 0
        iWindowTop = 0
        iBreakPopupHeight = 0
        iCurrentPopUp = 0
        iBreakEndPopupHeight = 0
        iNagPopupHeight = 0
        iWaterPopupHeight = 0
        bActivateWaterPopup = False
        iTimeToNextDrink = 0
        iUserStatus = 1
        iSessionMinutesNumber = 0
        iMinutesConunterToEndOfBreak = 0
        ' Shows the working time as hours and two-digit minutes. For example, 110 gives "1" and
        ' "50", and 65 gives "1" and "05".
        lblHoursBeforeBreak.Text = Math.Floor(tbWorkingTime.Value / 60).ToString

        Dim iWorkingMinutesValue As Integer = CInt(((tbWorkingTime.Value / 60) - Math.Floor(tbWorkingTime.Value / 60)) * 60)

        If iWorkingMinutesValue >= 10 Then
            lblMinutesBeforeBreak.Text = CInt(((tbWorkingTime.Value / 60) - Math.Floor(tbWorkingTime.Value / 60)) * 60).ToString

        Else

            If iWorkingMinutesValue < 10 Then
                lblMinutesBeforeBreak.Text = "0" & iWorkingMinutesValue.ToString
            End If
        End If
        ' The countdown to the next break starts at the full working time.
        lblHoursToNextBreak.Text = lblHoursBeforeBreak.Text
        lblMinutesToNextBreak.Text = lblMinutesBeforeBreak.Text
        ' Tray tooltip. With the defaults it reads "Next break: 1:50 h:m  /  Next drink: 0:05
        ' h:m".
        NotifyIconBodyGuard.Text = "Next break: " & lblHoursToNextBreak.Text & ":" & lblMinutesToNextBreak.Text & " h:m" & " " & " / " & " Next drink: " & lblNextGlassHours.Text & ":" & lblNextGlassMinutes.Text & " h:m"
        Dim iBreakMinutesValue As Integer = 0

        ' The same hour/minute split as above, for the break length. For example, 10 gives "0" and
        ' "10", and 5 gives "0" and "05".
        lblBreakLengthHours.Text = Math.Floor(tbTimeOfBreak.Value / 60).ToString


        iBreakMinutesValue = CInt(((tbTimeOfBreak.Value / 60) - Math.Floor(tbTimeOfBreak.Value / 60)) * 60)

        If iBreakMinutesValue >= 10 Then
            lblBreakLengthMinutes.Text = CInt(((tbTimeOfBreak.Value / 60) - Math.Floor(tbTimeOfBreak.Value / 60)) * 60).ToString
        Else


            If iBreakMinutesValue < 10 Then
                lblBreakLengthMinutes.Text = "0" & iBreakMinutesValue.ToString
            End If
        End If



        'sets nagging values
        Dim iNagMinutesValue As Integer = 0

        ' Only the minutes left over after whole hours are shown for the nag time, so both 15 and
        ' 75 give "15".
        iNagMinutesValue = CInt(((tbTimeNag.Value / 60) - Math.Floor(tbTimeNag.Value / 60)) * 60)

        If iNagMinutesValue >= 10 Then
            lblNgaMinutes.Text = iNagMinutesValue.ToString
        Else


            If iNagMinutesValue < 10 Then
                lblNgaMinutes.Text = "0" & iNagMinutesValue.ToString
            End If
        End If

        ' The break total was zeroed above, so these lines always display "0" and "00" at startup.
        lblTotalBreaksHours.Text = Math.Floor(iTotalAccumulationOfBreakTime / 60).ToString
        iTotalBreaksMinutesAdd1 = CInt(((iTotalAccumulationOfBreakTime / 60) - Math.Floor(iTotalAccumulationOfBreakTime / 60)) * 60)

        If iTotalBreaksMinutesAdd1 >= 10 Then
            lblTotalBreaksMinutes.Text = CInt(((iTotalAccumulationOfBreakTime / 60) - Math.Floor(iTotalAccumulationOfBreakTime / 60)) * 60).ToString
        Else


            If iTotalBreaksMinutesAdd1 < 10 Then
                lblTotalBreaksMinutes.Text = "0" & CStr(iTotalBreaksMinutesAdd1)
            End If
        End If

        Dim dtSystemDate As Date = Now
        ' "g" is the short date and time in the current culture's format.
        Dim stgNowDate As System.String = dtSystemDate.ToString("g")

        lblTimeAndDate.Text = stgNowDate
        ' The session start, in 100-nanosecond ticks. It is the reference point for measuring
        ' elapsed session time.
        Me.StartSessionTicks = Math.Abs(DateTime.Now.Ticks)
        iSessionMinutesNumber = 0
        lblSessionHoursInSettings.Text = TrackBarSessionHours.Value.ToString
        iGlassesNumber = 0
        lblRecommendedGlassNumber.Text = "0"
        lblGlassesText.Text = "glasses"
        lblActualGlassesTitle.Text = "glasses"
        lblActualWaterGlasses.Text = "0"
        lblActualWaterCc.Text = "0"
        lblCC.Text = "0"

        'ajusts visible status of glasses

        PictureBoxGlass1.Visible = False
        PictureBoxGlass2.Visible = False
        PictureBoxGlass3.Visible = False
        PictureBoxGlass4.Visible = False
        PictureBoxGlass5.Visible = False
        PictureBoxGlass6.Visible = False
        PictureBoxGlass7.Visible = False
        PictureBoxGlass8.Visible = False
        PictureBoxGlass9.Visible = False
        PictureBoxGlass10.Visible = False
        PictureBoxGlass11.Visible = False
        PictureBoxGlass12.Visible = False

        chkGlass1.Visible = False
        chkGlass2.Visible = False
        chkGlass3.Visible = False
        chkGlass4.Visible = False
        chkGlass5.Visible = False
        chkGlass6.Visible = False
        chkGlass7.Visible = False
        chkGlass8.Visible = False
        chkGlass9.Visible = False
        chkGlass10.Visible = False
        chkGlass11.Visible = False
        chkGlass12.Visible = False

        chkGlass1.Checked = False
        chkGlass2.Checked = False
        chkGlass3.Checked = False
        chkGlass4.Checked = False
        chkGlass5.Checked = False
        chkGlass6.Checked = False
        chkGlass7.Checked = False
        chkGlass8.Checked = False
        chkGlass9.Checked = False
        chkGlass10.Checked = False
        chkGlass11.Checked = False
        chkGlass12.Checked = False

        chkGlass1.Enabled = True
        chkGlass2.Enabled = True
        chkGlass3.Enabled = True
        chkGlass4.Enabled = True
        chkGlass5.Enabled = True
        chkGlass6.Enabled = True
        chkGlass7.Enabled = True
        chkGlass8.Enabled = True
        chkGlass9.Enabled = True
        chkGlass10.Enabled = True
        chkGlass11.Enabled = True
        chkGlass12.Enabled = True

        lblTimeGlass1.Text = ""
        lblTimeGlass2.Text = ""
        lblTimeGlass3.Text = ""
        lblTimeGlass4.Text = ""
        lblTimeGlass5.Text = ""
        lblTimeGlass6.Text = ""
        lblTimeGlass7.Text = ""
        lblTimeGlass8.Text = ""
        lblTimeGlass9.Text = ""
        lblTimeGlass10.Text = ""
        lblTimeGlass11.Text = ""
        lblTimeGlass12.Text = ""

        ToolTip1.SetToolTip(PictureBoxGlass1, "")
        ToolTip1.SetToolTip(PictureBoxGlass2, "")
        ToolTip1.SetToolTip(PictureBoxGlass3, "")
        ToolTip1.SetToolTip(PictureBoxGlass4, "")
        ToolTip1.SetToolTip(PictureBoxGlass5, "")
        ToolTip1.SetToolTip(PictureBoxGlass6, "")
        ToolTip1.SetToolTip(PictureBoxGlass7, "")
        ToolTip1.SetToolTip(PictureBoxGlass8, "")
        ToolTip1.SetToolTip(PictureBoxGlass9, "")
        ToolTip1.SetToolTip(PictureBoxGlass10, "")
        ToolTip1.SetToolTip(PictureBoxGlass11, "")
        ToolTip1.SetToolTip(PictureBoxGlass12, "")
        lblRecommendedGlassNumber.Text = "0"
        lblCC.Text = "0"
        ' Starts the display in working mode: the current-break readout is hidden and the
        ' countdown to the next break is shown.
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
        ' Started only now, after every counter and label has been reset.
        TimerSessionTime.Start()
        If bIsThisFirstTimeOperation = True Then
            ' Turning TopMost on and then off brings the window to the front once, without keeping
            ' it above other windows.
            Me.TopMost = True
            ' Opacity runs from 0 to 1, and WinForms limits larger values to 1, so 100 means fully
            ' opaque.
            Me.Opacity = 100
            Me.Show()
            Me.TopMost = False
            Me.ShowInTaskbar = True
            Me.TabControl1.TabIndex = 1
            ' Cleared only in memory. SaveConfigFile writes false at this position anyway.
            bIsThisFirstTimeOperation = False
            Panel1.Visible = True

        ElseIf bIsThisFirstTimeOperation = False Then
            ' On any run other than the first, the app starts hidden, with only the tray icon
            ' showing.
            Me.Hide()
            Panel1.Visible = False
        End If

    End Sub


#End Region

#Region " these three functions creates menu for station icon "

    ''' <summary>
    ''' Exit item on the tray menu. It saves the settings first, because End stops the process at
    ''' once without running any further form code.
    ''' </summary>
    Private Sub mnuExitBodyGuard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExitBodyGuard.Click

        SaveConfigFile()
        ' The icon is hidden before the process ends so the tray does not keep showing an icon for
        ' a process that is gone.
        NotifyIconBodyGuard.Visible = False
        Me.Close()
        End

    End Sub

    ''' <summary>
    ''' Saves the settings for Exit and Hide.
    ''' </summary>
    Private Sub SaveConfigFile()
        'creating the configuration file
        stgApplicationPath = System.Environment.CurrentDirectory
        ' This overwrites the whole file, one setting per line, in the same order that
        ' StartupProcedures reads. The line order is the whole file format: no keys, so moving,
        ' adding or removing a line shifts every value after it.
        Try
            ' Opening the writer truncates the existing file, so the old settings are gone as soon
            ' as this line succeeds.
            Dim objConfigWriter As New System.IO.StreamWriter(stgApplicationPath & "\BodyGuardConfig.txt")

            objConfigWriter.WriteLine(tbWorkingTime.Value.ToString)
            objConfigWriter.WriteLine(tbTimeOfBreak.Value.ToString)
            objConfigWriter.WriteLine(tbTimeNag.Value.ToString)
            objConfigWriter.WriteLine(TrackBarSessionHours.Value.ToString)
            objConfigWriter.WriteLine(chkDisplayBodyGuardAtBreack.Checked.ToString)
            objConfigWriter.WriteLine(chkDisplayBodyGuardAtWater.Checked.ToString)
            objConfigWriter.WriteLine(chkEnableBreakReminder.Checked.ToString)
            objConfigWriter.WriteLine(chkWaterPopUp.Checked.ToString)
            objConfigWriter.WriteLine(chkNotifyEndOfBreak.Checked.ToString)
            objConfigWriter.WriteLine(CheckBoxNag.Checked.ToString)
            ' Position 10, the disable flag, is always saved as False, so the app starts enabled
            ' on the next run, whatever the check box shows now.
            objConfigWriter.WriteLine("False")
            objConfigWriter.WriteLine(chkResetAfterSleep.Checked.ToString)
            ' Position 12, the first-run flag, is always saved as false, so after any save the
            ' next start takes the hidden path.
            objConfigWriter.WriteLine("false")
            objConfigWriter.WriteLine(rbColdRoom.Checked.ToString)
            objConfigWriter.WriteLine(rbNormalRoom.Checked.ToString)
            objConfigWriter.WriteLine(rbHotRoom.Checked.ToString)
            objConfigWriter.WriteLine(chkDryAir.Checked.ToString)
            objConfigWriter.WriteLine(chkForcePopupsOnTop.Checked.ToString)
            objConfigWriter.WriteLine(chkEnableBreakSound.Checked.ToString)
            objConfigWriter.WriteLine(chkEndBreakWithSound.Checked.ToString)
            objConfigWriter.WriteLine(chkMissedBreakWithSound.Checked.ToString)
            objConfigWriter.WriteLine(chkDrinkingWithSound.Checked.ToString)
            objConfigWriter.Close()
        Catch objFileWriteException As System.Exception
            ' A working folder that can't be written, such as a protected one, keeps its file as it
            ' was, and exiting or hiding goes on.
        End Try
    End Sub

    ''' <summary>
    ''' Tray menu item that brings back the main window. Opacity 100 is limited to fully opaque.
    ''' </summary>
    Private Sub mnuOpenBodyGuard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpenBodyGuard.Click

        Me.Opacity = 100
        Me.Show()
        ' Records that the main window is on screen.
        bIsMainWindowVisible = True

    End Sub

    ''' <summary>
    ''' The check box holds the disabled state. The two tray menu items only mirror it, and exactly
    ''' one of them is visible after either handler runs.
    ''' </summary>
    Private Sub mnuDisableBodyGuard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDisableBodyGuard.Click
        chkDisableBodyGuard.Checked = True
        mnuDisableBodyGuard.Visible = False
        mnuEnableBodyGuard.Visible = True
    End Sub

    ''' <summary>
    ''' Reverses the disable handler: clears the check box and shows Disable again in place of
    ''' Enable.
    ''' </summary>
    Private Sub mnuEnableBodyGuard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEnableBodyGuard.Click
        chkDisableBodyGuard.Checked = False
        mnuDisableBodyGuard.Visible = True
        mnuEnableBodyGuard.Visible = False
    End Sub

#End Region


End Class
