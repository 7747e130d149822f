<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpellingDialogForm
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
        Me.lblNotInDictionary = New System.Windows.Forms.Label
        Me.txtNotInDictionary = New System.Windows.Forms.TextBox
        Me.lblChangeTo = New System.Windows.Forms.Label
        Me.txtChangeTo = New System.Windows.Forms.TextBox
        Me.lstSuggestions = New System.Windows.Forms.ListBox
        Me.cmdChange = New System.Windows.Forms.Button
        Me.cmdIgnore = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblNotInDictionary
        '
        Me.lblNotInDictionary.AutoSize = True
        Me.lblNotInDictionary.Location = New System.Drawing.Point(8, 12)
        Me.lblNotInDictionary.Name = "lblNotInDictionary"
        Me.lblNotInDictionary.TabIndex = 0
        Me.lblNotInDictionary.Text = "Not in dictionary:"
        '
        'txtNotInDictionary
        '
        Me.txtNotInDictionary.Location = New System.Drawing.Point(104, 8)
        Me.txtNotInDictionary.Name = "txtNotInDictionary"
        Me.txtNotInDictionary.ReadOnly = True
        Me.txtNotInDictionary.Size = New System.Drawing.Size(200, 20)
        Me.txtNotInDictionary.TabIndex = 1
        '
        'lblChangeTo
        '
        Me.lblChangeTo.AutoSize = True
        Me.lblChangeTo.Location = New System.Drawing.Point(8, 40)
        Me.lblChangeTo.Name = "lblChangeTo"
        Me.lblChangeTo.TabIndex = 2
        Me.lblChangeTo.Text = "Change to:"
        '
        'txtChangeTo
        '
        Me.txtChangeTo.Location = New System.Drawing.Point(104, 36)
        Me.txtChangeTo.Name = "txtChangeTo"
        Me.txtChangeTo.Size = New System.Drawing.Size(200, 20)
        Me.txtChangeTo.TabIndex = 3
        '
        'lstSuggestions
        '
        Me.lstSuggestions.Location = New System.Drawing.Point(104, 64)
        Me.lstSuggestions.Name = "lstSuggestions"
        Me.lstSuggestions.Size = New System.Drawing.Size(200, 108)
        Me.lstSuggestions.TabIndex = 4
        '
        'cmdChange
        '
        Me.cmdChange.Location = New System.Drawing.Point(320, 8)
        Me.cmdChange.Name = "cmdChange"
        Me.cmdChange.Size = New System.Drawing.Size(75, 23)
        Me.cmdChange.TabIndex = 5
        Me.cmdChange.Text = "&Change"
        Me.cmdChange.UseVisualStyleBackColor = True
        '
        'cmdIgnore
        '
        Me.cmdIgnore.Location = New System.Drawing.Point(320, 36)
        Me.cmdIgnore.Name = "cmdIgnore"
        Me.cmdIgnore.Size = New System.Drawing.Size(75, 23)
        Me.cmdIgnore.TabIndex = 6
        Me.cmdIgnore.Text = "&Ignore"
        Me.cmdIgnore.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(320, 64)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'SpellingDialogForm
        '
        Me.AcceptButton = Me.cmdChange
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(404, 184)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdIgnore)
        Me.Controls.Add(Me.cmdChange)
        Me.Controls.Add(Me.lstSuggestions)
        Me.Controls.Add(Me.txtChangeTo)
        Me.Controls.Add(Me.lblChangeTo)
        Me.Controls.Add(Me.txtNotInDictionary)
        Me.Controls.Add(Me.lblNotInDictionary)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SpellingDialogForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Spelling"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNotInDictionary As System.Windows.Forms.Label
    Friend WithEvents txtNotInDictionary As System.Windows.Forms.TextBox
    Friend WithEvents lblChangeTo As System.Windows.Forms.Label
    Friend WithEvents txtChangeTo As System.Windows.Forms.TextBox
    Friend WithEvents lstSuggestions As System.Windows.Forms.ListBox
    Friend WithEvents cmdChange As System.Windows.Forms.Button
    Friend WithEvents cmdIgnore As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
