Public Class frmDrinkWaterPopUp

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

	'when the close button is pressed
	Private Sub btnCloseWater_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseWater.Click
		System.Windows.Forms.Form.ActiveForm.Hide()
	End Sub

End Class
