Partial Class frmBreakEnded
    Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents lblBrakeIsOver As System.Windows.Forms.Label
	Friend WithEvents btnCloseBrakeIsOver As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBreakEnded))
        Me.lblBrakeIsOver = New System.Windows.Forms.Label
        Me.btnCloseBrakeIsOver = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblBrakeIsOver
        '
        Me.lblBrakeIsOver.BackColor = System.Drawing.Color.Transparent
        Me.lblBrakeIsOver.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBrakeIsOver.Location = New System.Drawing.Point(16, 72)
        Me.lblBrakeIsOver.Name = "lblBrakeIsOver"
        Me.lblBrakeIsOver.Size = New System.Drawing.Size(128, 23)
        Me.lblBrakeIsOver.TabIndex = 0
        Me.lblBrakeIsOver.Text = "Brake is over !"
        '
        'btnCloseBrakeIsOver
        '
        Me.btnCloseBrakeIsOver.BackColor = System.Drawing.Color.Transparent
        Me.btnCloseBrakeIsOver.Location = New System.Drawing.Point(16, 120)
        Me.btnCloseBrakeIsOver.Name = "btnCloseBrakeIsOver"
        Me.btnCloseBrakeIsOver.Size = New System.Drawing.Size(80, 23)
        Me.btnCloseBrakeIsOver.TabIndex = 2
        Me.btnCloseBrakeIsOver.Text = "Close"
        '
        'frmBreakEnded
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(200, 160)
        Me.Controls.Add(Me.btnCloseBrakeIsOver)
        Me.Controls.Add(Me.lblBrakeIsOver)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBreakEnded"
        Me.ShowInTaskbar = False
        Me.Text = "frmBreakEnded"
        Me.ResumeLayout(False)

    End Sub

End Class
