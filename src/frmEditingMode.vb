Public Class frmEditingMode

  ''' <summary>
  ''' The caller reads this after the dialog closes: True for visual mode, False for code mode. It
  ''' is only set when Continue is clicked, so closing the form any other way leaves it False.
  ''' </summary>
  Public EditVisually As Boolean

  ''' <summary>
  ''' Clicking a description label or picture checks the matching radio button. The four click
  ''' handlers pair up this way so the whole area of each mode acts as one target.
  ''' </summary>
  Private Sub lblCodeModeDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCodeModeDescription.Click
    'Ignore errors
    On Error Resume Next

    optCodeEdit.Checked = True
  End Sub

  Private Sub picCodeEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCodeEdit.Click
    'Ignore errors
    On Error Resume Next

    optCodeEdit.Checked = True
  End Sub

  Private Sub lblVisualModeDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblVisualModeDescription.Click
    'Ignore errors
    On Error Resume Next

    optVisualEdit.Checked = True
  End Sub

  Private Sub picVisualEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVisualEdit.Click
    'Ignore errors
    On Error Resume Next

    optVisualEdit.Checked = True
  End Sub

  Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

    'Ignore errors
    On Error Resume Next

    ' Code mode is the fallback: anything but a checked optVisualEdit gives False.
    If optVisualEdit.Checked = True Then

      'Edit in visual mode
      EditVisually = True

      'Update settings
      If chkAlwaysUse.Checked = True Then
        ' The mode and AskEditingMode are written together through SaveSetting. If the box is
        ' unchecked, nothing is written and any stored settings stay as they were.
        SaveSetting("Koala Edit", "Settings", "DefaultEditingMode", "visual")
        SaveSetting("Koala Edit", "Settings", "AskEditingMode", "false")
      End If

    Else

      'Edit in code mode
      EditVisually = False

      'Update settings
      If chkAlwaysUse.Checked = True Then
        SaveSetting("Koala Edit", "Settings", "DefaultEditingMode", "code")
        SaveSetting("Koala Edit", "Settings", "AskEditingMode", "false")
      End If

    End If

    ' After Close the form object still holds EditVisually for the caller to read.
    Me.Close()

  End Sub

End Class
