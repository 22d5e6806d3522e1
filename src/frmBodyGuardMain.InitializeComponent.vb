Partial Public Class frmBodyGuardMain
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBodyGuardMain))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabBodyCare = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.lblThirdParagraph = New System.Windows.Forms.Label
        Me.btnOkClosePanel = New System.Windows.Forms.Button
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.lblSecondParagraph = New System.Windows.Forms.Label
        Me.lblParagraph1 = New System.Windows.Forms.Label
        Me.lblWelcome = New System.Windows.Forms.Label
        Me.chkGlass12 = New System.Windows.Forms.CheckBox
        Me.chkGlass11 = New System.Windows.Forms.CheckBox
        Me.chkGlass10 = New System.Windows.Forms.CheckBox
        Me.chkGlass9 = New System.Windows.Forms.CheckBox
        Me.chkGlass8 = New System.Windows.Forms.CheckBox
        Me.chkGlass7 = New System.Windows.Forms.CheckBox
        Me.chkGlass6 = New System.Windows.Forms.CheckBox
        Me.chkGlass5 = New System.Windows.Forms.CheckBox
        Me.chkGlass4 = New System.Windows.Forms.CheckBox
        Me.chkGlass3 = New System.Windows.Forms.CheckBox
        Me.chkGlass2 = New System.Windows.Forms.CheckBox
        Me.chkGlass1 = New System.Windows.Forms.CheckBox
        Me.lblXminutesDefinedInSettings = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass12 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass11 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass10 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass9 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass8 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass7 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass6 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass5 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass4 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass3 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass2 = New System.Windows.Forms.PictureBox
        Me.PictureBoxGlass1 = New System.Windows.Forms.PictureBox
        Me.lblActual = New System.Windows.Forms.Label
        Me.lblRecommendedWater = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblActualGlassesTitle = New System.Windows.Forms.Label
        Me.lblActualWaterCc = New System.Windows.Forms.Label
        Me.lblActualWaterGlasses = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblCcText = New System.Windows.Forms.Label
        Me.lblEqual = New System.Windows.Forms.Label
        Me.lblGlassesText = New System.Windows.Forms.Label
        Me.lblTimeBetweenGlassesExplanation = New System.Windows.Forms.Label
        Me.lblCC = New System.Windows.Forms.Label
        Me.lblRecommendedGlassNumber = New System.Windows.Forms.Label
        Me.lblAverageBreakM = New System.Windows.Forms.Label
        Me.lblAverageBreakPerHour = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblTimeAndDate = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblSessionStartTime = New System.Windows.Forms.Label
        Me.lblTotalBreaksColon = New System.Windows.Forms.Label
        Me.lblTotalBreaksMinutes = New System.Windows.Forms.Label
        Me.lblTotalBreaksHours = New System.Windows.Forms.Label
        Me.lblSessionColon = New System.Windows.Forms.Label
        Me.lblSessionMinutes = New System.Windows.Forms.Label
        Me.lblSessionHours = New System.Windows.Forms.Label
        Me.btnResetSession = New System.Windows.Forms.Button
        Me.lblSessionLength = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblWorkToBreakRatio = New System.Windows.Forms.Label
        Me.lblRecommendedWaterTitle = New System.Windows.Forms.Label
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.lblTimeGlass12 = New System.Windows.Forms.Label
        Me.lblTimeGlass11 = New System.Windows.Forms.Label
        Me.lblTimeGlass10 = New System.Windows.Forms.Label
        Me.lblTimeGlass9 = New System.Windows.Forms.Label
        Me.lblTimeGlass8 = New System.Windows.Forms.Label
        Me.lblTimeGlass7 = New System.Windows.Forms.Label
        Me.lblTimeGlass6 = New System.Windows.Forms.Label
        Me.lblTimeGlass5 = New System.Windows.Forms.Label
        Me.lblTimeGlass4 = New System.Windows.Forms.Label
        Me.lblTimeGlass3 = New System.Windows.Forms.Label
        Me.lblTimeGlass2 = New System.Windows.Forms.Label
        Me.lblTimeGlass1 = New System.Windows.Forms.Label
        Me.TabSettings = New System.Windows.Forms.TabPage
        Me.chkWaterPopUp = New System.Windows.Forms.CheckBox
        Me.CheckBoxNag = New System.Windows.Forms.CheckBox
        Me.chkNotifyEndOfBreak = New System.Windows.Forms.CheckBox
        Me.chkEnableBreakReminder = New System.Windows.Forms.CheckBox
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.chkDryAir = New System.Windows.Forms.CheckBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.tbWorkingTime = New System.Windows.Forms.TrackBar
        Me.tbTimeOfBreak = New System.Windows.Forms.TrackBar
        Me.tbTimeNag = New System.Windows.Forms.TrackBar
        Me.chkEnableBreakSound = New System.Windows.Forms.CheckBox
        Me.chkDrinkingWithSound = New System.Windows.Forms.CheckBox
        Me.chkMissedBreakWithSound = New System.Windows.Forms.CheckBox
        Me.chkEndBreakWithSound = New System.Windows.Forms.CheckBox
        Me.chkForcePopupsOnTop = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkResetAfterSleep = New System.Windows.Forms.CheckBox
        Me.btnRestoreDefaults = New System.Windows.Forms.Button
        Me.chkDisplayBodyGuardAtWater = New System.Windows.Forms.CheckBox
        Me.chkDisplayBodyGuardAtBreack = New System.Windows.Forms.CheckBox
        Me.lblHoursBeforeBreak = New System.Windows.Forms.Label
        Me.lblMinutesBeforeBreak = New System.Windows.Forms.Label
        Me.lblColonBreakAfter = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblAnnounceAfter = New System.Windows.Forms.Label
        Me.lblColonBreakLength = New System.Windows.Forms.Label
        Me.lblBreakLengthHours = New System.Windows.Forms.Label
        Me.lblhmBreakLength = New System.Windows.Forms.Label
        Me.lblBreakLengthMinutes = New System.Windows.Forms.Label
        Me.lblNgaMinutes = New System.Windows.Forms.Label
        Me.lbl0 = New System.Windows.Forms.Label
        Me.lblMinutes = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblSessionHoursInSettings = New System.Windows.Forms.Label
        Me.TrackBarSessionHours = New System.Windows.Forms.TrackBar
        Me.lblSessionHors = New System.Windows.Forms.Label
        Me.rbColdRoom = New System.Windows.Forms.RadioButton
        Me.rbNormalRoom = New System.Windows.Forms.RadioButton
        Me.rbHotRoom = New System.Windows.Forms.RadioButton
        Me.TabHelp = New System.Windows.Forms.TabPage
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.pbxElnovikLogo = New System.Windows.Forms.PictureBox
        Me.txtMitevexEmail = New System.Windows.Forms.TextBox
        Me.lblVersionDate = New System.Windows.Forms.Label
        Me.lblRealeaseDateDate = New System.Windows.Forms.Label
        Me.lblReleaseDateTitle = New System.Windows.Forms.Label
        Me.lblVersionTitle = New System.Windows.Forms.Label
        Me.LinkLabelCheckUpdates = New System.Windows.Forms.LinkLabel
        Me.lblNextGlassHm = New System.Windows.Forms.Label
        Me.lblNextGlassColon = New System.Windows.Forms.Label
        Me.lblNextGlassMinutes = New System.Windows.Forms.Label
        Me.lblNextGlassHours = New System.Windows.Forms.Label
        Me.lblTimeToNextGlass = New System.Windows.Forms.Label
        Me.chkDisableBodyGuard = New System.Windows.Forms.CheckBox
        Me.lblHmBreakTime = New System.Windows.Forms.Label
        Me.lblEndBreakColon = New System.Windows.Forms.Label
        Me.lblCurrentBreakTimeMinutes = New System.Windows.Forms.Label
        Me.lblCurrentBreakTimeHours = New System.Windows.Forms.Label
        Me.lblCurrentBreakTimeTitle = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblHoursToNextBreak = New System.Windows.Forms.Label
        Me.NotifyIconBodyGuard = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuBodyGuard = New System.Windows.Forms.ContextMenu
        Me.mnuExitBodyGuard = New System.Windows.Forms.MenuItem
        Me.mnuDisableBodyGuard = New System.Windows.Forms.MenuItem
        Me.mnuEnableBodyGuard = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuOpenBodyGuard = New System.Windows.Forms.MenuItem
        Me.TimerBreakPopupHold = New System.Windows.Forms.Timer(Me.components)
        Me.TimerStartup = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNagPopupHold = New System.Windows.Forms.Timer(Me.components)
        Me.lblTimetoNextBreak = New System.Windows.Forms.Label
        Me.lblMinutesToNextBreak = New System.Windows.Forms.Label
        Me.lblToNextBreakColon = New System.Windows.Forms.Label
        Me.lblBreakRecommendedNow = New System.Windows.Forms.Label
        Me.lblhmTimeToNextBreak = New System.Windows.Forms.Label
        Me.TimerSessionTime = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBoxWatch = New System.Windows.Forms.PictureBox
        Me.TimerWaterPopupHold = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblBodyGuardPaused = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblWordsOfWorkingTime = New System.Windows.Forms.Label
        Me.TimerBreakEndedPopupHold = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBreakPopupUp = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBreakPopupDown = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBreakEndedPopupUp = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBreakEndedPopupDown = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNagPopupUp = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNagPopupDown = New System.Windows.Forms.Timer(Me.components)
        Me.TimerWaterPopupUp = New System.Windows.Forms.Timer(Me.components)
        Me.TimerWaterPopupDown = New System.Windows.Forms.Timer(Me.components)
        Me.pBoxRight = New System.Windows.Forms.PictureBox
        Me.pBoxLeft = New System.Windows.Forms.PictureBox
        Me.lnkBuyBodyGuard = New System.Windows.Forms.LinkLabel
        Me.TabControl1.SuspendLayout()
        Me.TabBodyCare.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabSettings.SuspendLayout()
        CType(Me.tbWorkingTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTimeOfBreak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTimeNag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarSessionHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabBodyCare)
        Me.TabControl1.Controls.Add(Me.TabSettings)
        Me.TabControl1.Controls.Add(Me.TabHelp)
        Me.TabControl1.Location = New System.Drawing.Point(16, 74)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(656, 342)
        Me.TabControl1.TabIndex = 1
        '
        'TabBodyCare
        '
        Me.TabBodyCare.Controls.Add(Me.Panel1)
        Me.TabBodyCare.Controls.Add(Me.chkGlass12)
        Me.TabBodyCare.Controls.Add(Me.chkGlass11)
        Me.TabBodyCare.Controls.Add(Me.chkGlass10)
        Me.TabBodyCare.Controls.Add(Me.chkGlass9)
        Me.TabBodyCare.Controls.Add(Me.chkGlass8)
        Me.TabBodyCare.Controls.Add(Me.chkGlass7)
        Me.TabBodyCare.Controls.Add(Me.chkGlass6)
        Me.TabBodyCare.Controls.Add(Me.chkGlass5)
        Me.TabBodyCare.Controls.Add(Me.chkGlass4)
        Me.TabBodyCare.Controls.Add(Me.chkGlass3)
        Me.TabBodyCare.Controls.Add(Me.chkGlass2)
        Me.TabBodyCare.Controls.Add(Me.chkGlass1)
        Me.TabBodyCare.Controls.Add(Me.lblXminutesDefinedInSettings)
        Me.TabBodyCare.Controls.Add(Me.PictureBox1)
        Me.TabBodyCare.Controls.Add(Me.PictureBox7)
        Me.TabBodyCare.Controls.Add(Me.PictureBox3)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass12)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass11)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass10)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass9)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass8)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass7)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass6)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass5)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass4)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass3)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass2)
        Me.TabBodyCare.Controls.Add(Me.PictureBoxGlass1)
        Me.TabBodyCare.Controls.Add(Me.lblActual)
        Me.TabBodyCare.Controls.Add(Me.lblRecommendedWater)
        Me.TabBodyCare.Controls.Add(Me.Label6)
        Me.TabBodyCare.Controls.Add(Me.Label12)
        Me.TabBodyCare.Controls.Add(Me.lblActualGlassesTitle)
        Me.TabBodyCare.Controls.Add(Me.lblActualWaterCc)
        Me.TabBodyCare.Controls.Add(Me.lblActualWaterGlasses)
        Me.TabBodyCare.Controls.Add(Me.Label9)
        Me.TabBodyCare.Controls.Add(Me.Label10)
        Me.TabBodyCare.Controls.Add(Me.lblCcText)
        Me.TabBodyCare.Controls.Add(Me.lblEqual)
        Me.TabBodyCare.Controls.Add(Me.lblGlassesText)
        Me.TabBodyCare.Controls.Add(Me.lblTimeBetweenGlassesExplanation)
        Me.TabBodyCare.Controls.Add(Me.lblCC)
        Me.TabBodyCare.Controls.Add(Me.lblRecommendedGlassNumber)
        Me.TabBodyCare.Controls.Add(Me.lblAverageBreakM)
        Me.TabBodyCare.Controls.Add(Me.lblAverageBreakPerHour)
        Me.TabBodyCare.Controls.Add(Me.Label8)
        Me.TabBodyCare.Controls.Add(Me.lblTimeAndDate)
        Me.TabBodyCare.Controls.Add(Me.Label5)
        Me.TabBodyCare.Controls.Add(Me.Label2)
        Me.TabBodyCare.Controls.Add(Me.lblSessionStartTime)
        Me.TabBodyCare.Controls.Add(Me.lblTotalBreaksColon)
        Me.TabBodyCare.Controls.Add(Me.lblTotalBreaksMinutes)
        Me.TabBodyCare.Controls.Add(Me.lblTotalBreaksHours)
        Me.TabBodyCare.Controls.Add(Me.lblSessionColon)
        Me.TabBodyCare.Controls.Add(Me.lblSessionMinutes)
        Me.TabBodyCare.Controls.Add(Me.lblSessionHours)
        Me.TabBodyCare.Controls.Add(Me.btnResetSession)
        Me.TabBodyCare.Controls.Add(Me.lblSessionLength)
        Me.TabBodyCare.Controls.Add(Me.Label3)
        Me.TabBodyCare.Controls.Add(Me.lblWorkToBreakRatio)
        Me.TabBodyCare.Controls.Add(Me.lblRecommendedWaterTitle)
        Me.TabBodyCare.Controls.Add(Me.PictureBox16)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass12)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass11)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass10)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass9)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass8)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass7)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass6)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass5)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass4)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass3)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass2)
        Me.TabBodyCare.Controls.Add(Me.lblTimeGlass1)
        Me.TabBodyCare.Location = New System.Drawing.Point(4, 22)
        Me.TabBodyCare.Name = "TabBodyCare"
        Me.TabBodyCare.Size = New System.Drawing.Size(648, 316)
        Me.TabBodyCare.TabIndex = 3
        Me.TabBodyCare.Text = "Body Care"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox22)
        Me.Panel1.Controls.Add(Me.lblThirdParagraph)
        Me.Panel1.Controls.Add(Me.btnOkClosePanel)
        Me.Panel1.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.lblSecondParagraph)
        Me.Panel1.Controls.Add(Me.lblParagraph1)
        Me.Panel1.Controls.Add(Me.lblWelcome)
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(632, 298)
        Me.Panel1.TabIndex = 100
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(466, 8)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(148, 64)
        Me.PictureBox22.TabIndex = 98
        Me.PictureBox22.TabStop = False
        '
        'lblThirdParagraph
        '
        Me.lblThirdParagraph.Location = New System.Drawing.Point(32, 170)
        Me.lblThirdParagraph.Name = "lblThirdParagraph"
        Me.lblThirdParagraph.Size = New System.Drawing.Size(370, 54)
        Me.lblThirdParagraph.TabIndex = 97
        Me.lblThirdParagraph.Text = "The Body Care tab contains the information you need on a daily basis, such as wat" & _
            "er consumption and break time. In order to see the Body Care tab – Click the OK " & _
            "button now, but don't forget to investigate the Settings tab."
        '
        'btnOkClosePanel
        '
        Me.btnOkClosePanel.Location = New System.Drawing.Point(32, 234)
        Me.btnOkClosePanel.Name = "btnOkClosePanel"
        Me.btnOkClosePanel.Size = New System.Drawing.Size(58, 23)
        Me.btnOkClosePanel.TabIndex = 96
        Me.btnOkClosePanel.Text = "OK"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(36, 38)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox5.TabIndex = 95
        Me.PictureBox5.TabStop = False
        '
        'lblSecondParagraph
        '
        Me.lblSecondParagraph.Location = New System.Drawing.Point(32, 124)
        Me.lblSecondParagraph.Name = "lblSecondParagraph"
        Me.lblSecondParagraph.Size = New System.Drawing.Size(370, 42)
        Me.lblSecondParagraph.TabIndex = 2
        Me.lblSecondParagraph.Text = "In order to make the most of BodyGuard, you should adjust sound and time paramete" & _
            "rs in the Settings tab above. It is highly recommended that you investigate it f" & _
            "or a few minutes."
        '
        'lblParagraph1
        '
        Me.lblParagraph1.Location = New System.Drawing.Point(32, 68)
        Me.lblParagraph1.Name = "lblParagraph1"
        Me.lblParagraph1.Size = New System.Drawing.Size(370, 52)
        Me.lblParagraph1.TabIndex = 1
        Me.lblParagraph1.Text = "BodyGuard loads automatically when you turn on your computer, and then runs in th" & _
            "e background while you work. To see this window in the future, left click BodyGu" & _
            "ard's icon in the bottom right hand corner of the screen."
        '
        'lblWelcome
        '
        Me.lblWelcome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblWelcome.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblWelcome.Location = New System.Drawing.Point(54, 38)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(188, 23)
        Me.lblWelcome.TabIndex = 0
        Me.lblWelcome.Text = "Welcome to BodyGuard 1.0 !"
        '
        'chkGlass12
        '
        Me.chkGlass12.Location = New System.Drawing.Point(606, 292)
        Me.chkGlass12.Name = "chkGlass12"
        Me.chkGlass12.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass12.TabIndex = 77
        Me.ToolTip1.SetToolTip(Me.chkGlass12, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass12.Visible = False
        '
        'chkGlass11
        '
        Me.chkGlass11.Location = New System.Drawing.Point(554, 292)
        Me.chkGlass11.Name = "chkGlass11"
        Me.chkGlass11.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass11.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.chkGlass11, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass11.Visible = False
        '
        'chkGlass10
        '
        Me.chkGlass10.Location = New System.Drawing.Point(502, 292)
        Me.chkGlass10.Name = "chkGlass10"
        Me.chkGlass10.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass10.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.chkGlass10, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass10.Visible = False
        '
        'chkGlass9
        '
        Me.chkGlass9.Location = New System.Drawing.Point(450, 292)
        Me.chkGlass9.Name = "chkGlass9"
        Me.chkGlass9.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass9.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.chkGlass9, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass9.Visible = False
        '
        'chkGlass8
        '
        Me.chkGlass8.Location = New System.Drawing.Point(398, 292)
        Me.chkGlass8.Name = "chkGlass8"
        Me.chkGlass8.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass8.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.chkGlass8, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass8.Visible = False
        '
        'chkGlass7
        '
        Me.chkGlass7.Location = New System.Drawing.Point(346, 292)
        Me.chkGlass7.Name = "chkGlass7"
        Me.chkGlass7.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass7.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.chkGlass7, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass7.Visible = False
        '
        'chkGlass6
        '
        Me.chkGlass6.Location = New System.Drawing.Point(294, 292)
        Me.chkGlass6.Name = "chkGlass6"
        Me.chkGlass6.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass6.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.chkGlass6, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass6.Visible = False
        '
        'chkGlass5
        '
        Me.chkGlass5.Location = New System.Drawing.Point(242, 292)
        Me.chkGlass5.Name = "chkGlass5"
        Me.chkGlass5.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass5.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.chkGlass5, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass5.Visible = False
        '
        'chkGlass4
        '
        Me.chkGlass4.Location = New System.Drawing.Point(190, 292)
        Me.chkGlass4.Name = "chkGlass4"
        Me.chkGlass4.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass4.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.chkGlass4, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass4.Visible = False
        '
        'chkGlass3
        '
        Me.chkGlass3.Location = New System.Drawing.Point(138, 292)
        Me.chkGlass3.Name = "chkGlass3"
        Me.chkGlass3.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass3.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.chkGlass3, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass3.Visible = False
        '
        'chkGlass2
        '
        Me.chkGlass2.Location = New System.Drawing.Point(86, 292)
        Me.chkGlass2.Name = "chkGlass2"
        Me.chkGlass2.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass2.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.chkGlass2, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass2.Visible = False
        '
        'chkGlass1
        '
        Me.chkGlass1.Location = New System.Drawing.Point(34, 292)
        Me.chkGlass1.Name = "chkGlass1"
        Me.chkGlass1.Size = New System.Drawing.Size(20, 12)
        Me.chkGlass1.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.chkGlass1, "Check this checkbox to indicate that the water in the glass were consumed")
        Me.chkGlass1.Visible = False
        '
        'lblXminutesDefinedInSettings
        '
        Me.lblXminutesDefinedInSettings.Location = New System.Drawing.Point(280, 38)
        Me.lblXminutesDefinedInSettings.Name = "lblXminutesDefinedInSettings"
        Me.lblXminutesDefinedInSettings.Size = New System.Drawing.Size(186, 16)
        Me.lblXminutesDefinedInSettings.TabIndex = 98
        Me.lblXminutesDefinedInSettings.Text = "MinimumBreak"
        Me.ToolTip1.SetToolTip(Me.lblXminutesDefinedInSettings, "Minimum time is computed according to the break parameters you set in the setting" & _
                "s tab")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(22, 136)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(614, 4)
        Me.PictureBox1.TabIndex = 97
        Me.PictureBox1.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(26, 156)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox7.TabIndex = 96
        Me.PictureBox7.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(26, 14)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox3.TabIndex = 92
        Me.PictureBox3.TabStop = False
        '
        'PictureBoxGlass12
        '
        Me.PictureBoxGlass12.Image = CType(resources.GetObject("PictureBoxGlass12.Image"), System.Drawing.Image)
        Me.PictureBoxGlass12.Location = New System.Drawing.Point(588, 240)
        Me.PictureBoxGlass12.Name = "PictureBoxGlass12"
        Me.PictureBoxGlass12.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass12.TabIndex = 76
        Me.PictureBoxGlass12.TabStop = False
        Me.PictureBoxGlass12.Visible = False
        '
        'PictureBoxGlass11
        '
        Me.PictureBoxGlass11.Image = CType(resources.GetObject("PictureBoxGlass11.Image"), System.Drawing.Image)
        Me.PictureBoxGlass11.Location = New System.Drawing.Point(536, 240)
        Me.PictureBoxGlass11.Name = "PictureBoxGlass11"
        Me.PictureBoxGlass11.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass11.TabIndex = 55
        Me.PictureBoxGlass11.TabStop = False
        Me.PictureBoxGlass11.Visible = False
        '
        'PictureBoxGlass10
        '
        Me.PictureBoxGlass10.Image = CType(resources.GetObject("PictureBoxGlass10.Image"), System.Drawing.Image)
        Me.PictureBoxGlass10.Location = New System.Drawing.Point(484, 240)
        Me.PictureBoxGlass10.Name = "PictureBoxGlass10"
        Me.PictureBoxGlass10.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass10.TabIndex = 48
        Me.PictureBoxGlass10.TabStop = False
        Me.PictureBoxGlass10.Visible = False
        '
        'PictureBoxGlass9
        '
        Me.PictureBoxGlass9.Image = CType(resources.GetObject("PictureBoxGlass9.Image"), System.Drawing.Image)
        Me.PictureBoxGlass9.Location = New System.Drawing.Point(432, 240)
        Me.PictureBoxGlass9.Name = "PictureBoxGlass9"
        Me.PictureBoxGlass9.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass9.TabIndex = 47
        Me.PictureBoxGlass9.TabStop = False
        Me.PictureBoxGlass9.Visible = False
        '
        'PictureBoxGlass8
        '
        Me.PictureBoxGlass8.Image = CType(resources.GetObject("PictureBoxGlass8.Image"), System.Drawing.Image)
        Me.PictureBoxGlass8.Location = New System.Drawing.Point(380, 240)
        Me.PictureBoxGlass8.Name = "PictureBoxGlass8"
        Me.PictureBoxGlass8.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass8.TabIndex = 46
        Me.PictureBoxGlass8.TabStop = False
        Me.PictureBoxGlass8.Visible = False
        '
        'PictureBoxGlass7
        '
        Me.PictureBoxGlass7.Image = CType(resources.GetObject("PictureBoxGlass7.Image"), System.Drawing.Image)
        Me.PictureBoxGlass7.Location = New System.Drawing.Point(328, 240)
        Me.PictureBoxGlass7.Name = "PictureBoxGlass7"
        Me.PictureBoxGlass7.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass7.TabIndex = 45
        Me.PictureBoxGlass7.TabStop = False
        Me.PictureBoxGlass7.Visible = False
        '
        'PictureBoxGlass6
        '
        Me.PictureBoxGlass6.Image = CType(resources.GetObject("PictureBoxGlass6.Image"), System.Drawing.Image)
        Me.PictureBoxGlass6.Location = New System.Drawing.Point(276, 240)
        Me.PictureBoxGlass6.Name = "PictureBoxGlass6"
        Me.PictureBoxGlass6.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass6.TabIndex = 44
        Me.PictureBoxGlass6.TabStop = False
        Me.PictureBoxGlass6.Visible = False
        '
        'PictureBoxGlass5
        '
        Me.PictureBoxGlass5.Image = CType(resources.GetObject("PictureBoxGlass5.Image"), System.Drawing.Image)
        Me.PictureBoxGlass5.Location = New System.Drawing.Point(224, 240)
        Me.PictureBoxGlass5.Name = "PictureBoxGlass5"
        Me.PictureBoxGlass5.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass5.TabIndex = 43
        Me.PictureBoxGlass5.TabStop = False
        Me.PictureBoxGlass5.Visible = False
        '
        'PictureBoxGlass4
        '
        Me.PictureBoxGlass4.Image = CType(resources.GetObject("PictureBoxGlass4.Image"), System.Drawing.Image)
        Me.PictureBoxGlass4.Location = New System.Drawing.Point(172, 240)
        Me.PictureBoxGlass4.Name = "PictureBoxGlass4"
        Me.PictureBoxGlass4.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass4.TabIndex = 42
        Me.PictureBoxGlass4.TabStop = False
        Me.PictureBoxGlass4.Visible = False
        '
        'PictureBoxGlass3
        '
        Me.PictureBoxGlass3.Image = CType(resources.GetObject("PictureBoxGlass3.Image"), System.Drawing.Image)
        Me.PictureBoxGlass3.Location = New System.Drawing.Point(120, 240)
        Me.PictureBoxGlass3.Name = "PictureBoxGlass3"
        Me.PictureBoxGlass3.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass3.TabIndex = 41
        Me.PictureBoxGlass3.TabStop = False
        Me.PictureBoxGlass3.Visible = False
        '
        'PictureBoxGlass2
        '
        Me.PictureBoxGlass2.Image = CType(resources.GetObject("PictureBoxGlass2.Image"), System.Drawing.Image)
        Me.PictureBoxGlass2.Location = New System.Drawing.Point(68, 240)
        Me.PictureBoxGlass2.Name = "PictureBoxGlass2"
        Me.PictureBoxGlass2.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass2.TabIndex = 40
        Me.PictureBoxGlass2.TabStop = False
        Me.PictureBoxGlass2.Visible = False
        '
        'PictureBoxGlass1
        '
        Me.PictureBoxGlass1.Image = CType(resources.GetObject("PictureBoxGlass1.Image"), System.Drawing.Image)
        Me.PictureBoxGlass1.Location = New System.Drawing.Point(16, 240)
        Me.PictureBoxGlass1.Name = "PictureBoxGlass1"
        Me.PictureBoxGlass1.Size = New System.Drawing.Size(48, 52)
        Me.PictureBoxGlass1.TabIndex = 38
        Me.PictureBoxGlass1.TabStop = False
        Me.PictureBoxGlass1.Visible = False
        '
        'lblActual
        '
        Me.lblActual.Location = New System.Drawing.Point(24, 202)
        Me.lblActual.Name = "lblActual"
        Me.lblActual.Size = New System.Drawing.Size(64, 18)
        Me.lblActual.TabIndex = 75
        Me.lblActual.Text = "Actual:"
        '
        'lblRecommendedWater
        '
        Me.lblRecommendedWater.Location = New System.Drawing.Point(24, 180)
        Me.lblRecommendedWater.Name = "lblRecommendedWater"
        Me.lblRecommendedWater.Size = New System.Drawing.Size(88, 16)
        Me.lblRecommendedWater.TabIndex = 74
        Me.lblRecommendedWater.Text = "Recommended:"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(232, 202)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 12)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "cc"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label12.Location = New System.Drawing.Point(180, 198)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 20)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "="
        '
        'lblActualGlassesTitle
        '
        Me.lblActualGlassesTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblActualGlassesTitle.Location = New System.Drawing.Point(132, 202)
        Me.lblActualGlassesTitle.Name = "lblActualGlassesTitle"
        Me.lblActualGlassesTitle.Size = New System.Drawing.Size(56, 20)
        Me.lblActualGlassesTitle.TabIndex = 71
        Me.lblActualGlassesTitle.Text = "glasses"
        '
        'lblActualWaterCc
        '
        Me.lblActualWaterCc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblActualWaterCc.Location = New System.Drawing.Point(196, 200)
        Me.lblActualWaterCc.Name = "lblActualWaterCc"
        Me.lblActualWaterCc.Size = New System.Drawing.Size(36, 20)
        Me.lblActualWaterCc.TabIndex = 70
        Me.lblActualWaterCc.Text = "0"
        Me.lblActualWaterCc.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblActualWaterCc, "The total volume of the water consumed until now")
        '
        'lblActualWaterGlasses
        '
        Me.lblActualWaterGlasses.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblActualWaterGlasses.Location = New System.Drawing.Point(108, 200)
        Me.lblActualWaterGlasses.Name = "lblActualWaterGlasses"
        Me.lblActualWaterGlasses.Size = New System.Drawing.Size(24, 20)
        Me.lblActualWaterGlasses.TabIndex = 69
        Me.lblActualWaterGlasses.Text = "0"
        Me.lblActualWaterGlasses.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblActualWaterGlasses, "Actual water glasses consumed")
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label9.Location = New System.Drawing.Point(190, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(8, 16)
        Me.Label9.TabIndex = 57
        Me.Label9.Text = ":"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label10.Location = New System.Drawing.Point(162, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 16)
        Me.Label10.TabIndex = 56
        Me.Label10.Text = "0"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCcText
        '
        Me.lblCcText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblCcText.Location = New System.Drawing.Point(232, 180)
        Me.lblCcText.Name = "lblCcText"
        Me.lblCcText.Size = New System.Drawing.Size(28, 16)
        Me.lblCcText.TabIndex = 54
        Me.lblCcText.Text = "cc"
        '
        'lblEqual
        '
        Me.lblEqual.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblEqual.Location = New System.Drawing.Point(180, 176)
        Me.lblEqual.Name = "lblEqual"
        Me.lblEqual.Size = New System.Drawing.Size(16, 23)
        Me.lblEqual.TabIndex = 53
        Me.lblEqual.Text = "="
        '
        'lblGlassesText
        '
        Me.lblGlassesText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblGlassesText.Location = New System.Drawing.Point(132, 180)
        Me.lblGlassesText.Name = "lblGlassesText"
        Me.lblGlassesText.Size = New System.Drawing.Size(56, 20)
        Me.lblGlassesText.TabIndex = 52
        Me.lblGlassesText.Text = "glasses"
        '
        'lblTimeBetweenGlassesExplanation
        '
        Me.lblTimeBetweenGlassesExplanation.Location = New System.Drawing.Point(268, 178)
        Me.lblTimeBetweenGlassesExplanation.Name = "lblTimeBetweenGlassesExplanation"
        Me.lblTimeBetweenGlassesExplanation.Size = New System.Drawing.Size(352, 16)
        Me.lblTimeBetweenGlassesExplanation.TabIndex = 51
        Me.lblTimeBetweenGlassesExplanation.Text = "(Minimum of 1 glass every 2 hours is recommended)."
        '
        'lblCC
        '
        Me.lblCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblCC.Location = New System.Drawing.Point(196, 178)
        Me.lblCC.Name = "lblCC"
        Me.lblCC.Size = New System.Drawing.Size(36, 20)
        Me.lblCC.TabIndex = 50
        Me.lblCC.Text = "0"
        Me.lblCC.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblCC, "The total volume of the water recommended until now")
        '
        'lblRecommendedGlassNumber
        '
        Me.lblRecommendedGlassNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblRecommendedGlassNumber.Location = New System.Drawing.Point(108, 178)
        Me.lblRecommendedGlassNumber.Name = "lblRecommendedGlassNumber"
        Me.lblRecommendedGlassNumber.Size = New System.Drawing.Size(24, 20)
        Me.lblRecommendedGlassNumber.TabIndex = 49
        Me.lblRecommendedGlassNumber.Text = "0"
        Me.lblRecommendedGlassNumber.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.lblRecommendedGlassNumber, "The number of water glasses recommended until now")
        '
        'lblAverageBreakM
        '
        Me.lblAverageBreakM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAverageBreakM.Location = New System.Drawing.Point(226, 38)
        Me.lblAverageBreakM.Name = "lblAverageBreakM"
        Me.lblAverageBreakM.Size = New System.Drawing.Size(60, 16)
        Me.lblAverageBreakM.TabIndex = 37
        Me.lblAverageBreakM.Text = "minutes"
        '
        'lblAverageBreakPerHour
        '
        Me.lblAverageBreakPerHour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAverageBreakPerHour.Location = New System.Drawing.Point(198, 36)
        Me.lblAverageBreakPerHour.Name = "lblAverageBreakPerHour"
        Me.lblAverageBreakPerHour.Size = New System.Drawing.Size(24, 16)
        Me.lblAverageBreakPerHour.TabIndex = 36
        Me.lblAverageBreakPerHour.Text = "00"
        Me.lblAverageBreakPerHour.UseMnemonic = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(24, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 16)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Average break per hour:"
        '
        'lblTimeAndDate
        '
        Me.lblTimeAndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTimeAndDate.Location = New System.Drawing.Point(178, 102)
        Me.lblTimeAndDate.Name = "lblTimeAndDate"
        Me.lblTimeAndDate.Size = New System.Drawing.Size(244, 16)
        Me.lblTimeAndDate.TabIndex = 34
        Me.lblTimeAndDate.Text = "Date"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(226, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "h:m"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(226, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "h:m"
        '
        'lblSessionStartTime
        '
        Me.lblSessionStartTime.Location = New System.Drawing.Point(24, 104)
        Me.lblSessionStartTime.Name = "lblSessionStartTime"
        Me.lblSessionStartTime.Size = New System.Drawing.Size(108, 16)
        Me.lblSessionStartTime.TabIndex = 26
        Me.lblSessionStartTime.Text = "Session start time:"
        '
        'lblTotalBreaksColon
        '
        Me.lblTotalBreaksColon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTotalBreaksColon.Location = New System.Drawing.Point(190, 58)
        Me.lblTotalBreaksColon.Name = "lblTotalBreaksColon"
        Me.lblTotalBreaksColon.Size = New System.Drawing.Size(8, 16)
        Me.lblTotalBreaksColon.TabIndex = 25
        Me.lblTotalBreaksColon.Text = ":"
        '
        'lblTotalBreaksMinutes
        '
        Me.lblTotalBreaksMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTotalBreaksMinutes.Location = New System.Drawing.Point(198, 58)
        Me.lblTotalBreaksMinutes.Name = "lblTotalBreaksMinutes"
        Me.lblTotalBreaksMinutes.Size = New System.Drawing.Size(24, 16)
        Me.lblTotalBreaksMinutes.TabIndex = 24
        Me.lblTotalBreaksMinutes.Text = "00"
        '
        'lblTotalBreaksHours
        '
        Me.lblTotalBreaksHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTotalBreaksHours.Location = New System.Drawing.Point(162, 58)
        Me.lblTotalBreaksHours.Name = "lblTotalBreaksHours"
        Me.lblTotalBreaksHours.Size = New System.Drawing.Size(28, 16)
        Me.lblTotalBreaksHours.TabIndex = 23
        Me.lblTotalBreaksHours.Text = "0"
        Me.lblTotalBreaksHours.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSessionColon
        '
        Me.lblSessionColon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSessionColon.Location = New System.Drawing.Point(190, 80)
        Me.lblSessionColon.Name = "lblSessionColon"
        Me.lblSessionColon.Size = New System.Drawing.Size(8, 16)
        Me.lblSessionColon.TabIndex = 21
        Me.lblSessionColon.Text = ":"
        '
        'lblSessionMinutes
        '
        Me.lblSessionMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSessionMinutes.Location = New System.Drawing.Point(198, 80)
        Me.lblSessionMinutes.Name = "lblSessionMinutes"
        Me.lblSessionMinutes.Size = New System.Drawing.Size(24, 16)
        Me.lblSessionMinutes.TabIndex = 20
        Me.lblSessionMinutes.Text = "00"
        '
        'lblSessionHours
        '
        Me.lblSessionHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSessionHours.Location = New System.Drawing.Point(162, 80)
        Me.lblSessionHours.Name = "lblSessionHours"
        Me.lblSessionHours.Size = New System.Drawing.Size(28, 16)
        Me.lblSessionHours.TabIndex = 19
        Me.lblSessionHours.Text = "0"
        Me.lblSessionHours.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnResetSession
        '
        Me.btnResetSession.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetSession.Location = New System.Drawing.Point(512, 20)
        Me.btnResetSession.Name = "btnResetSession"
        Me.btnResetSession.Size = New System.Drawing.Size(120, 23)
        Me.btnResetSession.TabIndex = 5
        Me.btnResetSession.Text = "Reset Session"
        Me.ToolTip1.SetToolTip(Me.btnResetSession, "Declare a new session - BodyGuard will Restart, all values will be zeroed")
        '
        'lblSessionLength
        '
        Me.lblSessionLength.Location = New System.Drawing.Point(24, 82)
        Me.lblSessionLength.Name = "lblSessionLength"
        Me.lblSessionLength.Size = New System.Drawing.Size(88, 16)
        Me.lblSessionLength.TabIndex = 4
        Me.lblSessionLength.Text = "Session time:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Total break time:"
        '
        'lblWorkToBreakRatio
        '
        Me.lblWorkToBreakRatio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblWorkToBreakRatio.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblWorkToBreakRatio.Location = New System.Drawing.Point(44, 14)
        Me.lblWorkToBreakRatio.Name = "lblWorkToBreakRatio"
        Me.lblWorkToBreakRatio.Size = New System.Drawing.Size(240, 16)
        Me.lblWorkToBreakRatio.TabIndex = 1
        Me.lblWorkToBreakRatio.Text = "Session information:"
        '
        'lblRecommendedWaterTitle
        '
        Me.lblRecommendedWaterTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblRecommendedWaterTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblRecommendedWaterTitle.Location = New System.Drawing.Point(44, 156)
        Me.lblRecommendedWaterTitle.Name = "lblRecommendedWaterTitle"
        Me.lblRecommendedWaterTitle.Size = New System.Drawing.Size(204, 16)
        Me.lblRecommendedWaterTitle.TabIndex = 0
        Me.lblRecommendedWaterTitle.Text = "Water drinking during session:"
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(14, 238)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(626, 58)
        Me.PictureBox16.TabIndex = 99
        Me.PictureBox16.TabStop = False
        '
        'lblTimeGlass12
        '
        Me.lblTimeGlass12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass12.Location = New System.Drawing.Point(588, 224)
        Me.lblTimeGlass12.Name = "lblTimeGlass12"
        Me.lblTimeGlass12.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass12.TabIndex = 89
        Me.lblTimeGlass12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass11
        '
        Me.lblTimeGlass11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass11.Location = New System.Drawing.Point(536, 224)
        Me.lblTimeGlass11.Name = "lblTimeGlass11"
        Me.lblTimeGlass11.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass11.TabIndex = 88
        Me.lblTimeGlass11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass10
        '
        Me.lblTimeGlass10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass10.Location = New System.Drawing.Point(484, 224)
        Me.lblTimeGlass10.Name = "lblTimeGlass10"
        Me.lblTimeGlass10.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass10.TabIndex = 87
        Me.lblTimeGlass10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass9
        '
        Me.lblTimeGlass9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass9.Location = New System.Drawing.Point(432, 224)
        Me.lblTimeGlass9.Name = "lblTimeGlass9"
        Me.lblTimeGlass9.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass9.TabIndex = 86
        Me.lblTimeGlass9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass8
        '
        Me.lblTimeGlass8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass8.Location = New System.Drawing.Point(380, 224)
        Me.lblTimeGlass8.Name = "lblTimeGlass8"
        Me.lblTimeGlass8.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass8.TabIndex = 85
        Me.lblTimeGlass8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass7
        '
        Me.lblTimeGlass7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass7.Location = New System.Drawing.Point(328, 224)
        Me.lblTimeGlass7.Name = "lblTimeGlass7"
        Me.lblTimeGlass7.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass7.TabIndex = 84
        Me.lblTimeGlass7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass6
        '
        Me.lblTimeGlass6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass6.Location = New System.Drawing.Point(276, 224)
        Me.lblTimeGlass6.Name = "lblTimeGlass6"
        Me.lblTimeGlass6.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass6.TabIndex = 83
        Me.lblTimeGlass6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass5
        '
        Me.lblTimeGlass5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass5.Location = New System.Drawing.Point(224, 224)
        Me.lblTimeGlass5.Name = "lblTimeGlass5"
        Me.lblTimeGlass5.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass5.TabIndex = 82
        Me.lblTimeGlass5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass4
        '
        Me.lblTimeGlass4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass4.Location = New System.Drawing.Point(172, 224)
        Me.lblTimeGlass4.Name = "lblTimeGlass4"
        Me.lblTimeGlass4.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass4.TabIndex = 81
        Me.lblTimeGlass4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass3
        '
        Me.lblTimeGlass3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass3.Location = New System.Drawing.Point(120, 224)
        Me.lblTimeGlass3.Name = "lblTimeGlass3"
        Me.lblTimeGlass3.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass3.TabIndex = 80
        Me.lblTimeGlass3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass2
        '
        Me.lblTimeGlass2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass2.Location = New System.Drawing.Point(68, 224)
        Me.lblTimeGlass2.Name = "lblTimeGlass2"
        Me.lblTimeGlass2.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass2.TabIndex = 79
        Me.lblTimeGlass2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTimeGlass1
        '
        Me.lblTimeGlass1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblTimeGlass1.Location = New System.Drawing.Point(16, 224)
        Me.lblTimeGlass1.Name = "lblTimeGlass1"
        Me.lblTimeGlass1.Size = New System.Drawing.Size(48, 16)
        Me.lblTimeGlass1.TabIndex = 78
        Me.lblTimeGlass1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabSettings
        '
        Me.TabSettings.BackColor = System.Drawing.SystemColors.Control
        Me.TabSettings.Controls.Add(Me.chkWaterPopUp)
        Me.TabSettings.Controls.Add(Me.CheckBoxNag)
        Me.TabSettings.Controls.Add(Me.chkNotifyEndOfBreak)
        Me.TabSettings.Controls.Add(Me.chkEnableBreakReminder)
        Me.TabSettings.Controls.Add(Me.PictureBox20)
        Me.TabSettings.Controls.Add(Me.PictureBox19)
        Me.TabSettings.Controls.Add(Me.PictureBox18)
        Me.TabSettings.Controls.Add(Me.PictureBox17)
        Me.TabSettings.Controls.Add(Me.PictureBox15)
        Me.TabSettings.Controls.Add(Me.Label17)
        Me.TabSettings.Controls.Add(Me.PictureBox14)
        Me.TabSettings.Controls.Add(Me.Label16)
        Me.TabSettings.Controls.Add(Me.PictureBox13)
        Me.TabSettings.Controls.Add(Me.chkDryAir)
        Me.TabSettings.Controls.Add(Me.PictureBox12)
        Me.TabSettings.Controls.Add(Me.Label15)
        Me.TabSettings.Controls.Add(Me.PictureBox11)
        Me.TabSettings.Controls.Add(Me.Label7)
        Me.TabSettings.Controls.Add(Me.PictureBox10)
        Me.TabSettings.Controls.Add(Me.PictureBox9)
        Me.TabSettings.Controls.Add(Me.PictureBox6)
        Me.TabSettings.Controls.Add(Me.PictureBox8)
        Me.TabSettings.Controls.Add(Me.tbWorkingTime)
        Me.TabSettings.Controls.Add(Me.tbTimeOfBreak)
        Me.TabSettings.Controls.Add(Me.tbTimeNag)
        Me.TabSettings.Controls.Add(Me.chkEnableBreakSound)
        Me.TabSettings.Controls.Add(Me.chkDrinkingWithSound)
        Me.TabSettings.Controls.Add(Me.chkMissedBreakWithSound)
        Me.TabSettings.Controls.Add(Me.chkEndBreakWithSound)
        Me.TabSettings.Controls.Add(Me.chkForcePopupsOnTop)
        Me.TabSettings.Controls.Add(Me.Label13)
        Me.TabSettings.Controls.Add(Me.chkResetAfterSleep)
        Me.TabSettings.Controls.Add(Me.btnRestoreDefaults)
        Me.TabSettings.Controls.Add(Me.chkDisplayBodyGuardAtWater)
        Me.TabSettings.Controls.Add(Me.chkDisplayBodyGuardAtBreack)
        Me.TabSettings.Controls.Add(Me.lblHoursBeforeBreak)
        Me.TabSettings.Controls.Add(Me.lblMinutesBeforeBreak)
        Me.TabSettings.Controls.Add(Me.lblColonBreakAfter)
        Me.TabSettings.Controls.Add(Me.Label4)
        Me.TabSettings.Controls.Add(Me.lblAnnounceAfter)
        Me.TabSettings.Controls.Add(Me.lblColonBreakLength)
        Me.TabSettings.Controls.Add(Me.lblBreakLengthHours)
        Me.TabSettings.Controls.Add(Me.lblhmBreakLength)
        Me.TabSettings.Controls.Add(Me.lblBreakLengthMinutes)
        Me.TabSettings.Controls.Add(Me.lblNgaMinutes)
        Me.TabSettings.Controls.Add(Me.lbl0)
        Me.TabSettings.Controls.Add(Me.lblMinutes)
        Me.TabSettings.Controls.Add(Me.Label1)
        Me.TabSettings.Controls.Add(Me.Label14)
        Me.TabSettings.Controls.Add(Me.lblSessionHoursInSettings)
        Me.TabSettings.Controls.Add(Me.TrackBarSessionHours)
        Me.TabSettings.Controls.Add(Me.lblSessionHors)
        Me.TabSettings.Controls.Add(Me.rbColdRoom)
        Me.TabSettings.Controls.Add(Me.rbNormalRoom)
        Me.TabSettings.Controls.Add(Me.rbHotRoom)
        Me.TabSettings.Location = New System.Drawing.Point(4, 22)
        Me.TabSettings.Name = "TabSettings"
        Me.TabSettings.Size = New System.Drawing.Size(648, 316)
        Me.TabSettings.TabIndex = 1
        Me.TabSettings.Text = "Settings"
        '
        'chkWaterPopUp
        '
        Me.chkWaterPopUp.Checked = True
        Me.chkWaterPopUp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWaterPopUp.Location = New System.Drawing.Point(348, 168)
        Me.chkWaterPopUp.Name = "chkWaterPopUp"
        Me.chkWaterPopUp.Size = New System.Drawing.Size(184, 16)
        Me.chkWaterPopUp.TabIndex = 116
        Me.chkWaterPopUp.Text = "Show water drinking reminders"
        Me.ToolTip1.SetToolTip(Me.chkWaterPopUp, "Enable appearance of popup reminder about drinking water")
        '
        'CheckBoxNag
        '
        Me.CheckBoxNag.Checked = True
        Me.CheckBoxNag.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxNag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.CheckBoxNag.Location = New System.Drawing.Point(348, 150)
        Me.CheckBoxNag.Name = "CheckBoxNag"
        Me.CheckBoxNag.Size = New System.Drawing.Size(184, 16)
        Me.CheckBoxNag.TabIndex = 115
        Me.CheckBoxNag.Text = "Show missed break reminders"
        Me.ToolTip1.SetToolTip(Me.CheckBoxNag, "Enable the popup that appears when average break time per hour is lower then defi" & _
                "ned")
        '
        'chkNotifyEndOfBreak
        '
        Me.chkNotifyEndOfBreak.Checked = True
        Me.chkNotifyEndOfBreak.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNotifyEndOfBreak.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.chkNotifyEndOfBreak.Location = New System.Drawing.Point(348, 132)
        Me.chkNotifyEndOfBreak.Name = "chkNotifyEndOfBreak"
        Me.chkNotifyEndOfBreak.Size = New System.Drawing.Size(184, 16)
        Me.chkNotifyEndOfBreak.TabIndex = 114
        Me.chkNotifyEndOfBreak.Text = "Show end of break reminders"
        Me.ToolTip1.SetToolTip(Me.chkNotifyEndOfBreak, "Enable the popup that announce the end of break")
        '
        'chkEnableBreakReminder
        '
        Me.chkEnableBreakReminder.Checked = True
        Me.chkEnableBreakReminder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEnableBreakReminder.Location = New System.Drawing.Point(348, 114)
        Me.chkEnableBreakReminder.Name = "chkEnableBreakReminder"
        Me.chkEnableBreakReminder.Size = New System.Drawing.Size(184, 16)
        Me.chkEnableBreakReminder.TabIndex = 113
        Me.chkEnableBreakReminder.Text = "Show break reminders"
        Me.ToolTip1.SetToolTip(Me.chkEnableBreakReminder, "Enable break reminder")
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(554, 170)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(22, 16)
        Me.PictureBox20.TabIndex = 112
        Me.PictureBox20.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(554, 152)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(22, 16)
        Me.PictureBox19.TabIndex = 111
        Me.PictureBox19.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(554, 134)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(22, 16)
        Me.PictureBox18.TabIndex = 110
        Me.PictureBox18.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(554, 116)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(22, 16)
        Me.PictureBox17.TabIndex = 109
        Me.PictureBox17.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(348, 222)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox15.TabIndex = 108
        Me.PictureBox15.TabStop = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label17.Location = New System.Drawing.Point(366, 224)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(232, 16)
        Me.Label17.TabIndex = 107
        Me.Label17.Text = "Application behavior:"
        Me.ToolTip1.SetToolTip(Me.Label17, "Set general application behavior")
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(348, 90)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox14.TabIndex = 106
        Me.PictureBox14.TabStop = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label16.Location = New System.Drawing.Point(366, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(232, 16)
        Me.Label16.TabIndex = 105
        Me.Label16.Text = "Pop-up reminders:"
        Me.ToolTip1.SetToolTip(Me.Label16, "Set which reminders to use, with or without sound")
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(348, 12)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox13.TabIndex = 104
        Me.PictureBox13.TabStop = False
        '
        'chkDryAir
        '
        Me.chkDryAir.Location = New System.Drawing.Point(348, 50)
        Me.chkDryAir.Name = "chkDryAir"
        Me.chkDryAir.TabIndex = 103
        Me.chkDryAir.Text = "Dry air"
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(338, 80)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(294, 4)
        Me.PictureBox12.TabIndex = 102
        Me.PictureBox12.TabStop = False
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label15.Location = New System.Drawing.Point(366, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(232, 14)
        Me.Label15.TabIndex = 101
        Me.Label15.Text = "Environment temperature and humidity:"
        Me.ToolTip1.SetToolTip(Me.Label15, "Set the environment parameters, affects time between drinks")
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(24, 222)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox11.TabIndex = 100
        Me.PictureBox11.TabStop = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label7.Location = New System.Drawing.Point(42, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 20)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "If idle, reset session after:"
        Me.ToolTip1.SetToolTip(Me.Label7, "Set the nagging interval when a break is missed")
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(338, 212)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(294, 4)
        Me.PictureBox10.TabIndex = 98
        Me.PictureBox10.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(24, 152)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox9.TabIndex = 96
        Me.PictureBox9.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(24, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox6.TabIndex = 94
        Me.PictureBox6.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(24, 80)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(18, 16)
        Me.PictureBox8.TabIndex = 95
        Me.PictureBox8.TabStop = False
        '
        'tbWorkingTime
        '
        Me.tbWorkingTime.Location = New System.Drawing.Point(16, 30)
        Me.tbWorkingTime.Maximum = 240
        Me.tbWorkingTime.Minimum = 1
        Me.tbWorkingTime.Name = "tbWorkingTime"
        Me.tbWorkingTime.Size = New System.Drawing.Size(280, 45)
        Me.tbWorkingTime.TabIndex = 1
        Me.tbWorkingTime.TickFrequency = 20
        Me.ToolTip1.SetToolTip(Me.tbWorkingTime, "Set the working time after which a break is announced")
        Me.tbWorkingTime.Value = 60
        '
        'tbTimeOfBreak
        '
        Me.tbTimeOfBreak.LargeChange = 1
        Me.tbTimeOfBreak.Location = New System.Drawing.Point(16, 98)
        Me.tbTimeOfBreak.Maximum = 120
        Me.tbTimeOfBreak.Minimum = 1
        Me.tbTimeOfBreak.Name = "tbTimeOfBreak"
        Me.tbTimeOfBreak.Size = New System.Drawing.Size(280, 45)
        Me.tbTimeOfBreak.TabIndex = 2
        Me.tbTimeOfBreak.TickFrequency = 4
        Me.ToolTip1.SetToolTip(Me.tbTimeOfBreak, "Set the length of the break")
        Me.tbTimeOfBreak.Value = 5
        '
        'tbTimeNag
        '
        Me.tbTimeNag.Location = New System.Drawing.Point(16, 170)
        Me.tbTimeNag.Maximum = 30
        Me.tbTimeNag.Minimum = 1
        Me.tbTimeNag.Name = "tbTimeNag"
        Me.tbTimeNag.Size = New System.Drawing.Size(280, 45)
        Me.tbTimeNag.SmallChange = 5
        Me.tbTimeNag.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.tbTimeNag, "Set the reminder interval when a break is missed")
        Me.tbTimeNag.Value = 10
        '
        'chkEnableBreakSound
        '
        Me.chkEnableBreakSound.Location = New System.Drawing.Point(536, 114)
        Me.chkEnableBreakSound.Name = "chkEnableBreakSound"
        Me.chkEnableBreakSound.Size = New System.Drawing.Size(96, 16)
        Me.chkEnableBreakSound.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.chkEnableBreakSound, "Break reminder sound")
        '
        'chkDrinkingWithSound
        '
        Me.chkDrinkingWithSound.Location = New System.Drawing.Point(536, 168)
        Me.chkDrinkingWithSound.Name = "chkDrinkingWithSound"
        Me.chkDrinkingWithSound.Size = New System.Drawing.Size(96, 16)
        Me.chkDrinkingWithSound.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.chkDrinkingWithSound, "Water drinking reminder sound")
        '
        'chkMissedBreakWithSound
        '
        Me.chkMissedBreakWithSound.Location = New System.Drawing.Point(536, 150)
        Me.chkMissedBreakWithSound.Name = "chkMissedBreakWithSound"
        Me.chkMissedBreakWithSound.Size = New System.Drawing.Size(96, 16)
        Me.chkMissedBreakWithSound.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.chkMissedBreakWithSound, "Break missed reminder sound")
        '
        'chkEndBreakWithSound
        '
        Me.chkEndBreakWithSound.Location = New System.Drawing.Point(536, 132)
        Me.chkEndBreakWithSound.Name = "chkEndBreakWithSound"
        Me.chkEndBreakWithSound.Size = New System.Drawing.Size(96, 16)
        Me.chkEndBreakWithSound.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.chkEndBreakWithSound, "Break end reminder sound")
        '
        'chkForcePopupsOnTop
        '
        Me.chkForcePopupsOnTop.Location = New System.Drawing.Point(348, 186)
        Me.chkForcePopupsOnTop.Name = "chkForcePopupsOnTop"
        Me.chkForcePopupsOnTop.Size = New System.Drawing.Size(164, 16)
        Me.chkForcePopupsOnTop.TabIndex = 13
        Me.chkForcePopupsOnTop.Text = "Force pop-ups on top"
        Me.ToolTip1.SetToolTip(Me.chkForcePopupsOnTop, "When forced on top, pop-up reminders are not hidden by other applications, but mom" & _
                "entarily might disturb typing")
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label13.Location = New System.Drawing.Point(42, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(108, 20)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Break length:"
        Me.ToolTip1.SetToolTip(Me.Label13, "Set the length of the break")
        '
        'chkResetAfterSleep
        '
        Me.chkResetAfterSleep.Checked = True
        Me.chkResetAfterSleep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkResetAfterSleep.Location = New System.Drawing.Point(348, 284)
        Me.chkResetAfterSleep.Name = "chkResetAfterSleep"
        Me.chkResetAfterSleep.Size = New System.Drawing.Size(248, 16)
        Me.chkResetAfterSleep.TabIndex = 16
        Me.chkResetAfterSleep.Text = "Reset BodyGuard after Sleep/Hibernation"
        Me.ToolTip1.SetToolTip(Me.chkResetAfterSleep, "Resets BodyGuard to avoid a missmatch between session time and real world time")
        '
        'btnRestoreDefaults
        '
        Me.btnRestoreDefaults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnRestoreDefaults.Location = New System.Drawing.Point(172, 282)
        Me.btnRestoreDefaults.Name = "btnRestoreDefaults"
        Me.btnRestoreDefaults.Size = New System.Drawing.Size(116, 20)
        Me.btnRestoreDefaults.TabIndex = 17
        Me.btnRestoreDefaults.Text = "Restore Defaults"
        Me.ToolTip1.SetToolTip(Me.btnRestoreDefaults, "Restores factory defaults")
        '
        'chkDisplayBodyGuardAtWater
        '
        Me.chkDisplayBodyGuardAtWater.Location = New System.Drawing.Point(348, 264)
        Me.chkDisplayBodyGuardAtWater.Name = "chkDisplayBodyGuardAtWater"
        Me.chkDisplayBodyGuardAtWater.Size = New System.Drawing.Size(260, 16)
        Me.chkDisplayBodyGuardAtWater.TabIndex = 15
        Me.chkDisplayBodyGuardAtWater.Text = "Display BodyGuard main window at drink time"
        Me.ToolTip1.SetToolTip(Me.chkDisplayBodyGuardAtWater, "BodyGuard main window will automatically appear at drinking time")
        '
        'chkDisplayBodyGuardAtBreack
        '
        Me.chkDisplayBodyGuardAtBreack.Location = New System.Drawing.Point(348, 244)
        Me.chkDisplayBodyGuardAtBreack.Name = "chkDisplayBodyGuardAtBreack"
        Me.chkDisplayBodyGuardAtBreack.Size = New System.Drawing.Size(252, 16)
        Me.chkDisplayBodyGuardAtBreack.TabIndex = 14
        Me.chkDisplayBodyGuardAtBreack.Text = "Display BodyGuard main window at break"
        Me.ToolTip1.SetToolTip(Me.chkDisplayBodyGuardAtBreack, "BodyGuard main window will automatically appear at break time")
        '
        'lblHoursBeforeBreak
        '
        Me.lblHoursBeforeBreak.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHoursBeforeBreak.Location = New System.Drawing.Point(216, 14)
        Me.lblHoursBeforeBreak.Name = "lblHoursBeforeBreak"
        Me.lblHoursBeforeBreak.Size = New System.Drawing.Size(16, 16)
        Me.lblHoursBeforeBreak.TabIndex = 14
        Me.lblHoursBeforeBreak.Text = "h"
        '
        'lblMinutesBeforeBreak
        '
        Me.lblMinutesBeforeBreak.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblMinutesBeforeBreak.Location = New System.Drawing.Point(240, 14)
        Me.lblMinutesBeforeBreak.Name = "lblMinutesBeforeBreak"
        Me.lblMinutesBeforeBreak.Size = New System.Drawing.Size(24, 16)
        Me.lblMinutesBeforeBreak.TabIndex = 7
        Me.lblMinutesBeforeBreak.Text = "m"
        '
        'lblColonBreakAfter
        '
        Me.lblColonBreakAfter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblColonBreakAfter.Location = New System.Drawing.Point(232, 14)
        Me.lblColonBreakAfter.Name = "lblColonBreakAfter"
        Me.lblColonBreakAfter.Size = New System.Drawing.Size(8, 16)
        Me.lblColonBreakAfter.TabIndex = 19
        Me.lblColonBreakAfter.Text = ":"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(264, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "h/m"
        '
        'lblAnnounceAfter
        '
        Me.lblAnnounceAfter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAnnounceAfter.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblAnnounceAfter.Location = New System.Drawing.Point(42, 14)
        Me.lblAnnounceAfter.Name = "lblAnnounceAfter"
        Me.lblAnnounceAfter.Size = New System.Drawing.Size(132, 20)
        Me.lblAnnounceAfter.TabIndex = 13
        Me.lblAnnounceAfter.Text = "Announce a break after:"
        Me.ToolTip1.SetToolTip(Me.lblAnnounceAfter, "Set the working time after which a break is announced")
        '
        'lblColonBreakLength
        '
        Me.lblColonBreakLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblColonBreakLength.Location = New System.Drawing.Point(232, 82)
        Me.lblColonBreakLength.Name = "lblColonBreakLength"
        Me.lblColonBreakLength.Size = New System.Drawing.Size(8, 16)
        Me.lblColonBreakLength.TabIndex = 18
        Me.lblColonBreakLength.Text = ":"
        '
        'lblBreakLengthHours
        '
        Me.lblBreakLengthHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBreakLengthHours.Location = New System.Drawing.Point(216, 82)
        Me.lblBreakLengthHours.Name = "lblBreakLengthHours"
        Me.lblBreakLengthHours.Size = New System.Drawing.Size(16, 16)
        Me.lblBreakLengthHours.TabIndex = 16
        Me.lblBreakLengthHours.Text = "h"
        '
        'lblhmBreakLength
        '
        Me.lblhmBreakLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblhmBreakLength.Location = New System.Drawing.Point(264, 82)
        Me.lblhmBreakLength.Name = "lblhmBreakLength"
        Me.lblhmBreakLength.Size = New System.Drawing.Size(36, 16)
        Me.lblhmBreakLength.TabIndex = 22
        Me.lblhmBreakLength.Text = "h/m"
        '
        'lblBreakLengthMinutes
        '
        Me.lblBreakLengthMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBreakLengthMinutes.Location = New System.Drawing.Point(240, 82)
        Me.lblBreakLengthMinutes.Name = "lblBreakLengthMinutes"
        Me.lblBreakLengthMinutes.Size = New System.Drawing.Size(24, 16)
        Me.lblBreakLengthMinutes.TabIndex = 17
        Me.lblBreakLengthMinutes.Text = "m"
        '
        'lblNgaMinutes
        '
        Me.lblNgaMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblNgaMinutes.Location = New System.Drawing.Point(240, 154)
        Me.lblNgaMinutes.Name = "lblNgaMinutes"
        Me.lblNgaMinutes.Size = New System.Drawing.Size(24, 16)
        Me.lblNgaMinutes.TabIndex = 2
        Me.lblNgaMinutes.Text = "m"
        '
        'lbl0
        '
        Me.lbl0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lbl0.Location = New System.Drawing.Point(216, 154)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(16, 16)
        Me.lbl0.TabIndex = 24
        Me.lbl0.Text = "0"
        '
        'lblMinutes
        '
        Me.lblMinutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblMinutes.Location = New System.Drawing.Point(264, 154)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.Size = New System.Drawing.Size(40, 16)
        Me.lblMinutes.TabIndex = 23
        Me.lblMinutes.Text = "h/m"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(232, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(8, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = ":"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label14.Location = New System.Drawing.Point(42, 154)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(160, 20)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Remind missed break every:"
        Me.ToolTip1.SetToolTip(Me.Label14, "Set the nagging interval when a break is missed")
        '
        'lblSessionHoursInSettings
        '
        Me.lblSessionHoursInSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSessionHoursInSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSessionHoursInSettings.Location = New System.Drawing.Point(238, 222)
        Me.lblSessionHoursInSettings.Name = "lblSessionHoursInSettings"
        Me.lblSessionHoursInSettings.Size = New System.Drawing.Size(32, 20)
        Me.lblSessionHoursInSettings.TabIndex = 1
        Me.lblSessionHoursInSettings.Text = "h"
        Me.lblSessionHoursInSettings.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TrackBarSessionHours
        '
        Me.TrackBarSessionHours.LargeChange = 1
        Me.TrackBarSessionHours.Location = New System.Drawing.Point(16, 240)
        Me.TrackBarSessionHours.Maximum = 24
        Me.TrackBarSessionHours.Minimum = 1
        Me.TrackBarSessionHours.Name = "TrackBarSessionHours"
        Me.TrackBarSessionHours.Size = New System.Drawing.Size(280, 45)
        Me.TrackBarSessionHours.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TrackBarSessionHours, "BodyGuard will reset if idle for the defined time")
        Me.TrackBarSessionHours.Value = 2
        '
        'lblSessionHors
        '
        Me.lblSessionHors.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSessionHors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSessionHors.Location = New System.Drawing.Point(278, 222)
        Me.lblSessionHors.Name = "lblSessionHors"
        Me.lblSessionHors.Size = New System.Drawing.Size(18, 16)
        Me.lblSessionHors.TabIndex = 25
        Me.lblSessionHors.Text = "h"
        '
        'rbColdRoom
        '
        Me.rbColdRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.rbColdRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbColdRoom.Location = New System.Drawing.Point(348, 30)
        Me.rbColdRoom.Name = "rbColdRoom"
        Me.rbColdRoom.Size = New System.Drawing.Size(98, 24)
        Me.rbColdRoom.TabIndex = 0
        Me.rbColdRoom.Text = "Relatively cold"
        '
        'rbNormalRoom
        '
        Me.rbNormalRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.rbNormalRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbNormalRoom.Location = New System.Drawing.Point(448, 30)
        Me.rbNormalRoom.Name = "rbNormalRoom"
        Me.rbNormalRoom.Size = New System.Drawing.Size(66, 24)
        Me.rbNormalRoom.TabIndex = 1
        Me.rbNormalRoom.Text = "Normal"
        '
        'rbHotRoom
        '
        Me.rbHotRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.rbHotRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbHotRoom.Location = New System.Drawing.Point(536, 30)
        Me.rbHotRoom.Name = "rbHotRoom"
        Me.rbHotRoom.Size = New System.Drawing.Size(92, 24)
        Me.rbHotRoom.TabIndex = 2
        Me.rbHotRoom.Text = "Relatively hot"
        '
        'TabHelp
        '
        Me.TabHelp.BackColor = System.Drawing.SystemColors.Control
        Me.TabHelp.Controls.Add(Me.lnkBuyBodyGuard)
        Me.TabHelp.Controls.Add(Me.Label20)
        Me.TabHelp.Controls.Add(Me.Label21)
        Me.TabHelp.Controls.Add(Me.Label22)
        Me.TabHelp.Controls.Add(Me.PictureBox21)
        Me.TabHelp.Controls.Add(Me.Label19)
        Me.TabHelp.Controls.Add(Me.Label18)
        Me.TabHelp.Controls.Add(Me.PictureBox4)
        Me.TabHelp.Controls.Add(Me.PictureBox2)
        Me.TabHelp.Controls.Add(Me.pbxElnovikLogo)
        Me.TabHelp.Controls.Add(Me.txtMitevexEmail)
        Me.TabHelp.Controls.Add(Me.lblVersionDate)
        Me.TabHelp.Controls.Add(Me.lblRealeaseDateDate)
        Me.TabHelp.Controls.Add(Me.lblReleaseDateTitle)
        Me.TabHelp.Controls.Add(Me.lblVersionTitle)
        Me.TabHelp.Controls.Add(Me.LinkLabelCheckUpdates)
        Me.TabHelp.Location = New System.Drawing.Point(4, 22)
        Me.TabHelp.Name = "TabHelp"
        Me.TabHelp.Size = New System.Drawing.Size(648, 316)
        Me.TabHelp.TabIndex = 2
        Me.TabHelp.Text = "About"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(334, 158)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(298, 46)
        Me.Label20.TabIndex = 101
        Me.Label20.Text = "The Body Care tab contains the information you need on a daily basis, such as wat" & _
            "er consumption and break time."
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(334, 126)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(298, 28)
        Me.Label21.TabIndex = 100
        Me.Label21.Text = "In order to make the most of BodyGuard, you should adjust sound and time paramete" & _
            "rs in the Settings tab."
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(334, 94)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(298, 28)
        Me.Label22.TabIndex = 99
        Me.Label22.Text = "BodyGuard loads automatically when you turn on your computer, and then runs in th" & _
            "e background."
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(337, 30)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox21.TabIndex = 98
        Me.PictureBox21.TabStop = False
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Label19.Location = New System.Drawing.Point(360, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(168, 18)
        Me.Label19.TabIndex = 97
        Me.Label19.Text = "About BodyGuard"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(334, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(298, 40)
        Me.Label18.TabIndex = 96
        Me.Label18.Text = "BodyGuard's main goal is helping you to maintain your productivity during the day" & _
            ", assisting you to reduce fatigue, eyestrain, headaches and concentration proble" & _
            "ms."
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(32, 58)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox4.TabIndex = 94
        Me.PictureBox4.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(32, 30)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(18, 18)
        Me.PictureBox2.TabIndex = 93
        Me.PictureBox2.TabStop = False
        '
        'pbxElnovikLogo
        '
        Me.pbxElnovikLogo.Image = CType(resources.GetObject("pbxElnovikLogo.Image"), System.Drawing.Image)
        Me.pbxElnovikLogo.Location = New System.Drawing.Point(24, 234)
        Me.pbxElnovikLogo.Name = "pbxElnovikLogo"
        Me.pbxElnovikLogo.Size = New System.Drawing.Size(148, 64)
        Me.pbxElnovikLogo.TabIndex = 2
        Me.pbxElnovikLogo.TabStop = False
        '
        'txtMitevexEmail
        '
        Me.txtMitevexEmail.BackColor = System.Drawing.SystemColors.Control
        Me.txtMitevexEmail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMitevexEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtMitevexEmail.ForeColor = System.Drawing.SystemColors.Desktop
        Me.txtMitevexEmail.Location = New System.Drawing.Point(34, 202)
        Me.txtMitevexEmail.Name = "txtMitevexEmail"
        Me.txtMitevexEmail.ReadOnly = True
        Me.txtMitevexEmail.Size = New System.Drawing.Size(150, 13)
        Me.txtMitevexEmail.TabIndex = 13
        Me.txtMitevexEmail.Text = "support@vendor.example"
        '
        'lblVersionDate
        '
        Me.lblVersionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblVersionDate.Location = New System.Drawing.Point(182, 32)
        Me.lblVersionDate.Name = "lblVersionDate"
        Me.lblVersionDate.Size = New System.Drawing.Size(120, 18)
        Me.lblVersionDate.TabIndex = 10
        Me.lblVersionDate.Text = "1.007"
        '
        'lblRealeaseDateDate
        '
        Me.lblRealeaseDateDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblRealeaseDateDate.Location = New System.Drawing.Point(182, 60)
        Me.lblRealeaseDateDate.Name = "lblRealeaseDateDate"
        Me.lblRealeaseDateDate.Size = New System.Drawing.Size(88, 16)
        Me.lblRealeaseDateDate.TabIndex = 9
        Me.lblRealeaseDateDate.Text = "04/11/2005"
        '
        'lblReleaseDateTitle
        '
        Me.lblReleaseDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblReleaseDateTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblReleaseDateTitle.Location = New System.Drawing.Point(54, 60)
        Me.lblReleaseDateTitle.Name = "lblReleaseDateTitle"
        Me.lblReleaseDateTitle.Size = New System.Drawing.Size(124, 18)
        Me.lblReleaseDateTitle.TabIndex = 6
        Me.lblReleaseDateTitle.Text = "Release date: "
        '
        'lblVersionTitle
        '
        Me.lblVersionTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblVersionTitle.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblVersionTitle.Location = New System.Drawing.Point(54, 32)
        Me.lblVersionTitle.Name = "lblVersionTitle"
        Me.lblVersionTitle.Size = New System.Drawing.Size(124, 18)
        Me.lblVersionTitle.TabIndex = 3
        Me.lblVersionTitle.Text = "BodyGuard version:"
        '
        'LinkLabelCheckUpdates
        '
        Me.LinkLabelCheckUpdates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LinkLabelCheckUpdates.LinkColor = System.Drawing.SystemColors.Desktop
        Me.LinkLabelCheckUpdates.Location = New System.Drawing.Point(32, 182)
        Me.LinkLabelCheckUpdates.Name = "LinkLabelCheckUpdates"
        Me.LinkLabelCheckUpdates.Size = New System.Drawing.Size(152, 16)
        Me.LinkLabelCheckUpdates.TabIndex = 1
        Me.LinkLabelCheckUpdates.TabStop = True
        Me.LinkLabelCheckUpdates.Text = "http://www.vendor.example"
        '
        'lblNextGlassHm
        '
        Me.lblNextGlassHm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblNextGlassHm.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblNextGlassHm.Location = New System.Drawing.Point(456, 44)
        Me.lblNextGlassHm.Name = "lblNextGlassHm"
        Me.lblNextGlassHm.Size = New System.Drawing.Size(32, 16)
        Me.lblNextGlassHm.TabIndex = 82
        Me.lblNextGlassHm.Text = "h:m"
        '
        'lblNextGlassColon
        '
        Me.lblNextGlassColon.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblNextGlassColon.ForeColor = System.Drawing.Color.Purple
        Me.lblNextGlassColon.Location = New System.Drawing.Point(420, 40)
        Me.lblNextGlassColon.Name = "lblNextGlassColon"
        Me.lblNextGlassColon.Size = New System.Drawing.Size(8, 24)
        Me.lblNextGlassColon.TabIndex = 81
        Me.lblNextGlassColon.Text = ":"
        '
        'lblNextGlassMinutes
        '
        Me.lblNextGlassMinutes.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblNextGlassMinutes.ForeColor = System.Drawing.Color.Purple
        Me.lblNextGlassMinutes.Location = New System.Drawing.Point(428, 40)
        Me.lblNextGlassMinutes.Name = "lblNextGlassMinutes"
        Me.lblNextGlassMinutes.Size = New System.Drawing.Size(32, 24)
        Me.lblNextGlassMinutes.TabIndex = 80
        Me.lblNextGlassMinutes.Text = "00"
        '
        'lblNextGlassHours
        '
        Me.lblNextGlassHours.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblNextGlassHours.ForeColor = System.Drawing.Color.Purple
        Me.lblNextGlassHours.Location = New System.Drawing.Point(408, 40)
        Me.lblNextGlassHours.Name = "lblNextGlassHours"
        Me.lblNextGlassHours.Size = New System.Drawing.Size(16, 24)
        Me.lblNextGlassHours.TabIndex = 79
        Me.lblNextGlassHours.Text = "0"
        Me.lblNextGlassHours.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTimeToNextGlass
        '
        Me.lblTimeToNextGlass.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTimeToNextGlass.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblTimeToNextGlass.Location = New System.Drawing.Point(316, 44)
        Me.lblTimeToNextGlass.Name = "lblTimeToNextGlass"
        Me.lblTimeToNextGlass.Size = New System.Drawing.Size(92, 20)
        Me.lblTimeToNextGlass.TabIndex = 78
        Me.lblTimeToNextGlass.Text = "Next drink in:"
        '
        'chkDisableBodyGuard
        '
        Me.chkDisableBodyGuard.Location = New System.Drawing.Point(32, 426)
        Me.chkDisableBodyGuard.Name = "chkDisableBodyGuard"
        Me.chkDisableBodyGuard.Size = New System.Drawing.Size(122, 16)
        Me.chkDisableBodyGuard.TabIndex = 1
        Me.chkDisableBodyGuard.Text = "Stop BodyGuard"
        Me.ToolTip1.SetToolTip(Me.chkDisableBodyGuard, "Stops all BodyGuard activities. Resets BodyGuard when unchecked")
        '
        'lblHmBreakTime
        '
        Me.lblHmBreakTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHmBreakTime.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblHmBreakTime.Location = New System.Drawing.Point(266, 44)
        Me.lblHmBreakTime.Name = "lblHmBreakTime"
        Me.lblHmBreakTime.Size = New System.Drawing.Size(32, 16)
        Me.lblHmBreakTime.TabIndex = 33
        Me.lblHmBreakTime.Text = "h:m"
        '
        'lblEndBreakColon
        '
        Me.lblEndBreakColon.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblEndBreakColon.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblEndBreakColon.Location = New System.Drawing.Point(230, 40)
        Me.lblEndBreakColon.Name = "lblEndBreakColon"
        Me.lblEndBreakColon.Size = New System.Drawing.Size(8, 20)
        Me.lblEndBreakColon.TabIndex = 32
        Me.lblEndBreakColon.Text = ":"
        '
        'lblCurrentBreakTimeMinutes
        '
        Me.lblCurrentBreakTimeMinutes.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblCurrentBreakTimeMinutes.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCurrentBreakTimeMinutes.Location = New System.Drawing.Point(238, 40)
        Me.lblCurrentBreakTimeMinutes.Name = "lblCurrentBreakTimeMinutes"
        Me.lblCurrentBreakTimeMinutes.Size = New System.Drawing.Size(32, 24)
        Me.lblCurrentBreakTimeMinutes.TabIndex = 31
        Me.lblCurrentBreakTimeMinutes.Text = "00"
        '
        'lblCurrentBreakTimeHours
        '
        Me.lblCurrentBreakTimeHours.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblCurrentBreakTimeHours.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblCurrentBreakTimeHours.Location = New System.Drawing.Point(218, 40)
        Me.lblCurrentBreakTimeHours.Name = "lblCurrentBreakTimeHours"
        Me.lblCurrentBreakTimeHours.Size = New System.Drawing.Size(16, 20)
        Me.lblCurrentBreakTimeHours.TabIndex = 30
        Me.lblCurrentBreakTimeHours.Text = "0"
        '
        'lblCurrentBreakTimeTitle
        '
        Me.lblCurrentBreakTimeTitle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblCurrentBreakTimeTitle.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblCurrentBreakTimeTitle.Location = New System.Drawing.Point(110, 44)
        Me.lblCurrentBreakTimeTitle.Name = "lblCurrentBreakTimeTitle"
        Me.lblCurrentBreakTimeTitle.Size = New System.Drawing.Size(106, 16)
        Me.lblCurrentBreakTimeTitle.TabIndex = 29
        Me.lblCurrentBreakTimeTitle.Text = "End of break in:"
        Me.ToolTip1.SetToolTip(Me.lblCurrentBreakTimeTitle, "The time untill the end of the break")
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.btnClose.Location = New System.Drawing.Point(548, 426)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(106, 22)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Hide"
        Me.ToolTip1.SetToolTip(Me.btnClose, "Close BodyGuard main window, BodyGuard remains active")
        '
        'lblHoursToNextBreak
        '
        Me.lblHoursToNextBreak.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHoursToNextBreak.ForeColor = System.Drawing.Color.Purple
        Me.lblHoursToNextBreak.Location = New System.Drawing.Point(204, 40)
        Me.lblHoursToNextBreak.Name = "lblHoursToNextBreak"
        Me.lblHoursToNextBreak.Size = New System.Drawing.Size(16, 24)
        Me.lblHoursToNextBreak.TabIndex = 6
        Me.lblHoursToNextBreak.Text = "h"
        '
        'NotifyIconBodyGuard
        '
        Me.NotifyIconBodyGuard.ContextMenu = Me.ContextMenuBodyGuard
        Me.NotifyIconBodyGuard.Icon = CType(resources.GetObject("NotifyIconBodyGuard.Icon"), System.Drawing.Icon)
        Me.NotifyIconBodyGuard.Text = "BodyGuard"
        '
        'ContextMenuBodyGuard
        '
        Me.ContextMenuBodyGuard.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExitBodyGuard, Me.mnuDisableBodyGuard, Me.mnuEnableBodyGuard, Me.MenuItem1, Me.mnuOpenBodyGuard})
        '
        'mnuExitBodyGuard
        '
        Me.mnuExitBodyGuard.Index = 0
        Me.mnuExitBodyGuard.Text = "Exit BodyGuard"
        '
        'mnuDisableBodyGuard
        '
        Me.mnuDisableBodyGuard.Index = 1
        Me.mnuDisableBodyGuard.Text = "Stop BodyGuard"
        '
        'mnuEnableBodyGuard
        '
        Me.mnuEnableBodyGuard.Index = 2
        Me.mnuEnableBodyGuard.Text = "Start BodyGuard"
        Me.mnuEnableBodyGuard.Visible = False
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "-"
        '
        'mnuOpenBodyGuard
        '
        Me.mnuOpenBodyGuard.Index = 4
        Me.mnuOpenBodyGuard.Text = "Open BodyGuard"
        '
        'TimerBreakPopupHold
        '
        Me.TimerBreakPopupHold.Interval = 8000
        '
        'TimerStartup
        '
        Me.TimerStartup.Interval = 3000
        '
        'TimerNagPopupHold
        '
        Me.TimerNagPopupHold.Interval = 6000
        '
        'lblTimetoNextBreak
        '
        Me.lblTimetoNextBreak.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTimetoNextBreak.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblTimetoNextBreak.Location = New System.Drawing.Point(110, 44)
        Me.lblTimetoNextBreak.Name = "lblTimetoNextBreak"
        Me.lblTimetoNextBreak.Size = New System.Drawing.Size(94, 20)
        Me.lblTimetoNextBreak.TabIndex = 10
        Me.lblTimetoNextBreak.Text = "Next break in:"
        Me.ToolTip1.SetToolTip(Me.lblTimetoNextBreak, "The time until the next break")
        '
        'lblMinutesToNextBreak
        '
        Me.lblMinutesToNextBreak.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblMinutesToNextBreak.ForeColor = System.Drawing.Color.Purple
        Me.lblMinutesToNextBreak.Location = New System.Drawing.Point(224, 40)
        Me.lblMinutesToNextBreak.Name = "lblMinutesToNextBreak"
        Me.lblMinutesToNextBreak.Size = New System.Drawing.Size(36, 24)
        Me.lblMinutesToNextBreak.TabIndex = 11
        Me.lblMinutesToNextBreak.Text = "m"
        '
        'lblToNextBreakColon
        '
        Me.lblToNextBreakColon.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblToNextBreakColon.ForeColor = System.Drawing.Color.Purple
        Me.lblToNextBreakColon.Location = New System.Drawing.Point(216, 40)
        Me.lblToNextBreakColon.Name = "lblToNextBreakColon"
        Me.lblToNextBreakColon.Size = New System.Drawing.Size(8, 23)
        Me.lblToNextBreakColon.TabIndex = 12
        Me.lblToNextBreakColon.Text = ":"
        '
        'lblBreakRecommendedNow
        '
        Me.lblBreakRecommendedNow.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBreakRecommendedNow.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblBreakRecommendedNow.Location = New System.Drawing.Point(164, 16)
        Me.lblBreakRecommendedNow.Name = "lblBreakRecommendedNow"
        Me.lblBreakRecommendedNow.Size = New System.Drawing.Size(250, 20)
        Me.lblBreakRecommendedNow.TabIndex = 13
        Me.lblBreakRecommendedNow.Text = "Break time"
        Me.lblBreakRecommendedNow.Visible = False
        '
        'lblhmTimeToNextBreak
        '
        Me.lblhmTimeToNextBreak.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblhmTimeToNextBreak.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblhmTimeToNextBreak.Location = New System.Drawing.Point(254, 44)
        Me.lblhmTimeToNextBreak.Name = "lblhmTimeToNextBreak"
        Me.lblhmTimeToNextBreak.Size = New System.Drawing.Size(36, 16)
        Me.lblhmTimeToNextBreak.TabIndex = 14
        Me.lblhmTimeToNextBreak.Text = "h:m"
        '
        'TimerSessionTime
        '
        Me.TimerSessionTime.Interval = 60000
        '
        'PictureBoxWatch
        '
        Me.PictureBoxWatch.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.PictureBoxWatch.Image = CType(resources.GetObject("PictureBoxWatch.Image"), System.Drawing.Image)
        Me.PictureBoxWatch.Location = New System.Drawing.Point(30, 6)
        Me.PictureBoxWatch.Name = "PictureBoxWatch"
        Me.PictureBoxWatch.Size = New System.Drawing.Size(70, 66)
        Me.PictureBoxWatch.TabIndex = 5
        Me.PictureBoxWatch.TabStop = False
        '
        'TimerWaterPopupHold
        '
        Me.TimerWaterPopupHold.Interval = 8000
        '
        'lblBodyGuardPaused
        '
        Me.lblBodyGuardPaused.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBodyGuardPaused.ForeColor = System.Drawing.Color.Purple
        Me.lblBodyGuardPaused.Location = New System.Drawing.Point(166, 16)
        Me.lblBodyGuardPaused.Name = "lblBodyGuardPaused"
        Me.lblBodyGuardPaused.Size = New System.Drawing.Size(250, 20)
        Me.lblBodyGuardPaused.TabIndex = 34
        Me.lblBodyGuardPaused.Text = "Paused - user is not active"
        Me.lblBodyGuardPaused.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label11.Location = New System.Drawing.Point(110, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 20)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Status:"
        '
        'lblWordsOfWorkingTime
        '
        Me.lblWordsOfWorkingTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblWordsOfWorkingTime.ForeColor = System.Drawing.Color.Purple
        Me.lblWordsOfWorkingTime.Location = New System.Drawing.Point(164, 16)
        Me.lblWordsOfWorkingTime.Name = "lblWordsOfWorkingTime"
        Me.lblWordsOfWorkingTime.Size = New System.Drawing.Size(326, 20)
        Me.lblWordsOfWorkingTime.TabIndex = 36
        Me.lblWordsOfWorkingTime.Text = "Work time"
        Me.lblWordsOfWorkingTime.Visible = False
        '
        'TimerBreakEndedPopupHold
        '
        Me.TimerBreakEndedPopupHold.Interval = 8000
        '
        'TimerBreakPopupUp
        '
        Me.TimerBreakPopupUp.Interval = 50
        '
        'TimerBreakPopupDown
        '
        Me.TimerBreakPopupDown.Interval = 50
        '
        'TimerBreakEndedPopupUp
        '
        Me.TimerBreakEndedPopupUp.Interval = 50
        '
        'TimerBreakEndedPopupDown
        '
        Me.TimerBreakEndedPopupDown.Interval = 50
        '
        'TimerNagPopupUp
        '
        Me.TimerNagPopupUp.Interval = 50
        '
        'TimerNagPopupDown
        '
        Me.TimerNagPopupDown.Interval = 50
        '
        'TimerWaterPopupUp
        '
        Me.TimerWaterPopupUp.Interval = 50
        '
        'TimerWaterPopupDown
        '
        Me.TimerWaterPopupDown.Interval = 50
        '
        'pBoxRight
        '
        Me.pBoxRight.BackgroundImage = CType(resources.GetObject("pBoxRight.BackgroundImage"), System.Drawing.Image)
        Me.pBoxRight.Location = New System.Drawing.Point(674, 0)
        Me.pBoxRight.Name = "pBoxRight"
        Me.pBoxRight.Size = New System.Drawing.Size(16, 458)
        Me.pBoxRight.TabIndex = 83
        Me.pBoxRight.TabStop = False
        '
        'pBoxLeft
        '
        Me.pBoxLeft.BackgroundImage = CType(resources.GetObject("pBoxLeft.BackgroundImage"), System.Drawing.Image)
        Me.pBoxLeft.Location = New System.Drawing.Point(-2, -6)
        Me.pBoxLeft.Name = "pBoxLeft"
        Me.pBoxLeft.Size = New System.Drawing.Size(16, 462)
        Me.pBoxLeft.TabIndex = 84
        Me.pBoxLeft.TabStop = False
        '
        'lnkBuyBodyGuard
        '
        Me.lnkBuyBodyGuard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lnkBuyBodyGuard.LinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.lnkBuyBodyGuard.Location = New System.Drawing.Point(32, 124)
        Me.lnkBuyBodyGuard.Name = "lnkBuyBodyGuard"
        Me.lnkBuyBodyGuard.Size = New System.Drawing.Size(150, 18)
        Me.lnkBuyBodyGuard.TabIndex = 102
        Me.lnkBuyBodyGuard.TabStop = True
        Me.lnkBuyBodyGuard.Text = "Buy BodyGuard Now!"
        '
        'frmBodyGuardMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.ClientSize = New System.Drawing.Size(690, 458)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblhmTimeToNextBreak)
        Me.Controls.Add(Me.lblHmBreakTime)
        Me.Controls.Add(Me.pBoxLeft)
        Me.Controls.Add(Me.pBoxRight)
        Me.Controls.Add(Me.lblHoursToNextBreak)
        Me.Controls.Add(Me.lblWordsOfWorkingTime)
        Me.Controls.Add(Me.lblBreakRecommendedNow)
        Me.Controls.Add(Me.lblBodyGuardPaused)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblTimetoNextBreak)
        Me.Controls.Add(Me.lblToNextBreakColon)
        Me.Controls.Add(Me.lblMinutesToNextBreak)
        Me.Controls.Add(Me.PictureBoxWatch)
        Me.Controls.Add(Me.lblCurrentBreakTimeMinutes)
        Me.Controls.Add(Me.lblCurrentBreakTimeHours)
        Me.Controls.Add(Me.lblCurrentBreakTimeTitle)
        Me.Controls.Add(Me.lblEndBreakColon)
        Me.Controls.Add(Me.chkDisableBodyGuard)
        Me.Controls.Add(Me.lblNextGlassHm)
        Me.Controls.Add(Me.lblNextGlassColon)
        Me.Controls.Add(Me.lblNextGlassMinutes)
        Me.Controls.Add(Me.lblNextGlassHours)
        Me.Controls.Add(Me.lblTimeToNextGlass)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBodyGuardMain"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BodyGuard 1.0"
        Me.TabControl1.ResumeLayout(False)
        Me.TabBodyCare.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabSettings.ResumeLayout(False)
        CType(Me.tbWorkingTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTimeOfBreak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTimeNag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarSessionHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHelp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
