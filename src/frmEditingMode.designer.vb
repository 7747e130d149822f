<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditingMode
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditingMode))
    Me.cmdOK = New System.Windows.Forms.Button()
    Me.lblHeading = New System.Windows.Forms.Label()
    Me.lblChangeModesInfo = New System.Windows.Forms.Label()
    Me.optCodeEdit = New System.Windows.Forms.RadioButton()
    Me.picVisualEdit = New System.Windows.Forms.PictureBox()
    Me.picCodeEdit = New System.Windows.Forms.PictureBox()
    Me.lblCodeModeDescription = New System.Windows.Forms.Label()
    Me.optVisualEdit = New System.Windows.Forms.RadioButton()
    Me.lblVisualModeDescription = New System.Windows.Forms.Label()
    Me.chkAlwaysUse = New System.Windows.Forms.CheckBox()
    CType(Me.picVisualEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.picCodeEdit, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cmdOK
    '
    Me.cmdOK.Location = New System.Drawing.Point(240, 248)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(83, 23)
    Me.cmdOK.TabIndex = 0
    Me.cmdOK.Text = "&Continue"
    Me.cmdOK.UseVisualStyleBackColor = True
    '
    'lblHeading
    '
    Me.lblHeading.AutoSize = True
    Me.lblHeading.Location = New System.Drawing.Point(8, 8)
    Me.lblHeading.Name = "lblHeading"
    Me.lblHeading.Size = New System.Drawing.Size(279, 13)
    Me.lblHeading.TabIndex = 1
    Me.lblHeading.Text = "Please select the webpage editing mode you want to use:"
    '
    'lblChangeModesInfo
    '
    Me.lblChangeModesInfo.Location = New System.Drawing.Point(8, 32)
    Me.lblChangeModesInfo.Name = "lblChangeModesInfo"
    Me.lblChangeModesInfo.Size = New System.Drawing.Size(280, 32)
    Me.lblChangeModesInfo.TabIndex = 2
    Me.lblChangeModesInfo.Text = "You can change the editing mode at any time using the tabs at the bottom of the ed" & _
        "iting window."
    '
    'optCodeEdit
    '
    Me.optCodeEdit.AutoSize = True
    Me.optCodeEdit.Checked = True
    Me.optCodeEdit.Location = New System.Drawing.Point(128, 72)
    Me.optCodeEdit.Name = "optCodeEdit"
    Me.optCodeEdit.Size = New System.Drawing.Size(115, 17)
    Me.optCodeEdit.TabIndex = 3
    Me.optCodeEdit.TabStop = True
    Me.optCodeEdit.Text = "Code Editing Mode"
    Me.optCodeEdit.UseVisualStyleBackColor = True
    '
    'picVisualEdit
    '
    Me.picVisualEdit.BackgroundImage = CType(resources.GetObject("picVisualEdit.BackgroundImage"), System.Drawing.Image)
    Me.picVisualEdit.Location = New System.Drawing.Point(16, 144)
    Me.picVisualEdit.Name = "picVisualEdit"
    Me.picVisualEdit.Size = New System.Drawing.Size(100, 60)
    Me.picVisualEdit.TabIndex = 5
    Me.picVisualEdit.TabStop = False
    '
    'picCodeEdit
    '
    Me.picCodeEdit.BackgroundImage = CType(resources.GetObject("picCodeEdit.BackgroundImage"), System.Drawing.Image)
    Me.picCodeEdit.Location = New System.Drawing.Point(16, 72)
    Me.picCodeEdit.Name = "picCodeEdit"
    Me.picCodeEdit.Size = New System.Drawing.Size(100, 60)
    Me.picCodeEdit.TabIndex = 4
    Me.picCodeEdit.TabStop = False
    '
    'lblCodeModeDescription
    '
    Me.lblCodeModeDescription.Location = New System.Drawing.Point(128, 96)
    Me.lblCodeModeDescription.Name = "lblCodeModeDescription"
    Me.lblCodeModeDescription.Size = New System.Drawing.Size(160, 32)
    Me.lblCodeModeDescription.TabIndex = 4
    Me.lblCodeModeDescription.Text = "Write HTML, CSS, PHP and JavaScript code yourself."
    '
    'optVisualEdit
    '
    Me.optVisualEdit.AutoSize = True
    Me.optVisualEdit.Location = New System.Drawing.Point(128, 144)
    Me.optVisualEdit.Name = "optVisualEdit"
    Me.optVisualEdit.Size = New System.Drawing.Size(118, 17)
    Me.optVisualEdit.TabIndex = 5
    Me.optVisualEdit.TabStop = True
    Me.optVisualEdit.Text = "Visual Editing Mode"
    Me.optVisualEdit.UseVisualStyleBackColor = True
    '
    'lblVisualModeDescription
    '
    Me.lblVisualModeDescription.Location = New System.Drawing.Point(128, 168)
    Me.lblVisualModeDescription.Name = "lblVisualModeDescription"
    Me.lblVisualModeDescription.Size = New System.Drawing.Size(168, 32)
    Me.lblVisualModeDescription.TabIndex = 6
    Me.lblVisualModeDescription.Text = "Design your webpage visually, just like in a word processor."
    '
    'chkAlwaysUse
    '
    Me.chkAlwaysUse.AutoSize = True
    Me.chkAlwaysUse.Location = New System.Drawing.Point(8, 216)
    Me.chkAlwaysUse.Name = "chkAlwaysUse"
    Me.chkAlwaysUse.Size = New System.Drawing.Size(313, 17)
    Me.chkAlwaysUse.TabIndex = 7
    Me.chkAlwaysUse.Text = "Always use my choice above; do not ask this question again."
    Me.chkAlwaysUse.UseVisualStyleBackColor = True
    '
    'frmEditingMode
    '
    Me.AcceptButton = Me.cmdOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(333, 280)
    Me.Controls.Add(Me.chkAlwaysUse)
    Me.Controls.Add(Me.lblVisualModeDescription)
    Me.Controls.Add(Me.optVisualEdit)
    Me.Controls.Add(Me.lblCodeModeDescription)
    Me.Controls.Add(Me.picVisualEdit)
    Me.Controls.Add(Me.picCodeEdit)
    Me.Controls.Add(Me.optCodeEdit)
    Me.Controls.Add(Me.lblChangeModesInfo)
    Me.Controls.Add(Me.lblHeading)
    Me.Controls.Add(Me.cmdOK)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmEditingMode"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Editing Mode"
    CType(Me.picVisualEdit, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.picCodeEdit, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents cmdOK As System.Windows.Forms.Button
  Friend WithEvents lblHeading As System.Windows.Forms.Label
  Friend WithEvents lblChangeModesInfo As System.Windows.Forms.Label
  Friend WithEvents optCodeEdit As System.Windows.Forms.RadioButton
  Friend WithEvents picCodeEdit As System.Windows.Forms.PictureBox
  Friend WithEvents picVisualEdit As System.Windows.Forms.PictureBox
  Friend WithEvents lblCodeModeDescription As System.Windows.Forms.Label
  Friend WithEvents optVisualEdit As System.Windows.Forms.RadioButton
  Friend WithEvents lblVisualModeDescription As System.Windows.Forms.Label
  Friend WithEvents chkAlwaysUse As System.Windows.Forms.CheckBox
End Class
