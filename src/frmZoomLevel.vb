''' <summary>
''' Asks for a zoom level in per cent. mnuZoom_Click assigns RequestedZoomLevel back to the
''' RichTextBox without checking it, so Cancel leaves the value given to SetInitialValue.
''' </summary>
Public Class frmZoomLevel

    Public RequestedZoomLevel As Single

    Public Sub SetInitialValue(ByVal ZoomLevel As Single)
        RequestedZoomLevel = ZoomLevel
        ' The box's range keeps a chosen level within what ZoomFactor accepts.
        nudZoom.Value = Math.Max(nudZoom.Minimum, Math.Min(nudZoom.Maximum, CDec(ZoomLevel * 100)))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        RequestedZoomLevel = CSng(nudZoom.Value / 100)
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

End Class
