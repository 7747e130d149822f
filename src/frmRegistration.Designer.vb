<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistration))
        Me.cmdContinue = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.optKoalaEditPro = New System.Windows.Forms.RadioButton
        Me.optKoalaEditFree = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkRegister = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdContinue
        '
        Me.cmdContinue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContinue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdContinue.Location = New System.Drawing.Point(320, 232)
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.Size = New System.Drawing.Size(104, 32)
        Me.cmdContinue.TabIndex = 0
        Me.cmdContinue.Text = "&Continue..."
        Me.cmdContinue.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 72)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Welcome to Koala Edit - your brilliantly simple text and HTML webpage editor with" & _
            " dual-mode visual and code-based editing capabilities!"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(429, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Please choose the Koala Edit version you would like to use below:"
        '
        'optKoalaEditPro
        '
        Me.optKoalaEditPro.AutoSize = True
        Me.optKoalaEditPro.BackColor = System.Drawing.Color.Transparent
        Me.optKoalaEditPro.Checked = True
        Me.optKoalaEditPro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKoalaEditPro.Location = New System.Drawing.Point(104, 120)
        Me.optKoalaEditPro.Name = "optKoalaEditPro"
        Me.optKoalaEditPro.Size = New System.Drawing.Size(206, 17)
        Me.optKoalaEditPro.TabIndex = 3
        Me.optKoalaEditPro.TabStop = True
        Me.optKoalaEditPro.Text = "Koala Edit Plus (Recommended)"
        Me.optKoalaEditPro.UseVisualStyleBackColor = False
        '
        'optKoalaEditFree
        '
        Me.optKoalaEditFree.AutoSize = True
        Me.optKoalaEditFree.BackColor = System.Drawing.Color.Transparent
        Me.optKoalaEditFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKoalaEditFree.Location = New System.Drawing.Point(104, 168)
        Me.optKoalaEditFree.Name = "optKoalaEditFree"
        Me.optKoalaEditFree.Size = New System.Drawing.Size(83, 17)
        Me.optKoalaEditFree.TabIndex = 5
        Me.optKoalaEditFree.Text = "Koala Edit"
        Me.optKoalaEditFree.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(128, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(310, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Adds spell checking and free software updates - only US$24.95!"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(136, 192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(191, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Use the standard version of Koala Edit."
        '
        'chkRegister
        '
        Me.chkRegister.AutoSize = True
        Me.chkRegister.BackColor = System.Drawing.Color.Transparent
        Me.chkRegister.Checked = True
        Me.chkRegister.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRegister.Location = New System.Drawing.Point(144, 216)
        Me.chkRegister.Name = "chkRegister"
        Me.chkRegister.Size = New System.Drawing.Size(116, 17)
        Me.chkRegister.TabIndex = 7
        Me.chkRegister.Text = "Register Koala Edit"
        Me.chkRegister.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(128, 272)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(328, 32)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "* The above upgrade price was valid at time of publishing this software version, " & _
            "but is subject to change at any time."
        '
        'frmRegistration
        '
        Me.AcceptButton = Me.cmdContinue
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(543, 344)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkRegister)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.optKoalaEditFree)
        Me.Controls.Add(Me.optKoalaEditPro)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdContinue)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegistration"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome to Koala Edit"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdContinue As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents optKoalaEditPro As System.Windows.Forms.RadioButton
    Friend WithEvents optKoalaEditFree As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkRegister As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
