Imports System.Resources

Partial Class frmNag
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

	Friend WithEvents lblMissedBreak As System.Windows.Forms.Label
	Friend WithEvents btnCloseNag As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As ResourceManager = New ResourceManager(GetType(frmNag))
		Me.lblMissedBreak = New System.Windows.Forms.Label()
		Me.btnCloseNag = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'lblMissedBreak
		'
		Me.lblMissedBreak.BackColor = System.Drawing.Color.Transparent
		Me.lblMissedBreak.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
		Me.lblMissedBreak.Location = New System.Drawing.Point(24, 72)
		Me.lblMissedBreak.Name = "lblMissedBreak"
		Me.lblMissedBreak.Size = New System.Drawing.Size(144, 40)
		Me.lblMissedBreak.TabIndex = 0
		Me.lblMissedBreak.Text = "You do not have enough break time !"
		'
		'btnCloseNag
		'
		Me.btnCloseNag.BackColor = System.Drawing.Color.Transparent
		Me.btnCloseNag.Location = New System.Drawing.Point(24, 120)
		Me.btnCloseNag.Name = "btnCloseNag"
		Me.btnCloseNag.Size = New System.Drawing.Size(80, 23)
		Me.btnCloseNag.TabIndex = 2
		Me.btnCloseNag.Text = "Close"
		'
		'frmNag
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = New System.Drawing.Size(200, 160)
		Me.ControlBox = False
		Me.Controls.Add(Me.btnCloseNag)
		Me.Controls.Add(Me.lblMissedBreak)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmNag"
		Me.ShowInTaskbar = False
		Me.Text = "frmNag"
		Me.ResumeLayout(False)

	End Sub

End Class
