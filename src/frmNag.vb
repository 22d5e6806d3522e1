Public Class frmNag

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

	'When the close button of the nag form is pressed
	Private Sub btnCloseNag_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseNag.Click
		System.Windows.Forms.Form.ActiveForm.Hide()
	End Sub

End Class
