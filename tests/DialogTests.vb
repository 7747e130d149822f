''' <summary>The six dialogs, each opened by the program's own command and answered as a user does.</summary>
Public Class DialogTests

    <Fact>
    Public Sub FindSelectsTheNextMatchAndReplaceAllReplacesEveryOne()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("one two one")
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   Dim Found As String = Nothing
                   Dim NotFound As Ui.Answer = Nothing
                   Ui.WhenShown(Of frmFind)(Sub(Dialog)
                                                ' mnuFind opens this form with the replace box
                                                ' hidden. mnuReplace opens the same form type later
                                                ' in this test, where txtReplace is used.
                                                Assert.False(Dialog.txtReplace.Visible)
                                                Dialog.txtFind.Text = "two"
                                                Dialog.cmdFindNext.PerformClick()
                                                ' The selection is read inside the handler, while
                                                ' the dialog is still open. "two" starts at index 4
                                                ' of "one two one", so a match should leave exactly
                                                ' those three characters selected.
                                                Found = Document.txtEdit.SelectedText
                                                ' The message watcher is registered before searching
                                                ' for "three". That word does not occur in the text,
                                                ' so the search has to end in the program's message
                                                ' rather than a selection.
                                                NotFound = Ui.WhenMessage("Find")
                                                Dialog.txtFind.Text = "three"
                                                Dialog.cmdFindNext.PerformClick()
                                                Dialog.cmdCancel.PerformClick()
                                            End Sub)
                   ' Both handlers are registered before this click. Found and NotFound are only
                   ' read after the click returns, by which time the dialog has been answered and
                   ' cancelled.
                   Main.mnuFind.PerformClick()
                   Assert.Equal("two", Found)
                   Assert.True(NotFound.Seen)

                   Ui.WhenShown(Of frmFind)(Sub(Dialog)
                                                Dialog.txtFind.Text = "one"
                                                Dialog.txtReplace.Text = "1"
                                                Dialog.cmdReplaceAll.PerformClick()
                                                Dialog.cmdCancel.PerformClick()
                                            End Sub)
                   Main.mnuReplace.PerformClick()
                   ' Every "one" becomes "1" and "two" is left untouched: "one two one" turns into
                   ' "1 two 1".
                   Assert.Equal("1 two 1", Document.txtEdit.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub GoToMovesToACharacterAndALineAndRefusesANumberPastTheEnd()
        Ui.Run(Sub()
                   ' The text is built with LF breaks. Character offsets: "abcdef" takes 0 to 5,
                   ' LF is at 6, "line2" takes 7 to 11, LF is at 12, and "line3" starts at 13. The
                   ' total length is 18.
                   Dim Main As frmMain = Ui.StartWith("abcdef" & vbLf & "line2" & vbLf & "line3")
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   Ui.WhenShown(Of frmGoToCharacter)(Sub(Dialog)
                                                         Dialog.txtNumber.Text = "5"
                                                         Dialog.cmdOK.PerformClick()
                                                     End Sub)
                   Main.mnuGoToCharacter.PerformClick()
                   ' Going to character 5 puts the caret at offset 5, between "e" and "f".
                   Assert.Equal(5, Document.txtEdit.SelectionStart)

                   Ui.WhenShown(Of frmGoToCharacter)(Sub(Dialog)
                                                         ' mnuGoToLine reuses the character dialog type and
                                                         ' tells the two apart by the caption.
                                                         Assert.Equal("Go To Line", Dialog.Text)
                                                         Dialog.txtNumber.Text = "3"
                                                         Dialog.cmdOK.PerformClick()
                                                     End Sub)
                   Main.mnuGoToLine.PerformClick()
                   Assert.Equal(Document.txtEdit.Text.IndexOf("line3"), Document.txtEdit.SelectionStart)

                   ' 99 is past the 18 characters of text. The watcher is registered before the
                   ' click so the refusal message is caught while the dialog is answered.
                   Dim Exceeded As Ui.Answer = Ui.WhenMessage("Character Exceeded")
                   Ui.WhenShown(Of frmGoToCharacter)(Sub(Dialog)
                                                         Dialog.txtNumber.Text = "99"
                                                         Dialog.cmdOK.PerformClick()
                                                     End Sub)
                   Main.mnuGoToCharacter.PerformClick()
                   Assert.True(Exceeded.Seen)
                   ' A refused number leaves the caret where the previous go-to-line put it, still
                   ' at 13.
                   Assert.Equal(Document.txtEdit.Text.IndexOf("line3"), Document.txtEdit.SelectionStart)
               End Sub)
    End Sub

    <Fact>
    Public Sub ZoomChangesTheZoomFactorAndCancelKeepsIt()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("<p>zoom</p>")
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   Ui.WhenShown(Of frmZoomLevel)(Sub(Dialog)
                                                     ' The spinner value is a percentage: 200 maps to a
                                                     ' ZoomFactor of 2.0.
                                                     Dialog.nudZoom.Value = 200
                                                     Dialog.cmdOK.PerformClick()
                                                 End Sub)
                   Main.mnuZoom.PerformClick()
                   Assert.Equal(2.0F, Document.txtEdit.ZoomFactor)
                   Ui.WhenShown(Of frmZoomLevel)(Sub(Dialog)
                                                     ' This value of 50 would mean a factor of 0.5. It is
                                                     ' cancelled, so the earlier 2.0 has to survive.
                                                     Dialog.nudZoom.Value = 50
                                                     Dialog.cmdCancel.PerformClick()
                                                 End Sub)
                   Main.mnuZoom.PerformClick()
                   Assert.Equal(2.0F, Document.txtEdit.ZoomFactor)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnInsertedTableLandsAtTheCaret()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("<body></body>")
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   ' The caret is placed after the six characters of "<body>", right before
                   ' "</body>". That is where the table must appear.
                   Document.txtEdit.Select(6, 0)
                   Ui.WhenShown(Of frmInsTable)(Sub(Dialog)
                                                    Dialog.nudRows.Value = 2
                                                    Dialog.nudColumns.Value = 3
                                                    Dialog.cmdOK.PerformClick()
                                                End Sub)
                   Main.btnInsertTable.PerformClick()
                   Dim Text As String = Document.txtEdit.Text
                   Assert.StartsWith("<body><table border=""1"">", Text)
                   Assert.EndsWith("</table></body>", Text)
                   ' Splitting on a marker gives one more piece than there are occurrences, so
                   ' UBound counts them. Here that is 2 rows.
                   Assert.Equal(2, UBound(Split(Text, "<tr>")))
                   ' There should be 2 × 3 = 6 empty cells, one per row and column chosen in the
                   ' dialog.
                   Assert.Equal(6, UBound(Split(Text, "<td></td>")))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheLargePasteTipTurnsColourCodingOffAndIsNotShownAgain()
        Ui.Run(Sub()
                   Dim Main As frmMain = Ui.StartWith("")
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   ' Space(10000) gives 10,000 spaces. Each becomes the 9-character "<b>x</b>.",
                   ' so the clipboard holds 90,000 characters of markup, enough to set off the
                   ' large-paste tip.
                   Clipboard.SetText(Replace(Space(10000), " ", "<b>x</b>."))
                   Ui.WhenShown(Of frmDesignTip)(Sub(Dialog)
                                                     Dialog.chkDoNotShowAgain.Checked = True
                                                     Dialog.cmdTurnOff.PerformClick()
                                                 End Sub)
                   ' The pause comes after the clipboard is filled and before mnuPaste.Enabled is
                   ' asserted.
                   Ui.Wait(300)
                   Assert.True(Main.mnuPaste.Enabled)
                   Main.mnuPaste.PerformClick()
                   ' All 90,000 characters are pasted whole, whichever answer the tip got.
                   Assert.Equal(90000, Document.txtEdit.TextLength)
                   Assert.False(Document.UseColourCoding)
                   Document.txtEdit.Select(0, 1)
                   ' The first character is "<", part of a tag. It stays black because colour
                   ' coding was turned off before the paste.
                   Assert.Equal(Drawing.Color.Black.ToArgb(), Document.txtEdit.SelectionColor.ToArgb())
                   ' Ticking "do not show again" is stored in the registry-style settings as the
                   ' text "true".
                   Assert.Equal("true", GetSetting("Koala Edit", "Settings", "HideKoalaTips"))

                   ' A fresh document gets the same large clipboard text. Only the stored setting
                   ' can now keep the tip from appearing.
                   Main.NewDocument(True)
                   ' cmdKeep would answer the tip only if it appeared. ShownAgain.Seen records
                   ' whether that happened.
                   Dim ShownAgain As Ui.Answer = Ui.WhenShown(Of frmDesignTip)(Sub(Dialog) Dialog.cmdKeep.PerformClick())
                   Main.mnuPaste.PerformClick()
                   Ui.Wait(200)
                   Assert.False(ShownAgain.Seen)
               End Sub)
    End Sub

    <Fact>
    Public Sub SpellingOffersSuggestionsAndChangeCorrectsTheWord()
        Ui.Run(Sub()
                   ' The misspelt words sit inside markup, and the class value "xqz" is not a
                   ' word.
                   Dim Main As frmMain = Ui.StartWith("<p class=""xqz"">Helo wrold</p>")
                   Dim Document As frmWrite = Ui.ActiveDocument(Main)
                   Dim Offered As New List(Of String)
                   Ui.WhenShown(Of SpellingDialogForm)(Sub(Dialog)
                                                           ' The first word offered is "Helo", so the tag, the
                                                           ' attribute and "xqz" are passed over.
                                                           Assert.Equal("Helo", Dialog.txtNotInDictionary.Text)
                                                           Offered.AddRange(Dialog.lstSuggestions.Items.Cast(Of String))
                                                           Dialog.txtChangeTo.Text = "Hello"
                                                           Dialog.cmdChange.PerformClick()
                                                           ' After Change the dialog moves straight on to the
                                                           ' next unknown word.
                                                           Assert.Equal("wrold", Dialog.txtNotInDictionary.Text)
                                                           Dialog.cmdIgnore.PerformClick()
                                                       End Sub)
                   ' The watcher is registered before CheckDocumentSpelling, because the closing
                   ' message appears during that call.
                   Dim Complete As Ui.Answer = Ui.WhenMessage("Koala Edit")
                   Document.CheckDocumentSpelling()
                   Assert.Contains("Hello", Offered)
                   Assert.True(Complete.Seen)
                   ' Only "Helo" was replaced. "wrold" was ignored, and the surrounding markup is
                   ' unchanged.
                   Assert.Equal("<p class=""xqz"">Hello wrold</p>", Document.txtEdit.Text)
               End Sub)
    End Sub

End Class
