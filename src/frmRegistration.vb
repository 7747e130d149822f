''' <summary>
''' Saves the edition choice as RunAsMode, 1 for free and 2 otherwise, and sets flags so startup
''' runs the upgrade and registration steps.
''' </summary>
Public Class frmRegistration
    Private Sub cmdContinue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdContinue.Click

        ' A failing SaveSetting is skipped, so the dialog still closes.
        On Error Resume Next

        If optKoalaEditFree.Checked = True Then

            SaveSetting("Koala Edit", "Settings", "RunAsMode", "1")
        Else

            SaveSetting("Koala Edit", "Settings", "RunAsMode", "2")
            UpgradeOnProgramStart = True

        End If

        If chkRegister.Checked = True Then

            RegisterOnProgramStart = True
        End If

        Me.Close()
    End Sub
End Class
