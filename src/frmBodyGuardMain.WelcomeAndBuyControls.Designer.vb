Partial Class frmBodyGuardMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblWelcome As System.Windows.Forms.Label
    Friend WithEvents lblParagraph1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOkClosePanel As System.Windows.Forms.Button
    Friend WithEvents lblSecondParagraph As System.Windows.Forms.Label
    Friend WithEvents lblThirdParagraph As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents lnkBuyBodyGuard As System.Windows.Forms.LinkLabel
End Class
