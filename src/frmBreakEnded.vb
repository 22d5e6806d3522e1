Public Class frmBreakEnded

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

    ''' <summary>
    ''' Hides rather than closes, so the hold tick sees Visible False.
    ''' </summary>
    Private Sub btnCloseBrakeIsOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseBrakeIsOver.Click
        System.Windows.Forms.Form.ActiveForm.Hide()
    End Sub

End Class
