''' <summary>
''' Fills the version label when the dialog loads; everything else reacts to clicks. OK closes the
''' dialog, while the three underlined link labels and the updates button each pass a fixed web
''' address to Process.Start, which opens it through the shell in the default browser. Every handler
''' starts with On Error Resume Next, so any failure there is swallowed and the dialog stays as it
''' was.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        lblProductVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        On Error Resume Next

        Me.Close()

    End Sub

    Private Sub lblBranovoSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblBranovoSite.Click

        On Error Resume Next

        System.Diagnostics.Process.Start("http://www.branovo.example")

    End Sub

    Private Sub lblMMASite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMMASite.Click

        On Error Resume Next

        System.Diagnostics.Process.Start("http://www.alnefen.example")

    End Sub

    Private Sub lblSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSupport.Click

        On Error Resume Next

        System.Diagnostics.Process.Start("http://www.branovo.example/support/")

    End Sub

    Private Sub cmdUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdates.Click

        On Error Resume Next

        System.Diagnostics.Process.Start("http://www.koalaedit.example")

    End Sub

End Class
