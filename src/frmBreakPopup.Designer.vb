Partial Class frmBreakPopup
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

	Friend WithEvents lblBreakIsRecommended As System.Windows.Forms.Label
	Friend WithEvents btnCloseBrakeRecommended As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBreakPopup))
        Me.lblBreakIsRecommended = New System.Windows.Forms.Label
        Me.btnCloseBrakeRecommended = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblBreakIsRecommended
        '
        Me.lblBreakIsRecommended.BackColor = System.Drawing.Color.Transparent
        Me.lblBreakIsRecommended.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblBreakIsRecommended.Location = New System.Drawing.Point(16, 72)
        Me.lblBreakIsRecommended.Name = "lblBreakIsRecommended"
        Me.lblBreakIsRecommended.Size = New System.Drawing.Size(160, 40)
        Me.lblBreakIsRecommended.TabIndex = 0
        Me.lblBreakIsRecommended.Text = "Break and exercise are recommended !"
        '
        'btnCloseBrakeRecommended
        '
        Me.btnCloseBrakeRecommended.BackColor = System.Drawing.Color.Transparent
        Me.btnCloseBrakeRecommended.Location = New System.Drawing.Point(16, 120)
        Me.btnCloseBrakeRecommended.Name = "btnCloseBrakeRecommended"
        Me.btnCloseBrakeRecommended.Size = New System.Drawing.Size(80, 23)
        Me.btnCloseBrakeRecommended.TabIndex = 3
        Me.btnCloseBrakeRecommended.Text = "Close"
        '
        'frmBreakPopup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(200, 160)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCloseBrakeRecommended)
        Me.Controls.Add(Me.lblBreakIsRecommended)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBreakPopup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmBreakPopup"
        Me.ResumeLayout(False)

    End Sub

End Class
