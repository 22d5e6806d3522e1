Public Class frmBreakPopup

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

    ''' <summary>
    ''' Hides rather than closes, so the hold tick skips the slide down.
    ''' </summary>
    Private Sub btnCloseBrakeRecommended_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseBrakeRecommended.Click
        System.Windows.Forms.Form.ActiveForm.Hide()
    End Sub

End Class
