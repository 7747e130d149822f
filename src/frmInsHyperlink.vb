Public Class frmInsHyperlink

    Private Sub txtHyperlink_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHyperlink.TextChanged
        On Error Resume Next
        If txtHyperlink.Text = "" Or txtHyperlink.Text = "http://" Then
            cmdCheckHyperlink.Enabled = False
        Else
            cmdCheckHyperlink.Enabled = True
        End If
    End Sub

    Private Sub cmdCheckHyperlink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckHyperlink.Click
        On Error Resume Next
        ' Opens the address with the shell's default handler; any error is ignored.
        System.Diagnostics.Process.Start(txtHyperlink.Text)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next
        Dim sCode As String = "<a"
        If Not (txtHyperlink.Text = "" Or txtHyperlink.Text = "http://") Then sCode &= " href=""" & txtHyperlink.Text & """"
        If txtTarget.Text <> "" Then sCode &= " target=""" & txtTarget.Text & """"
        ' The closing text and tag are always added, so an empty link text still yields a complete
        ' element such as <a></a>.
        sCode &= ">" & txtHyperlinkText.Text & "</a>"
        Me.OutputCode = sCode
        Me.Close()
    End Sub

    ''' <summary>
    ''' Set only by cmdOK_Click; stays Nothing when the dialog closes any other way.
    ''' </summary>
    Public OutputCode As String

    Private Sub frmInsHyperlink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        txtHyperlink.SelectionStart = Len(txtHyperlink.Text)
    End Sub
End Class
