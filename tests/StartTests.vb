''' <summary>The start, the first-run registration, the licence check, opening and visual editing.</summary>
Public Class StartTests

    <Fact>
    Public Sub StartOpensTheMainWindowWithAnUntitledDocument()
        Ui.Run(Sub()
                   ' Without RunAsMode the start shows the registration dialog (see
                   ' FirstRunAsksForTheEditionAndStoresTheFreeChoice). Without AskEditingMode set
                   ' to "false" it asks for an editing mode (see
                   ' TheEditingModeChoiceOpensTheDocumentVisuallyAndIsRemembered). Setting both
                   ' lets StartMain reach the main window with no dialog.
                   Ui.Settings("AskEditingMode", "false", "RunAsMode", "1")
                   Dim Main As frmMain = Ui.StartMain()
                   Assert.Equal(1, Main.MdiChildren.Length)
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   Assert.Equal("Untitled 1", Document.Text)
                   ' The editor holds LF line breaks, so the CRLF breaks in the default startup
                   ' code are turned into LF before comparing.
                   Assert.Equal(Replace(Text_Resources.ReturnDefaultStartupCode(), vbCrLf, vbLf), Document.txtEdit.Text)
                   ' The title placeholder is left selected, so the first thing typed replaces it.
                   Assert.Equal("Enter_Title_Here", Document.txtEdit.SelectedText)
                   Assert.True(Main.pnlQuickStart.Visible)
                   Assert.True(Main.tabDocuments.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstRunAsksForTheEditionAndStoresTheFreeChoice()
        Ui.Run(Sub()
                   ' RunAsMode is left unset here, and that is what makes the start ask for the
                   ' edition.
                   Ui.Settings("ShowSplashScreen", "false", "AskEditingMode", "false")
                   Dim Registration As Ui.Answer = Ui.WhenShown(Of frmRegistration)(Sub(Dialog)
                                                                                       Dialog.optKoalaEditFree.Checked = True
                                                                                       Dialog.chkRegister.Checked = False
                                                                                       Dialog.cmdContinue.PerformClick()
                                                                                   End Sub)
                   Dim Main As frmMain = Ui.StartMain()
                   Assert.True(Registration.Seen)
                   ' Choosing the free edition is stored as RunAsMode "1", the same value the
                   ' other tests preset to skip the question.
                   Assert.Equal("1", GetSetting("Koala Edit", "Settings", "RunAsMode"))
                   Assert.Equal(1, Main.MdiChildren.Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub AfterAnUpgradeTheEditionQuestionIsAskedAgainOnce()
        Ui.Run(Sub()
                   ' The stored version differs from the version written back after the start,
                   ' which makes this start count as an upgrade.
                   Ui.QuietSettings("CurrentVersion", "0.9.0")
                   Dim Registration As Ui.Answer = Ui.WhenShown(Of frmRegistration)(Sub(Dialog)
                                                                                       Dialog.optKoalaEditFree.Checked = True
                                                                                       Dialog.chkRegister.Checked = False
                                                                                       Dialog.cmdContinue.PerformClick()
                                                                                   End Sub)
                   Ui.StartMain()
                   Assert.True(Registration.Seen)
                   Assert.Equal("1.0.0", GetSetting("Koala Edit", "Settings", "CurrentVersion"))
                   ' Once the question has been answered, the session is no longer reported as
                   ' upgrading, so the question is not repeated.
                   Assert.False(General_Procedures.SessionUpgradingKoalaEdit())
               End Sub)
    End Sub

    <Fact>
    Public Sub TheLicenceCheckRefusesAStoredAndATypedCode()
        Ui.Run(Sub()
                   Ui.QuietSettings("RegStatus", "AB12C-34DEF-5GH6I")
                   ' The stored code is refused before the window even starts. The same three
                   ' groups are then typed into the upgrade dialog.
                   Assert.False(General_Procedures.CheckStatus(""))
                   Dim Main As frmMain = Ui.StartMain()
                   Dim Refused As Ui.Answer = Ui.WhenMessage("Registration Code Not Accepted")
                   Dim Cancelled As Ui.Answer = Ui.WhenMessage("Upgrade Cancelled")
                   Ui.WhenShown(Of frmUpgrade)(Sub(Dialog)
                                                   Dialog.txtRegCodeSet1.Text = "AB12C"
                                                   Dialog.txtRegCodeSet2.Text = "34DEF"
                                                   Dialog.txtRegCodeSet3.Text = "5GH6I"
                                                   Dialog.cmdUpgrade.PerformClick()
                                                   ' A refused code leaves the licence panel hidden.
                                                   Assert.False(Dialog.pnlLicense.Visible)
                                                   ' Cancelling after the refusal produces the second
                                                   ' watched message.
                                                   Dialog.cmdCancel.PerformClick()
                                               End Sub)
                   Main.mnuUpgrade.PerformClick()
                   Assert.True(Refused.Seen)
                   Assert.True(Cancelled.Seen)
                   Assert.True(Main.mnuUpgrade.Available)
                   ' After both refusals the upgrade menu is still offered and the caption still
                   ' names the free edition.
                   Assert.StartsWith("Branovo Koala Edit Free Webpage Editor", Main.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningAFileLoadsItAndAMissingFileSaysFileNotFound()
        Ui.Run(Sub()
                   ' No untitled document is made at the start, so MdiChildren counts only the
                   ' files opened here.
                   Ui.QuietSettings("NewDocumentAtStartup", "false")
                   Dim Folder As String = Ui.NewFolder()
                   IO.File.WriteAllText(IO.Path.Combine(Folder, "page.htm"), "<p>Hi</p>")
                   Dim Main As frmMain = Ui.StartMain()
                   Main.OpenDocument(IO.Path.Combine(Folder, "page.htm"))
                   Assert.Equal("page.htm", Main.ActiveMdiChild.Text)
                   Assert.Equal("<p>Hi</p>", Ui.ActiveDocument(Main).txtEdit.Text)
                   IO.File.WriteAllText(IO.Path.Combine(Folder, "style.css"), "p { color: red }")
                   Main.OpenDocument(IO.Path.Combine(Folder, "style.css"))
                   Assert.Equal("style.css", Main.ActiveMdiChild.Text)
                   ' A stylesheet gets a single editing-mode tab.
                   Assert.Equal(1, Ui.ActiveDocument(Main).tabEditingMode.TabPages.Count)
                   Main.OpenDocument(IO.Path.Combine(Folder, "page.htm"))
                   ' Opening page.htm a second time reuses its window instead of adding a third,
                   ' and brings it to the front.
                   Assert.Equal(2, Main.MdiChildren.Length)
                   Assert.Equal("page.htm", Main.ActiveMdiChild.Text)
                   Main.MdiChildren(0).Close()
                   Dim Dropped As New DataObject(DataFormats.FileDrop, {IO.Path.Combine(Folder, "page.htm")})
                   ' OnDragDrop is protected on Control, so it is called through reflection with a
                   ' file-drop payload, as if the file had been dropped on the main window.
                   GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main, {New DragEventArgs(Dropped, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
                   Assert.Equal("page.htm", Main.ActiveMdiChild.Text)
                   Dim NotFound As Ui.Answer = Ui.WhenMessage("File Not Found")
                   Main.OpenDocument(IO.Path.Combine(Folder, "missing.htm"))
                   Assert.True(NotFound.Seen)
                   ' The missing file adds no window. The two left are style.css and the page
                   ' reopened by the drop.
                   Assert.Equal(2, Main.MdiChildren.Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub APathGivenAtTheStartOpensWithOrWithoutQuotes()
        Ui.Run(Sub()
                   Ui.QuietSettings("NewDocumentAtStartup", "false")
                   ' Mono writes changed settings out three seconds after the change. Waiting
                   ' also keeps this process answering the started program's clipboard checks.
                   Ui.Wait(4000)
                   Dim Folder As String = Ui.NewFolder()
                   ' The second argument wraps the path in backslash-escaped quotes. The program
                   ' is started by "mono" with this text on its command line.
                   For Each Argument As String In {Folder & "/bare.htm", "\""" & Folder & "/quoted.htm\"""}
                       ' Removing the escaped quotes gives the real file path for both forms.
                       Dim Page As String = Argument.Replace("\""", "")
                       IO.File.WriteAllText(Page, "<p>Hi</p>")
                       Using Program As Process = Process.Start(New ProcessStartInfo("mono", GetType(frmMain).Assembly.Location & " " & Argument) With {.UseShellExecute = False})
                           Dim Found As Boolean
                           For Tries As Integer = 1 To 60
                               ' xdotool's name search takes a pattern. "[[]", "[.]" and "[]]"
                               ' match a literal "[", "." and "]", so the search looks for a
                               ' window title containing, for example, "[bare.htm]".
                               Using Search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --name [[]" & IO.Path.GetFileNameWithoutExtension(Page) & "[.]htm[]]") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                                   Search.WaitForExit()
                                   ' xdotool exits with 0 only when a matching window exists.
                                   Found = Search.ExitCode = 0
                               End Using
                               If Found Then Exit For
                               ' Sixty tries half a second apart allow about thirty seconds for
                               ' the window to appear.
                               Ui.Wait(500)
                           Next
                           ' The started program is killed whether or not its window was found.
                           ' Argument is passed to the assertion so a failure shows which form
                           ' failed.
                           Program.Kill()
                           Program.WaitForExit()
                           Assert.True(Found, Argument)
                       End Using
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub TheWindowComesBackWhereItWasClosed()
        Ui.Run(Sub()
                   Ui.QuietSettings()
                   Dim Main As frmMain = Ui.StartMain()
                   ' The window is made Normal before the bounds are set, so the bounds given are
                   ' the window's own and not a maximized size.
                   Main.WindowState = FormWindowState.Normal
                   Main.Bounds = New Drawing.Rectangle(30, 20, 700, 500)
                   Main.Close()
                   Main = Ui.StartMain()
                   ' The second start has to restore exactly the rectangle the first window had
                   ' when it closed.
                   Assert.Equal(New Drawing.Rectangle(30, 20, 700, 500), Main.Bounds)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEditOnTheVisualTabComesBackToTheCode()
        Ui.Run(Sub()
                   Ui.QuietSettings()
                   Dim Main As frmMain = Ui.StartMain()
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   ' Tab 1 is the visual editor. The switch is followed by UserClick, and
                   ' VisualEditing is only checked after it.
                   Document.tabEditingMode.SelectedIndex = 1
                   Ui.UserClick(Document.tabEditingMode)
                   Assert.True(Document.VisualEditing)
                   Assert.Contains("<body>", Document.DHTMLEdit.DocumentHTML)
                   Document.DHTMLEdit.AppendText("<p>Made visually</p>")
                   ' A click on the tab that is already selected. The appended paragraph is
                   ' checked in DocumentHTML after it.
                   Ui.UserClick(Document.tabEditingMode)
                   Assert.Contains("<p>Made visually</p>", Document.DHTMLEdit.DocumentHTML)
                   Document.tabEditingMode.SelectedIndex = 0
                   Ui.UserClick(Document.tabEditingMode)
                   Assert.False(Document.VisualEditing)
                   ' Going back to tab 0 carries the visual edit into the code editor's text.
                   Assert.Contains("<p>Made visually</p>", Document.txtEdit.Text)

                   Document.tabEditingMode.SelectedIndex = 1
                   Ui.UserClick(Document.tabEditingMode)
                   ' The offset comes from the visual editor's plain Text, and 4 is the length of
                   ' "Made".
                   Document.DHTMLEdit.Select(Document.DHTMLEdit.Text.IndexOf("Made"), 4)
                   Main.btnBold.PerformClick()
                   ' Bold wraps just the selected word, leaving " visually" outside the tag.
                   Assert.Contains("<p><b>Made</b> visually</p>", Document.DHTMLEdit.DocumentHTML)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheEditingModeChoiceOpensTheDocumentVisuallyAndIsRemembered()
        Ui.Run(Sub()
                   ' RunAsMode "1" skips the edition question. AskEditingMode is left unset, so
                   ' the start asks for an editing mode.
                   Ui.Settings("ShowSplashScreen", "false", "RunAsMode", "1")
                   Dim Question As Ui.Answer = Ui.WhenShown(Of frmEditingMode)(Sub(Dialog)
                                                                                  Dialog.optVisualEdit.Checked = True
                                                                                  Dialog.chkAlwaysUse.Checked = True
                                                                                  Dialog.cmdOK.PerformClick()
                                                                              End Sub)
                   Dim Main As frmMain = Ui.StartMain()
                   Assert.True(Question.Seen)
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   Assert.True(Document.VisualEditing)
                   Assert.Equal(1, Document.tabEditingMode.SelectedIndex)
                   Assert.Contains("<title>Enter_Title_Here</title>", Document.DHTMLEdit.DocumentHTML)
                   ' Ticking "always use" turns the question off for later starts.
                   Assert.Equal("false", GetSetting("Koala Edit", "Settings", "AskEditingMode"))
                   Main.mnuNew.PerformClick()
                   ' A new document also opens visually without the question appearing again.
                   Assert.True(Ui.ActiveDocument(Main).VisualEditing)
               End Sub)
    End Sub

End Class
