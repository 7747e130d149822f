''' <summary>
''' Shows the application's assembly version when loaded, then closes itself on the first tick of
''' its one-second timer, which starts enabled.
''' </summary>
Public Class frmSplash

	Private Sub tmrSplashClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSplashClose.Tick
		On Error Resume Next

		Me.Close()

	End Sub

	Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		On Error Resume Next

		lblProductVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)

	End Sub
End Class
