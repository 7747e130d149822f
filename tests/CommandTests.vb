''' <summary>frmMain's menu items, toolbar buttons, quick-start links, tab bar and clipboard timer.</summary>
Public Class CommandTests

    ''' <summary>
    ''' The first save must write the editor text unchanged, record the chosen path in
    ''' FilePathLocation and leave boolDirty False.
    ''' </summary>
    <Fact>
    Public Sub SaveAndSaveAsWriteTheFileAndRetitleTheWindow()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("<p>first</p>")
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   Dim Folder As String = Ui.NewFolder()
                   Ui.WhenShown(Of Form)(Sub(Dialog) Ui.ChooseFile(Dialog, Folder & "/saved.htm"), "Save")
                   Main.btnSave.PerformClick()
                   Assert.Equal("<p>first</p>", IO.File.ReadAllText(Folder & "/saved.htm"))
                   Assert.Equal(Folder & "/saved.htm", Document.FilePathLocation)
                   Assert.False(Document.boolDirty)

                   ' The expected file text shows the heading inserted at the start, before the
                   ' paragraph. The second save is expected to overwrite saved.htm, the path
                   ' stored by the first save, since CallSaveCurrentDocument passes
                   ' FilePathLocation.
                   Document.txtEdit.SelectedText = "<h1>again</h1>"
                   Main.mnuSave.PerformClick()
                   Assert.Equal("<h1>again</h1><p>first</p>", IO.File.ReadAllText(Folder & "/saved.htm"))

                   ' After Save As, the window title is expected to be the bare file name,
                   ' copy.htm, rather than the full path, and the new file holds the edited text.
                   Ui.WhenShown(Of Form)(Sub(Dialog) Ui.ChooseFile(Dialog, Folder & "/copy.htm"), "Save")
                   Main.mnuSaveAs.PerformClick()
                   Assert.Equal("copy.htm", Document.Text)
                   Assert.Equal("<h1>again</h1><p>first</p>", IO.File.ReadAllText(Folder & "/copy.htm"))
               End Sub)
    End Sub

    ''' <summary>
    ''' Cancel, and also Yes followed by cancelling the save dialog, must both keep the document
    ''' open; only No discards it.
    ''' </summary>
    <Fact>
    Public Sub CloseDocumentAsksToSaveChangesAndCloses()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("<p>changed</p>")
                   ' The prompt names Untitled 1, the title NewDocument builds from the first
                   ' number ReturnNewAvailableDocumentNumber hands out.
                   Dim Kept As Ui.Answer = Ui.WhenMessage("Save Changes to Untitled 1?", "Cancel")
                   Main.mnuCloseDocument.PerformClick()
                   Assert.True(Kept.Seen)
                   Assert.Equal(1, Main.MdiChildren.Length)

                   Dim SaveCancelled As Ui.Answer = Ui.WhenMessage("Save Changes to Untitled 1?", "Yes")
                   Ui.WhenShown(Of Form)(Sub(Dialog) Ui.Click(Dialog, "Cancel"), "Save")
                   Main.mnuCloseDocument.PerformClick()
                   Assert.True(SaveCancelled.Seen)
                   Assert.Equal(1, Main.MdiChildren.Length)

                   Dim Discarded As Ui.Answer = Ui.WhenMessage("Save Changes to Untitled 1?", "No")
                   Main.mnuCloseDocument.PerformClick()
                   Assert.True(Discarded.Seen)
                   Assert.Empty(Main.MdiChildren)
                   ' With the last child gone, the expected state matches RefreshTabDocuments
                   ' finding no open documents: the tab bar hidden and EnableDisableObjects(False)
                   ' greying mnuSave.
                   Assert.False(Main.tabDocuments.Visible)
                   Assert.False(Main.mnuSave.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub UndoAndRedoStepThroughTheBank()
        Ui.Run(Sub()
                   Ui.QuietSettings()
                   Dim Main As frmMain = Ui.StartMain()
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   Dim Original As String = Document.txtEdit.Text
                   Clipboard.SetText("<p>pasted</p>")
                   ' The pause lets paste become enabled, as ThePasteButtonFollowsTheClipboard
                   ' shows it does once text is on the clipboard.
                   Ui.Wait(300)
                   Main.mnuPaste.PerformClick()
                   Dim Pasted As String = Document.txtEdit.Text
                   Assert.Contains("<p>pasted</p>", Pasted)
                   ' Undo must restore exactly the text from before the paste, and redo must bring
                   ' back the pasted text, so one step covers the whole paste.
                   Main.btnUndo.PerformClick()
                   Assert.Equal(Original, Document.txtEdit.Text)
                   Main.mnuRedo.PerformClick()
                   Assert.Equal(Pasted, Document.txtEdit.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CutCopyPasteClearAndSelectAll()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("hello world")
                   Dim Edit As RichTextBox = Ui.ActiveDocument(Main).txtEdit
                   Edit.Select(0, 5)
                   Main.mnuCopy.PerformClick()
                   Assert.Equal("hello", Clipboard.GetText())
                   ' The clipboard is overwritten with other before the cut, so finding hello
                   ' there afterwards shows the cut itself copied the five still-selected
                   ' characters.
                   Clipboard.SetText("other")
                   Main.btnCut.PerformClick()
                   Assert.Equal("hello", Clipboard.GetText())
                   Assert.Equal(" world", Edit.Text)
                   ' The caret goes to TextLength, 6, the end of " world", so the paste appends
                   ' and gives " worldhello".
                   Edit.Select(Edit.TextLength, 0)
                   Main.btnPaste.PerformClick()
                   Assert.Equal(" worldhello", Edit.Text)
                   Main.mnuSelectAll.PerformClick()
                   Assert.Equal(" worldhello", Edit.SelectedText)
                   Main.mnuClear.PerformClick()
                   Assert.Equal("", Edit.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FormattingWrapsTheSelectionOrPutsTheCaretBetweenTheTags()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("word")
                   Dim Edit As RichTextBox = Ui.ActiveDocument(Main).txtEdit
                   Edit.Select(0, 4)
                   Main.btnBold.PerformClick()
                   Assert.Equal("<b>word</b>", Edit.Text)
                   Assert.Equal("<b>word</b>", Edit.SelectedText)
                   ' With an empty selection at the end, bold inserts an empty tag pair and the
                   ' caret is expected between the tags. <b>word</b> is 11 characters and <b> adds
                   ' 3, giving 14.
                   Edit.Select(Edit.TextLength, 0)
                   Main.mnuBold.PerformClick()
                   Assert.Equal("<b>word</b><b></b>", Edit.Text)
                   Assert.Equal(14, Edit.SelectionStart)
                   Edit.Select(0, Edit.TextLength)
                   Main.btnCentre.PerformClick()
                   Assert.Equal("<p align=""center""><b>word</b><b></b></p>", Edit.Text)
                   Edit.Text = "word"
                   Edit.Select(0, 4)
                   ' The regex follows FormatFont's source-mode markup: the face first, then what
                   ' ReturnFontSize appends (starting with a space, size= and a digit), then the
                   ' colour. It allows no b, i, u or strike tags around word.
                   Ui.WhenShown(Of Form)(Sub(Dialog) Ui.Click(Dialog, "OK"), "Font")
                   Main.mnuFormatFont.PerformClick()
                   ' The # is optional because ColorTranslator.ToHtml gives a name, such as black
                   ' after LCase, for named colours and hex only for the rest.
                   Assert.Matches("^<font face=""[^""]+"" size=\d[^>]* color=""#?\w+"">word</font>$", Edit.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertCommandsPutTheirCodeAtTheCaret()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("")
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   Dim Edit As RichTextBox = Document.txtEdit
                   Main.btnInsertBullet.PerformClick()
                   ' The expected text has vbLf where the markup has vbNewLine, because
                   ' RichTextBox keeps line breaks as a single line feed.
                   Assert.Equal("<ul>" & vbLf & "<li></li>" & vbLf & "</ul>", Edit.Text)
                   Edit.Text = ""
                   Main.mnuInsertNumbering.PerformClick()
                   Assert.Equal("<ol>" & vbLf & "<li></li>" & vbLf & "</ol>", Edit.Text)

                   Edit.Text = ""
                   Ui.WhenShown(Of frmInsHyperlink)(Sub(Dialog)
                                                        Dialog.txtHyperlink.Text = "http://www.example.org/"
                                                        Dialog.txtHyperlinkText.Text = "Example"
                                                        Dialog.cmdOK.PerformClick()
                                                    End Sub)
                   Main.mnuInsertHyperlink.PerformClick()
                   Assert.Equal("<a href=""http://www.example.org/"">Example</a>", Edit.Text)

                   Dim Folder As String = Ui.NewFolder()
                   IO.Directory.CreateDirectory(Folder & "/images")
                   ' The file holds only the GIF signature text; the expected markup depends on
                   ' its path alone.
                   IO.File.WriteAllText(Folder & "/images/logo.gif", "GIF89a")
                   Document.FilePathLocation = Folder & "/page.htm"
                   Edit.Text = ""
                   Ui.WhenShown(Of frmInsImage)(Sub(Dialog)
                                                    Ui.WhenShown(Of Form)(Sub(Browse) Ui.ChooseFile(Browse, Folder & "/images/logo.gif"), "Browse for image")
                                                    Dialog.cmdBrowse.PerformClick()
                                                    Dialog.txtAlt.Text = "Logo"
                                                    Dialog.cmdOK.PerformClick()
                                                End Sub)
                   Main.btnInsertImage.PerformClick()
                   ' The src is expected relative to the page's own folder: the page sits in
                   ' Folder and the image in Folder/images, which gives images/logo.gif.
                   Assert.Equal("<img src=""images/logo.gif"" alt=""Logo"">", Edit.Text)

                   Edit.Text = ""
                   Main.mnuInsertHorizontalRule.PerformClick()
                   Assert.Equal("<hr>", Edit.Text)
                   Edit.Text = ""
                   Main.mnuInsDateTime.PerformClick()
                   ' Only the date part is compared, so the check depends neither on the time
                   ' format nor on the second of the insert.
                   Assert.Equal(Now.Date, CDate(Edit.Text).Date)
               End Sub)
    End Sub

    <Fact>
    Public Sub RefreshColoursElementsAttributesAndValues()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("<a href=""x"">link</a>")
                   Dim Edit As RichTextBox = Ui.ActiveDocument(Main).txtEdit
                   Main.mnuRefresh.PerformClick()
                   Assert.Equal("<a href=""x"">link</a>", Edit.Text)
                   ' Offsets in <a href="x">link</a> are as follows: 1 is the element name a (navy
                   ' and bold), 3 to 6 the attribute href (teal), 8 to 10 the quoted value "x"
                   ' (gray) and 12 to 15 the text link (black).
                   Edit.Select(1, 1)
                   Assert.Equal(Drawing.Color.Navy.ToArgb(), Edit.SelectionColor.ToArgb())
                   Assert.True(Edit.SelectionFont.Bold)
                   Edit.Select(3, 4)
                   Assert.Equal(Drawing.Color.Teal.ToArgb(), Edit.SelectionColor.ToArgb())
                   Edit.Select(8, 3)
                   Assert.Equal(Drawing.Color.Gray.ToArgb(), Edit.SelectionColor.ToArgb())
                   Edit.Select(12, 4)
                   Assert.Equal(Drawing.Color.Black.ToArgb(), Edit.SelectionColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub WordWrapAndTheQuickStartBarToggleAndAreStored()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("")
                   ' Word wrap starts on, so one click turns it off and stores the lower-case
                   ' string false.
                   Main.mnuWordWrap.PerformClick()
                   Assert.False(Ui.ActiveDocument(Main).txtEdit.WordWrap)
                   Assert.Equal("false", GetSetting("Koala Edit", "Settings", "WordWrap"))
                   ' ShowQuickStartBar sets the panel and the menu check together, so two clicks
                   ' return the panel to visible, and each click stores the new state.
                   Main.mnuQuickStartBar.PerformClick()
                   Assert.False(Main.pnlQuickStart.Visible)
                   Assert.Equal("false", GetSetting("Koala Edit", "Settings", "ShowQuickStartBar"))
                   Main.mnuQuickStartBar.PerformClick()
                   Assert.True(Main.pnlQuickStart.Visible)
                   Assert.Equal("true", GetSetting("Koala Edit", "Settings", "ShowQuickStartBar"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheTabBarActivatesTheClickedDocument()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("")
                   Main.btnNew.PerformClick()
                   ' ReturnNewAvailableDocumentNumber raises the shared counter by one for each
                   ' new document, so the second document is Untitled 2.
                   Assert.Equal("Untitled 2", Main.ActiveMdiChild.Text)
                   Assert.Equal(2, Main.tabDocuments.TabPages.Count)
                   ' Tab 0 maps to the first MdiChildren entry, Untitled 1, because
                   ' RefreshTabDocuments adds one tab per child in that order.
                   Main.tabDocuments.SelectedIndex = 0
                   Ui.UserClick(Main.tabDocuments)
                   Assert.Equal("Untitled 1", Main.ActiveMdiChild.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePasteButtonFollowsTheClipboard()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("")
                   Clipboard.SetText("text")
                   Ui.Wait(300)
                   Assert.True(Main.btnPaste.Enabled)
                   ' Data in a custom format only, with no text on the clipboard, is expected to
                   ' disable paste on both the toolbar and the menu.
                   Clipboard.SetData("Koala Edit test", 1)
                   Ui.Wait(300)
                   Assert.False(Main.btnPaste.Enabled)
                   Assert.False(Main.mnuPaste.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintPreviewProducesPagesOfTheSourceText()
        Ui.Run(Sub()
                   ' Replacing each of the 300 spaces with a line yields 300 paragraphs, enough
                   ' source text to need at least two pages.
                   Dim Main As frmMain = Ui.StartWith(Replace(Space(300), " ", "<p>A line of the page's source text.</p>" & vbLf))
                   Dim Pages As Integer
                   ' _pdoc is read by reflection because it is private; counting its PrintPage
                   ' events gives the number of pages the preview rendered.
                   Dim Document As Drawing.Printing.PrintDocument = GetType(frmMain).GetField("_pdoc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Main)
                   AddHandler Document.PrintPage, Sub(Sender, e) Pages += 1
                   Ui.WhenShown(Of PrintPreviewDialog)(Sub(Preview)
                                                           ' The loop polls up to 100 times at 100 ms each,
                                                           ' about ten seconds, for a second page to be
                                                           ' rendered, then closes the preview.
                                                           For Waited As Integer = 1 To 100
                                                               If Pages >= 2 Then Exit For
                                                               Ui.Wait(100)
                                                           Next
                                                           Preview.Close()
                                                       End Sub)
                   Main.btnPrintPreview.PerformClick()
                   Assert.True(Pages >= 2, Pages & " pages")
               End Sub)
    End Sub

    <Fact>
    Public Sub SpellingInTheFreeEditionOffersTheUpgrade()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("Helo")
                   ' Answering No to the upgrade offer must leave the misspelt text untouched, so
                   ' in the free edition no check runs after the offer.
                   Dim Offer As Ui.Answer = Ui.WhenMessage("Koala Edit Plus Feature", "No")
                   Main.btnSpelling.PerformClick()
                   Assert.True(Offer.Seen)
                   Assert.Equal("Helo", Ui.ActiveDocument(Main).txtEdit.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsAreSavedAndReadBack()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("")
                   Ui.WhenShown(Of frmOptions)(Sub(Dialog)
                                                   ' Colour coding is expected to start on; unchecking
                                                   ' it must be stored as false under ColourCodeSyntax.
                                                   Assert.True(Dialog.chkColourCode.Checked)
                                                   Dialog.chkColourCode.Checked = False
                                                   Dialog.txtStartupCode.Text = "<p>start</p>"
                                                   Dialog.cmdOK.PerformClick()
                                               End Sub)
                   Main.mnuOptions.PerformClick()
                   Assert.Equal("false", GetSetting("Koala Edit", "Settings", "ColourCodeSyntax"))
                   Dim ReadBack As Boolean = True
                   Ui.WhenShown(Of frmOptions)(Sub(Dialog)
                                                   ' The checkbox state is captured while the reopened
                                                   ' dialog is shown, to prove the stored false is read
                                                   ' back into it; Cancel then leaves the settings
                                                   ' alone.
                                                   ReadBack = Dialog.chkColourCode.Checked
                                                   Dialog.cmdCancel.PerformClick()
                                               End Sub)
                   Main.mnuOptions.PerformClick()
                   Assert.False(ReadBack)
                   ' A document made after OK is expected to open with the startup code saved from
                   ' the options dialog as its text.
                   Main.mnuNew.PerformClick()
                   Assert.Equal("<p>start</p>", Ui.ActiveDocument(Main).txtEdit.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewInTheBrowserAsksToSaveAnUntitledDocumentFirst()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("<p>preview</p>")
                   ' Answering No to the save-first question must leave FilePathLocation Nothing,
                   ' so the untitled document has still not been given a path.
                   Dim Asked As Ui.Answer = Ui.WhenMessage("Preview in Web Browser", "No")
                   Main.btnPreviewInBrowser.PerformClick()
                   Assert.True(Asked.Seen)
                   Assert.Null(Ui.ActiveDocument(Main).FilePathLocation)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("")
                   Dim Version As String = Nothing
                   ' The label text is captured while the About dialog is open and compared only
                   ' after mnuAbout's click returns.
                   Ui.WhenShown(Of About)(Sub(Dialog)
                                              Version = Dialog.lblProductVersion.Text
                                              Dialog.cmdOK.PerformClick()
                                          End Sub)
                   Main.mnuAbout.PerformClick()
                   Assert.Equal("Version 1.0.0.0", Version)
               End Sub)
    End Sub

End Class
