Option Strict Off
Option Explicit On
''' <summary>
''' Upgrade dialog flow: the three code boxes feed cmdUpgrade, which reveals the hidden licence
''' panel; that panel then leads to cmdAccept or cmdDecline, and both of them close the form.
''' </summary>
Public Class frmUpgrade
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' With On Error Resume Next, a runtime error skips to the next statement, so Close still
        ' runs even if the message box fails.
        On Error Resume Next
        MsgBox("You have not yet upgraded to Koala Edit Plus. You can do so at any time by choosing 'Upgrade to Koala Edit Plus' from the 'File' menu." & vbCrLf & vbCrLf & "Click 'OK' to return to the free, standard edition of Koala Edit.", MsgBoxStyle.Information, "Upgrade Cancelled")
        Close()
    End Sub
    Private Sub lblPurchaseProduct1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPurchaseProduct1.Click
        On Error Resume Next
        ' Process.Start hands the address to the shell's default handler; if that fails, the error
        ' is skipped and the dialog stays open.
        System.Diagnostics.Process.Start("http://store.example")
    End Sub
    Private Sub lblPurchaseProduct2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPurchaseProduct2.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://store.example")
    End Sub
    Private Sub frmUpgrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' The read-only licence box is filled on every load, before the panel can be shown; the
        ' store page is also opened on every load.
        txtLicense.Text = Text_Resources.WriteFullVersionLicense()
        System.Diagnostics.Process.Start("http://store.example")
    End Sub
    Private Sub txtRegCodeSet1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRegCodeSet1.TextChanged
        On Error Resume Next
        ' Setting Text moves the caret to the start, which is why the Else branch moves it back to
        ' the end.
        txtRegCodeSet1.Text = UCase(txtRegCodeSet1.Text)
        ' MaxLength is 5, so 5 is a full group: typing "ab12c" becomes "AB12C", and focus jumps to
        ' the second box.
        If Len(txtRegCodeSet1.Text) = 5 Then
            txtRegCodeSet2.Focus()
        Else
            txtRegCodeSet1.SelectionStart = Len(txtRegCodeSet1.Text)
        End If
    End Sub
    Private Sub txtRegCodeSet2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRegCodeSet2.TextChanged
        On Error Resume Next
        txtRegCodeSet2.Text = UCase(txtRegCodeSet2.Text)
        If Len(txtRegCodeSet2.Text) = 5 Then
            txtRegCodeSet3.Focus()
        Else
            txtRegCodeSet2.SelectionStart = Len(txtRegCodeSet2.Text)
        End If
    End Sub
    Private Sub txtRegCodeSet3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRegCodeSet3.TextChanged
        On Error Resume Next
        txtRegCodeSet3.Text = UCase(txtRegCodeSet3.Text)
        If Len(txtRegCodeSet3.Text) = 5 Then
            ' cmdUpgrade is the form's AcceptButton, so once the last group is full, pressing
            ' Enter submits the code.
            cmdUpgrade.Focus()
        Else
            txtRegCodeSet3.SelectionStart = Len(txtRegCodeSet3.Text)
        End If
    End Sub
    Private Sub cmdUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpgrade.Click
        On Error Resume Next
        ' The groups are joined with hyphens, e.g. "AB12C-34DEF-5GH6I"; empty boxes give "--".
        ' Only a True result moves on to the licence.
        If General_Procedures.CheckStatus(txtRegCodeSet1.Text & "-" & txtRegCodeSet2.Text & "-" & txtRegCodeSet3.Text) = True Then
            ' The panel sits at 0,0 and covers the whole client area, hiding the code boxes and
            ' Cancel, so Accept and Decline are the only ways forward.
            pnlLicense.Visible = True
        Else
            MsgBox("Your registration code could not be accepted. Please make sure you have entered the registration code exactly as it appears on your receipt." & vbCrLf & vbCrLf & "Registration codes for this software product are changed on a routine basis to deter illegal software piracy. If you have just purchased this product, please make sure that you have downloaded and installed the latest version. If you have purchased this product previously, and you are updating to a newer version, please make sure you have first obtained the latest registration code.", MsgBoxStyle.Exclamation, "Registration Code Not Accepted")
        End If
    End Sub
    Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
        On Error Resume Next
        ' The saved value is rebuilt from the boxes in the same hyphenated form that was checked;
        ' SaveSetting writes it to the current user's application settings.
        SaveSetting("Koala Edit", "Settings", "RegStatus", txtRegCodeSet1.Text & "-" & txtRegCodeSet2.Text & "-" & txtRegCodeSet3.Text)
        MsgBox("Koala Edit has been successfully upgrade to the Plus Edition. Thank you for choosing this Bluegum Software software program.", MsgBoxStyle.Information, "Upgrade Complete")
        Close()
    End Sub
    Private Sub cmdDecline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDecline.Click
        On Error Resume Next
        MsgBox("You have not accepted the license agreement. You must accept the license agreement before you can upgrade to the Plus version of this software product.", MsgBoxStyle.Critical, "License Agreement Declined")
        Close()
    End Sub
End Class
