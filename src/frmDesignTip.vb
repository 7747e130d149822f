''' <summary>
''' The large-document tip. DisableColourCoding is True when the user chooses to turn colour coding
''' off; the box below stores HideKoalaTips so that PasteData and OpenDocument stop showing it.
''' </summary>
Public Class frmDesignTip

    Public DisableColourCoding As Boolean

    Private Sub cmdTurnOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTurnOff.Click
        On Error Resume Next
        DisableColourCoding = True
        Me.Close()
    End Sub

    Private Sub cmdKeep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeep.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub frmDesignTip_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        If chkDoNotShowAgain.Checked = True Then SaveSetting("Koala Edit", "Settings", "HideKoalaTips", "true")
    End Sub

End Class
