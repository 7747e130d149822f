''' <summary>
''' Asks for a number. GoToCharacter reads it as a character and GoToLine, after relabelling the
''' dialog, as a line; RequestedCharacterNumber stays 0 on Cancel or an empty box.
''' </summary>
Public Class frmGoToCharacter

    Public RequestedCharacterNumber As Integer

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        RequestedCharacterNumber = CInt(Val(txtNumber.Text))
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

End Class
