Public Class frmOptions

#Region "Startup"
    ''' <summary>
    ''' Fills every control from the registry values that cmdOK_Click writes, so the key names here
    ''' and there must match. Each flag is read with a default of "true" and lowercased before
    ''' comparing, so "True" or "TRUE" checks the box, while any other stored text, an empty value
    ''' included, unchecks it. On Error Resume Next makes a failing read go on to the next statement
    ''' rather than stop the load.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' Get the settings   

        ' Show splash screen
        If LCase(GetSetting("Koala Edit", "Settings", "ShowSplashScreen", "true")) = "true" Then
            chkShowSplash.Checked = True
        Else
            chkShowSplash.Checked = False
        End If

        ' Create new document at startup
        If LCase(GetSetting("Koala Edit", "Settings", "NewDocumentAtStartup", "true")) = "true" Then
            chkCreateNewDocumentAtStartup.Checked = True
        Else
            chkCreateNewDocumentAtStartup.Checked = False
        End If

        ' Word Wrap
        If LCase(GetSetting("Koala Edit", "Settings", "WordWrap", "true")) = "true" Then
            chkWordWrap.Checked = True
        Else
            chkWordWrap.Checked = False
        End If

        ' Auto refresh
        If LCase(GetSetting("Koala Edit", "Settings", "AutoRefresh", "true")) = "true" Then
            chkAutoRefreshColourCoding.Checked = True
        Else
            chkAutoRefreshColourCoding.Checked = False
        End If

        ' Save window settings on exit
        If LCase(GetSetting("Koala Edit", "Settings", "WindowSettingsSave", "true")) = "true" Then
            chkSaveWindowSettings.Checked = True
        Else
            chkSaveWindowSettings.Checked = False
        End If

        ' Show hyperlinks
        If LCase(GetSetting("Koala Edit", "Settings", "ShowHyperlinks", "true")) = "true" Then
            chkActivateHyperlinks.Checked = True
        Else
            chkActivateHyperlinks.Checked = False
        End If

        ' Ask for editing mode
        If LCase(GetSetting("Koala Edit", "Settings", "AskEditingMode", "true")) = "true" Then
            chkAskEditingMode.Checked = True
        Else
            chkAskEditingMode.Checked = False
        End If

        ' Colour code syntax
        If LCase(GetSetting("Koala Edit", "Settings", "ColourCodeSyntax", "true")) = "true" Then
            chkColourCode.Checked = True
        Else
            chkColourCode.Checked = False
        End If

        ' Select title
        If LCase(GetSetting("Koala Edit", "Settings", "SelectTitle", "true")) = "true" Then
            chkSelectTitle.Checked = True
        Else
            chkSelectTitle.Checked = False
        End If

        ' No visual editing for PHP and CSS files
        If LCase(GetSetting("Koala Edit", "Settings", "PHPandCSSNoVisualEdit", "true")) = "true" Then
            ' A missing value defaults to checked here, so on first run visual editing stays off
            ' for PHP and CSS files.
            chkNoCSSandPHPVisualEditing.Checked = True
        Else
            chkNoCSSandPHPVisualEditing.Checked = False
        End If

        ' Startup code
        txtStartupCode.Text = GetSetting("Koala Edit", "Settings", "StartUpCode", Text_Resources.ReturnDefaultStartupCode())

        ' Use startup code
        If LCase(GetSetting("Koala Edit", "Settings", "UseStartUpCode", "true")) = "true" Then
            ' The text is loaded before this flag, so whichever way the box ends up, the text box
            ' already holds the stored code when its Enabled state is set.
            chkUseStartupCode.Checked = True
        Else
            ' The designer starts this box checked, so only this branch raises CheckedChanged and
            ' disables the text box; staying checked raises no event and the box keeps its enabled
            ' default.
            chkUseStartupCode.Checked = False
        End If

    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' Writes every option back under the same keys Load reads, always as lowercase "true" or
    ''' "false". Nothing reaches the registry until this runs, so the reset and paste buttons only
    ''' change the text box. With On Error Resume Next, a failing SaveSetting is passed over, the
    ''' rest still run and the form still closes.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        On Error Resume Next

        ' Save settings
        'View optionspage
        If chkShowSplash.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "ShowSplashScreen", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "ShowSplashScreen", "false")
        End If
        If chkCreateNewDocumentAtStartup.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "NewDocumentAtStartup", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "NewDocumentAtStartup", "false")
        End If
        If chkWordWrap.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "WordWrap", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "WordWrap", "false")
        End If
        If chkAutoRefreshColourCoding.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "AutoRefresh", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "AutoRefresh", "false")
        End If
        If chkSaveWindowSettings.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "WindowSettingsSave", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "WindowSettingsSave", "false")
        End If

        'Edit optionspage
        If chkActivateHyperlinks.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "ShowHyperlinks", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "ShowHyperlinks", "false")
        End If
        If chkAskEditingMode.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "AskEditingMode", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "AskEditingMode", "false")
        End If
        If chkColourCode.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "ColourCodeSyntax", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "ColourCodeSyntax", "false")
        End If
        If chkSelectTitle.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "SelectTitle", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "SelectTitle", "false")
        End If
        If chkNoCSSandPHPVisualEditing.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "PHPandCSSNoVisualEdit", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "PHPandCSSNoVisualEdit", "false")
        End If

        ' Start-up code options
        SaveSetting("Koala Edit", "Settings", "StartUpCode", txtStartupCode.Text)
        ' The code text is saved whether or not this box is checked, so turning the option off
        ' keeps the text for when it is turned back on.
        If chkUseStartupCode.Checked = True Then
            SaveSetting("Koala Edit", "Settings", "UseStartUpCode", "true")
        Else
            SaveSetting("Koala Edit", "Settings", "UseStartUpCode", "false")
        End If

        Me.Close()
    End Sub
#End Region

#Region "Cancel"
    ''' <summary>
    ''' Closes without writing anything, so every edit since Load, a reset or paste included, is
    ''' dropped and the stored values stay as they were. Pressing Esc also ends up here, because
    ''' this button is the form's CancelButton.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
#End Region

#Region "Start-up Code"
    ''' <summary>
    ''' Only the text box's Enabled state follows the check box; its text is left as it is and is
    ''' still saved by cmdOK_Click.
    ''' </summary>
    Private Sub chkUseStartupCode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseStartupCode.CheckedChanged
        On Error Resume Next
        txtStartupCode.Enabled = chkUseStartupCode.Checked
    End Sub

    ''' <summary>
    ''' The text changes only when the user answers Yes, and nothing is written until OK is pressed,
    ''' so Cancel still leaves the stored code unchanged.
    ''' </summary>
    Private Sub cmdResetCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetCode.Click
        On Error Resume Next

        ' Create start-up code message
        If MsgBox("This will reset the start-up code to the default Koala Edit code." & vbCrLf _
         & vbCrLf & "Do you wish to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Reset Start-up Code") = MsgBoxResult.Yes _
         Then
            txtStartupCode.Text = Text_Resources.ReturnDefaultStartupCode()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole start-up code with the clipboard's text rather than inserting it at the
    ''' caret. Like reset, the new text is kept only if OK is pressed.
    ''' </summary>
    Private Sub cmdPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPaste.Click
        Dim oDataObjClipboard As IDataObject

        oDataObjClipboard = Clipboard.GetDataObject
        ' If the clipboard holds no text format, the text box is left exactly as it was.
        If oDataObjClipboard.GetDataPresent(DataFormats.Text) Then _
          txtStartupCode.Text = oDataObjClipboard.GetData(DataFormats.Text).ToString

    End Sub
#End Region

End Class
