' Declares the main window's controls and components as WithEvents fields of a partial Form class.
' These include a TabControl with tab pages, labels that show hours and minutes as separate values
' split by colon labels, three TrackBars, four Windows Forms Timers, buttons, a checkbox, and a
' tray NotifyIcon with a ContextMenu of four MenuItems. Because each control field is WithEvents,
' any method in this class with a Handles clause for it is attached when the field is assigned.
' Reassigning the field moves those handlers to the new object.
Imports System.ComponentModel
Imports Microsoft.Win32
Imports IsLicenseDotNet

Partial Public Class frmBodyGuardMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents TabSettings As System.Windows.Forms.TabPage
    Friend WithEvents TabHelp As System.Windows.Forms.TabPage
    Friend WithEvents btnRestoreDefaults As System.Windows.Forms.Button
    Friend WithEvents LinkLabelCheckUpdates As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' A NotifyIcon shows in the notification area only while its Visible property is True,
    ''' independently of whether the form itself is shown.
    ''' </summary>
    Friend WithEvents NotifyIconBodyGuard As System.Windows.Forms.NotifyIcon
    Friend WithEvents mnuOpenBodyGuard As System.Windows.Forms.MenuItem
    Friend WithEvents lblAverageBreakPerHour As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTimeAndDate As System.Windows.Forms.Label
    Friend WithEvents lblCurrentBreakTimeHours As System.Windows.Forms.Label
    Friend WithEvents lblCurrentBreakTimeMinutes As System.Windows.Forms.Label
    Friend WithEvents lblCurrentBreakTimeTitle As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSessionStartTime As System.Windows.Forms.Label
    Friend WithEvents lblTotalBreaksHours As System.Windows.Forms.Label
    Friend WithEvents lblTotalBreaksMinutes As System.Windows.Forms.Label
    Friend WithEvents lblTotalBreaksColon As System.Windows.Forms.Label
    Friend WithEvents lblSessionHours As System.Windows.Forms.Label
    Friend WithEvents lblSessionMinutes As System.Windows.Forms.Label
    Friend WithEvents lblSessionColon As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can write to these
    ''' labels directly without Invoke, but a slow handler delays the next tick.
    ''' </summary>
    Friend WithEvents TimerSessionTime As System.Windows.Forms.Timer
    Friend WithEvents btnResetSession As System.Windows.Forms.Button
    Friend WithEvents lblSessionLength As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblWorkToBreakRatio As System.Windows.Forms.Label
    Friend WithEvents TabBodyCare As System.Windows.Forms.TabPage
    Friend WithEvents lblBreakRecommendedNow As System.Windows.Forms.Label
    Friend WithEvents lblMinutesToNextBreak As System.Windows.Forms.Label
    Friend WithEvents lblHoursToNextBreak As System.Windows.Forms.Label
    Friend WithEvents lblTimetoNextBreak As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedChanged fires for programmatic changes to Checked as well as clicks, so code that
    ''' sets this box also runs its handlers.
    ''' </summary>
    Friend WithEvents chkDisableBodyGuard As System.Windows.Forms.CheckBox
    Friend WithEvents TimerNagPopupHold As System.Windows.Forms.Timer
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMinutes As System.Windows.Forms.Label
    Friend WithEvents TimerStartup As System.Windows.Forms.Timer
    Friend WithEvents lblhmBreakLength As System.Windows.Forms.Label
    Friend WithEvents lblColonBreakLength As System.Windows.Forms.Label
    Friend WithEvents lblColonBreakAfter As System.Windows.Forms.Label
    Friend WithEvents lblAnnounceAfter As System.Windows.Forms.Label
    Friend WithEvents TimerBreakPopupHold As System.Windows.Forms.Timer
    Friend WithEvents lblBreakLengthMinutes As System.Windows.Forms.Label
    Friend WithEvents lblBreakLengthHours As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblNgaMinutes As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting a TrackBar's Value outside Minimum to Maximum throws ArgumentOutOfRangeException, so
    ''' restored or default values must already lie in range.
    ''' </summary>
    Friend WithEvents tbTimeNag As System.Windows.Forms.TrackBar
    Friend WithEvents tbTimeOfBreak As System.Windows.Forms.TrackBar
    Friend WithEvents lblMinutesBeforeBreak As System.Windows.Forms.Label
    Friend WithEvents lblHoursBeforeBreak As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbWorkingTime As System.Windows.Forms.TrackBar
    Friend WithEvents mnuEnableBodyGuard As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ContextMenu and MenuItem are the older menu classes, not ContextMenuStrip; each MenuItem
    ''' raises Click when chosen.
    ''' </summary>
    Friend WithEvents ContextMenuBodyGuard As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuDisableBodyGuard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExitBodyGuard As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Components added to this container are disposed when the container is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'drinking timing factors

    'Other factors

    Friend dtDateTime As DateTime 'used to calculate session length in hours and Minutes


End Class 'end partial class frmBodyGuardMain
