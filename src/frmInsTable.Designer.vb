<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsTable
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
        Me.lblRows = New System.Windows.Forms.Label
        Me.nudRows = New System.Windows.Forms.NumericUpDown
        Me.lblColumns = New System.Windows.Forms.Label
        Me.nudColumns = New System.Windows.Forms.NumericUpDown
        Me.lblBorder = New System.Windows.Forms.Label
        Me.nudBorder = New System.Windows.Forms.NumericUpDown
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.nudRows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblRows
        '
        Me.lblRows.AutoSize = True
        Me.lblRows.Location = New System.Drawing.Point(8, 12)
        Me.lblRows.Name = "lblRows"
        Me.lblRows.TabIndex = 0
        Me.lblRows.Text = "Rows:"
        '
        'nudRows
        '
        Me.nudRows.Location = New System.Drawing.Point(88, 8)
        Me.nudRows.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRows.Name = "nudRows"
        Me.nudRows.Size = New System.Drawing.Size(64, 20)
        Me.nudRows.TabIndex = 1
        Me.nudRows.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblColumns
        '
        Me.lblColumns.AutoSize = True
        Me.lblColumns.Location = New System.Drawing.Point(8, 40)
        Me.lblColumns.Name = "lblColumns"
        Me.lblColumns.TabIndex = 2
        Me.lblColumns.Text = "Columns:"
        '
        'nudColumns
        '
        Me.nudColumns.Location = New System.Drawing.Point(88, 36)
        Me.nudColumns.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudColumns.Name = "nudColumns"
        Me.nudColumns.Size = New System.Drawing.Size(64, 20)
        Me.nudColumns.TabIndex = 3
        Me.nudColumns.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblBorder
        '
        Me.lblBorder.AutoSize = True
        Me.lblBorder.Location = New System.Drawing.Point(8, 68)
        Me.lblBorder.Name = "lblBorder"
        Me.lblBorder.TabIndex = 4
        Me.lblBorder.Text = "Border:"
        '
        'nudBorder
        '
        Me.nudBorder.Location = New System.Drawing.Point(88, 64)
        Me.nudBorder.Name = "nudBorder"
        Me.nudBorder.Size = New System.Drawing.Size(64, 20)
        Me.nudBorder.TabIndex = 5
        Me.nudBorder.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(168, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(168, 40)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmInsTable
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(252, 96)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.nudBorder)
        Me.Controls.Add(Me.lblBorder)
        Me.Controls.Add(Me.nudColumns)
        Me.Controls.Add(Me.lblColumns)
        Me.Controls.Add(Me.nudRows)
        Me.Controls.Add(Me.lblRows)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsTable"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert Table"
        CType(Me.nudRows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBorder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblRows As System.Windows.Forms.Label
    Friend WithEvents nudRows As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblColumns As System.Windows.Forms.Label
    Friend WithEvents nudColumns As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblBorder As System.Windows.Forms.Label
    Friend WithEvents nudBorder As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
