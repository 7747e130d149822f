<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsHyperlink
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
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.lblHyperlink = New System.Windows.Forms.Label
        Me.txtHyperlink = New System.Windows.Forms.TextBox
        Me.cmdCheckHyperlink = New System.Windows.Forms.Button
        Me.lblHyperlinkText = New System.Windows.Forms.Label
        Me.txtHyperlinkText = New System.Windows.Forms.TextBox
        Me.lblTarget = New System.Windows.Forms.Label
        Me.txtTarget = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(400, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(400, 40)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lblHyperlink
        '
        Me.lblHyperlink.AutoSize = True
        Me.lblHyperlink.Location = New System.Drawing.Point(8, 8)
        Me.lblHyperlink.Name = "lblHyperlink"
        Me.lblHyperlink.Size = New System.Drawing.Size(54, 13)
        Me.lblHyperlink.TabIndex = 1
        Me.lblHyperlink.Text = "Hyperlink:"
        '
        'txtHyperlink
        '
        Me.txtHyperlink.Location = New System.Drawing.Point(8, 24)
        Me.txtHyperlink.Name = "txtHyperlink"
        Me.txtHyperlink.Size = New System.Drawing.Size(256, 20)
        Me.txtHyperlink.TabIndex = 2
        Me.txtHyperlink.Text = "http://"
        '
        'cmdCheckHyperlink
        '
        Me.cmdCheckHyperlink.Location = New System.Drawing.Point(272, 24)
        Me.cmdCheckHyperlink.Name = "cmdCheckHyperlink"
        Me.cmdCheckHyperlink.Size = New System.Drawing.Size(112, 23)
        Me.cmdCheckHyperlink.TabIndex = 3
        Me.cmdCheckHyperlink.Text = "Check Hyperlink..."
        Me.cmdCheckHyperlink.UseVisualStyleBackColor = True
        '
        'lblHyperlinkText
        '
        Me.lblHyperlinkText.AutoSize = True
        Me.lblHyperlinkText.Location = New System.Drawing.Point(8, 56)
        Me.lblHyperlinkText.Name = "lblHyperlinkText"
        Me.lblHyperlinkText.Size = New System.Drawing.Size(91, 13)
        Me.lblHyperlinkText.TabIndex = 4
        Me.lblHyperlinkText.Text = "Text for hyperlink:"
        '
        'txtHyperlinkText
        '
        Me.txtHyperlinkText.Location = New System.Drawing.Point(8, 72)
        Me.txtHyperlinkText.Name = "txtHyperlinkText"
        Me.txtHyperlinkText.Size = New System.Drawing.Size(376, 20)
        Me.txtHyperlinkText.TabIndex = 5
        '
        'lblTarget
        '
        Me.lblTarget.AutoSize = True
        Me.lblTarget.Location = New System.Drawing.Point(8, 104)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.Size = New System.Drawing.Size(172, 13)
        Me.lblTarget.TabIndex = 6
        Me.lblTarget.Text = "Target (for frames-based websites):"
        '
        'txtTarget
        '
        Me.txtTarget.Location = New System.Drawing.Point(8, 120)
        Me.txtTarget.Name = "txtTarget"
        Me.txtTarget.Size = New System.Drawing.Size(192, 20)
        Me.txtTarget.TabIndex = 7
        '
        'frmInsHyperlink
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(482, 154)
        Me.Controls.Add(Me.txtTarget)
        Me.Controls.Add(Me.lblTarget)
        Me.Controls.Add(Me.txtHyperlinkText)
        Me.Controls.Add(Me.lblHyperlinkText)
        Me.Controls.Add(Me.cmdCheckHyperlink)
        Me.Controls.Add(Me.txtHyperlink)
        Me.Controls.Add(Me.lblHyperlink)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsHyperlink"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert External Hyperlink"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblHyperlink As System.Windows.Forms.Label
    Friend WithEvents txtHyperlink As System.Windows.Forms.TextBox
    Friend WithEvents cmdCheckHyperlink As System.Windows.Forms.Button
    Friend WithEvents lblHyperlinkText As System.Windows.Forms.Label
    Friend WithEvents txtHyperlinkText As System.Windows.Forms.TextBox
    Friend WithEvents lblTarget As System.Windows.Forms.Label
    Friend WithEvents txtTarget As System.Windows.Forms.TextBox
End Class
