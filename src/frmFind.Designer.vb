<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFind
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
        Me.lblFind = New System.Windows.Forms.Label
        Me.txtFind = New System.Windows.Forms.TextBox
        Me.lblReplace = New System.Windows.Forms.Label
        Me.txtReplace = New System.Windows.Forms.TextBox
        Me.cmdFindNext = New System.Windows.Forms.Button
        Me.cmdReplace = New System.Windows.Forms.Button
        Me.cmdReplaceAll = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Location = New System.Drawing.Point(8, 12)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.TabIndex = 0
        Me.lblFind.Text = "Find what:"
        '
        'txtFind
        '
        Me.txtFind.Location = New System.Drawing.Point(88, 8)
        Me.txtFind.Name = "txtFind"
        Me.txtFind.Size = New System.Drawing.Size(224, 20)
        Me.txtFind.TabIndex = 1
        '
        'lblReplace
        '
        Me.lblReplace.AutoSize = True
        Me.lblReplace.Location = New System.Drawing.Point(8, 44)
        Me.lblReplace.Name = "lblReplace"
        Me.lblReplace.TabIndex = 2
        Me.lblReplace.Text = "Replace with:"
        Me.lblReplace.Visible = False
        '
        'txtReplace
        '
        Me.txtReplace.Location = New System.Drawing.Point(88, 40)
        Me.txtReplace.Name = "txtReplace"
        Me.txtReplace.Size = New System.Drawing.Size(224, 20)
        Me.txtReplace.TabIndex = 3
        Me.txtReplace.Visible = False
        '
        'cmdFindNext
        '
        Me.cmdFindNext.Location = New System.Drawing.Point(320, 8)
        Me.cmdFindNext.Name = "cmdFindNext"
        Me.cmdFindNext.Size = New System.Drawing.Size(88, 23)
        Me.cmdFindNext.TabIndex = 4
        Me.cmdFindNext.Text = "&Find Next"
        Me.cmdFindNext.UseVisualStyleBackColor = True
        '
        'cmdReplace
        '
        Me.cmdReplace.Location = New System.Drawing.Point(320, 36)
        Me.cmdReplace.Name = "cmdReplace"
        Me.cmdReplace.Size = New System.Drawing.Size(88, 23)
        Me.cmdReplace.TabIndex = 5
        Me.cmdReplace.Text = "&Replace"
        Me.cmdReplace.UseVisualStyleBackColor = True
        Me.cmdReplace.Visible = False
        '
        'cmdReplaceAll
        '
        Me.cmdReplaceAll.Location = New System.Drawing.Point(320, 64)
        Me.cmdReplaceAll.Name = "cmdReplaceAll"
        Me.cmdReplaceAll.Size = New System.Drawing.Size(88, 23)
        Me.cmdReplaceAll.TabIndex = 6
        Me.cmdReplaceAll.Text = "Replace &All"
        Me.cmdReplaceAll.UseVisualStyleBackColor = True
        Me.cmdReplaceAll.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(320, 92)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(88, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmFind
        '
        Me.AcceptButton = Me.cmdFindNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(416, 124)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdReplaceAll)
        Me.Controls.Add(Me.cmdReplace)
        Me.Controls.Add(Me.cmdFindNext)
        Me.Controls.Add(Me.txtReplace)
        Me.Controls.Add(Me.lblReplace)
        Me.Controls.Add(Me.txtFind)
        Me.Controls.Add(Me.lblFind)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFind"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Find"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents txtFind As System.Windows.Forms.TextBox
    Friend WithEvents lblReplace As System.Windows.Forms.Label
    Friend WithEvents txtReplace As System.Windows.Forms.TextBox
    Friend WithEvents cmdFindNext As System.Windows.Forms.Button
    Friend WithEvents cmdReplace As System.Windows.Forms.Button
    Friend WithEvents cmdReplaceAll As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
