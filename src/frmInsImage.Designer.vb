<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsImage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsImage))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lblImageLocation = New System.Windows.Forms.Label()
        Me.txtSrc = New System.Windows.Forms.TextBox()
        Me.cmdBrowse = New System.Windows.Forms.Button()
        Me.lblImageName = New System.Windows.Forms.Label()
        Me.txtImgName = New System.Windows.Forms.TextBox()
        Me.lblAltText = New System.Windows.Forms.Label()
        Me.txtAlt = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtHeight = New System.Windows.Forms.NumericUpDown()
        Me.txtWidth = New System.Windows.Forms.NumericUpDown()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.chkSpecifySize = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtVSpace = New System.Windows.Forms.NumericUpDown()
        Me.lblVertical = New System.Windows.Forms.Label()
        Me.txtHSpace = New System.Windows.Forms.NumericUpDown()
        Me.lblHorizontal = New System.Windows.Forms.Label()
        Me.chkSpecifyWhiteSpace = New System.Windows.Forms.CheckBox()
        Me.chkBorder = New System.Windows.Forms.CheckBox()
        Me.txtBorder = New System.Windows.Forms.NumericUpDown()
        Me.lblAlignment = New System.Windows.Forms.Label()
        Me.cboAlignment = New System.Windows.Forms.ComboBox()
        Me.cdlBrowse = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtVSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(336, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(336, 40)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 14
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblImageLocation
        '
        Me.lblImageLocation.AutoSize = True
        Me.lblImageLocation.Location = New System.Drawing.Point(8, 8)
        Me.lblImageLocation.Name = "lblImageLocation"
        Me.lblImageLocation.Size = New System.Drawing.Size(80, 13)
        Me.lblImageLocation.TabIndex = 1
        Me.lblImageLocation.Text = "Image Location"
        '
        'txtSrc
        '
        Me.txtSrc.Location = New System.Drawing.Point(8, 24)
        Me.txtSrc.Name = "txtSrc"
        Me.txtSrc.Size = New System.Drawing.Size(232, 20)
        Me.txtSrc.TabIndex = 2
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Location = New System.Drawing.Point(248, 24)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(75, 23)
        Me.cmdBrowse.TabIndex = 3
        Me.cmdBrowse.Text = "Browse..."
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'lblImageName
        '
        Me.lblImageName.AutoSize = True
        Me.lblImageName.Location = New System.Drawing.Point(8, 56)
        Me.lblImageName.Name = "lblImageName"
        Me.lblImageName.Size = New System.Drawing.Size(67, 13)
        Me.lblImageName.TabIndex = 4
        Me.lblImageName.Text = "Image Name"
        '
        'txtImgName
        '
        Me.txtImgName.Location = New System.Drawing.Point(8, 72)
        Me.txtImgName.Name = "txtImgName"
        Me.txtImgName.Size = New System.Drawing.Size(312, 20)
        Me.txtImgName.TabIndex = 5
        '
        'lblAltText
        '
        Me.lblAltText.AutoSize = True
        Me.lblAltText.Location = New System.Drawing.Point(8, 104)
        Me.lblAltText.Name = "lblAltText"
        Me.lblAltText.Size = New System.Drawing.Size(84, 13)
        Me.lblAltText.TabIndex = 6
        Me.lblAltText.Text = "Alternative Text:"
        '
        'txtAlt
        '
        Me.txtAlt.Location = New System.Drawing.Point(8, 120)
        Me.txtAlt.Name = "txtAlt"
        Me.txtAlt.Size = New System.Drawing.Size(312, 20)
        Me.txtAlt.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtHeight)
        Me.GroupBox1.Controls.Add(Me.txtWidth)
        Me.GroupBox1.Controls.Add(Me.lblHeight)
        Me.GroupBox1.Controls.Add(Me.lblWidth)
        Me.GroupBox1.Controls.Add(Me.chkSpecifySize)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 88)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'txtHeight
        '
        Me.txtHeight.Enabled = False
        Me.txtHeight.Location = New System.Drawing.Point(64, 56)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(56, 20)
        Me.txtHeight.TabIndex = 4
        '
        'txtWidth
        '
        Me.txtWidth.Enabled = False
        Me.txtWidth.Location = New System.Drawing.Point(64, 24)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(56, 20)
        Me.txtWidth.TabIndex = 2
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Enabled = False
        Me.lblHeight.Location = New System.Drawing.Point(16, 56)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(41, 13)
        Me.lblHeight.TabIndex = 3
        Me.lblHeight.Text = "Height:"
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Enabled = False
        Me.lblWidth.Location = New System.Drawing.Point(16, 24)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(38, 13)
        Me.lblWidth.TabIndex = 1
        Me.lblWidth.Text = "Width:"
        '
        'chkSpecifySize
        '
        Me.chkSpecifySize.AutoSize = True
        Me.chkSpecifySize.Location = New System.Drawing.Point(8, 0)
        Me.chkSpecifySize.Name = "chkSpecifySize"
        Me.chkSpecifySize.Size = New System.Drawing.Size(84, 17)
        Me.chkSpecifySize.TabIndex = 0
        Me.chkSpecifySize.Text = "Specify Size"
        Me.chkSpecifySize.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtVSpace)
        Me.GroupBox2.Controls.Add(Me.lblVertical)
        Me.GroupBox2.Controls.Add(Me.txtHSpace)
        Me.GroupBox2.Controls.Add(Me.lblHorizontal)
        Me.GroupBox2.Controls.Add(Me.chkSpecifyWhiteSpace)
        Me.GroupBox2.Location = New System.Drawing.Point(168, 152)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(152, 88)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'txtVSpace
        '
        Me.txtVSpace.Enabled = False
        Me.txtVSpace.Location = New System.Drawing.Point(80, 56)
        Me.txtVSpace.Name = "txtVSpace"
        Me.txtVSpace.Size = New System.Drawing.Size(56, 20)
        Me.txtVSpace.TabIndex = 4
        '
        'lblVertical
        '
        Me.lblVertical.AutoSize = True
        Me.lblVertical.Enabled = False
        Me.lblVertical.Location = New System.Drawing.Point(16, 56)
        Me.lblVertical.Name = "lblVertical"
        Me.lblVertical.Size = New System.Drawing.Size(45, 13)
        Me.lblVertical.TabIndex = 3
        Me.lblVertical.Text = "Vertical:"
        '
        'txtHSpace
        '
        Me.txtHSpace.Enabled = False
        Me.txtHSpace.Location = New System.Drawing.Point(80, 24)
        Me.txtHSpace.Name = "txtHSpace"
        Me.txtHSpace.Size = New System.Drawing.Size(56, 20)
        Me.txtHSpace.TabIndex = 2
        '
        'lblHorizontal
        '
        Me.lblHorizontal.AutoSize = True
        Me.lblHorizontal.Enabled = False
        Me.lblHorizontal.Location = New System.Drawing.Point(16, 24)
        Me.lblHorizontal.Name = "lblHorizontal"
        Me.lblHorizontal.Size = New System.Drawing.Size(57, 13)
        Me.lblHorizontal.TabIndex = 1
        Me.lblHorizontal.Text = "Horizontal:"
        '
        'chkSpecifyWhiteSpace
        '
        Me.chkSpecifyWhiteSpace.AutoSize = True
        Me.chkSpecifyWhiteSpace.Location = New System.Drawing.Point(8, 0)
        Me.chkSpecifyWhiteSpace.Name = "chkSpecifyWhiteSpace"
        Me.chkSpecifyWhiteSpace.Size = New System.Drawing.Size(126, 17)
        Me.chkSpecifyWhiteSpace.TabIndex = 0
        Me.chkSpecifyWhiteSpace.Text = "Specify White Space"
        Me.chkSpecifyWhiteSpace.UseVisualStyleBackColor = True
        '
        'chkBorder
        '
        Me.chkBorder.AutoSize = True
        Me.chkBorder.Location = New System.Drawing.Point(8, 248)
        Me.chkBorder.Name = "chkBorder"
        Me.chkBorder.Size = New System.Drawing.Size(150, 17)
        Me.chkBorder.TabIndex = 10
        Me.chkBorder.Text = "Specify Border Thickness:"
        Me.chkBorder.UseVisualStyleBackColor = True
        '
        'txtBorder
        '
        Me.txtBorder.Location = New System.Drawing.Point(160, 248)
        Me.txtBorder.Name = "txtBorder"
        Me.txtBorder.Size = New System.Drawing.Size(48, 20)
        Me.txtBorder.TabIndex = 11
        '
        'lblAlignment
        '
        Me.lblAlignment.AutoSize = True
        Me.lblAlignment.Location = New System.Drawing.Point(8, 272)
        Me.lblAlignment.Name = "lblAlignment"
        Me.lblAlignment.Size = New System.Drawing.Size(56, 13)
        Me.lblAlignment.TabIndex = 12
        Me.lblAlignment.Text = "Alignment:"
        '
        'cboAlignment
        '
        Me.cboAlignment.FormattingEnabled = True
        Me.cboAlignment.Items.AddRange(New Object() {"bottom", "middle", "top", "left", "right"})
        Me.cboAlignment.Location = New System.Drawing.Point(64, 272)
        Me.cboAlignment.Name = "cboAlignment"
        Me.cboAlignment.Size = New System.Drawing.Size(72, 21)
        Me.cboAlignment.TabIndex = 13
        '
        'cdlBrowse
        '
        Me.cdlBrowse.Filter = resources.GetString("cdlBrowse.Filter")
        Me.cdlBrowse.FilterIndex = 2
        Me.cdlBrowse.Title = "Browse for image"
        '
        'frmInsImage
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(420, 303)
        Me.Controls.Add(Me.cboAlignment)
        Me.Controls.Add(Me.lblAlignment)
        Me.Controls.Add(Me.txtBorder)
        Me.Controls.Add(Me.chkBorder)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtAlt)
        Me.Controls.Add(Me.lblAltText)
        Me.Controls.Add(Me.txtImgName)
        Me.Controls.Add(Me.lblImageName)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.txtSrc)
        Me.Controls.Add(Me.lblImageLocation)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsImage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Image"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtVSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBorder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblImageLocation As System.Windows.Forms.Label
    Friend WithEvents txtSrc As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents lblImageName As System.Windows.Forms.Label
    Friend WithEvents txtImgName As System.Windows.Forms.TextBox
    Friend WithEvents lblAltText As System.Windows.Forms.Label
    Friend WithEvents txtAlt As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents chkSpecifySize As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSpecifyWhiteSpace As System.Windows.Forms.CheckBox
    Friend WithEvents txtVSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblVertical As System.Windows.Forms.Label
    Friend WithEvents txtHSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHorizontal As System.Windows.Forms.Label
    Friend WithEvents chkBorder As System.Windows.Forms.CheckBox
    Friend WithEvents txtBorder As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblAlignment As System.Windows.Forms.Label
    Friend WithEvents cboAlignment As System.Windows.Forms.ComboBox
    Friend WithEvents cdlBrowse As System.Windows.Forms.OpenFileDialog
End Class
