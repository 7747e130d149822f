<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpgrade
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpgrade))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblPurchaseProduct1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.fmeRegistrationCode = New System.Windows.Forms.GroupBox
        Me.cmdUpgrade = New System.Windows.Forms.Button
        Me.txtRegCodeSet3 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtRegCodeSet2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRegCodeSet1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblPurchaseProduct2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.pnlLicense = New System.Windows.Forms.Panel
        Me.cmdDecline = New System.Windows.Forms.Button
        Me.cmdAccept = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtLicense = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.picSetupIcon = New System.Windows.Forms.PictureBox
        Me.fmeRegistrationCode.SuspendLayout()
        Me.pnlLicense.SuspendLayout()
        CType(Me.picSetupIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(244, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Upgrading to Koala Edit Plus is easy!"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(72, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "1) Order Koala Edit Plus securely online -"
        '
        'lblPurchaseProduct1
        '
        Me.lblPurchaseProduct1.AutoSize = True
        Me.lblPurchaseProduct1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPurchaseProduct1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseProduct1.ForeColor = System.Drawing.Color.Blue
        Me.lblPurchaseProduct1.Location = New System.Drawing.Point(272, 112)
        Me.lblPurchaseProduct1.Name = "lblPurchaseProduct1"
        Me.lblPurchaseProduct1.Size = New System.Drawing.Size(118, 13)
        Me.lblPurchaseProduct1.TabIndex = 2
        Me.lblPurchaseProduct1.Text = "click here to order now!"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(72, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(329, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "2) Enter your registration code below, then click 'Complete Upgrade'."
        '
        'fmeRegistrationCode
        '
        Me.fmeRegistrationCode.BackColor = System.Drawing.Color.Transparent
        Me.fmeRegistrationCode.Controls.Add(Me.cmdUpgrade)
        Me.fmeRegistrationCode.Controls.Add(Me.txtRegCodeSet3)
        Me.fmeRegistrationCode.Controls.Add(Me.Label8)
        Me.fmeRegistrationCode.Controls.Add(Me.txtRegCodeSet2)
        Me.fmeRegistrationCode.Controls.Add(Me.Label7)
        Me.fmeRegistrationCode.Controls.Add(Me.txtRegCodeSet1)
        Me.fmeRegistrationCode.Controls.Add(Me.Label6)
        Me.fmeRegistrationCode.Controls.Add(Me.lblPurchaseProduct2)
        Me.fmeRegistrationCode.Controls.Add(Me.Label4)
        Me.fmeRegistrationCode.Location = New System.Drawing.Point(72, 160)
        Me.fmeRegistrationCode.Name = "fmeRegistrationCode"
        Me.fmeRegistrationCode.Size = New System.Drawing.Size(360, 120)
        Me.fmeRegistrationCode.TabIndex = 4
        Me.fmeRegistrationCode.TabStop = False
        Me.fmeRegistrationCode.Text = "Koala Edit Plus Registration Code"
        '
        'cmdUpgrade
        '
        Me.cmdUpgrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpgrade.Location = New System.Drawing.Point(184, 88)
        Me.cmdUpgrade.Name = "cmdUpgrade"
        Me.cmdUpgrade.Size = New System.Drawing.Size(152, 23)
        Me.cmdUpgrade.TabIndex = 8
        Me.cmdUpgrade.Text = "&Complete Upgrade!"
        Me.cmdUpgrade.UseVisualStyleBackColor = True
        '
        'txtRegCodeSet3
        '
        Me.txtRegCodeSet3.Location = New System.Drawing.Point(264, 64)
        Me.txtRegCodeSet3.MaxLength = 5
        Me.txtRegCodeSet3.Name = "txtRegCodeSet3"
        Me.txtRegCodeSet3.Size = New System.Drawing.Size(72, 20)
        Me.txtRegCodeSet3.TabIndex = 7
        Me.txtRegCodeSet3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(248, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 16)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "-"
        '
        'txtRegCodeSet2
        '
        Me.txtRegCodeSet2.Location = New System.Drawing.Point(168, 64)
        Me.txtRegCodeSet2.MaxLength = 5
        Me.txtRegCodeSet2.Name = "txtRegCodeSet2"
        Me.txtRegCodeSet2.Size = New System.Drawing.Size(72, 20)
        Me.txtRegCodeSet2.TabIndex = 5
        Me.txtRegCodeSet2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(152, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "-"
        '
        'txtRegCodeSet1
        '
        Me.txtRegCodeSet1.Location = New System.Drawing.Point(72, 64)
        Me.txtRegCodeSet1.MaxLength = 5
        Me.txtRegCodeSet1.Name = "txtRegCodeSet1"
        Me.txtRegCodeSet1.Size = New System.Drawing.Size(72, 20)
        Me.txtRegCodeSet1.TabIndex = 3
        Me.txtRegCodeSet1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(72, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "below:"
        '
        'lblPurchaseProduct2
        '
        Me.lblPurchaseProduct2.AutoSize = True
        Me.lblPurchaseProduct2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPurchaseProduct2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseProduct2.ForeColor = System.Drawing.Color.Blue
        Me.lblPurchaseProduct2.Location = New System.Drawing.Point(8, 40)
        Me.lblPurchaseProduct2.Name = "lblPurchaseProduct2"
        Me.lblPurchaseProduct2.Size = New System.Drawing.Size(62, 13)
        Me.lblPurchaseProduct2.TabIndex = 1
        Me.lblPurchaseProduct2.Text = "online order"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(351, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Enter the 15-digit registration code you received upon completion of your "
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(416, 312)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'pnlLicense
        '
        Me.pnlLicense.BackColor = System.Drawing.SystemColors.Control
        Me.pnlLicense.Controls.Add(Me.cmdDecline)
        Me.pnlLicense.Controls.Add(Me.cmdAccept)
        Me.pnlLicense.Controls.Add(Me.Label10)
        Me.pnlLicense.Controls.Add(Me.txtLicense)
        Me.pnlLicense.Controls.Add(Me.Label9)
        Me.pnlLicense.Controls.Add(Me.Label5)
        Me.pnlLicense.Controls.Add(Me.picSetupIcon)
        Me.pnlLicense.Location = New System.Drawing.Point(0, 0)
        Me.pnlLicense.Name = "pnlLicense"
        Me.pnlLicense.Size = New System.Drawing.Size(504, 344)
        Me.pnlLicense.TabIndex = 6
        Me.pnlLicense.Visible = False
        '
        'cmdDecline
        '
        Me.cmdDecline.Location = New System.Drawing.Point(264, 304)
        Me.cmdDecline.Name = "cmdDecline"
        Me.cmdDecline.Size = New System.Drawing.Size(75, 23)
        Me.cmdDecline.TabIndex = 5
        Me.cmdDecline.Text = "I &Decline"
        Me.cmdDecline.UseVisualStyleBackColor = True
        '
        'cmdAccept
        '
        Me.cmdAccept.Location = New System.Drawing.Point(184, 304)
        Me.cmdAccept.Name = "cmdAccept"
        Me.cmdAccept.Size = New System.Drawing.Size(75, 23)
        Me.cmdAccept.TabIndex = 4
        Me.cmdAccept.Text = "I &Accept"
        Me.cmdAccept.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(48, 264)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(440, 32)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "If you choose 'I Decline', the product will not be upgraded to the Professional v" & _
            "ersion. You must accept the license agreement before you can upgrade this produc" & _
            "t."
        '
        'txtLicense
        '
        Me.txtLicense.BackColor = System.Drawing.SystemColors.Control
        Me.txtLicense.Location = New System.Drawing.Point(48, 56)
        Me.txtLicense.Multiline = True
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.ReadOnly = True
        Me.txtLicense.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLicense.Size = New System.Drawing.Size(440, 200)
        Me.txtLicense.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(48, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(285, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Press the PAGE DOWN key to see more of the agreement."
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(48, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(424, 32)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "You must accept the following license agreement before you can upgrade to Koala E" & _
            "dit Plus."
        '
        'picSetupIcon
        '
        Me.picSetupIcon.Image = CType(resources.GetObject("picSetupIcon.Image"), System.Drawing.Image)
        Me.picSetupIcon.Location = New System.Drawing.Point(8, 8)
        Me.picSetupIcon.Name = "picSetupIcon"
        Me.picSetupIcon.Size = New System.Drawing.Size(32, 32)
        Me.picSetupIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSetupIcon.TabIndex = 0
        Me.picSetupIcon.TabStop = False
        '
        'frmUpgrade
        '
        Me.AcceptButton = Me.cmdUpgrade
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(497, 340)
        Me.Controls.Add(Me.pnlLicense)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.fmeRegistrationCode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblPurchaseProduct1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpgrade"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upgrade to Koala Edit Plus"
        Me.fmeRegistrationCode.ResumeLayout(False)
        Me.fmeRegistrationCode.PerformLayout()
        Me.pnlLicense.ResumeLayout(False)
        Me.pnlLicense.PerformLayout()
        CType(Me.picSetupIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseProduct1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fmeRegistrationCode As System.Windows.Forms.GroupBox
    Friend WithEvents txtRegCodeSet3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRegCodeSet2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRegCodeSet1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseProduct2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdUpgrade As System.Windows.Forms.Button
    Friend WithEvents pnlLicense As System.Windows.Forms.Panel
    Friend WithEvents txtLicense As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents picSetupIcon As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDecline As System.Windows.Forms.Button
    Friend WithEvents cmdAccept As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
