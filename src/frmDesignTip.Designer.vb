<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesignTip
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
        Me.lblTip = New System.Windows.Forms.Label
        Me.chkDoNotShowAgain = New System.Windows.Forms.CheckBox
        Me.cmdTurnOff = New System.Windows.Forms.Button
        Me.cmdKeep = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblTip
        '
        Me.lblTip.Location = New System.Drawing.Point(8, 8)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(400, 64)
        Me.lblTip.TabIndex = 0
        Me.lblTip.Text = "This document is very large. Colour coding a document of this size can make Koala Edit " & _
            "slow to respond while you type." & vbCrLf & vbCrLf & "Do you want to turn off colour coding for this document?"
        '
        'chkDoNotShowAgain
        '
        Me.chkDoNotShowAgain.AutoSize = True
        Me.chkDoNotShowAgain.Location = New System.Drawing.Point(8, 84)
        Me.chkDoNotShowAgain.Name = "chkDoNotShowAgain"
        Me.chkDoNotShowAgain.TabIndex = 1
        Me.chkDoNotShowAgain.Text = "Do not show this tip again"
        Me.chkDoNotShowAgain.UseVisualStyleBackColor = True
        '
        'cmdTurnOff
        '
        Me.cmdTurnOff.Location = New System.Drawing.Point(168, 80)
        Me.cmdTurnOff.Name = "cmdTurnOff"
        Me.cmdTurnOff.Size = New System.Drawing.Size(136, 23)
        Me.cmdTurnOff.TabIndex = 2
        Me.cmdTurnOff.Text = "&Turn Off Colour Coding"
        Me.cmdTurnOff.UseVisualStyleBackColor = True
        '
        'cmdKeep
        '
        Me.cmdKeep.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdKeep.Location = New System.Drawing.Point(312, 80)
        Me.cmdKeep.Name = "cmdKeep"
        Me.cmdKeep.Size = New System.Drawing.Size(96, 23)
        Me.cmdKeep.TabIndex = 3
        Me.cmdKeep.Text = "&Keep It On"
        Me.cmdKeep.UseVisualStyleBackColor = True
        '
        'frmDesignTip
        '
        Me.AcceptButton = Me.cmdTurnOff
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdKeep
        Me.ClientSize = New System.Drawing.Size(416, 112)
        Me.Controls.Add(Me.cmdKeep)
        Me.Controls.Add(Me.cmdTurnOff)
        Me.Controls.Add(Me.chkDoNotShowAgain)
        Me.Controls.Add(Me.lblTip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDesignTip"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Koala Edit Tip"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents chkDoNotShowAgain As System.Windows.Forms.CheckBox
    Friend WithEvents cmdTurnOff As System.Windows.Forms.Button
    Friend WithEvents cmdKeep As System.Windows.Forms.Button
End Class
