Imports System.Threading
Imports System.Drawing.Printing
Imports DHTMLEDLib
Imports System.Windows.Forms
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblQuickStartMMASite As System.Windows.Forms.Label

#Region "Objects"
    ''' <summary>
    ''' Switches every document-dependent command as one group: toolbar buttons and file menu items
    ''' are greyed or enabled, while whole menus are shown or hidden. NewDocument calls it with
    ''' True, and RefreshTabDocuments calls it with False when no documents remain.
    ''' </summary>
    Public Sub EnableDisableObjects(ByVal EnableStatus As Boolean)
        '* Disable toolbar buttons
        Me.btnSave.Enabled = EnableStatus
        Me.btnPrint.Enabled = EnableStatus
        Me.btnPrintPreview.Enabled = EnableStatus
        Me.btnPreviewInBrowser.Enabled = EnableStatus
        Me.btnSpelling.Enabled = EnableStatus
        Me.btnCut.Enabled = EnableStatus
        Me.btnCopy.Enabled = EnableStatus
        Me.btnPaste.Enabled = EnableStatus
        Me.btnUndo.Enabled = EnableStatus
        Me.btnRedo.Enabled = EnableStatus
        Me.btnFind.Enabled = EnableStatus
        Me.btnBold.Enabled = EnableStatus
        Me.btnItalic.Enabled = EnableStatus
        Me.btnUnderline.Enabled = EnableStatus
        Me.btnInsertBullet.Enabled = EnableStatus
        Me.btnInsertNumbering.Enabled = EnableStatus
        Me.btnAlignLeft.Enabled = EnableStatus
        Me.btnCentre.Enabled = EnableStatus
        Me.btnRight.Enabled = EnableStatus
        Me.btnInsertImage.Enabled = EnableStatus
        Me.btnInsertHyperlink.Enabled = EnableStatus
        Me.btnInsertTable.Enabled = EnableStatus

        '* Disable Menus
        Me.mnuSave.Enabled = EnableStatus
        Me.mnuSaveAs.Enabled = EnableStatus
        Me.mnuPreviewInBrowser.Enabled = EnableStatus
        Me.mnuPageSetup.Enabled = EnableStatus
        Me.mnuPrintPreview.Enabled = EnableStatus
        Me.mnuPrint.Enabled = EnableStatus
        Me.mnuCloseDocument.Enabled = EnableStatus
        ' These top-level menus are hidden outright rather than greyed, so with no document open
        ' the menu bar shows only the entries not listed here.
        Me.mnuEdit.Visible = EnableStatus
        Me.mnuView.Visible = EnableStatus
        Me.mnuInsert.Visible = EnableStatus
        Me.mnuFormat.Visible = EnableStatus
        Me.mnuTools.Visible = EnableStatus
        Me.mnuWindow.Visible = EnableStatus

    End Sub
    Public Sub ShowQuickStartBar(ByVal ShowBar As Boolean)
        On Error Resume Next
        ' The panel and the menu check take the same value, so the check mark always reflects
        ' whether the panel is shown.
        Me.pnlQuickStart.Visible = ShowBar
        Me.mnuQuickStartBar.Checked = ShowBar
    End Sub
    Public Sub UpgradeKoalaEdit()
        On Error Resume Next
        Dim UpgradeForm As New frmUpgrade
        ' ShowDialog is modal, so the status check below runs only after the upgrade form closes,
        ' letting a completed upgrade take effect at once.
        UpgradeForm.ShowDialog(Me)
        If CheckStatus("") = True Then
            RunKoalaEditAsProfessional()
        End If
    End Sub
    ''' <summary>
    ''' Acts only when CheckStatus returns True; otherwise the title and upgrade entries are left as
    ''' they are. Nothing shown here switches these entries back on.
    ''' </summary>
    Public Sub RunKoalaEditAsProfessional()
        'Runs the program using the p version
        On Error Resume Next
        If CheckStatus("") = True Then 'can run as professional
            ' Window title changed to mark the professional mode.
            Me.Text = "Branovo Koala Edit Plus"
            'Hide upgrade options
            Me.mnuUpgrade.Visible = False
            Me.mnuDashUpgrade.Visible = False
            Me.lblQuickStartKoalaEditUpgrade.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' A tab holds only a title and image, not a reference to its document; RefreshTabDocuments
    ''' adds tabs in MdiChildren order, so a tab's index is the index of its child form.
    ''' </summary>
    Public Sub AddNewItemToDocumentTabList(ByVal RequestedText As String)
        On Error Resume Next
        Dim TabItem As New TabPage
        TabItem.Text = RequestedText
        ' Every tab uses the first image of the tab control's image list.
        TabItem.ImageIndex = 0
        Me.tabDocuments.TabPages.Add(TabItem)
    End Sub
    Public Sub DisplayOpenDialog()
        ' Displays Open dialog and uses provided instructions to open chosen file
        On Error GoTo Error_Capture
        ' Cleared so an earlier choice is not offered again as the default file name.
        Me.cdlOpen.FileName = ""
        'Set inital directory
        If GetSetting("Koala Edit", "Settings", "DefaultDir", "") = "" Then
            ' With no stored DefaultDir setting, browsing starts in the user's Documents folder.
            Me.cdlOpen.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Else
            Me.cdlOpen.InitialDirectory = GetSetting("Koala Edit", "Settings", "DefaultDir", "")
        End If


        If Me.cdlOpen.ShowDialog = DialogResult.OK Then
            OpenDocument(Me.cdlOpen.FileName)
        Else
            ' Cancelling leaves before the setting is written, so the remembered directory changes
            ' only after a file has actually been chosen.
            Exit Sub
        End If

        'Save directory
        SaveSetting("Koala Edit", "Settings", "DefaultDir", ReturnPathFromFile(Me.cdlOpen.FileName))

        Exit Sub
' Any error in this routine, including one from OpenDocument, lands here, skips saving the
' directory, and passes its number to GeneralFileError.
Error_Capture:
        Call GeneralFileError(Err.Number)
    End Sub
    Public Sub CallSaveCurrentDocument()
        'Save the selected document
        On Error Resume Next
        Dim SelectedWebpageDocument As frmWrite 'selected document
        ' Implicit conversion of the active child to frmWrite; with no active child the variable
        ' is Nothing, the call below raises an error, and On Error Resume Next swallows it, so
        ' nothing is saved and no message appears.
        SelectedWebpageDocument = Me.ActiveMdiChild
        ' Saves to the document's own stored path rather than asking for one.
        SelectedWebpageDocument.SaveDocument(SelectedWebpageDocument.FilePathLocation)
    End Sub
    Public Sub CallSaveCurrentDocumentAs()
        'Save the selected document with the save as dialog
        On Error Resume Next
        Dim SelectedWebpageDocument As frmWrite 'selected document
        SelectedWebpageDocument = Me.ActiveMdiChild
        ' Leaves choosing the path to the document's own save-as routine.
        SelectedWebpageDocument.SaveDocumentAs()
    End Sub
    Public Function ReturnNewAvailableDocumentNumber() As Integer
        'Returns an incremental unique document number, ensuring no duplicate files
        On Error Resume Next
        ' UniqueDocumentNumber is shared state that only grows here and is never reset in this
        ' class, so titles stay distinct even after documents close: if it holds 3, this call
        ' returns 4 and the next 5.
        UniqueDocumentNumber = UniqueDocumentNumber + 1
        ReturnNewAvailableDocumentNumber = UniqueDocumentNumber
    End Function
    Public Sub NewDocument(ByVal CreateAsBlank As Boolean)
        'Creates a new webpage document
        On Error Resume Next
        ' A number is consumed even when CreateAsBlank is False and the title is not set from it.
        Dim ReturnNextNumber As Integer = ReturnNewAvailableDocumentNumber() 'next avaialbe unique number
        Dim NewWebpageFrame As New frmWrite
        ' MdiParent must be set before Show so the form opens inside the main window and becomes
        ' an MDI child counted by the other routines.
        NewWebpageFrame.MdiParent = Me   'set parent
        If CreateAsBlank = True Then 'just open a new file
            NewWebpageFrame.Text = "Untitled " & ReturnNextNumber
        End If
        NewWebpageFrame.Show() 'show document
        ' Colour coding is applied after Show, once the form exists on screen.
        NewWebpageFrame.UpdateDocumentColourCoding(False)
        EnableDisableObjects(True) 'enable objects
    End Sub
    Public Sub FindTextInCurrentDocument(Optional ByVal SetUpAsReplace As Boolean = False)
        'Finds the text in the selected document
        On Error Resume Next
        Dim SelectedWebpageDocument As frmWrite 'selected document
        SelectedWebpageDocument = Me.ActiveMdiChild 'select current document
        ' In visual mode the WYSIWYG content is saved first, so the search that follows runs after
        ' what was edited visually has been stored.
        If SelectedWebpageDocument.VisualEditing = True Then
            'Visual editing, save
            SelectedWebpageDocument.SaveWYSIWYG(True)
        End If
        SelectedWebpageDocument.FindTextInDocument(SetUpAsReplace)
    End Sub
    Public Sub InsertHTMLCodeToVisualEditor(ByVal CodeToInsert As String)
        'Inserts the code into the WYSIWYG editor
        On Error Resume Next
        Dim SelectedWebpageDocument As frmWrite 'selected document
        SelectedWebpageDocument = Me.ActiveMdiChild 'select form
        ' Late-bound MSHTML chain: document, then its selection, then a range over that selection;
        ' pasteHTML replaces the selected content with the markup, or inserts it at the caret when
        ' nothing is selected.
        Dim DOMDocument As Object = SelectedWebpageDocument.DHTMLEdit.DOM
        Dim DOMSelection As Object = DOMDocument.selection
        Dim DOMRange As Object = DOMSelection.createrange
        DOMRange.pasteHTML(CodeToInsert)
    End Sub
    Public Sub RefreshTabDocuments()
        'Refresh the contents of the tab documents list
        On Error Resume Next
        Me.tabDocuments.Visible = False 'hide tabs
        ' Tabs are rebuilt from scratch on every refresh, so they always mirror the current
        ' MdiChildren list.
        Me.tabDocuments.TabPages.Clear() 'clear existing tabs

        Dim CurrentMDI As Form = Me.ActiveMdiChild
        Dim i As Integer
        Dim ActiveDocumentNumber As Integer

        For i = 0 To ReturnOpenDocuments - 1 'for all open documents
            AddNewItemToDocumentTabList(Me.MdiChildren(i).Text)
            ' The active document is matched by title text; if two open documents share a title,
            ' the last matching index wins.
            If Me.MdiChildren(i).Text = CurrentMDI.Text = True Then
                ActiveDocumentNumber = i 'get number of active document
            End If
        Next

        'Show tab if 1 or more files open
        If Me.tabDocuments.TabPages.Count >= 1 And ReturnOpenDocuments >= 1 Then
            Me.tabDocuments.Visible = True
        Else
            Me.tabDocuments.Visible = False
            'Disable objects
            EnableDisableObjects(False)
        End If
        'Set selected tab


        If i > 0 Then
            Me.tabDocuments.SelectedIndex = ActiveDocumentNumber
        Else
            Me.tabDocuments.SelectedIndex = i - 1
        End If

    End Sub
    ''' <summary>
    ''' Two paths: in source mode, markup built from the font dialog wraps the text box selection;
    ''' in visual mode, the editing control's own font command does the work.
    ''' </summary>
    Public Sub FormatFont()
        'subroutine for formatting font
        On Error Resume Next
        Dim SelectedWebpageDocument As frmWrite 'selected document
        Dim FontHTMLCode As String = "" 'font code
        Dim FontOpenFontCode As String = "" 'font code
        Dim FontCloseFontCode As String = "" 'font close code
        SelectedWebpageDocument = Me.ActiveMdiChild 'select form
        If SelectedWebpageDocument.VisualEditing = False Then 'not visual editing
            If SelectedWebpageDocument.cdlFont.ShowDialog() = Windows.Forms.DialogResult.OK Then 'get font information

                'Font face
                FontHTMLCode = "<font"
                If SelectedWebpageDocument.cdlFont.Font.Name <> "" Then
                    ' Chr(34) supplies the double quotes around attribute values, for example
                    ' face="Arial".
                    FontHTMLCode = FontHTMLCode & " face=" & Chr(34) & SelectedWebpageDocument.cdlFont.Font.Name & Chr(34)
                End If

                'Add font size if not default font size
                If SelectedWebpageDocument.cdlFont.Font.Size <> "" Then
                    ' Int truncates the point size, so 10.5 becomes 10 before ReturnFontSize; its
                    ' result is appended with no separator added here.
                    FontHTMLCode = FontHTMLCode & ReturnFontSize(Int(SelectedWebpageDocument.cdlFont.Font.Size))
                End If
                'Add font colour
                If SelectedWebpageDocument.cdlFont.Font.Size <> "" Then
                    ' ColorTranslator.ToHtml gives hex for colours without a name, for example RGB
                    ' 255,128,0 gives "#FF8000", which LCase turns into "#ff8000".
                    FontHTMLCode = FontHTMLCode & " color=" & Chr(34) & LCase(ColorTranslator.ToHtml(SelectedWebpageDocument.cdlFont.Color)) & Chr(34)
                End If

                ' Each style that is set adds an opening tag to the end of one string and a
                ' closing tag to the front of the other, so the tags nest. Bold alone gives
                ' <font face="Arial" ...><b>text</b></font>.
                If SelectedWebpageDocument.cdlFont.Font.Bold = True Then 'bold
                    FontOpenFontCode = FontOpenFontCode & "<b>"
                    FontCloseFontCode = "</b>" & FontCloseFontCode
                End If
                If SelectedWebpageDocument.cdlFont.Font.Italic = True Then 'italic
                    FontOpenFontCode = FontOpenFontCode & "<i>"
                    FontCloseFontCode = "</i>" & FontCloseFontCode
                End If

                If SelectedWebpageDocument.cdlFont.Font.Underline = True Then 'underline
                    FontOpenFontCode = FontOpenFontCode & "<u>"
                    FontCloseFontCode = "</u>" & FontCloseFontCode
                End If
                If SelectedWebpageDocument.cdlFont.Font.Strikeout = True Then 'strikethrough
                    FontOpenFontCode = FontOpenFontCode & "<strike>"
                    FontCloseFontCode = "</strike>" & FontCloseFontCode
                End If

                ' Replaces the selection with the wrapped text; with nothing selected, an empty
                ' tag pair is inserted at the caret. Colour coding is then refreshed so the new
                ' tags are highlighted.
                SelectedWebpageDocument.txtEdit.SelectedText = FontHTMLCode & ">" & FontOpenFontCode & SelectedWebpageDocument.txtEdit.SelectedText & FontCloseFontCode & "</font>"
                SelectedWebpageDocument.UpdateDocumentColourCoding(False)
            End If
        Else
            'Visual editor
            SelectedWebpageDocument.DHTMLEdit.ExecCommand(DHTMLEDITCMDID.DECMD_FONT)
        End If

    End Sub
#End Region

End Class
