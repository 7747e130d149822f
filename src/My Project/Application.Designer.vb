Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Koala_Edit.frmMain
        End Sub

    End Class

End Namespace
