<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents lblCopyright As System.Windows.Forms.Label
	Friend WithEvents lblCopyrightInfo As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Friend WithEvents tmrSplashClose As System.Windows.Forms.Timer
	Friend WithEvents lblProductVersion As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
		Me.lblCopyright = New System.Windows.Forms.Label
		Me.lblCopyrightInfo = New System.Windows.Forms.Label
		Me.tmrSplashClose = New System.Windows.Forms.Timer(Me.components)
		Me.lblProductVersion = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'lblCopyright
		'
		Me.lblCopyright.AutoSize = True
		Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
		Me.lblCopyright.ForeColor = System.Drawing.Color.White
		Me.lblCopyright.Location = New System.Drawing.Point(8, 264)
		Me.lblCopyright.Name = "lblCopyright"
		Me.lblCopyright.Size = New System.Drawing.Size(460, 13)
		Me.lblCopyright.TabIndex = 0
		Me.lblCopyright.Text = "Copyright © 2005 - 2008 RenlaNo Pty. Ltd. Australian Company Number " & _
			"123 456 789"
		'
		'lblCopyrightInfo
		'
		Me.lblCopyrightInfo.AutoSize = True
		Me.lblCopyrightInfo.BackColor = System.Drawing.Color.Transparent
		Me.lblCopyrightInfo.ForeColor = System.Drawing.Color.White
		Me.lblCopyrightInfo.Location = New System.Drawing.Point(8, 280)
		Me.lblCopyrightInfo.Name = "lblCopyrightInfo"
		Me.lblCopyrightInfo.Size = New System.Drawing.Size(456, 13)
		Me.lblCopyrightInfo.TabIndex = 1
		Me.lblCopyrightInfo.Text = "This program is protected by copyright law and international treaties as described" & _
			" in Help About."
		'
		'tmrSplashClose
		'
		Me.tmrSplashClose.Enabled = True
		Me.tmrSplashClose.Interval = 1000
		'
		'lblProductVersion
		'
		Me.lblProductVersion.AutoSize = True
		Me.lblProductVersion.BackColor = System.Drawing.Color.Transparent
		Me.lblProductVersion.ForeColor = System.Drawing.Color.White
		Me.lblProductVersion.Location = New System.Drawing.Point(280, 128)
		Me.lblProductVersion.Name = "lblProductVersion"
		Me.lblProductVersion.Size = New System.Drawing.Size(84, 13)
		Me.lblProductVersion.TabIndex = 2
		Me.lblProductVersion.Text = "Webpage Editor"
		'
		'frmSplash
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
		Me.ClientSize = New System.Drawing.Size(558, 296)
		Me.ControlBox = False
		Me.Controls.Add(Me.lblProductVersion)
		Me.Controls.Add(Me.lblCopyrightInfo)
		Me.Controls.Add(Me.lblCopyright)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "frmSplash"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Koala Edit"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
