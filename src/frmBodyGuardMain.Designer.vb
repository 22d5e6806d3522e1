Partial Class frmBodyGuardMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Friend WithEvents lblEndBreakColon As System.Windows.Forms.Label
    Friend WithEvents lblToNextBreakColon As System.Windows.Forms.Label
    Friend WithEvents lblSessionHors As System.Windows.Forms.Label
    Friend WithEvents TrackBarSessionHours As System.Windows.Forms.TrackBar
    Friend WithEvents lblAverageBreakM As System.Windows.Forms.Label
    Friend WithEvents PictureBoxWatch As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBoxGlass1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGlass2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGlass3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGlass4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGlass5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGlass6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGlass7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGlass8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGlass9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxGlass10 As System.Windows.Forms.PictureBox
    Friend WithEvents lblRecommendedGlassNumber As System.Windows.Forms.Label
    Friend WithEvents lblCC As System.Windows.Forms.Label
    Friend WithEvents lblGlassesText As System.Windows.Forms.Label
    Friend WithEvents lblEqual As System.Windows.Forms.Label
    Friend WithEvents lblCcText As System.Windows.Forms.Label
    Friend WithEvents PictureBoxGlass11 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblSessionHoursInSettings As System.Windows.Forms.Label
    Friend WithEvents chkDisplayBodyGuardAtBreack As System.Windows.Forms.CheckBox
    Friend WithEvents lblBodyGuardPaused As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblHmBreakTime As System.Windows.Forms.Label
    Friend WithEvents lblhmTimeToNextBreak As System.Windows.Forms.Label
    Friend WithEvents lblRecommendedWaterTitle As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblRecommendedWater As System.Windows.Forms.Label
    Friend WithEvents lblActual As System.Windows.Forms.Label
    Friend WithEvents chkGlass1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass10 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass11 As System.Windows.Forms.CheckBox
    Friend WithEvents lblActualWaterCc As System.Windows.Forms.Label
    Friend WithEvents lblActualWaterGlasses As System.Windows.Forms.Label
    Friend WithEvents lblActualGlassesTitle As System.Windows.Forms.Label
    Friend WithEvents chkDisplayBodyGuardAtWater As System.Windows.Forms.CheckBox
    Friend WithEvents chkGlass12 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxGlass12 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTimeToNextGlass As System.Windows.Forms.Label
    Friend WithEvents TimerWaterPopupHold As System.Windows.Forms.Timer
    Friend WithEvents TimerBreakEndedPopupHold As System.Windows.Forms.Timer
    Friend WithEvents TimerBreakPopupUp As System.Windows.Forms.Timer
    Friend WithEvents TimerBreakPopupDown As System.Windows.Forms.Timer
    Friend WithEvents TimerBreakEndedPopupUp As System.Windows.Forms.Timer
    Friend WithEvents TimerBreakEndedPopupDown As System.Windows.Forms.Timer
    Friend WithEvents TimerNagPopupUp As System.Windows.Forms.Timer
    Friend WithEvents TimerNagPopupDown As System.Windows.Forms.Timer

    'End of Windows Form Designer generated code
#End Region
End Class
