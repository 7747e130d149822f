''' <summary>
''' frmWrite keeps one page in two views: the RichTextBox txtEdit holds the HTML source and is the
''' copy that gets saved, while DHTMLEdit shows the page visually. VisualEditing records which view
''' is live, and OpenWYSIWYG and SaveWYSIWYG move the HTML between the two. Colouring is done on the
''' hidden txtColourCode and copied back as RTF, and a 30-slot undo bank snapshots txtEdit on
''' certain keys and clipboard edits.
''' </summary>
Public Class frmWrite
    Inherits System.Windows.Forms.Form
    'contains all user methods
    '<summary>Contains all procedures called collectively from the "frmWrite" form for checking syntax</summary>
#Region " User Defined Procedures "


    ''' <summary>
    ''' Set True by every txtEdit TextChanged, including changes made by code. It is cleared after
    ''' load and after a successful save. It is saved and restored around colouring passes, because
    ''' replacing txtEdit.Rtf also raises TextChanged. frmWrite_Closing reads it together with
    ''' DHTMLEdit.IsDirty.
    ''' </summary>
    Public boolDirty As Boolean 'determines whether the currently open file has been modified and requires saving
    'declare variables which can be accessed from anywhere once public
    Public FilePathLocation As String 'path location of currently open file

    ''' <summary>
    ''' Read from the ColourCodeSyntax setting on load and switched off for good by
    ''' DisableColourCoding. When False, UpdateDocumentColourCoding returns at once and KeyPress
    ''' skips live colouring.
    ''' </summary>
    Public UseColourCoding As Boolean   'determines whether to use colour coding to format text
    ''' <summary>
    ''' Set True at the end of every colouring or reset pass. The timer recolours only while this is
    ''' still False, and nothing in this class sets it back.
    ''' </summary>
    Dim ColourCodingCompletedAtLeastOnce As Boolean 'determines whether colour coding has been run at least once in this document
    ''' <summary>
    ''' Set by KeyPress when a key arrives while a pass is running. The pass calls
    ''' Application.DoEvents, so the key event runs in the middle of the loop. The main loop checks
    ''' this flag on each pass and stops early, and it is cleared when the pass ends.
    ''' </summary>
    Dim CancelColourCode As Boolean 'determine whether to cancel the current processing of colour coding
    ''' <summary>
    ''' True for the whole of UpdateDocumentColourCoding and DisableColourCoding. KeyPress reads it
    ''' to discard keys typed during a pass.
    ''' </summary>
    Dim ProcessingColourCoding As Boolean  'holds tag that indicates whether application is currently processing colour coding
    ''' <summary>
    ''' The three Syntax flags are the live-colouring state of KeyPress. "In element" starts after
    ''' "&lt;", "in attribute" after a space inside an element, and "in value" after "=" or a quote.
    ''' A "&gt;" or any jump of the caret clears all three.
    ''' </summary>
    Public SyntaxInElement As Boolean 'tag used during DHTML colour coding to indicate whether presently in an element
    Public SyntaxInAttribute As Boolean 'tag used during DHTML colour coding to indicate whether presently in an attribute
    Public SyntaxInValue As Boolean 'tag used during DHTML colour coding to indicate whether presently in a value
    ''' <summary>
    ''' The caret position recorded at the previous KeyPress. When the next key arrives anywhere
    ''' other than one past it, the three flags are cleared, so clicking elsewhere does not carry an
    ''' open element's colouring along. For example, a key at 10 followed by one at 11 keeps the
    ''' flags, but a click to 40 clears them.
    ''' </summary>
    Public SyntaxCursorPosition As Long 'the location in the document that has just been processed is stored here
    ''' <summary>
    ''' True while DHTMLEdit holds the live copy. Clipboard, undo and redo commands then go to the
    ''' control. Spelling, go-to and saving first copy its HTML back into txtEdit.
    ''' </summary>
    Public VisualEditing As Boolean 'tag indicating whether this document is in visual or Koala editing mode
    'declare arrays to store undo information
    Dim UndoContents(30) As String  'store contents after an undo which can then be redone
    ''' <summary>
    ''' UndoContents, UndoMouseStart and UndoMouseLength are parallel arrays indexed 0 to 30. Slot 1
    ''' is the newest snapshot of txtEdit's text, selection start and selection length. Each new
    ''' snapshot pushes older ones toward slot 30, where the oldest drops off, and slot 0 is never
    ''' written.
    ''' </summary>
    Dim UndoMouseStart(30) As Long  'store mouse location after an undo which can then be redone
    Dim UndoMouseLength(30) As Long 'store mouse length after an undo which can then be redone
    ''' <summary>
    ''' The bank slot the current text came from. It is 1 after a fresh change, rises by one with
    ''' each undo and falls by one with each redo.
    ''' </summary>
    Public UndoRedoPosition As Integer 'indicates current position in the undo/redo bank

    '<summary>Procedure opens the file for editing in WYSIWYG mode</summary>
    '<remarks>This procedure is called when a document is loaded and the user requests visual editing mode from the authorative tabs</remarks>
    '<history>Ammended 23/07/06 to add a baseURL string so relative paths are correctly calculated
    'by the visual editor</history>
    Public Sub OpenWYSIWYG(ByVal RequestedFileName As String)
        'specific procedure which automatically opens the given file in WYSIWYG mode
        'move the current text to the visual editing component
        DHTMLEdit.DocumentHTML = txtEdit.Text
        'add base string to resolve relative links
        If RequestedFileName <> "" Then
            ' Skipped for a document with no file name, so no base URL is set for an unsaved page;
            ' otherwise the control takes whatever folder ReturnPathFromFile returns.
            DHTMLEdit.BaseURL = ReturnPathFromFile(RequestedFileName)
        End If
        ' Both callers run DHTMLEdit.NewDocument first, so each switch to visual mode starts the
        ' control from a blank document before txtEdit.Text is loaded into it.
        VisualEditing = True 'record tag that we are in visual editing mode
    End Sub

    '<summary>Procedure saves the visual text back to code mode</summary>
    '<remarks>Generally used before saving a file with NotePad with reset mode set to true
    'or - without the reset mode - before a document check, find, or replace.</remarks>
    Public Sub SaveWYSIWYG(ByVal ResetToEditing As Boolean)
        'this procedure stored HTML is saved back to koala edit and procedures activated as specified
        On Error Resume Next  'begins an error handling block
        'if we are currently in WYSIWYG mode
        If VisualEditing = True Then
            ' The HTML is copied back only when the visual editor reports changes, so simply
            ' viewing the page leaves txtEdit's source text as it was. Assigning Text here raises
            ' TextChanged and marks the document dirty.
            If DHTMLEdit.IsDirty Then
                txtEdit.Text = DHTMLEdit.DocumentHTML 'save contents back to koala edit
            End If
            ' With ResetToEditing False, as used by SaveDocument and on closing, the visual view
            ' stays active and only the source is refreshed. With True, the form returns fully to
            ' code mode.
            If ResetToEditing Then
                ' Setting SelectedIndex in code does not raise tabEditingMode.Click, so this does
                ' not re-enter tabEditingMode_Click.
                tabEditingMode.SelectedIndex = 0 'set selected index to coding
                'give the text box the focus
                txtEdit.Focus()
                ' Clearing the control leaves txtEdit as the only copy of the page until
                ' OpenWYSIWYG loads it again.
                DHTMLEdit.NewDocument() 'reset the visual editor
                VisualEditing = False
                ' Text copied back from the visual editor arrives with no colours, so a full
                ' non-modal colouring pass follows. The call returns at once when colour coding is
                ' off.
                UpdateDocumentColourCoding(False) 'update document colours
            End If
        End If
    End Sub

    '<summary>Procedure - similar to windows - allows the user to paste the object
    'from memory into the document</summary>
    '<remarks>This procedure is run when the user clicks "Paste"</remarks>
    Public Sub PasteData()
        'procedure allows the user to paste information FROM memory
        On Error Resume Next
        'if we are in editing mode
        If VisualEditing = False Then
            'check data object compatability
            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
                'check whether the user wishes to be reminded of the bug relating to large amounts of text
                If LCase(GetSetting("Koala Edit", "Settings", "HideKoalaTips", "false")) = "false" And UseColourCoding And Len(Clipboard.GetDataObject.GetData(DataFormats.Text).ToString) > 82000 Then
                    ' The dialog is shown modally only when tips are not hidden, colouring is on
                    ' and the clipboard text is longer than 82000 characters. For example, 90000
                    ' characters shows it and exactly 82000 does not.
                    Dim frmDesignTip As New frmDesignTip
                    frmDesignTip.ShowDialog(Me)
                    ' When the dialog's DisableColourCoding reads True, the document's existing
                    ' colours are stripped and colouring is switched off before the large text
                    ' goes in.
                    If frmDesignTip.DisableColourCoding = True Then
                        DisableColourCoding()
                    End If
                End If
                ' The clipboard text replaces the current selection, or is inserted at the caret
                ' when nothing is selected. It is read from the clipboard again here rather than
                ' kept from the length check.
                txtEdit.SelectedText = Clipboard.GetDataObject.GetData(DataFormats.Text).ToString 'paste
                ' Key snapshots are taken before the key takes effect, but this one is taken after
                ' the paste, so the pasted text becomes slot 1.
                UndoRedoChange() 'record an undo state
            End If
            'otherwise if it is on the DHTML level
        Else
            ' In visual mode the paste is left entirely to the DHTML control's own command. No
            ' snapshot is taken here, because PerformUndo sends visual undos to the control as
            ' well.
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_PASTE)
        End If
    End Sub

    '<summary>Similar to windows - procedure allows the user to cut text and place into memory</summary>
    '<remarks>Run when the user clicks Cut on either the context menu or the main menu strip</remarks>
    Public Sub CutData()
        'procedure allows the user to cut FROM the document
        On Error Resume Next
        'if we are in editing mode
        If VisualEditing = False Then
            'only cut if something is currently selected
            If txtEdit.SelectionLength >= 1 Then
                ' Only the selected characters go to the clipboard as text, so the colours and
                ' bold of the source are not copied.
                Clipboard.SetDataObject(txtEdit.SelectedText) 'set the object
                ' Removing the text raises TextChanged, which marks the document dirty. The
                ' snapshot that follows records the text after the cut.
                txtEdit.SelectedText = "" 'remove the selected text
                UndoRedoChange() 'record as an undo point
            End If
            'if we are on a visual level
        Else
            ' The control cuts from its own selection; the code-mode rule of requiring a selection
            ' does not apply here.
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_CUT)
        End If
    End Sub

    '<summary>Similar to Windows - procedures allows the user to copy text from the document and 
    'place the text into memory</summary>
    '<remarks>Run when the user clicks "copy" from either the context menu or the main menu</remarks>
    Public Sub CopyData()
        'procedure allows the user to copy from the document
        On Error Resume Next
        'if we are in editing mode
        If VisualEditing = False Then
            'if we have selected something
            If txtEdit.SelectionLength >= 1 Then
                ' With nothing selected, the clipboard is left as it was.
                Clipboard.SetDataObject(txtEdit.SelectedText) 'set the object
            End If
            'if we are on a visual level
        Else
            DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY)
        End If
    End Sub

    '<summary>Procedure checks the document for HTML syntax and accordingly colour codes
    'This should usually be run last in a procedure, as it calls a "ProcessingColourCoding = False"
    'which means that a number of procedures will be unable to run once this is processing</summary>
    '<remarks>History notes:
    '
    'Ammended 30/06/06 to disable colour coding if it is found that user has selected
    'a large amount of text and more than 82000 characters (approx) have been selected
    '
    '========================
    'Ammended 24/08/07 to utilise a copy of the textbox so as to be able to update colours
    'pixel by pixel and allow for scrolling during colour coding
    '
    '========================
    '
    'Ammended 16/12/07 to reduce the main loop from infinity to the number of characters 
    'The loop previously was an infinite loop which would be exited when the full length of characters
    'in the document was reached.
    '
    '========================
    '
    '29/02/08 - to avoid loops when reaching the end of a document
    '</summary>
    Public Sub UpdateDocumentColourCoding(ByVal RunAsModal As Boolean)
        'this is where the main bulk of code processing is done
        On Error Resume Next
        'if we have disabled colour coding or in a large document
        'always exit whilst loading documents
        If UseColourCoding = False Then Exit Sub

        ' SetLine holds the one-based position of the last ">" handled, which is also the
        ' zero-based index just past it. Each search restarts at SetLine + 1, so starting at 0
        ' makes the first search cover the whole text.
        Dim SetLine As Integer 'after a carriage return sets the previous line the cursor was on
        ' boolDirty is copied here and written back at the end, because assigning Rtf to txtEdit
        ' raises TextChanged. Without this, an unchanged document would be marked as modified.
        Dim boolChanged As Boolean  'holds whether the document was created from an existing file
        ' txtEdit's selection is saved so the user's caret and highlight return to where they were
        ' after the whole text is replaced.
        Dim lngAltStart, lngAltLength As Long 'holds the cursor position for text selection
        ' Character index read from the hidden box's top-left corner. It is written back as the
        ' hidden box's SelectionStart once the box is emptied.
        Dim ProcessingStartPosition As Integer

        ' Lets the first pass run with SetLine at 0. Afterwards, SetLine returns to 0 only when an
        ' ElementEnd of 0 was stored in it, and the loop then stops instead of starting over.
        Dim RunOnce As Boolean = True 'this variable holds whether to run the processing loop at least onece
        ' While this is True, KeyPress discards typed characters and requests cancellation instead
        ' of colouring them live.
        ProcessingColourCoding = True 'prevent any further text event processing until this is completed

        'Set up the first line for processing as the initial text box scroll position
        ProcessingStartPosition = txtColourCode.GetCharIndexFromPosition(New Point(0, 0)) 'the character index of the first character displayed at the top of the textbox

        'Store the text of the main document in the colour coding textbox
        txtColourCode.Text = txtEdit.Text


        'Store the global copy of "FileSaved" so it would be memorised when done
        boolChanged = boolDirty

        'Save current cursor position
        lngAltStart = txtEdit.SelectionStart
        lngAltLength = txtEdit.SelectionLength

        'Set controlling textbox font back to black
        With txtColourCode
            ' The whole copy is first reset to black regular text, which clears colours left by
            ' earlier passes or live typing before elements are marked again. The font name and
            ' size are kept; only the style changes.
            .SelectionStart = 0
            .SelectionLength = Len(txtColourCode.Text)
            .SelectionColor = System.Drawing.Color.Black
            .SelectionFont = New System.Drawing.Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, System.Drawing.FontStyle.Regular)
        End With

        'start main processing - set the initial position as zero so the first line will be included

        'must look out for loops at the end of the document
        'counting characters so when Len>Length of text; time to stop processing
        While SetLine < Len(txtColourCode.Text)
            'if we have returned to the start of this document after the first run, stop
            If SetLine = 0 And RunOnce = False Then Exit While
            RunOnce = False
            ' When not modal, pending window messages are handled on each pass. This keeps the
            ' window responsive and lets a key press set CancelColourCode part-way through.
            If RunAsModal = False Then Application.DoEvents()

            'if processing has been canceled, exit this loop and the function
            If CancelColourCode = True Then
                ' On cancel, the hidden box takes the user's saved selection, and the partly
                ' coloured text is still copied back to txtEdit after the loop.
                txtColourCode.SelectionStart = lngAltStart
                txtColourCode.SelectionLength = lngAltLength
                Exit While
            End If

            'Start processing the current line in searching for elements '<'
            Dim SyntaxSearchNext As Integer 'the "Start" and "Next" search positions
            'find the next start element position

            SyntaxSearchNext = InStr(SetLine + 1, txtColourCode.Text, "<", CompareMethod.Binary) - 1
            ' ElementEnd is the one-based position of the next ">", which as a zero-based index
            ' points just past it. So ElementEnd - SyntaxSearchNext covers "<" through ">"
            ' inclusive. In "a<b>c", "<" gives SyntaxSearchNext 1, ">" gives ElementEnd 4, and the
            ' length-3 selection is "<b>". A second "<" before the ">" moves the end to the next
            ' carriage return or space instead.
            Dim ElementEnd As Integer 'the element end position"
            'find the end element position
            ElementEnd = InStr(SetLine + 1, txtColourCode.Text, ">", CompareMethod.Binary)

            'if we encounter a mistakenly opened element, for example, "page <<<element>"
            'in this case, the first startline is highlighted as the element, and the cursor
            'last position must be the "<" character right before the element beginning 
            'this is only on a highlight scope basis
            If InStr(2, Mid(txtColourCode.Text, SyntaxSearchNext + 1, ElementEnd - SyntaxSearchNext), "<", CompareMethod.Binary) >= 1 Then
                'an accidentally positioned start element was found before an end was found
                'ensure that the element end is not at the end of a line or at the end of the
                'highlight period 
                If InStr(1, Mid(txtColourCode.Text, SyntaxSearchNext + 1, ElementEnd - SyntaxSearchNext), vbCr, CompareMethod.Binary) > 0 Then
                    'the end of the faulty element has been found on the same line as the start element
                    'set the element end to the end of the line
                    ElementEnd = InStr(SetLine + 1, txtColourCode.Text, vbCr, CompareMethod.Binary)

                Else
                    'the end of the faulty element lies above the end of the line; in which case
                    ElementEnd = InStr(SetLine + 1, txtColourCode.Text, " ", CompareMethod.Binary)
                End If
            End If

            'if the start of an element has not been found, exit function
            'this is because the end of an element should have a start element
            If SyntaxSearchNext = -1 OrElse ElementEnd > Len(txtColourCode.Text) Then Exit While
            'ensure that an end element has been found

            'set the position of the first element
            txtColourCode.SelectionStart = SyntaxSearchNext
            'set the length of the selection from the beginning of the element
            'excluding the end > character
            txtColourCode.SelectionLength = ElementEnd - SyntaxSearchNext
            'set the visuals for the element beginning, bold and navy color
            'colorize the element
            txtColourCode.SelectionColor = System.Drawing.Color.Navy
            ' Bold is applied with the same font name and size. Everything from "<" to the end
            ' position is now navy bold, before the attribute part is recoloured below.
            txtColourCode.SelectionFont = New System.Drawing.Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, System.Drawing.FontStyle.Bold)


            'begin processing element in element modes
            'declare variables for processing
            'holds element text and holds element name end position
            'also important regarding "SetLine", for searching beginning position for next element
            Dim ElementText As String
            ' ElementNameEnd is the one-based position of the first space in the element text, or
            ' 0 when there is none. SyntaxStartChar and SyntaxEndChar are one-based positions
            ' inside ElementText, used by the value loop.
            Dim ElementNameEnd, SyntaxStartChar, SyntaxEndChar As Integer

            ' The next outer pass searches from just past this end. In "a<b>c<d>", SetLine becomes
            ' 4 and InStr(5, ...) finds the next "<" at position 6.
            SetLine = ElementEnd 'reset the starting search location from the end of the "element" portion

            'process the next part of this element - that is, contents
            'that is, attributes = "", and recolour the contents of this 'element name'
            ElementText = txtColourCode.SelectedText

            'examine the element selection from the ElementNameEnd
            ElementNameEnd = InStr(1, txtColourCode.SelectedText, " ", CompareMethod.Binary)
            'if no space is present, then no attributes exist
            If ElementNameEnd <> 0 Then
                ' The attribute part runs from the character after the first space to the
                ' character before ">". For "<a href=x>" at index 0, the space is at position 3,
                ' so the selection starts at index 3 with length 10 - 0 - 3 - 1 = 6. That selects
                ' "href=x" and leaves ">" navy bold.
                txtColourCode.SelectionStart = SyntaxSearchNext + InStr(1, ElementText, " ", CompareMethod.Binary)
                txtColourCode.SelectionLength = ElementEnd - SyntaxSearchNext - InStr(1, ElementText, " ", CompareMethod.Binary) - 1
                txtColourCode.SelectionColor = System.Drawing.Color.Teal
                txtColourCode.SelectionFont = New System.Drawing.Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, System.Drawing.FontStyle.Regular)
            End If

            ' One-based position in ElementText of the "=" whose value is being coloured.
            Dim SyntaxPresence As Integer

            'begin processing the syntax names
            SyntaxStartChar = 1
            ' Each pass colours one value and moves SyntaxStartChar to that value's end. The loop
            ' stops on reaching Len(ElementText) or when no further "=" exists.
            While SyntaxStartChar <> Len(ElementText)
                'the loop will run one more time than the number of attributes present within the selected element

                'ensure document is processing in elements
                If RunAsModal = False Then Application.DoEvents()

                'get the location of the "=" sign indicating a syntax value
                If InStr(SyntaxStartChar, ElementText, "=", CompareMethod.Binary) <> 0 Then
                    ' A quoted value ends at the next quote after the opening one, searched from
                    ' SyntaxPresence + 2. An unquoted value ends at the next space. When neither
                    ' is found, the end becomes Len(ElementText) - 1, the character before the
                    ' closing ">".
                    SyntaxPresence = InStr(SyntaxStartChar, ElementText, "=", CompareMethod.Binary)
                    'find the end of the attribute value which may be " " or ">"
                    If Mid(ElementText, SyntaxPresence + 1, 1) = """" Then
                        'if value in quotes ends in quotes
                        SyntaxEndChar = InStr(SyntaxPresence + 2, ElementText, """", CompareMethod.Binary)
                    Else
                        'if attribute does not contain quotes ends in a space
                        SyntaxEndChar = InStr(SyntaxPresence + 2, ElementText, " ", CompareMethod.Binary)
                    End If
                    'if no end was found, end the value before the closing character
                    If SyntaxEndChar = 0 Then
                        SyntaxEndChar = Len(ElementText) - 1
                    End If
                Else
                    'if not found then stop processing attributes
                    Exit While
                End If

                'no first attibute name part should exists, since the "elementname" was defined
                'prior - therefore search should only be done within the destination element
                'begin colouring attribute value
                If SyntaxStartChar = 0 Then Exit While
                ' SyntaxSearchNext + SyntaxPresence is the zero-based index of the character after
                ' "=", so a quoted value is greyed from its opening quote. For '<a href="x" id=y>'
                ' at index 0, "=" at 8 and the closing quote at 11 give start 8 and length 3,
                ' which is '"x"'. The next pass finds "=" at 15 and no space, so the end is 16 and
                ' only "y" turns grey.
                txtColourCode.SelectionStart = SyntaxSearchNext + SyntaxPresence
                txtColourCode.SelectionLength = SyntaxEndChar - SyntaxPresence
                ' Only the colour changes here; the value keeps the regular style set for the
                ' attribute part.
                txtColourCode.SelectionColor = System.Drawing.Color.Gray

                ' A start of Len(ElementText) - 1 jumps straight to Len(ElementText), which ends the
                ' loop. Otherwise the next "=" search begins at this value's end; in the example
                ' above, the start goes 1, 11, 16, and at 16 no "=" remains.
                If SyntaxStartChar = Len(ElementText) - 1 Then
                    SyntaxStartChar = Len(ElementText)
                Else
                    SyntaxStartChar = SyntaxEndChar
                End If
            End While
        End While  'end of main loop

        ' Replacing the whole RTF in one step shows the coloured result at once. It raises
        ' TextChanged, which is why boolDirty is restored below.
        txtEdit.Rtf = txtColourCode.Rtf 'set the main text back to the new Rtf
        AdjustForRtfCopy(lngAltStart, lngAltLength)
        ' Leaves the hidden box empty until the next pass copies the text into it again.
        txtColourCode.Text = "" 'reset the colour coding textbox
        txtColourCode.SelectionStart = ProcessingStartPosition 'set the selection start to the beginning position before colour coding began
        'reset original selection location (to last position before coding)
        txtEdit.SelectionStart = lngAltStart
        txtEdit.SelectionLength = lngAltLength
        'ensure that the document is set back to clean if it was unchanged
        boolDirty = boolChanged
        'exit function
        ProcessingColourCoding = False 'allow code processing
        ' Drops any cancel request that arrived during the pass, so the next pass starts
        ' uncancelled.
        CancelColourCode = False 'reset cancelling
        ' From here on, the timer tick finds this True and no longer starts passes of its own.
        ColourCodingCompletedAtLeastOnce = True   'enable timed processing
    End Sub

    '<summary>Mono's RichTextBox, unlike Windows', keeps the carriage returns of text given to Text
    'until an Rtf copy drops them, and reads the copy's closing paragraph mark as one more line feed.
    'Run after txtEdit.Rtf = txtColourCode.Rtf, this takes that line feed off again and moves the
    'saved selection back past the carriage returns dropped before it.</summary>
    Private Sub AdjustForRtfCopy(ByRef SelectionStart As Long, ByRef SelectionLength As Long)
        Dim SourceText As String = txtColourCode.Text
        If UBound(Split(txtEdit.Text, vbLf)) > UBound(Split(SourceText, vbLf)) Then
            txtEdit.Select(txtEdit.TextLength - 1, 1)
            txtEdit.SelectedText = ""
        End If
        Dim NewStart As Long = Len(Replace(Mid(SourceText, 1, SelectionStart), vbCr, ""))
        SelectionLength = Len(Replace(Mid(SourceText, 1, SelectionStart + SelectionLength), vbCr, "")) - NewStart
        SelectionStart = NewStart
    End Sub

    '<summary>This procedure handles all undo and redo state registration</summary>
    '<remarks>This procedure is run to provide an "undo" state to the program.
    'Such a state can be added after the user presses a button, types in multiple characters, types a word etc.
    'Since the program uses visual basic colour coding, that is called once the user pauses typing or deleting;
    'an undo state should be added before the colour coding timer activates, ie. after the user presses a character
    'or button. This also then allows for the addition of button colour coding without mentioning an update point.</remarks>
    'This procedure was last ammended when a bug was found in the Undo points
    'it was discovered that the UndoRedoPosition value - in Undo steps, was being cleaned
    'before the Undo points were moved, instead of in accordance to the latest
    'Undo value
    '---------------
    'further investigation reveals a program can run presently with 30 poor undo points, 
    'depending on the user's input. It is very unlikely that any one document would exceed
    'the poor abilities of 30 undo points.
    Public Sub UndoRedoChange()
        ' Called after pastes and cuts, on KeyDown for Enter, Space, Delete, Tab, Backspace and
        ' numpad Decimal, and once on load. KeyDown snapshots are taken before the key changes the
        ' text.
        On Error Resume Next
        'declare variable
        Dim i As Integer
        'nudge all other values down a point to accomodate new undo/redo info
        For i = 30 To 2 Step -1
            ' Shifting runs from the top down so each slot is copied before it is overwritten: 29
            ' goes to 30 first, then 28 to 29, down to 1 to 2. Whatever was in slot 30 is lost.
            UndoContents(i) = UndoContents(i - 1)
        Next i
        'reset last undo
        UndoContents(1) = ""

        'MouseStart
        For i = 30 To 2 Step -1
            ' Selection start and length move in step with UndoContents, so each slot keeps its
            ' text and selection together.
            UndoMouseStart(i) = UndoMouseStart(i - 1)
        Next i
        'reset last mouse location undo
        UndoMouseStart(1) = 0

        'mouse length
        For i = 30 To 2 Step -1
            UndoMouseLength(i) = UndoMouseLength(i - 1)
        Next i
        'reset last mouse length undo
        UndoMouseLength(1) = 0

        'save the current document details to the first undo bank
        UndoContents(1) = txtEdit.Text
        ' The selection is stored with the text so that undo and redo restore the caret as well.
        UndoMouseStart(1) = txtEdit.SelectionStart  'save the cursor position
        ' Below, UndoRedoPosition drops by one unless it is already 1. After two undos it is 3,
        ' and a new snapshot then makes it 2.
        UndoMouseLength(1) = txtEdit.SelectionLength

        'reset the undo position to point to last undo state; only do this if BELOW undo points already exist
        If UndoRedoPosition <> 1 Then UndoRedoPosition = UndoRedoPosition - 1


    End Sub

    '<summary>Procedure is run when the application detects too large a document which will
    'drastically slow the application; therefore along with the warning tip is called whenever
    'the user clicks "no" when asked to "disable code processing"</summary>
    'Ammended 30/06/06 so as to gain the automatic level colour logic
    '--------------------
    'ammended 24/08/07 to synchronise dual colour coding textboxes and to provide a place to store 
    'data in case the user cancels colour coding afterwards; also to improve the speed of colour coding
    'disable
    Public Sub DisableColourCoding()
        'on error resume next avoids error messages holding up a loop when accessing document data
        On Error Resume Next
        'ensure that colour coding will be permanently disabled for this document
        UseColourCoding = False
        'do not allow processing from events during colour coding
        ProcessingColourCoding = True 're-enable to current value after processing has finished
        'declare variables
        Dim lngAltStart, lngAltLength As Long 'holds the selection positions
        ' Selection, dirty flag and scroll index are saved and restored exactly as in
        ' UpdateDocumentColourCoding, because the whole text is replaced here too.
        Dim ProcessingStartPosition As Integer
        Dim boolChanged As Boolean
        'Set up the first line for processing as the initial text box scroll position
        ProcessingStartPosition = txtColourCode.GetCharIndexFromPosition(New Point(0, 0)) 'the character index of the first character displayed at the top of the textbox

        'Store the text of the main document in the colour coding textbox
        txtColourCode.Text = txtEdit.Text


        'Store the global copy of "FileSaved" so it would be memorised when done
        boolChanged = boolDirty

        'Save current cursor position
        lngAltStart = txtEdit.SelectionStart
        lngAltLength = txtEdit.SelectionLength


        'set entire document's color to black to reset the formatting
        With txtColourCode
            ' This is the same black regular reset that opens a colouring pass, but no element
            ' loop follows. The document ends up with no colours at all.
            .SelectionStart = 0
            .SelectionLength = Len(txtColourCode.Text)
            .SelectionColor = System.Drawing.Color.Black
            .SelectionFont = New System.Drawing.Font(txtColourCode.SelectionFont.Name, txtColourCode.SelectionFont.Size, System.Drawing.FontStyle.Regular)
        End With

        'put the finished product of the formatted HTML back into the original textbox
        txtEdit.Rtf = txtColourCode.Rtf
        AdjustForRtfCopy(lngAltStart, lngAltLength)
        txtColourCode.Text = "" 'reset the colour coding textbox
        txtColourCode.SelectionStart = ProcessingStartPosition 'set the selection start to the beginning position before colour coding began
        'reset original selection location (to last position before coding)
        txtEdit.SelectionStart = lngAltStart
        txtEdit.SelectionLength = lngAltLength
        'ensure that the document is set back to clean if it was unchanged
        boolDirty = boolChanged
        'allow regular event processing
        ProcessingColourCoding = False  'allow processing

        ' As after a full pass, any cancel request is dropped and ColourCodingCompletedAtLeastOnce
        ' is set, so the timer starts no passes either.
        CancelColourCode = False
        'allow timed colour coding
        ColourCodingCompletedAtLeastOnce = True
    End Sub

    '<summary>Procedure recognises whether an insertion point in the document is between a
    '"<" and a ">" inbetween which the cursor would be recognised as being within an attribute
    'or element, not just in text outside the arrows</summary>
    '<remarks>Run to recognise whether to run validation on elements or attributes
    'based on whether the cursor is within an element.</remarks>
    Private Function IsInElement(ByVal KeyValue As String) As Boolean
        'on error resume next avoids error messages holding up a loop when accessing document data
        On Error Resume Next
        'declare variables
        Dim lngTempStartPoint As Long
        'find the previous beginning bracket, to the left of the cursor
        lngTempStartPoint = InStrRev(txtEdit.Text, "<", txtEdit.SelectionStart, CompareMethod.Binary)
        ' InStrRev starting at SelectionStart looks backward from the character just left of the
        ' caret and returns a one-based position. With text "<a hr" and the caret at 5, it finds
        ' 1, Mid(text, 1, 5) is "<a hr", no ">" is found, and the result is True. With "<a>b" and
        ' the caret at 4, the span "<a>b" holds ">", so the result stays False.
        If lngTempStartPoint <> 0 Then 'can only test if something has been opened
            'if we found something, test it for closure between the above point and the current cursor
            'position - the test will turn true only if the < of an element is to the left of the 
            'insertion point and no > lies between it and the insertion point
            If InStr(1, Mid(txtEdit.Text, lngTempStartPoint, txtEdit.SelectionStart - lngTempStartPoint + 1), ">", CompareMethod.Binary) = 0 Then
                'In this arrangement, all starts MUST be closed with ends before being accepted
                IsInElement = True
            End If
        End If
        ' The key being typed is not yet in the text, so a ">" about to close the element is
        ' reported as outside it.
        If KeyValue = ">" Then
            IsInElement = False
            'regardless of whether the forward arrow is added at the end or beginning
            'the element should not be classified as "in element".
        End If
    End Function

    '<summary>Procedure undoes the last action in the redo/undo bank</summary>
    'ammended 16/07/06 to move users actions in HTML editing back one action
    Public Sub PerformUndo()
        ' In code mode, the text and selection from the next older slot are put back. An empty
        ' slot means nothing older was recorded, and the position is then left unchanged.
        On Error Resume Next

        'requests normal text processing
        If VisualEditing = False Then
            'do not try to undo past the original (last) state
            If UndoRedoPosition < 30 Then
                'only allow undos when there is actually something to undo!
                If UndoContents(UndoRedoPosition + 1) <> "" Then
                    ' Assigning Text drops all colours and raises TextChanged. The restored text
                    ' is therefore recoloured at the end, and the document counts as modified.
                    txtEdit.Text = UndoContents(UndoRedoPosition + 1) 'place back
                    'place back the position of the last undo state
                    txtEdit.SelectionStart = UndoMouseStart(UndoRedoPosition + 1)
                    txtEdit.SelectionLength = UndoMouseLength(UndoRedoPosition + 1)
                    'declare the new position in the undo/redo bank
                    UndoRedoPosition = UndoRedoPosition + 1
                End If
            End If
            ' The timer is switched off because a full colouring pass follows immediately.
            tmrEnsureColourCoding.Enabled = False
            UpdateDocumentColourCoding(False)
            Exit Sub
        End If

        'ends ordinary text processing and continues with visual processing
        DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO)
    End Sub

    '<summary>Procedure redoes the last action in the redo/undo bank</summary>
    Public Sub PerformRedo()
        ' Redo moves toward slot 1, the newest snapshot. At position 1 it reads slot 0, which is
        ' never written and compares equal to "", so redo stops there.
        On Error Resume Next

        'requests normal text processing
        If VisualEditing = False Then
            'do not redo past the first state
            If UndoRedoPosition <= 31 Then
                'only allow redos when there is actually something to redo!
                If UndoContents(UndoRedoPosition - 1) <> "" Then
                    txtEdit.Text = UndoContents(UndoRedoPosition - 1)
                    'place back the position of the last undo state
                    txtEdit.SelectionStart = UndoMouseStart(UndoRedoPosition - 1)
                    txtEdit.SelectionLength = UndoMouseLength(UndoRedoPosition - 1)
                    UndoRedoPosition = UndoRedoPosition - 1 'place back the position in the undo/redo bank
                End If
            End If
            tmrEnsureColourCoding.Enabled = False
            UpdateDocumentColourCoding(False)
            Exit Sub
        End If

        'ends ordinary text processing and continues with visual processing
        DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO)
    End Sub

    '<summary>Procedure changes the wordwrap text setting given a requested variable
    'true is wordwrap on, false is wordwrap off</summary>
    Public Sub ChangeWordWrapTextSetting(ByVal WordWrap As Boolean)
        ' The choice is stored in the same WordWrap setting that frmWrite_Load reads, so windows
        ' opened later start with it.
        On Error Resume Next
        'procedure changes the word wrap text setting
        If WordWrap Then
            txtEdit.WordWrap = True
            SaveSetting("Koala Edit", "Settings", "WordWrap", "true") 'save setting
        Else
            txtEdit.WordWrap = False
            SaveSetting("Koala Edit", "Settings", "WordWrap", "false") 'save setting
        End If
    End Sub

    '<summary>Procedure manages the checking of the document for spelling</summary>
    Public Sub CheckDocumentSpelling()
        'begins word checking
        On Error Resume Next
        ' Visual mode is left first, so the spelling form works on the HTML source in txtEdit.
        If VisualEditing Then SaveWYSIWYG(True)

        ' The dialog is shown only when Start returns True.
        Dim frmSpelling As New SpellingDialogForm
        frmSpelling.GetLanguage()
        If frmSpelling.Start(txtEdit) Then
            frmSpelling.ShowDialog()
        End If
        ' This message appears whether or not the dialog was shown.
        MsgBox("The spelling check is complete", MsgBoxStyle.Information, "Koala Edit")
    End Sub

    '<summary>Procedure requests a find or replace dialogue be used to amend code</summary>
    '<param name="SetUpAsReplace">Requests a replace dialogue be used</param>
    Public Sub FindTextInDocument(ByVal SetUpAsReplace As Boolean)
        On Error Resume Next
        '<param>TRUE TO SHOW IN REPLACE MODE, FALSE TO SHOW IN FIND MODE</param>
        Dim frmFindText As New frmFind
        ' Adding it as an owned form ties it to this window before it is shown modally.
        AddOwnedForm(frmFindText)
        ' Replace mode is set before ShowDialog, which blocks until the dialog closes.
        If SetUpAsReplace Then frmFindText.SetUpReplace()
        frmFindText.ShowDialog()
    End Sub

    '<summary>Goes to a requested character in a document, usually selected by the user</summary>
    Public Sub GoToCharacter()
        'go to a requested character in a document
        If VisualEditing = True Then SaveWYSIWYG(True)

        ' Visual mode has already been left above, so the number refers to a position in the
        ' source text.
        Dim frmGoTo As New frmGoToCharacter
        frmGoTo.ShowDialog(Me) 'run command
        Dim CharacterRequested As Integer 'declare variable
        CharacterRequested = frmGoTo.RequestedCharacterNumber
        ' A result of 0 ends the procedure without moving the caret.
        If CharacterRequested = 0 Then Exit Sub
        'if character specified exceeds number of characters in the document, exit procedure
        If CharacterRequested > Len(txtEdit.Text) Then
            ' The check uses ">", so a number equal to the length is allowed and puts the caret
            ' after the last character.
            MsgBox("The character number you entered exceeds the total number of characters in the document.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Character Exceeded")
            Exit Sub
        End If
        'set normal cursor positions
        txtEdit.SelectionStart = CharacterRequested
        ' SelectionStart is zero-based, so a request of n selects the character after the first n.
        ' In "abc", a request of 1 selects "b".
        txtEdit.SelectionLength = 1
    End Sub

    '<summary>Procedure finds and goes to a line in the document, usually selected by the user</summary>
    '<history>ammended 19/06/06 of my own volition to reset the application frmWrite to
    'the beginning of the line
    '_________________
    'Due to a problem with line selection, ammended 29/02/08
    'to use a new procedure via InStr() rather than through an array splitter; to aviod loops</history>
    Public Sub GoToLine()
        'go to a requested line in a document
        If VisualEditing = True Then SaveWYSIWYG(True)
        On Error Resume Next

        ' LineCounter is the one-based search start, LineResult is the number of the line reached
        ' so far, and TestLine is the one-based position of the last line feed found.
        Dim LineCounter, LineRequest, LineResult, TestLine As Integer 'linecounter holds the counting and lineRequest requested line for differentiation only
        'a linebeginning- location of the request line in the selected line
        'testline in the "tester" value - the position of the line being examined
        Dim frmGoToCharacter As New frmGoToCharacter
        ' The character dialog is reused with its label and title changed; its
        ' RequestedCharacterNumber carries the line number.
        frmGoToCharacter.lblRequestNumber.Text = "Go to line number:" 'change the level of the frmGoToCharacter.lblRequestNumber text
        frmGoToCharacter.Text = "Go To Line" 'change the text in the frmGoToCharacter.tltBar
        frmGoToCharacter.ShowDialog(Me)
        LineRequest = frmGoToCharacter.RequestedCharacterNumber  'fetch value
        LineCounter = 1
        LineResult = 1
        Dim LineBeginning As Integer

        'begin processing 12/06/06
        TestLine = 0
        Do
            LineBeginning = TestLine 'set the counter's beginning position according to what was found in the last beginning
            TestLine = InStr(LineCounter, txtEdit.Text, vbLf)
            If TestLine >= 1 Then 'if test line found
                LineResult = LineResult + 1
                LineCounter = TestLine + 1
            End If
        Loop Until LineResult >= LineRequest Or TestLine = 0

        'go to the last line found and set to end of last line
        If TestLine = 0 And LineRequest <> 1 Then
            ' The search ran out of line feeds before reaching the requested line, so the caret is
            ' not moved. Line 1 is always there, even without a line feed.
            MsgBox("The line number you entered exceeds the number of total lines in the document", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Go To Line")
            Exit Sub
        End If

        Dim AltLineRequest As Integer = 1
        Dim FirstLineRequest As Integer 'requests that the end of the first line be targeted

        '****REMEMBER WE ARE SEARCHING FOR LINE NUMBERS, NOT CARRIAGE RETURNS 
        'LINE NUMBERS ACCOUNT FOR WORD WRAP... SEE BELOW***
        'if we encounter a situation where we have processed every line in the
        'document, but we have entered in a number greater than the last line
        'it is reasonable for us to lead the user to the end - not the beginning of
        'the last line
        If TestLine = 0 Then
            'set the line beginning to the start of the last line
            LineBeginning = 0
            'set the last line to the end of the document
            TestLine = Len(txtEdit.Text)
            'cancel the working set of the line back 1 unit
            AltLineRequest = 0
        End If

        'if the end of the first line is requested, find the first carriage return
        If FirstLineRequest = 1 Then
            TestLine = 0
            LineBeginning = InStr(1, txtEdit.Text, vbCr) 'find the next new line element
            If LineBeginning = 0 Then LineBeginning = Len(txtEdit.Text) 'if not found target the end of the document as the end of the line
            AltLineRequest = 0 'reset the next line request to zero
        End If

        'make selection the start point of the desired line
        txtEdit.SelectionStart = TestLine
        txtEdit.SelectionLength = 0
        'at this stage it is unknown whether the user requested the first line
        If LineRequest = 1 Then txtEdit.SelectionStart = 0
    End Sub

    '<summary>Procedure saves the current document to disk</summary>
    '<history>Note: ammended 19/08/06 so that whether a file was saved into or not (ie. title has been selected)
    'the application will focus on the selected text when changing to code editing mode and defocus visual editing mode</history>
    Public Sub SaveDocumentAs()
        On Error Resume Next
        'saves a document as a particular filename
        If FilePathLocation <> "" Then 'if a path location exists
            ' The dialog opens on the current path, so Save As defaults to the existing file.
            cdlSave.FileName = FilePathLocation
        End If
        ' Cancelling leaves the document, its title and its path unchanged.
        If cdlSave.ShowDialog() <> DialogResult.OK Then Exit Sub 'show dialogue box
        'if filename was selected
        If cdlSave.FileName <> "" Then
            ' With a non-empty name, SaveDocument writes the file and records it as the new path
            ' and title.
            SaveDocument(cdlSave.FileName) 'save the document
        End If
    End Sub

    '<summary>Procedure saves a document to a specified location</summary>
    Public Sub SaveDocument(ByVal RequestedFileName As String)
        'saves a specified document to a specified location
        On Error Resume Next
        'if it is an not an existing document
        If RequestedFileName = "" Then SaveDocumentAs() : Exit Sub
        'if we are in WYSIWYG mode
        On Error GoTo SaveDocumentErr
        ' Visual edits are copied into txtEdit without leaving visual mode, so the file gets the
        ' current page while the user stays in the visual view.
        If VisualEditing Then SaveWYSIWYG(False)
        ' PlainText writes only the characters, so the colour and bold added by colour coding
        ' never reach the file.
        txtEdit.SaveFile(RequestedFileName, RichTextBoxStreamType.PlainText)
        ' These updates run only when SaveFile did not raise an error. An error jumps to the
        ' handler and leaves boolDirty, the title and the path as they were.
        boolDirty = False
        Me.Text = StripFileNamePath(RequestedFileName)
        FilePathLocation = RequestedFileName
        Exit Sub
SaveDocumentErr:
        ' The error number goes to GeneralFileError, and the procedure then ends.
        GeneralFileError(Err.Number)
    End Sub
#End Region

    ''' <summary>
    ''' Settings are read with GetSetting under the "Koala Edit" application. Each is lower-cased
    ''' and compared with "true", with the given default used when the setting is missing. Each call
    ''' also adds one to ReturnOpenDocuments.
    ''' </summary>
    Private Sub frmWrite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'handles normal loading of me

        'note: ammended 26/07/06 to automatically show hyperlinks
        Document_Statistics.ReturnOpenDocuments = Document_Statistics.ReturnOpenDocuments + 1

        'Hyperlinks
        If LCase(GetSetting("Koala Edit", "Settings", "ShowHyperlinks", "true")) = "true" Then
            txtEdit.DetectUrls = True
        Else
            txtEdit.DetectUrls = False
        End If

        'word wrap
        If LCase(GetSetting("Koala Edit", "Settings", "WordWrap", "true")) = "true" Then
            txtEdit.WordWrap = True
        Else
            txtEdit.WordWrap = False
        End If


        'colour code syntax
        If LCase(GetSetting("Koala Edit", "Settings", "ColourCodeSyntax", "true")) = "true" Then
            UseColourCoding = True
        Else
            UseColourCoding = False
        End If



        'start up page code
        If LCase(GetSetting("Koala Edit", "Settings", "UseStartUpCode", "true")) = "true" Then
            'get user specified startup data
            txtEdit.Text = GetSetting("Koala Edit", "Settings", "StartUpCode", ReturnDefaultStartupCode())
        End If

        'if user wishes to have element selected
        If LCase(GetSetting("Koala Edit", "Settings", "SelectTitle", "true")) = "true" Then
            'find title - if it exists 
            If InStr(txtEdit.Text, "Enter_Title_Here", CompareMethod.Binary) >= 1 Then
                'select the "enter title here" text, setting the user to type
                'immediately the title
                txtEdit.SelectionStart = InStr(txtEdit.Text, "Enter_Title_Here", CompareMethod.Binary) - 1
                ' InStr is one-based, hence the - 1 for the zero-based SelectionStart. The
                ' 16-character selection covers the placeholder, so the first text typed replaces
                ' it.
                txtEdit.SelectionLength = 16 'the length of "enter_title_here" is 16 characters
            End If
        End If

        'present an edit mode choice dialogue box

        'display starting edit mode selection if we wish
        Dim UserEditVisually As Boolean
        ' When this question is turned off, UserEditVisually stays False and only
        ' DefaultEditingMode can choose the visual view.
        If LCase(GetSetting("Koala Edit", "Settings", "AskEditingMode", "true")) = "true" Then
            Dim EditingModeDialog As New frmEditingMode()
            'show this dialogue modal so the code will stop executing until reply
            EditingModeDialog.ShowDialog(Me)
            ' EditVisually is read after ShowDialog returns, once the dialog has closed.
            UserEditVisually = EditingModeDialog.EditVisually
        End If

        'if the user has chosen to edit visually or the edit visually option has been set 
        'show form according to editing mode
        If UserEditVisually = True Or (LCase(GetSetting("Koala Edit", "Settings", "DefaultEditingMode", "null")) = "visual") Then
            tabEditingMode.SelectedIndex = 1 'activate editing mode
            DHTMLEdit.NewDocument() 'if visual - show in visual editing
            ' The source just placed in txtEdit, such as the start-up code, is what the visual
            ' editor receives.
            OpenWYSIWYG(FilePathLocation) 'if visual editing opened
        End If

        'load the first undo state
        UndoRedoPosition = 1
        ' With the position at 1, the snapshot of the initial text fills slot 1 and the position
        ' stays 1, giving undo a starting point.
        UndoRedoChange()
        ' Cleared last, because filling txtEdit and selecting the placeholder above both raised
        ' TextChanged.
        boolDirty = False 'flag that document has not been modified
    End Sub

    ''' <summary>
    ''' Runs before the window closes; setting e.Cancel keeps it open. Changes in either view
    ''' trigger the question.
    ''' </summary>
    Private Sub frmWrite_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'begin error capture block
        On Error Resume Next
        'the below procedure is run when the activated document is closed
        'the below command checks whether changes were made since
        'the file was last saved
        If boolDirty Or DHTMLEdit.IsDirty Then

            ' OkCancel (1) plus AbortRetryIgnore (2) make 3, the value of YesNoCancel, which is
            ' why the reply is tested as Yes or Cancel. Critical (16) plus Question (32) make 48,
            ' the value of Exclamation. A No reply falls through, and the window closes without
            ' saving.
            Dim SaveFile As MsgBoxResult = MsgBox("Changes made to """ & Me.Text & """ have not yet been saved. Do you want to save changes before closing?" & vbNewLine & vbNewLine & "- Click 'Yes' to save recent changes." & vbNewLine & "- Click 'No' to close this document without saving any changes." & vbNewLine & "- Click 'Cancel' to return to the document without closing it.", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Critical + MsgBoxStyle.Question, "Save Changes to " & Me.Text & Chr(63))

            'process user input

            If SaveFile = MsgBoxResult.Yes Then
                'if changed has been selected, convert to WYSIWYG
                'and save contents
                If DHTMLEdit.IsDirty Then SaveWYSIWYG(False)
                'check to see whether the file was ever saved
                SaveDocument(FilePathLocation)
                'a cancelled or failed save keeps the window open
                If boolDirty Then e.Cancel = True
            ElseIf SaveFile = MsgBoxResult.Cancel Then
                'cancel closing this window
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Paired with the increment in frmWrite_Load, so ReturnOpenDocuments counts the document
    ''' windows currently open.
    ''' </summary>
    Private Sub frmWrite_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

        'a form has been closed, decrement counter
        Document_Statistics.ReturnOpenDocuments = Document_Statistics.ReturnOpenDocuments - 1

    End Sub

    ''' <summary>
    ''' Runs every 10 seconds once KeyPress has enabled it. It returns early when AutoRefresh is
    ''' "false". Otherwise it starts a non-modal pass only if no pass has yet finished in this
    ''' document.
    ''' </summary>
    Private Sub tmrEnsureColourCoding_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEnsureColourCoding.Tick
        'procedure defines whether to continue running colour coding
        On Error Resume Next
        'if concurrent colour coding is disabled, exit the procedure
        If LCase(GetSetting("Koala Edit", "Settings", "AutoRefresh", "true")) = "false" Then Exit Sub
        'if colour coding has not completed at least once check the document coding
        If ColourCodingCompletedAtLeastOnce = False Then UpdateDocumentColourCoding(False)
    End Sub

    ''' <summary>
    ''' Click, not SelectedIndexChanged, drives the switch, so changing SelectedIndex in code never
    ''' reaches here. Index 0 sends the visual HTML back with a full return to code mode. Index 1
    ''' reloads the control from txtEdit, unless visual mode is already live and holds the edits.
    ''' </summary>
    Private Sub tabEditingMode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabEditingMode.Click
        'check to ensure what mode we are currently in
        If tabEditingMode.SelectedIndex = 0 Then
            'coding mode
            SaveWYSIWYG(True)
            ' SaveWYSIWYG focuses txtEdit only when visual mode was active, so focus is set again
            ' here for the case where code mode was already live.
            txtEdit.Focus()
        ElseIf VisualEditing = False Then
            'editing mode
            DHTMLEdit.NewDocument()
            OpenWYSIWYG(FilePathLocation)
        End If
    End Sub

    ''' <summary>
    ''' KeyPress runs before the typed character is inserted, so the selection colour and font set
    ''' here are what the new character takes. "&gt;" is the only key inserted by hand.
    ''' </summary>
    Private Sub txtEdit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEdit.KeyPress
        'procedure controls processing of the "<" and ">" signs
        'on error resume next ensures not to get caught in a loop
        On Error Resume Next


        'needed to be able to correctly assign color to end element, since it is detected in the
        'middle of a processing loop, and that is returned at the end of the loop after
        'the initial element key press event
        'if the document is behind the cursor start and processing is active
        If ProcessingColourCoding Then
            'exits all procesing sending no command
            e.Handled = True
            ' The key pressed during a pass is discarded. The running pass stops at its next check
            ' and copies back what it has coloured so far.
            CancelColourCode = True 'do not return colour coding
            Exit Sub
        End If
        'exit after no processing on event
        'default, do not process, do not activate future processing
        If UseColourCoding = False Then e.Handled = False : Exit Sub
        'if the last cursor position is not at one less character than the presently
        'selected code, then reset the element searching criteria
        If txtEdit.SelectionStart <> SyntaxCursorPosition + 1 Then SyntaxInElement = False : SyntaxInAttribute = False : SyntaxInValue = False
        'record the current cursor position
        SyntaxCursorPosition = txtEdit.SelectionStart
        ' "<" is left for normal insertion in navy bold, and the name characters that follow keep
        ' that formatting until a space or ">" changes it.
        If e.KeyChar = "<" Then
            'process BEGINNING of new element
            txtEdit.SelectionColor = System.Drawing.Color.Navy
            txtEdit.SelectionFont = New System.Drawing.Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, System.Drawing.FontStyle.Bold)
            SyntaxInElement = True 'we are presently in an element - momentarily
        ElseIf e.KeyChar = ">" Then
            'process END of element
            'recolor the element to an "end" value
            txtEdit.SelectionColor = System.Drawing.Color.Navy
            txtEdit.SelectionFont = New System.Drawing.Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, System.Drawing.FontStyle.Bold)
            ' ">" is inserted here in navy bold and the default insertion is cancelled, so the
            ' formatting can return to black regular immediately after it.
            txtEdit.SelectedText = ">"
            e.Handled = True
            'reset colour after pressing end element and reset char
            'below removes the handled Key Char, and stops the 2nd color from being colorized
            txtEdit.SelectionColor = System.Drawing.Color.Black
            txtEdit.SelectionFont = New System.Drawing.Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, System.Drawing.FontStyle.Regular)
            SyntaxInElement = False
            SyntaxInAttribute = False  'reset all attributes, found at end of element
            SyntaxInValue = False
        End If

        'process beginning new attribute, must occur throughout document unless in last element
        'unless in two cases:
        'if we go ahead of a new element by several spaces and write an attribute
        If e.KeyChar = " " And (IsInElement(e.KeyChar) Or SyntaxInElement) And SyntaxInValue = False Then
            ' A space inside an element, detected by IsInElement or by the flag, starts an
            ' attribute name in teal, unless a value is still open.
            SyntaxInAttribute = True
            'format begin attribute = NOW
            txtEdit.SelectionColor = System.Drawing.Color.Teal
            txtEdit.SelectionFont = New System.Drawing.Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, System.Drawing.FontStyle.Regular)
        End If

        'process end attribute by looking whether inelement
        'and if the current selection is that of the end of an element
        'attribute value end is found via IsInElement
        If SyntaxInValue = True And IsInElement(e.KeyChar) And (e.KeyChar = """"c Or e.KeyChar = " ") Then
            ' While in a value, a quote or space inside the element closes the value and switches
            ' back to teal.
            SyntaxInValue = False
            txtEdit.SelectionColor = System.Drawing.Color.Teal
            txtEdit.SelectionFont = New System.Drawing.Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, System.Drawing.FontStyle.Regular)
        End If

        ' "=" or a quote inside an element starts a value in grey; only the colour changes.
        If (e.KeyChar = """"c Or e.KeyChar = "=") And (SyntaxInElement Or IsInElement(e.KeyChar)) And SyntaxInValue = False Then
            If SyntaxInValue = False Then
                SyntaxInValue = True
                txtEdit.SelectionColor = System.Drawing.Color.Gray
            End If
        End If

        ' Every handled key re-enables the 10-second timer; its tick recolours only until the
        ' first full pass has completed.
        tmrEnsureColourCoding.Enabled = True  'set timed colourcoding checking to true

    End Sub

    'text box events
    Private Sub txtEdit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEdit.TextChanged
        On Error Resume Next

        ' Code-made changes such as colouring passes, undo and the visual copy-back also land
        ' here. Only load and the colouring routines restore the earlier value afterwards.
        boolDirty = True  'flag the current text as changed

    End Sub

    '<summary>Procedure moves the focus back to the last selected mode
    'if the last mode was visual editing, the visual editing text box is resumed
    'if the last mode was code editing, the code editing text box is resumed
    'when the user switches from one application to another and back
    '--------
    '</summary>
    '<remarks>This procedure is run everytime the editing tabs gain focus
    'it decides whether to choose the visual editor or 
    'the code editing textbox according to the current editing mode.</remarks>
    '<history>note: ammended 16/08/06 to define the resume code as less as possible</history>
    Private Sub tabEditingMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabEditingMode.GotFocus
        'for a dhtml document, set the visible document to on top
        On Error Resume Next
        ' Sends focus to whichever editor holds the live copy whenever the tab control itself
        ' receives it.
        If VisualEditing Then
            DHTMLEdit.Focus()
        Else
            txtEdit.Focus()
        End If
    End Sub

    '<summary>This procedure is triggered whenever the user makes a change in the application
    'that is registered as an undo/redo process</summary>
    '<remarks>This procedure records the keystroke that is registered
    'when a key is pressed posessing the ability to edit the colour coding syntax - if the key is
    'pressed, a change has been made in the code, and so this procedure will be fired.</remarks>
    Private Sub txtEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEdit.KeyDown

        'process user carriage return - if it is a carriage return that is activated 
        If e.KeyCode = Keys.Return And e.Shift Then 'shift+enter is html carriage return
            ' Shift+Enter inserts "<br>" in navy bold at the caret and then returns to black
            ' regular. The Enter key is not suppressed, so the line break is still typed after the
            ' tag.
            txtEdit.SelectionColor = System.Drawing.Color.Navy
            txtEdit.SelectionFont = New System.Drawing.Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, System.Drawing.FontStyle.Bold)
            txtEdit.SelectedText = "<br>"
            txtEdit.SelectionColor = System.Drawing.Color.Black
            txtEdit.SelectionFont = New System.Drawing.Font(txtEdit.SelectionFont.Name, txtEdit.SelectionFont.Size, System.Drawing.FontStyle.Regular)
        End If

        'make these changes processable as undos!
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
            ' KeyDown runs before the key changes the text, so this snapshot holds the text as it
            ' was before the line break. Keys.Return and Keys.Enter share one value.
            UndoRedoChange()
        End If
        'save new undo point after the above event - keydown is a priority event
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Tab Or e.KeyCode = Keys.Back Or e.KeyCode = Keys.Decimal Then
            ' The same applies to space, Delete, Tab, Backspace and the numpad decimal key: the
            ' state before each of these keys becomes slot 1.
            UndoRedoChange()
        End If
    End Sub

    ''' <summary>
    ''' The context menu is shared by txtEdit and the visual editor. CutData, CopyData and PasteData
    ''' pick their target from VisualEditing, not from the control that was clicked.
    ''' </summary>
    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click
        'activates the cut menu event from the context menu
        CutData()
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click
        'activates the copy menu event from the context menu
        CopyData()
    End Sub
    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click
        'activates the paste menu event from the context menu
        PasteData()
    End Sub

    '<summary>Procedure activates the rightclick context menu event and displays
    'the menu with the defined mnu items above in the location where the user
    'clicked to trigger the commandbar</summary>
    Private Sub DHTMLEdit_ShowContextMenu(ByVal sender As Object, ByVal e As AxDHTMLEDLib._DHTMLEditEvents_ShowContextMenuEvent) Handles DHTMLEdit.ShowContextMenu
        'show the commandbar
        cmnuDHTML.Show(sender, e.xPos, e.yPos)
    End Sub

End Class
