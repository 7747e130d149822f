Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Data
Imports System.Windows.Forms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Character offset into the source text where the next printed page starts. pdoc_PrintPage
    ''' advances it by the number of characters fitted on each page and sets it back to zero after
    ''' the last page, so its value carries over between the PrintPage events of one job.
    ''' </summary>
    Private PrintedCharacters As Integer

    ''' <summary>
    ''' Each editing command here works on Me.ActiveMDIChild cast to frmWrite and branches on
    ''' VisualEditing. Source mode edits txtEdit text directly and then refreshes colour coding;
    ''' visual mode sends a command to DHTMLEdit. With no active document the cast gives Nothing,
    ''' and On Error Resume Next skips each failing member access.
    ''' </summary>
    Public Sub InsertList(ByVal RenderAsNumeric As Boolean)
        'This procedure is used to insert a HTML list into the current document
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild

        If AsWrite.VisualEditing = False Then

            ' In source mode the list skeleton replaces whatever text is selected rather than
            ' wrapping it. True gives an ordered list and False a bulleted one; the visual branch
            ' below tests the flag the other way round but maps it to the same list types.
            If RenderAsNumeric = True Then
                'Add a HTML list to the document
                AsWrite.txtEdit.SelectedText = "<ol>" & vbNewLine & "<li></li>" & vbNewLine & "</ol>"
            Else
                AsWrite.txtEdit.SelectedText = "<ul>" & vbNewLine & "<li></li>" & vbNewLine & "</ul>"
            End If

            'Update the document colour coding
            AsWrite.UpdateDocumentColourCoding(False)

        Else

            'Insert the HTML list directly into the visual editing display
            If RenderAsNumeric = False Then
                ' In visual mode the control's own list commands are used, so the list is built by
                ' DHTMLEdit around the current selection instead of from a fixed skeleton.
                AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNORDERLIST)
            Else
                AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_ORDERLIST)
            End If

        End If
    End Sub

    Public Sub InsertImage()
        'This procedure is used to insert an image or flash movie into the current document
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        ' The dialog builds the markup and only its ImageCode result is read back. An empty result
        ' leaves the document untouched.
        Dim ImageDialog As New frmInsImage

        'Specify the parent document file name
        If AsWrite.FilePathLocation <> "" Then
            ImageDialog.ParentDocumentFileName = AsWrite.FilePathLocation
        End If

        'Display the insert image dialog
        ImageDialog.ShowDialog(Me)

        'Insert the image code if any
        If ImageDialog.ImageCode <> "" Then
            ' Source mode inserts the returned markup at the caret, replacing any selection.
            ' Visual mode passes it to InsertHTMLCodeToVisualEditor instead of editing txtEdit.
            If AsWrite.VisualEditing = False Then

                'Add the code to the display
                AsWrite.txtEdit.SelectedText = ImageDialog.ImageCode

                'Update the document colour coding
                AsWrite.UpdateDocumentColourCoding(False)

            Else
                'Insert the code into the visual editor
                InsertHTMLCodeToVisualEditor(ImageDialog.ImageCode)
            End If
        End If
    End Sub

    Public Sub InsertHyperlink()
        'This procedure is used to insert a hyperlink into the current document
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        ' Same flow as InsertImage: show the dialog modally, read OutputCode, and insert only when
        ' the result is not empty.
        Dim HyperlinkDialog As New frmInsHyperlink

        'Display the insert hyperlink dialog
        HyperlinkDialog.ShowDialog(Me)

        'Insert the hyperlink code if any
        If HyperlinkDialog.OutputCode <> "" Then
            If AsWrite.VisualEditing = False Then

                'Add the code to the display
                AsWrite.txtEdit.SelectedText = HyperlinkDialog.OutputCode

                'Update the document colour coding
                AsWrite.UpdateDocumentColourCoding(False)

            Else
                'Insert the code into the visual editor
                InsertHTMLCodeToVisualEditor(HyperlinkDialog.OutputCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Undo and Redo delegate entirely to the active document's PerformUndo and PerformRedo. With
    ''' no open document the call fails silently.
    ''' </summary>
    Public Sub Undo()
        'This procedure is used to undo changes in the current document
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild

        'Undo any changes
        AsWrite.PerformUndo()
    End Sub

    Public Sub Redo()
        'This procedure is used to redo changes in the current document
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild

        'Redo any changes
        AsWrite.PerformRedo()
    End Sub

    Public Sub InsertTable()
        'This procedure is used to insert a HTML table of predetermined size into the current document
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        ' Table markup comes from the dialog's OutputCode and follows the same empty check and
        ' source/visual split as images and hyperlinks.
        Dim TableDialog As New frmInsTable

        'Display the insert table dialog
        TableDialog.ShowDialog(Me)

        'Insert the HTML table code if any
        If TableDialog.OutputCode <> "" Then
            If AsWrite.VisualEditing = False Then

                'Add the code to the display
                AsWrite.txtEdit.SelectedText = TableDialog.OutputCode

                'Update the document colour coding
                AsWrite.UpdateDocumentColourCoding(False)

            Else
                'Insert the code into the visual editor
                InsertHTMLCodeToVisualEditor(TableDialog.OutputCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bold, italic and underline share one pattern. DocumentFormatText is the general form of it,
    ''' with caller-supplied tags.
    ''' </summary>
    Public Sub DocumentFormatBold()
        'This procedure is used to bold the selected text
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        Dim CharLocation As Integer
        Dim CharRange As Integer

        If AsWrite.VisualEditing = True Then
            'Use the visual editing capabilities of DHTML
            AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_BOLD)
        Else

            'Set the value of CharLocation to the starting position of the selected text
            CharLocation = AsWrite.txtEdit.SelectionStart
            ' Start and length must be read before SelectedText is replaced, because the
            ' replacement changes the selection.
            CharRange = AsWrite.txtEdit.SelectionLength

            'Replace the current selection with the new one
            AsWrite.txtEdit.SelectedText = "<b>" & AsWrite.txtEdit.SelectedText & "</b>"

            ' Example: 5 characters selected at position 10 become "<b>...</b>", and the new
            ' selection is start 10, length 5 + 3 + 4 = 12, covering the tags as well. With
            ' nothing selected at position 10, the caret moves to 13, between the empty tags,
            ' ready for typing.
            If CharRange > 0 Then

                'Continue to select the previously selected text
                AsWrite.txtEdit.SelectionStart = CharLocation
                AsWrite.txtEdit.SelectionLength = CharRange + Len("<b>") + Len("</b>")

            Else

                'Position the cursor after the inserted text
                AsWrite.txtEdit.SelectionStart = CharLocation + Len("<b>")

            End If

            'Update any changes in text format
            UpdateDocumentColourCodingExternally()

        End If
    End Sub

    Public Sub DocumentFormatItalic()
        'This procedure is used to italicise the selected text
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        Dim CharLocation As Integer
        Dim CharRange As Integer

        If AsWrite.VisualEditing = True Then
            'Use the visual editing capabilities of DHTML
            AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_ITALIC)
        Else

            'Set the value of CharLocation to the starting position of the selected text
            CharLocation = AsWrite.txtEdit.SelectionStart
            CharRange = AsWrite.txtEdit.SelectionLength

            'Replace the current selection with the new one
            AsWrite.txtEdit.SelectedText = "<i>" & AsWrite.txtEdit.SelectedText & "</i>"

            ' Same arithmetic as bold, with tags of three and four characters. A 7-character
            ' selection becomes a 14-character one, and an empty selection leaves the caret just
            ' inside <i>.
            If CharRange > 0 Then

                'Continue to select the previously selected text
                AsWrite.txtEdit.SelectionStart = CharLocation
                AsWrite.txtEdit.SelectionLength = CharRange + Len("<i>") + Len("</i>")

            Else

                'Position the cursor after the inserted text
                AsWrite.txtEdit.SelectionStart = CharLocation + Len("<i>")

            End If

            'Update any changes in text format
            UpdateDocumentColourCodingExternally()

        End If
    End Sub

    Public Sub DocumentFormatUnderline()
        'This procedure is used to underline the selected text
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        Dim CharLocation As Integer
        Dim CharRange As Integer

        If AsWrite.VisualEditing = True Then
            'Use the visual editing capabilities of DHTML
            AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDERLINE)
        Else

            'Set the value of CharLocation to the starting position of the selected text
            CharLocation = AsWrite.txtEdit.SelectionStart
            CharRange = AsWrite.txtEdit.SelectionLength

            'Replace the current selection with the new one
            AsWrite.txtEdit.SelectedText = "<u>" & AsWrite.txtEdit.SelectedText & "</u>"

            ' Same arithmetic again with <u> and </u>, so the selection grows by 7 characters or
            ' the caret lands 3 characters after its old position.
            If CharRange > 0 Then

                'Continue to select the previously selected text
                AsWrite.txtEdit.SelectionStart = CharLocation
                AsWrite.txtEdit.SelectionLength = CharRange + Len("<u>") + Len("</u>")

            Else

                'Position the cursor after the inserted text
                AsWrite.txtEdit.SelectionStart = CharLocation + Len("<u>")

            End If

            'Update any changes in text format
            UpdateDocumentColourCodingExternally()

        End If
    End Sub

    ''' <summary>
    ''' The alignment is matched without regard to case: "Center" or "CENTER" gives center, "right"
    ''' gives right, and any other value falls back to left.
    ''' </summary>
    Public Sub DocumentFormatAlign(ByVal Alignment As String)
        'This procedure is used to align the text in a HTML document
        On Error Resume Next

        ' The normalised alignment is used both to build the source tag and to pick the DHTML justify
        ' command.
        Dim NormalisedAlignment As String

        'Ensure there is a document open
        If Document_Statistics.ReturnOpenDocuments = 0 Then Exit Sub

        'Set the normalised alignment
        If LCase(Alignment) = "center" Then
            NormalisedAlignment = "center"
        ElseIf LCase(Alignment) = "right" Then
            NormalisedAlignment = "right"
        Else
            NormalisedAlignment = "left"
        End If

        ' The open-document count is checked before the active child is read, so with no document
        ' open the method returns before any cast.
        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild

        If AsWrite.VisualEditing = False Then

            Dim CharLocation As Integer
            Dim CharRange As Integer

            'Set the value of CharLocation to the starting position of the selected text
            CharLocation = AsWrite.txtEdit.SelectionStart
            CharRange = AsWrite.txtEdit.SelectionLength

            'Replace the current selection with the new one
            AsWrite.txtEdit.SelectedText = "<p align=""" & NormalisedAlignment & """>" & AsWrite.txtEdit.SelectedText & "</p>"

            If CharRange > 0 Then

                'Continue to select the previously selected text
                AsWrite.txtEdit.SelectionStart = CharLocation
                ' Example for center: the opening tag <p align="center"> is 18 characters and </p>
                ' is 4, so a 10-character selection becomes a 32-character one. "left" gives a
                ' 16-character opening tag and "right" a 17-character one.
                AsWrite.txtEdit.SelectionLength = CharRange + Len("<p align=""" & NormalisedAlignment & """>") + Len("</p>")

            Else

                'Position the cursor after the inserted text
                AsWrite.txtEdit.SelectionStart = CharLocation + Len("<p align=""" & NormalisedAlignment & """>")

            End If

            'Update any changes in text format
            UpdateDocumentColourCodingExternally()

        Else

            'Use the visual editing capabilities of DHTML
            If NormalisedAlignment = "center" Then
                ' Visual mode uses the control's justify commands instead of writing a <p align>
                ' tag.
                AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYCENTER)
            ElseIf NormalisedAlignment = "right" Then
                AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYRIGHT)
            Else
                AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_JUSTIFYLEFT)
            End If

        End If
    End Sub

    ''' <summary>
    ''' The caller supplies the complete opening and closing tags, for example "&lt;h1&gt;" and
    ''' "&lt;/h1&gt;". The selection arithmetic uses their lengths, so a 6-character selection
    ''' becomes 6 + 4 + 5 = 15 characters.
    ''' </summary>
    Public Sub DocumentFormatText(ByVal BeginElement As String, ByVal EndElement As String)
        'This procedure is used to format text in a HTML document
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild

        ' On this path the only step is SaveWYSIWYG(True); BeginElement and EndElement are not
        ' used in visual mode.
        If AsWrite.VisualEditing = True Then

            'Save the code as wysiwyg
            AsWrite.SaveWYSIWYG(True)

        Else

            Dim CharLocation As Integer
            Dim CharRange As Integer

            'Set the value of CharLocation to the starting position of the selected text
            CharLocation = AsWrite.txtEdit.SelectionStart
            CharRange = AsWrite.txtEdit.SelectionLength

            'Replace the current selection with the new one
            AsWrite.txtEdit.SelectedText = BeginElement & AsWrite.txtEdit.SelectedText & EndElement

            If CharRange > 0 Then

                'Continue to select the previously selected text
                AsWrite.txtEdit.SelectionStart = CharLocation
                AsWrite.txtEdit.SelectionLength = CharRange + Len(BeginElement) + Len(EndElement)

            Else

                'Position the cursor after the inserted text
                AsWrite.txtEdit.SelectionStart = CharLocation + Len(BeginElement)

            End If

            'Update any changes in text format
            UpdateDocumentColourCodingExternally()

        End If
    End Sub

    ''' <summary>
    ''' Opening runs in this order: focus an already open window for the same path, open the file
    ''' stream, create a blank document, fill it, decide on visual editing, then set the title, path
    ''' and clean state. Errors up to the title step go to GeneralFileError; after that, On Error
    ''' Resume Next ignores them.
    ''' </summary>
    Public Sub OpenDocument(ByVal RequestedFile As String)
        'This procedure is used to open an existing HTML document
        On Error GoTo ErrorHandler

        Dim DocumentFile As Object
        Dim DocumentStream As Object
        Dim fso As Object
        Dim I As Integer
        Dim WebpageDocument As frmWrite
        Dim DocumentText As String
        Dim DocumentFileInfo As System.IO.FileInfo
        Dim FileSize As Long
        Dim DoNotLoadInVisualEditor As Boolean
        Dim DocumentTip As frmDesignTip

        'Firstly, check to make sure the requested document is not already open
        For I = 0 To Me.MdiChildren.Length - 1
            WebpageDocument = Me.MdiChildren(I)
            If WebpageDocument.FilePathLocation = RequestedFile Then
                WebpageDocument.Activate()
                Exit Sub
            End If
        Next

        ' The file is opened before NewDocument, so a missing or unreadable file jumps to the
        ' error handler before any blank document window is created.
        fso = CreateObject("Scripting.FileSystemObject")
        DocumentFile = fso.GetFile(RequestedFile)
        DocumentStream = DocumentFile.OpenAsTextStream(1, 0)

        'Create a new document
        NewDocument(False)

        'Set a reference to the active form
        ' The new window is picked up as ActiveMdiChild after NewDocument(False). Text is loaded
        ' only when that reference is set.
        WebpageDocument = Me.ActiveMDIChild
        If Not WebpageDocument Is Nothing Then

            'Display the HTML document in the display
            DocumentFileInfo = New System.IO.FileInfo(RequestedFile)
            FileSize = DocumentFileInfo.Length
            ' ReadAll is called only for a non-empty file; a zero-length file loads as an empty
            ' string.
            If FileSize = 0 Then
                DocumentText = ""
            Else
                DocumentText = DocumentStream.ReadAll
            End If

            'Warn users about performance degredation after 82000 characters
            If LCase(GetSetting("Koala Edit", "Settings", "HideKoalaTips", "false")) = "false" And Len(DocumentText) > 82000 Then
                DocumentTip = New frmDesignTip
                DocumentTip.ShowDialog(Me)
                If DocumentTip.DisableColourCoding = True Then
                    WebpageDocument.DisableColourCoding()
                End If
            End If

            ' The text is assigned only after the tip dialog, so the choice to disable colour
            ' coding is made before the document holds the large text.
            WebpageDocument.txtEdit.Text = DocumentText
        End If

        'Close the object
        DocumentStream.Close()

        'Depending on the file, or using user defined settings, determine whether to
        'open the file in the visual editor
        If FileProcess.GetFileExtension(RequestedFile) = "php" Or FileProcess.GetFileExtension(RequestedFile) = "css" Then
            ' For .php and .css files with PHPandCSSNoVisualEdit on (default "true"), the tab at
            ' index 1 is removed from tabEditingMode. Such a file is then never passed to
            ' OpenWYSIWYG.
            If LCase(GetSetting("Koala Edit", "Settings", "PHPandCSSNoVisualEdit", "true")) = "true" Then
                DoNotLoadInVisualEditor = True
                WebpageDocument.tabEditingMode.TabPages.Remove(WebpageDocument.tabEditingMode.TabPages(1))
            End If
        End If

        'Set the title bar, file path location, and status text of the form
        On Error Resume Next
        ' From here on, errors are ignored rather than reported, so a failure in the title, colour
        ' coding or focus steps does not undo the opened document.
        WebpageDocument.Text = FileProcess.StripFileNamePath(RequestedFile)
        WebpageDocument.FilePathLocation = RequestedFile
        ' Cleared after the text is loaded, so the freshly opened file counts as unmodified;
        ' PreviewInDefaultWebBrowser relies on this flag.
        WebpageDocument.boolDirty = False

        ' OpenWYSIWYG is given FilePathLocation, which is why that property is set just above.
        If WebpageDocument.VisualEditing Then
            If DoNotLoadInVisualEditor = False Then
                WebpageDocument.OpenWYSIWYG(WebpageDocument.FilePathLocation)
            Else
                'Update changes in colour coding in the document
                WebpageDocument.UpdateDocumentColourCoding(False)
            End If
        Else
            'Update changes in colour coding in the document
            WebpageDocument.UpdateDocumentColourCoding(False)
        End If

        'Add the document to the 'windows' list in Koala Edit
        RefreshTabDocuments()

        WebpageDocument.BringToFront()
        WebpageDocument.ActiveControl.Focus()

        Exit Sub

ErrorHandler:
        GeneralFileError(Err.Number)
    End Sub

    ''' <summary>
    ''' True cuts and False copies. Both use the active document's own methods.
    ''' </summary>
    Public Sub ClipboardAddData(ByVal CutData As Boolean)
        'This procedure is used to add data from the clipboard
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild

        'Perform the operation
        If CutData = True Then
            AsWrite.CutData()
        Else
            AsWrite.CopyData()
        End If
    End Sub

    Public Sub ClipboardPaste()
        'This procedure is used to paste text from the clipboard into the current document
        On Error Resume Next

        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        AsWrite.PasteData()
    End Sub

    ''' <summary>
    ''' CheckStatus("") decides the edition. In the lower edition the user is offered an upgrade
    ''' instead, and answering Yes runs UpgradeKoalaEdit.
    ''' </summary>
    Public Sub RunSpellCheck()
        'This procedure is used to check the spelling of the document
        On Error Resume Next

        'Ensure the Koala Edit software is running the professional edition
        If CheckStatus("") = False Then
            If MsgBox("Spell checking is only available in Koala Edit Plus." & vbNewLine & vbNewLine & "Would you like to upgrade to Koala Edit Plus and start using spell checking straight away?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Koala Edit Plus Feature") = MsgBoxResult.Yes Then
                UpgradeKoalaEdit()
            End If
        Else

            'Set a reference to the active form
            Dim AsWrite As frmWrite = Me.ActiveMDIChild

            AsWrite.CheckDocumentSpelling()
        End If
    End Sub

    ''' <summary>
    ''' Unlike its callers, this method has no error handler. With no active document the failure
    ''' goes back to the caller, whose On Error Resume Next ignores it.
    ''' </summary>
    Public Sub UpdateDocumentColourCodingExternally()
        'Update the document colour coding
        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        AsWrite.UpdateDocumentColourCoding(False)
    End Sub

    ''' <summary>
    ''' Only on OK are the dialog's page settings written back as pdoc's defaults, which
    ''' pdoc_PrintPage reads for paper size, margins and orientation.
    ''' </summary>
    Public Sub PrintPageSetup()
        'This procedure is used to display the page setup dialog to the user for printing purposes
        Dim DocumentSettings As New PageSetupDialog

        'Show the page setup dialog
        With DocumentSettings
            .Document = pdoc
            .PageSettings = pdoc.DefaultPageSettings
        End With
        If DocumentSettings.ShowDialog = Windows.Forms.DialogResult.OK Then
            pdoc.DefaultPageSettings = DocumentSettings.PageSettings
        End If
    End Sub

    ''' <summary>
    ''' Preview runs pdoc_PrintPage for every page, using the same offset field as real printing.
    ''' Any exception from the dialog is reported with the printer message.
    ''' </summary>
    Public Sub PrintPreview()
        'This procedure is used to display a print preview of the current document
        Dim DocumentPrintPreview As New PrintPreviewDialog

        Try
            With DocumentPrintPreview
                .Document = pdoc
                .ShowDialog()
            End With
        Catch ex As Exception
            MsgBox("Koala Edit was unable to print preview the current document." & vbNewLine & vbNewLine & "Please make sure that your computer has access to a printer. Your computer must have access to a printer for print preview to work.", MsgBoxStyle.Exclamation, "Unable to perform print preview")
        End Try
    End Sub

    ''' <summary>
    ''' No error handler here. The visual editor's content is saved first, then the document must be
    ''' saved and unmodified before its file is handed to Process.Start, which opens it with the
    ''' program registered for its file type.
    ''' </summary>
    Public Sub PreviewInDefaultWebBrowser()
        'Set a reference to the active form
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        ' Counts how many times the save prompt has been passed in this call.
        Dim SavePromptCount As Integer

        'Firstly, create a copy of the current document and save it in the user defined location
        If AsWrite.VisualEditing = True Then
            AsWrite.SaveWYSIWYG(True)
        End If

        ' Example: an untitled document asks once, and Yes saves and loops. If the save did not
        ' give it a path or left it modified, the count is now 1 and the method exits, so the user
        ' is never asked twice. A saved, unmodified file skips the prompt and goes straight to the
        ' browser.
        Do
            If AsWrite.FilePathLocation = "" Or AsWrite.boolDirty = True Then
                'The current document is not required to be saved, as an untitled document or modified document
                'so firstly, display a dialog box asking the user if they want to save the document to preview it
                If SavePromptCount >= 1 Then
                    'Exit the sub as the user doesn't want to save the document
                    Exit Sub
                Else
                    'Ask the user if they want to save the document to preview it
                    If MsgBox("The document must be saved before it can be previewed in your default Web browser." & vbNewLine & vbNewLine & "Do you want to save your document now?" & vbNewLine & vbNewLine & "- Choose 'Yes' to save your document and preview it in your default Web browser" & vbNewLine & "- Choose 'No' or 'Cancel' to return to the document without saving and previewing.", MsgBoxStyle.Information + MsgBoxStyle.YesNoCancel, "Preview in Web Browser") = MsgBoxResult.Yes Then
                        'Save the current document as an HTM file
                        CallSaveCurrentDocument()
                    Else
                        'The user doesn't want to save the document, so exit the sub
                        Exit Sub
                    End If
                End If
                SavePromptCount += 1
            Else
                'Exit the do loop
                Exit Do
            End If
        Loop


        'Now preview the file in the Web browser
        System.Diagnostics.Process.Start(AsWrite.FilePathLocation)
    End Sub

    ''' <summary>
    ''' pdoc.Print raises PrintPage once per page until HasMorePages is False.
    ''' </summary>
    Public Sub PrintCurrentDocument()
        'This procedure is used to display the print dialog box to the user so that they can print the currrent document
        On Error Resume Next

        Dim PrintDocumentDialog As New PrintDialog
        With PrintDocumentDialog
            .Document = pdoc
        End With
        If PrintDocumentDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            pdoc.Print()
        End If
    End Sub

    ''' <summary>
    ''' Each call prints one page of txtEdit's source text, starting at offset PrintedCharacters and
    ''' wrapping lines inside the printable rectangle.
    ''' </summary>
    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdoc.PrintPage
        'Process:   Print Text To Page
        'Function:  This code is used to print the program text to the printer

        'Set a reference to the active form
        On Error GoTo CatchAllErrors
        Dim AsWrite As frmWrite = Me.ActiveMDIChild
        ' Visual-mode documents go through SaveWYSIWYG(False) before txtEdit.Text is read.
        If AsWrite.VisualEditing = True Then
            AsWrite.SaveWYSIWYG(False)
        End If
        ' Only the font name and size are copied, so any bold or italic style on the editor font
        ' is not carried over to the printout.
        Dim PrintFont As New Font(AsWrite.txtEdit.Font.Name, AsWrite.txtEdit.Font.Size)
        Dim nLinesPerPage As Integer
        Dim nCharsPerPage As Integer
        ' MeasureString fills nCharsPerPage with the characters that fit and nLinesPrinted with
        ' the lines used. Mid is 1-based, so Mid(text, PrintedCharacters + 1) starts right after the
        ' characters already printed.
        Dim nLinesPrinted As Integer
        Dim nHeight As Integer
        Dim nWidth As Integer
        Dim nMarginLeft As Integer
        Dim nMarginTop As Integer
        Dim nTemp As Integer
        Dim rectPrintingArea As RectangleF
        ' LineLimit makes both measuring and drawing stop at the last whole line that fits, so the
        ' character count from MeasureString matches what DrawString puts on the page.
        Dim fmt As StringFormat


        'Get page dimensions
        With pdoc.DefaultPageSettings
            ' PaperSize and Margins are in hundredths of an inch. Letter paper of 850 by 1100 with
            ' margins of 100 gives a printable area 650 wide and 900 high.
            nHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            nWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
            nMarginLeft = .Margins.Left
            nMarginTop = .Margins.Top
        End With

        'Is this a landscape print?
        If pdoc.DefaultPageSettings.Landscape Then
            ' For landscape the two sizes swap, giving 900 wide by 650 high in that example; the
            ' margins are not swapped.
            nTemp = nHeight
            nHeight = nWidth
            nWidth = nTemp
        End If

        'Calculate the number of lines per page
        nLinesPerPage = nHeight / PrintFont.Height

        'Calculate the rectable we can print to on the page
        rectPrintingArea = New RectangleF(nMarginLeft, nMarginTop, nWidth, nHeight)

        'Create the string format object
        fmt = New StringFormat(StringFormatFlags.LineLimit)

        'Calculate the number of chars that will fit on a page
        e.Graphics.MeasureString(Mid(AsWrite.txtEdit.Text, PrintedCharacters + 1), PrintFont, New SizeF(nWidth, nHeight), fmt, nCharsPerPage, nLinesPrinted)

        'Print the current page
        e.Graphics.DrawString(Mid(AsWrite.txtEdit.Text, PrintedCharacters + 1), PrintFont, System.Drawing.Brushes.Black, rectPrintingArea, fmt)
        PrintFont.Dispose()
        fmt.Dispose()

        'predict how many characters we printed
        PrintedCharacters += nCharsPerPage

        'Set hasmorepages property
        If PrintedCharacters < Len(AsWrite.txtEdit.Text) Then
            ' Example: for a 5000-character document where 1800 characters fit per page, pages
            ' start at characters 1, 1801 and 3601. Once the rest fits, PrintedCharacters reaches
            ' 5000, HasMorePages becomes False and PrintedCharacters returns to 0, so the next preview
            ' or print starts at the top.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            PrintedCharacters = 0
        End If

        Exit Sub
        'Catch all unexpected errors
CatchAllErrors:
        ' An error ends this page with a message; HasMorePages is not set on this path.
        MsgBox("The following error occurred while trying to print the document:" & vbNewLine & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "Printing Error")
    End Sub

    ''' <summary>
    ''' Each dropped path goes through OpenDocument, which focuses an already open copy instead of
    ''' reopening it and reports its own file errors.
    ''' </summary>
    Private Sub frmMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        'Process:   Drag and drop files
        'Function:  This code checks for any file drop events and starts the program accordingly
        On Error Resume Next
        Dim DroppedFiles() As String
        Dim I As Integer

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'Extract string from first array element (the file to open)
            DroppedFiles = e.Data.GetData(DataFormats.FileDrop)

            'Start new Koala Edit documents based on the specified files
            For I = 0 To DroppedFiles.Length - 1
                'Open the file in Koala Edit
                OpenDocument(DroppedFiles(I))
            Next
        End If
    End Sub

    Private Sub frmMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        'Check to see if the drop data is in a format that this form can accept
        On Error Resume Next
        ' Only file-list data is accepted, and only as a copy; anything else is refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Process:   Save Previous State And Size Of Window Before Closing
        'Function:  This code is used to save in the registry the previous window state and size
        On Error Resume Next

        ' A maximised window saves only its state and returns, so the position and size stored at
        ' the last normal-state close are kept for the next normal start.
        If Me.WindowState = FormWindowState.Maximized Then
            SaveSetting("Koala Edit", "Settings", "WindowStartupState", "maximised")
            Exit Sub
        Else
            SaveSetting("Koala Edit", "Settings", "WindowStartupState", "normal")
        End If

        ' SaveSetting stores these values as strings in the per-user settings area of the
        ' registry; frmMain_Load reads them back with CInt.
        SaveSetting("Koala Edit", "Settings", "WindowStartupX", Me.Left)
        SaveSetting("Koala Edit", "Settings", "WindowStartupY", Me.Top)
        SaveSetting("Koala Edit", "Settings", "WindowStartupWidth", Me.Width)
        SaveSetting("Koala Edit", "Settings", "WindowStartupHeight", Me.Height)
    End Sub

    ''' <summary>
    ''' Startup order: window placement, options disabled, quick start bar and word wrap, splash
    ''' screen, licence handling, version record, then either the command-line file or a blank
    ''' document.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'This code is used when Koala Edit loads to retrieve user settings from the registry
        On Error Resume Next
        Dim frmSplashScreen As frmSplash
        Dim strCurrentFile As String
        Dim GetRegistration As frmRegistration

        'Firstly, use the user's preferences for the window size and startup state
        If LCase(GetSetting("Koala Edit", "Settings", "WindowSettingsSave", "true")) = "true" Then
            If LCase(GetSetting("Koala Edit", "Settings", "WindowStartupState", "maximised")) = "maximised" Then
                Me.StartPosition = FormStartPosition.CenterScreen
                Me.WindowState = FormWindowState.Maximized
            Else
                Me.StartPosition = FormStartPosition.Manual
                Me.WindowState = FormWindowState.Normal
                ' Defaults when nothing is stored are position 10,10 and size 640 by 420. A
                ' non-numeric stored value makes CInt fail, and On Error Resume Next skips that
                ' single assignment.
                Me.Left = CInt(GetSetting("Koala Edit", "Settings", "WindowStartupX", "10"))
                Me.Top = CInt(GetSetting("Koala Edit", "Settings", "WindowStartupY", "10"))
                Me.Width = CInt(GetSetting("Koala Edit", "Settings", "WindowStartupWidth", "640"))
                Me.Height = CInt(GetSetting("Koala Edit", "Settings", "WindowStartupHeight", "420"))
            End If
        Else
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.WindowState = FormWindowState.Maximized
        End If

        'Disable all user options at program start
        EnableDisableObjects(False)

        'Show the quick start bar
        If LCase(GetSetting("Koala Edit", "Settings", "ShowQuickStartBar", "true")) = "true" Then
            ShowQuickStartBar(True)
        Else
            ShowQuickStartBar(False)
        End If

        If LCase(GetSetting("Koala Edit", "Settings", "WordWrap", "true")) = "true" Then
            mnuWordWrap.Checked = True
        Else
            mnuWordWrap.Checked = False
        End If

        'Display the splash screen
        If LCase(GetSetting("Koala Edit", "Settings", "ShowSplashScreen", "true")) = "true" Then
            frmSplashScreen = New frmSplash
            frmSplashScreen.ShowDialog(Me)
        End If

        'Run Koala Edit dependant upon the licence type
        If CheckStatus("") = True Then
            RunKoalaEditAsProfessional()
        Else
            If LCase(GetSetting("Koala Edit", "Settings", "RunAsMode", "0")) = "0" Or SessionUpgradingKoalaEdit() = True Then
                'Display the 'get registration' information
                'The user hasn't 'registered' the program for buying/downloading on a disc
                'So prompt the user to enter the free 'read me first' licence code
                GetRegistration = New frmRegistration
                GetRegistration.ShowDialog(Me)
            End If

            'Upgrade when the licence checking procedures request it
            If UpgradeOnProgramStart = True Then
                UpgradeKoalaEdit()
            End If

            'Open the registration page when the licence checking procedures request it
            If RegisterOnProgramStart = True Then System.Diagnostics.Process.Start("http://www.webtool.example/register.html")
        End If

        ' The running assembly's major, minor and build file-version parts are written as three
        ' dot-separated numbers only when no CurrentVersion is stored; an existing value is not
        ' overwritten here.
        If GetSetting("Koala Edit", "Settings", "CurrentVersion") = "" Then
            SaveSetting("Koala Edit", "Settings", "CurrentVersion", _
            CStr(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FileMajorPart) + "." + _
            CStr(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FileMinorPart) + "." + _
            CStr(FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).FileBuildPart))
        End If


        'Check the command line parameters to see if any files have been sent to Koala Edit
        strCurrentFile = Command()
        ' Command() returns the raw argument text, and the whole string is treated as one path.
        ' When it starts with a quote, its first and last characters are dropped to strip the
        ' surrounding quotes, so a quoted "page.htm" becomes page.htm; a bare path stays whole.
        If strCurrentFile <> "" Then
            If Mid(strCurrentFile, 1, 1) = Chr(34) Then strCurrentFile = Mid(strCurrentFile, 2, Len(strCurrentFile) - 2)
            OpenDocument(strCurrentFile)
        Else
            'Load a new untitled document at startup
            If LCase(GetSetting("Koala Edit", "Settings", "NewDocumentAtStartup", "true")) = "true" Then
                NewDocument(True)
            End If
        End If
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        'Display the about dialog
        On Error Resume Next
        Dim DialogInfo As New About
        DialogInfo.ShowDialog(Me)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        'Exit Koala Edit
        On Error Resume Next
        End
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click, btnNew.Click, lblQuickStartCreateNewWebpage.Click
        'This procedure is used to start a new HTML document
        On Error Resume Next

        NewDocument(True)
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, btnOpen.Click, lblQuickStartOpenWebpage.Click
        'This procedure is used to display the open dialog box
        On Error Resume Next

        DisplayOpenDialog()
    End Sub

    Private Sub mnuTileHorizontally_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTileHorizontally.Click
        'This procedure is used to tile the document windows horizontally
        On Error Resume Next

        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub mnuTileVertically_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTileVertically.Click
        'This code is used to arrange all open documents vertically
        On Error Resume Next

        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub mnuCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCascade.Click
        'This code is used to arrange the windows in cascade format
        On Error Resume Next

        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub mnuArrangeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArrangeIcons.Click
        'Arrange the icons in order
        On Error Resume Next

        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    ''' <summary>
    ''' Zoom applies to txtEdit, so a visual document is first saved back with SaveWYSIWYG(True).
    ''' The dialog starts from the current ZoomFactor, and its RequestedZoomLevel is then assigned
    ''' back.
    ''' </summary>
    Private Sub mnuZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZoom.Click
        'This code is used to zoom the screen
        On Error Resume Next

        Dim AsWrite As frmWrite = Me.ActiveMDIChild

        If AsWrite.VisualEditing = True Then
            AsWrite.SaveWYSIWYG(True)
        End If

        Dim frmZoom As New frmZoomLevel
        frmZoom.SetInitialValue(AsWrite.txtEdit.ZoomFactor)
        frmZoom.ShowDialog(Me)

        AsWrite.txtEdit.ZoomFactor = frmZoom.RequestedZoomLevel
    End Sub

    ''' <summary>
    ''' Runs whenever a different document window becomes active, keeping the document tabs in step
    ''' with the open windows.
    ''' </summary>
    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        'This procedure is used to update the windows list in Koala Edit
        'each time a new document is selected or de-selected
        On Error Resume Next

        RefreshTabDocuments()
    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click, btnSave.Click
        On Error Resume Next
        CallSaveCurrentDocument()
    End Sub

    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        On Error Resume Next
        CallSaveCurrentDocumentAs()
    End Sub

    Private Sub mnuCloseDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCloseDocument.Click
        'Close the active document; its own Closing event asks to save changes
        On Error Resume Next
        Me.ActiveMdiChild.Close()
        RefreshTabDocuments()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click, btnPrint.Click
        On Error Resume Next
        PrintCurrentDocument()
    End Sub

    Private Sub mnuPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click, btnPrintPreview.Click
        On Error Resume Next
        PrintPreview()
    End Sub

    Private Sub mnuPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPageSetup.Click
        On Error Resume Next
        PrintPageSetup()
    End Sub

    Private Sub mnuPreviewInBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreviewInBrowser.Click, btnPreviewInBrowser.Click
        On Error Resume Next
        PreviewInDefaultWebBrowser()
    End Sub

    Private Sub mnuUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUndo.Click, btnUndo.Click
        On Error Resume Next
        Undo()
    End Sub

    Private Sub mnuRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRedo.Click, btnRedo.Click
        On Error Resume Next
        Redo()
    End Sub

    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCut.Click, btnCut.Click
        On Error Resume Next
        ClipboardAddData(True)
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopy.Click, btnCopy.Click
        On Error Resume Next
        ClipboardAddData(False)
    End Sub

    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPaste.Click, btnPaste.Click
        On Error Resume Next
        ClipboardPaste()
    End Sub

    Private Sub mnuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClear.Click
        'Remove the selected text
        On Error Resume Next
        Dim AsWrite As frmWrite = Me.ActiveMdiChild
        If AsWrite.VisualEditing = True Then
            AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_DELETE)
        Else
            AsWrite.txtEdit.SelectedText = ""
        End If
    End Sub

    Private Sub mnuSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAll.Click
        On Error Resume Next
        Dim AsWrite As frmWrite = Me.ActiveMdiChild
        If AsWrite.VisualEditing = True Then
            AsWrite.DHTMLEdit.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SELECTALL)
        Else
            AsWrite.txtEdit.SelectAll()
        End If
    End Sub

    Private Sub mnuFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFind.Click, btnFind.Click
        On Error Resume Next
        FindTextInCurrentDocument()
    End Sub

    Private Sub mnuReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReplace.Click
        On Error Resume Next
        FindTextInCurrentDocument(True)
    End Sub

    Private Sub mnuGoToCharacter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGoToCharacter.Click
        On Error Resume Next
        Dim AsWrite As frmWrite = Me.ActiveMdiChild
        AsWrite.GoToCharacter()
    End Sub

    Private Sub mnuGoToLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGoToLine.Click
        On Error Resume Next
        Dim AsWrite As frmWrite = Me.ActiveMdiChild
        AsWrite.GoToLine()
    End Sub

    Private Sub mnuBold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBold.Click, btnBold.Click
        On Error Resume Next
        DocumentFormatBold()
    End Sub

    Private Sub mnuItalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuItalic.Click, btnItalic.Click
        On Error Resume Next
        DocumentFormatItalic()
    End Sub

    Private Sub mnuUnderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnderline.Click, btnUnderline.Click
        On Error Resume Next
        DocumentFormatUnderline()
    End Sub

    Private Sub btnAlignLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignLeft.Click
        On Error Resume Next
        DocumentFormatAlign("left")
    End Sub

    Private Sub btnCentre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCentre.Click
        On Error Resume Next
        DocumentFormatAlign("center")
    End Sub

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        On Error Resume Next
        DocumentFormatAlign("right")
    End Sub

    Private Sub mnuFormatFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatFont.Click
        On Error Resume Next
        FormatFont()
    End Sub

    Private Sub mnuInsertHyperlink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsertHyperlink.Click, btnInsertHyperlink.Click
        On Error Resume Next
        InsertHyperlink()
    End Sub

    Private Sub mnuInsertImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsertImage.Click, btnInsertImage.Click
        On Error Resume Next
        InsertImage()
    End Sub

    Private Sub mnuInsertTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsertTable.Click, btnInsertTable.Click
        On Error Resume Next
        InsertTable()
    End Sub

    Private Sub mnuInsertBullets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsertBullets.Click, btnInsertBullet.Click
        On Error Resume Next
        InsertList(False)
    End Sub

    Private Sub mnuInsertNumbering_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsertNumbering.Click, btnInsertNumbering.Click
        On Error Resume Next
        InsertList(True)
    End Sub

    Private Sub mnuInsertHorizontalRule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsertHorizontalRule.Click
        On Error Resume Next
        DocumentFormatText("<hr>", "")
    End Sub

    Private Sub mnuInsDateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInsDateTime.Click
        On Error Resume Next
        DocumentFormatText(CStr(Now), "")
    End Sub

    Private Sub mnuRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRefresh.Click
        On Error Resume Next
        UpdateDocumentColourCodingExternally()
    End Sub

    Private Sub mnuWordWrap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWordWrap.Click
        On Error Resume Next
        Dim AsWrite As frmWrite = Me.ActiveMdiChild
        mnuWordWrap.Checked = Not mnuWordWrap.Checked
        AsWrite.ChangeWordWrapTextSetting(mnuWordWrap.Checked)
    End Sub

    Private Sub mnuSpelling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpelling.Click, btnSpelling.Click
        On Error Resume Next
        RunSpellCheck()
    End Sub

    Private Sub mnuUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpgrade.Click, lblQuickStartKoalaEditUpgrade.Click
        On Error Resume Next
        UpgradeKoalaEdit()
    End Sub

    Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        On Error Resume Next
        Dim OptionsDialog As New frmOptions
        OptionsDialog.ShowDialog(Me)
    End Sub

    Private Sub mnuQuickStartBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuickStartBar.Click
        On Error Resume Next
        ShowQuickStartBar(Not mnuQuickStartBar.Checked)
        SaveSetting("Koala Edit", "Settings", "ShowQuickStartBar", LCase(CStr(mnuQuickStartBar.Checked)))
    End Sub

    Private Sub tabDocuments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabDocuments.Click
        'A tab's index is its document's index among the child forms
        On Error Resume Next
        Me.MdiChildren(Me.tabDocuments.SelectedIndex).Activate()
    End Sub

    Private Sub tmrClipboardCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClipboardCheck.Tick
        'Paste is offered only while a document is open and the clipboard holds text
        On Error Resume Next
        Dim CanPaste As Boolean = ReturnOpenDocuments >= 1 AndAlso Clipboard.GetDataObject.GetDataPresent(DataFormats.Text)
        Me.btnPaste.Enabled = CanPaste
        Me.mnuPaste.Enabled = CanPaste
    End Sub

    Private Sub mnuHelpContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpContents.Click, lblQuickStartHelp.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.koalaedit.example/help/")
    End Sub

    Private Sub mnuTutorials_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTutorials.Click, lblQuickStartTutorials.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.koalaedit.example/tutorials/")
    End Sub

    Private Sub mnuCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckForUpdates.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.koalaedit.example")
    End Sub

    Private Sub mnuTechSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTechSupport.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.branovo.example/support/")
    End Sub

    Private Sub mnuWebMMASite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWebMMASite.Click, lblQuickStartMMASite.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.branovo.example")
    End Sub

    Private Sub mnuWebHosting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWebHosting.Click, lblQuickStartHosting.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.webtool.example/hosting.html")
    End Sub

    Private Sub mnuRegisterDomain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegisterDomain.Click
        'Register a domain name
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.webtool.example/domains.html")
    End Sub

    Private Sub lblQuickStartFTPSoftware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblQuickStartFTPSoftware.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.webtool.example/ftp.html")
    End Sub

    Private Sub lblQuickStartWWWCodeguide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblQuickStartWWWCodeguide.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.webtool.example/codeguide.html")
    End Sub

    Private Sub lblQuickStartWWWArticles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblQuickStartWWWArticles.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.webtool.example/articles.html")
    End Sub

    Private Sub lblQuickStartWWWNewsletter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblQuickStartWWWNewsletter.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.webtool.example/newsletter.html")
    End Sub

End Class
