Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.IO.TextReader
Imports System.Data.Sql
Imports System.Drawing.Printing


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declares the main editor window's controls, its constructor and its disposal logic, as the
    ''' designer-maintained half of frmMain. The constructor calls InitializeComponent, the designer
    ''' routine that builds and lays out the control fields declared below, so code that touches a
    ''' control must not run before it returns. Every control is a WithEvents field, so event
    ''' handlers elsewhere in frmMain bind to it through Handles clauses and follow the field if it
    ''' is reassigned. Disposal releases the components container first and then the base form,
    ''' whose own disposal also releases its child controls. Besides the controls, the only state
    ''' held here is a private document counter and a PrintDocument created along with the form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the disposing path touches components, because when a finalizer calls with
        ' disposing False, other managed objects may already have been finalized. The field stays
        ' Nothing when nothing was added that needs the container, hence the Nothing check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths and after the container is released, so the window
        ' handle and child controls are freed even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a Sub elsewhere in frmMain handle these controls with a Handles clause.
    ''' Assigning a new object to one of these fields moves those handlers to the new object, and
    ''' setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents menuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declaration order here does not set the order of buttons on tbrMain. Their order on screen
    ''' follows how they are added to the toolbar's Items collection, with the separators splitting
    ''' them into groups.
    ''' </summary>
    Friend WithEvents tbrMain As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbrSepSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPreviewInBrowser As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSepPreviewWebpage As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSpelling As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSepSpelling As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSepPaste As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents sepRedo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSepFind As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBold As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnItalic As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnderline As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTextFormatting As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAlignLeft As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCentre As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRight As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSepTextAlign As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnInsertImage As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnInsertHyperlink As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnInsertTable As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Each menu item's position comes from the DropDownItems collection it is added to, not from
    ''' where it appears in this list. Separators are ToolStripSeparator, so code that walks a
    ''' menu's items must expect that type as well as ToolStripMenuItem.
    ''' </summary>
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashOpen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashPreviewInBrowser As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPreviewInBrowser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWebHosting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashPrint As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCloseDocument As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashExit As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashUpgrade As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuUpgrade As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRedo As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' splitInfoBar is a Splitter, which resizes the control docked just before it in the docking
    ''' order. pnlQuickStart and the splitter must therefore stay next to each other in the form's
    ''' Controls order, or dragging the splitter resizes the wrong control.
    ''' </summary>
    Friend WithEvents pnlQuickStart As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents splitInfoBar As System.Windows.Forms.Splitter
    ''' <summary>
    ''' The quick-start entries are plain Labels, not LinkLabels. They act only through Click
    ''' handlers and have no visited-link styling of their own, so any link look comes from their
    ''' font and colour settings.
    ''' </summary>
    Friend WithEvents lblQuickStartTitleWebpageCreation As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartWWWNewsletter As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartWWWArticles As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartWWWCodeguide As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartFTPSoftware As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartHosting As System.Windows.Forms.Label
    Friend WithEvents lblUsefulWebsites As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartKoalaEditUpgrade As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartHelp As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartTitleKoalaEdit As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartOpenWebpage As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartCreateNewWebpage As System.Windows.Forms.Label
    Friend WithEvents lblQuickStartTutorials As System.Windows.Forms.Label
    ''' <summary>
    ''' ShowDialog on this OpenFileDialog returns DialogResult.OK only when the user picks a file,
    ''' and FileName is meaningful only in that case.
    ''' </summary>
    Friend WithEvents cdlOpen As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may touch controls and
    ''' the Clipboard directly. It raises nothing while Enabled is False, and ticks that fall due
    ''' while the thread is busy are not queued up.
    ''' </summary>
    Friend WithEvents tmrClipboardCheck As System.Windows.Forms.Timer
    Friend WithEvents mnuDashUpdates As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Controls that use this ImageList pick their images by index or key. Reordering or removing
    ''' images changes which icon those controls show, and an index past the end shows no image.
    ''' </summary>
    Friend WithEvents imlDocumentBar As System.Windows.Forms.ImageList
    Friend WithEvents mnuRegisterDomain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCheckForUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDashWebHosting As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' PictureBox1 keeps its default designer name, so handlers refer to it under that name as it
    ''' stands.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The bullet and numbering buttons, together with their separators and the matching Insert
    ''' menu items below, are ordinary ToolStrip items. Their place on screen depends on the
    ''' collections they are added to, not on this list.
    ''' </summary>
    Friend WithEvents btnSepBulletsNumbering As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnInsertBullet As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnInsertNumbering As System.Windows.Forms.ToolStripButton
    Friend WithEvents sepInsertLists As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuInsertBullets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsertNumbering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sepInsertSecondaryFunctions As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' A class-level Dim is Private, and the Integer starts at 0 for each new frmMain. Numbers
    ''' taken from it are therefore distinct only within one form instance.
    ''' </summary>
    Dim UniqueDocumentNumber As Integer ' This is used to distinguish 2 different Web pages
    'from each other. This is so that when you open more than one page up at
    'the same time, you dont get errors due to Word 2000 recognising 2 different web pages,
    'but the code thinks that there is still only 1 open.

    'Declare form-wide objects
    Private WithEvents pdoc As New System.Drawing.Printing.PrintDocument()

End Class
