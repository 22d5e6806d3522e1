Imports System.Resources

Partial Class frmDrinkWaterPopUp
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

	Friend WithEvents lblDrinkWaterText As System.Windows.Forms.Label
	Friend WithEvents btnCloseWater As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As ResourceManager = New ResourceManager(GetType(frmDrinkWaterPopUp))
		Me.lblDrinkWaterText = New System.Windows.Forms.Label()
		Me.btnCloseWater = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'lblDrinkWaterText
		'
		Me.lblDrinkWaterText.BackColor = System.Drawing.Color.Transparent
		Me.lblDrinkWaterText.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.lblDrinkWaterText.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDrinkWaterText.Location = New System.Drawing.Point(24, 72)
		Me.lblDrinkWaterText.Name = "lblDrinkWaterText"
		Me.lblDrinkWaterText.Size = New System.Drawing.Size(152, 32)
		Me.lblDrinkWaterText.TabIndex = 0
		Me.lblDrinkWaterText.Text = "A glass of water is recommended !"
		'
		'btnCloseWater
		'
		Me.btnCloseWater.BackColor = System.Drawing.Color.Transparent
		Me.btnCloseWater.ForeColor = System.Drawing.Color.Black
		Me.btnCloseWater.Location = New System.Drawing.Point(24, 120)
		Me.btnCloseWater.Name = "btnCloseWater"
		Me.btnCloseWater.Size = New System.Drawing.Size(80, 23)
		Me.btnCloseWater.TabIndex = 1
		Me.btnCloseWater.Text = "Close"
		'
		'frmDrinkWaterPopUp
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = New System.Drawing.Size(200, 160)
		Me.Controls.Add(Me.btnCloseWater)
		Me.Controls.Add(Me.lblDrinkWaterText)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "frmDrinkWaterPopUp"
		Me.ShowInTaskbar = False
		Me.Text = "frmDrinkWater"
		Me.ResumeLayout(False)

	End Sub

End Class
