Imports mshtml
Imports Microsoft.win32
Imports System.Net.Mail
Imports System.Text
Imports System.IO
Imports System.Environment

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " VB.NET Form ""Designer"" code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.menuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCloseDocument = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashOpen = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashPreviewInBrowser = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPreviewInBrowser = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashPrint = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPageSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashUpdates = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCheckForUpdates = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashExit = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashWebHosting = New System.Windows.Forms.ToolStripSeparator
        Me.mnuWebHosting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegisterDomain = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashUpgrade = New System.Windows.Forms.ToolStripSeparator
        Me.mnuUpgrade = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRedo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashUndoRedo = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClear = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashFind = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFind = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReplace = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashGotoLine = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGoToCharacter = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGoToLine = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashWordWrap = New System.Windows.Forms.ToolStripSeparator
        Me.mnuWordWrap = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashRefresh = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsert = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertHyperlink = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertImage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertTable = New System.Windows.Forms.ToolStripMenuItem
        Me.sepInsertLists = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInsertBullets = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertNumbering = New System.Windows.Forms.ToolStripMenuItem
        Me.sepInsertSecondaryFunctions = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInsDateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsertHorizontalRule = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormatFont = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashFont = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBold = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuItalic = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUnderline = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpelling = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTileHorizontally = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTileVertically = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCascade = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuArrangeIcons = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTutorials = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashHelpContentsandIndex = New System.Windows.Forms.ToolStripSeparator
        Me.mnuQuickStartBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashQuickStartBar = New System.Windows.Forms.ToolStripSeparator
        Me.mnuWebMMASite = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTechSupport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDashOnlineAssistance = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tbrMain = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.btnOpen = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tbrSepSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnPrint = New System.Windows.Forms.ToolStripButton
        Me.btnPrintPreview = New System.Windows.Forms.ToolStripButton
        Me.btnPreviewInBrowser = New System.Windows.Forms.ToolStripButton
        Me.btnSepPreviewWebpage = New System.Windows.Forms.ToolStripSeparator
        Me.btnSpelling = New System.Windows.Forms.ToolStripButton
        Me.btnSepSpelling = New System.Windows.Forms.ToolStripSeparator
        Me.btnCut = New System.Windows.Forms.ToolStripButton
        Me.btnCopy = New System.Windows.Forms.ToolStripButton
        Me.btnPaste = New System.Windows.Forms.ToolStripButton
        Me.btnSepPaste = New System.Windows.Forms.ToolStripSeparator
        Me.btnUndo = New System.Windows.Forms.ToolStripButton
        Me.btnRedo = New System.Windows.Forms.ToolStripButton
        Me.sepRedo = New System.Windows.Forms.ToolStripSeparator
        Me.btnFind = New System.Windows.Forms.ToolStripButton
        Me.btnSepFind = New System.Windows.Forms.ToolStripSeparator
        Me.btnBold = New System.Windows.Forms.ToolStripButton
        Me.btnItalic = New System.Windows.Forms.ToolStripButton
        Me.btnUnderline = New System.Windows.Forms.ToolStripButton
        Me.btnSepBulletsNumbering = New System.Windows.Forms.ToolStripSeparator
        Me.btnInsertBullet = New System.Windows.Forms.ToolStripButton
        Me.btnInsertNumbering = New System.Windows.Forms.ToolStripButton
        Me.btnTextFormatting = New System.Windows.Forms.ToolStripSeparator
        Me.btnAlignLeft = New System.Windows.Forms.ToolStripButton
        Me.btnCentre = New System.Windows.Forms.ToolStripButton
        Me.btnRight = New System.Windows.Forms.ToolStripButton
        Me.btnSepTextAlign = New System.Windows.Forms.ToolStripSeparator
        Me.btnInsertImage = New System.Windows.Forms.ToolStripButton
        Me.btnInsertHyperlink = New System.Windows.Forms.ToolStripButton
        Me.btnInsertTable = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tabDocuments = New System.Windows.Forms.TabControl
        Me.imlDocumentBar = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlQuickStart = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblQuickStartWWWNewsletter = New System.Windows.Forms.Label
        Me.lblQuickStartWWWArticles = New System.Windows.Forms.Label
        Me.lblQuickStartWWWCodeguide = New System.Windows.Forms.Label
        Me.lblQuickStartFTPSoftware = New System.Windows.Forms.Label
        Me.lblQuickStartHosting = New System.Windows.Forms.Label
        Me.lblUsefulWebsites = New System.Windows.Forms.Label
        Me.lblQuickStartKoalaEditUpgrade = New System.Windows.Forms.Label
        Me.lblQuickStartMMASite = New System.Windows.Forms.Label
        Me.lblQuickStartHelp = New System.Windows.Forms.Label
        Me.lblQuickStartTitleKoalaEdit = New System.Windows.Forms.Label
        Me.lblQuickStartOpenWebpage = New System.Windows.Forms.Label
        Me.lblQuickStartCreateNewWebpage = New System.Windows.Forms.Label
        Me.lblQuickStartTutorials = New System.Windows.Forms.Label
        Me.lblQuickStartTitleWebpageCreation = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.splitInfoBar = New System.Windows.Forms.Splitter
        Me.cdlOpen = New System.Windows.Forms.OpenFileDialog
        Me.tmrClipboardCheck = New System.Windows.Forms.Timer(Me.components)
        Me.menuMain.SuspendLayout()
        Me.tbrMain.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.pnlQuickStart.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'menuMain
        '
        Me.menuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuInsert, Me.mnuFormat, Me.mnuTools, Me.mnuWindow, Me.mnuHelp})
        Me.menuMain.Location = New System.Drawing.Point(0, 0)
        Me.menuMain.Name = "menuMain"
        Me.menuMain.Size = New System.Drawing.Size(752, 24)
        Me.menuMain.TabIndex = 1
        Me.menuMain.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuCloseDocument, Me.mnuDashOpen, Me.mnuSave, Me.mnuSaveAs, Me.mnuDashPreviewInBrowser, Me.mnuPreviewInBrowser, Me.mnuDashPrint, Me.mnuPrintPreview, Me.mnuPrint, Me.mnuPageSetup, Me.mnuDashUpdates, Me.mnuCheckForUpdates, Me.mnuDashExit, Me.mnuExit, Me.mnuDashWebHosting, Me.mnuWebHosting, Me.mnuRegisterDomain, Me.mnuDashUpgrade, Me.mnuUpgrade})
        Me.mnuFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Image = My.Resources.Resources.NewDocument
        Me.mnuNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNew.Size = New System.Drawing.Size(316, 22)
        Me.mnuNew.Text = "&New"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpen.Size = New System.Drawing.Size(316, 22)
        Me.mnuOpen.Text = "&Open..."
        '
        'mnuCloseDocument
        '
        Me.mnuCloseDocument.Name = "mnuCloseDocument"
        Me.mnuCloseDocument.Size = New System.Drawing.Size(316, 22)
        Me.mnuCloseDocument.Text = "&Close Document"
        '
        'mnuDashOpen
        '
        Me.mnuDashOpen.Name = "mnuDashOpen"
        Me.mnuDashOpen.Size = New System.Drawing.Size(313, 6)
        '
        'mnuSave
        '
        Me.mnuSave.Enabled = False
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(316, 22)
        Me.mnuSave.Text = "&Save"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Enabled = False
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Size = New System.Drawing.Size(316, 22)
        Me.mnuSaveAs.Text = "Save &As..."
        '
        'mnuDashPreviewInBrowser
        '
        Me.mnuDashPreviewInBrowser.Name = "mnuDashPreviewInBrowser"
        Me.mnuDashPreviewInBrowser.Size = New System.Drawing.Size(313, 6)
        '
        'mnuPreviewInBrowser
        '
        Me.mnuPreviewInBrowser.Enabled = False
        Me.mnuPreviewInBrowser.Image = CType(resources.GetObject("mnuPreviewInBrowser.Image"), System.Drawing.Image)
        Me.mnuPreviewInBrowser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuPreviewInBrowser.Name = "mnuPreviewInBrowser"
        Me.mnuPreviewInBrowser.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuPreviewInBrowser.Size = New System.Drawing.Size(316, 22)
        Me.mnuPreviewInBrowser.Text = "Preview webpage in default &Web browser..."
        '
        'mnuDashPrint
        '
        Me.mnuDashPrint.Name = "mnuDashPrint"
        Me.mnuDashPrint.Size = New System.Drawing.Size(313, 6)
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.Enabled = False
        Me.mnuPrintPreview.Name = "mnuPrintPreview"
        Me.mnuPrintPreview.Size = New System.Drawing.Size(316, 22)
        Me.mnuPrintPreview.Text = "Print Pre&view..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Enabled = False
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(316, 22)
        Me.mnuPrint.Text = "&Print..."
        '
        'mnuPageSetup
        '
        Me.mnuPageSetup.Enabled = False
        Me.mnuPageSetup.Name = "mnuPageSetup"
        Me.mnuPageSetup.Size = New System.Drawing.Size(316, 22)
        Me.mnuPageSetup.Text = "Print Page Set&up..."
        '
        'mnuDashUpdates
        '
        Me.mnuDashUpdates.Name = "mnuDashUpdates"
        Me.mnuDashUpdates.Size = New System.Drawing.Size(313, 6)
        '
        'mnuCheckForUpdates
        '
        Me.mnuCheckForUpdates.Name = "mnuCheckForUpdates"
        Me.mnuCheckForUpdates.Size = New System.Drawing.Size(316, 22)
        Me.mnuCheckForUpdates.Text = "Check for Software &Updates..."
        '
        'mnuDashExit
        '
        Me.mnuDashExit.Name = "mnuDashExit"
        Me.mnuDashExit.Size = New System.Drawing.Size(313, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(316, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuDashWebHosting
        '
        Me.mnuDashWebHosting.Name = "mnuDashWebHosting"
        Me.mnuDashWebHosting.Size = New System.Drawing.Size(313, 6)
        '
        'mnuWebHosting
        '
        Me.mnuWebHosting.Name = "mnuWebHosting"
        Me.mnuWebHosting.Size = New System.Drawing.Size(316, 22)
        Me.mnuWebHosting.Text = "&Host My Website On the Internet..."
        '
        'mnuRegisterDomain
        '
        Me.mnuRegisterDomain.Name = "mnuRegisterDomain"
        Me.mnuRegisterDomain.Size = New System.Drawing.Size(316, 22)
        Me.mnuRegisterDomain.Text = "Register a Domain Name..."
        '
        'mnuDashUpgrade
        '
        Me.mnuDashUpgrade.Name = "mnuDashUpgrade"
        Me.mnuDashUpgrade.Size = New System.Drawing.Size(313, 6)
        '
        'mnuUpgrade
        '
        Me.mnuUpgrade.Name = "mnuUpgrade"
        Me.mnuUpgrade.Size = New System.Drawing.Size(316, 22)
        Me.mnuUpgrade.Text = "&Upgrade to Koala Edit Plus..."
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUndo, Me.mnuRedo, Me.mnuDashUndoRedo, Me.mnuCut, Me.mnuCopy, Me.mnuPaste, Me.mnuClear, Me.mnuSelectAll, Me.mnuDashFind, Me.mnuFind, Me.mnuReplace, Me.mnuDashGotoLine, Me.mnuGoToCharacter, Me.mnuGoToLine})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuUndo
        '
        Me.mnuUndo.Image = CType(resources.GetObject("mnuUndo.Image"), System.Drawing.Image)
        Me.mnuUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuUndo.Name = "mnuUndo"
        Me.mnuUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuUndo.Size = New System.Drawing.Size(186, 22)
        Me.mnuUndo.Text = "&Undo"
        '
        'mnuRedo
        '
        Me.mnuRedo.Image = CType(resources.GetObject("mnuRedo.Image"), System.Drawing.Image)
        Me.mnuRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuRedo.Name = "mnuRedo"
        Me.mnuRedo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.mnuRedo.Size = New System.Drawing.Size(186, 22)
        Me.mnuRedo.Text = "&Redo"
        '
        'mnuDashUndoRedo
        '
        Me.mnuDashUndoRedo.Name = "mnuDashUndoRedo"
        Me.mnuDashUndoRedo.Size = New System.Drawing.Size(183, 6)
        '
        'mnuCut
        '
        Me.mnuCut.Image = CType(resources.GetObject("mnuCut.Image"), System.Drawing.Image)
        Me.mnuCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuCut.Name = "mnuCut"
        Me.mnuCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuCut.Size = New System.Drawing.Size(186, 22)
        Me.mnuCut.Text = "Cu&t"
        '
        'mnuCopy
        '
        Me.mnuCopy.Image = CType(resources.GetObject("mnuCopy.Image"), System.Drawing.Image)
        Me.mnuCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuCopy.Size = New System.Drawing.Size(186, 22)
        Me.mnuCopy.Text = "&Copy"
        '
        'mnuPaste
        '
        Me.mnuPaste.Enabled = False
        Me.mnuPaste.Image = CType(resources.GetObject("mnuPaste.Image"), System.Drawing.Image)
        Me.mnuPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuPaste.Size = New System.Drawing.Size(186, 22)
        Me.mnuPaste.Text = "&Paste"
        '
        'mnuClear
        '
        Me.mnuClear.Name = "mnuClear"
        Me.mnuClear.Size = New System.Drawing.Size(186, 22)
        Me.mnuClear.Text = "Cle&ar"
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Name = "mnuSelectAll"
        Me.mnuSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuSelectAll.Size = New System.Drawing.Size(186, 22)
        Me.mnuSelectAll.Text = "Select A&ll"
        '
        'mnuDashFind
        '
        Me.mnuDashFind.Name = "mnuDashFind"
        Me.mnuDashFind.Size = New System.Drawing.Size(183, 6)
        '
        'mnuFind
        '
        Me.mnuFind.Image = CType(resources.GetObject("mnuFind.Image"), System.Drawing.Image)
        Me.mnuFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuFind.Name = "mnuFind"
        Me.mnuFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.mnuFind.Size = New System.Drawing.Size(186, 22)
        Me.mnuFind.Text = "&Find..."
        '
        'mnuReplace
        '
        Me.mnuReplace.Name = "mnuReplace"
        Me.mnuReplace.Size = New System.Drawing.Size(186, 22)
        Me.mnuReplace.Text = "R&eplace..."
        '
        'mnuDashGotoLine
        '
        Me.mnuDashGotoLine.Name = "mnuDashGotoLine"
        Me.mnuDashGotoLine.Size = New System.Drawing.Size(183, 6)
        '
        'mnuGoToCharacter
        '
        Me.mnuGoToCharacter.Name = "mnuGoToCharacter"
        Me.mnuGoToCharacter.Size = New System.Drawing.Size(186, 22)
        Me.mnuGoToCharacter.Text = "&Go To Character..."
        '
        'mnuGoToLine
        '
        Me.mnuGoToLine.Name = "mnuGoToLine"
        Me.mnuGoToLine.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.mnuGoToLine.Size = New System.Drawing.Size(186, 22)
        Me.mnuGoToLine.Text = "Go To L&ine..."
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuZoom, Me.mnuDashWordWrap, Me.mnuWordWrap, Me.mnuDashRefresh, Me.mnuRefresh})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuZoom
        '
        Me.mnuZoom.Name = "mnuZoom"
        Me.mnuZoom.Size = New System.Drawing.Size(170, 22)
        Me.mnuZoom.Text = "&Set Zoom Level..."
        '
        'mnuDashWordWrap
        '
        Me.mnuDashWordWrap.Name = "mnuDashWordWrap"
        Me.mnuDashWordWrap.Size = New System.Drawing.Size(167, 6)
        '
        'mnuWordWrap
        '
        Me.mnuWordWrap.Name = "mnuWordWrap"
        Me.mnuWordWrap.Size = New System.Drawing.Size(170, 22)
        Me.mnuWordWrap.Text = "Word &Wrap Text"
        '
        'mnuDashRefresh
        '
        Me.mnuDashRefresh.Name = "mnuDashRefresh"
        Me.mnuDashRefresh.Size = New System.Drawing.Size(167, 6)
        '
        'mnuRefresh
        '
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.Size = New System.Drawing.Size(170, 22)
        Me.mnuRefresh.Text = "&Refresh"
        '
        'mnuInsert
        '
        Me.mnuInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInsertHyperlink, Me.mnuInsertImage, Me.mnuInsertTable, Me.sepInsertLists, Me.mnuInsertBullets, Me.mnuInsertNumbering, Me.sepInsertSecondaryFunctions, Me.mnuInsDateTime, Me.mnuInsertHorizontalRule})
        Me.mnuInsert.Name = "mnuInsert"
        Me.mnuInsert.Size = New System.Drawing.Size(48, 20)
        Me.mnuInsert.Text = "&Insert"
        '
        'mnuInsertHyperlink
        '
        Me.mnuInsertHyperlink.Image = CType(resources.GetObject("mnuInsertHyperlink.Image"), System.Drawing.Image)
        Me.mnuInsertHyperlink.Name = "mnuInsertHyperlink"
        Me.mnuInsertHyperlink.Size = New System.Drawing.Size(169, 22)
        Me.mnuInsertHyperlink.Text = "&Hyperlink..."
        '
        'mnuInsertImage
        '
        Me.mnuInsertImage.Image = CType(resources.GetObject("mnuInsertImage.Image"), System.Drawing.Image)
        Me.mnuInsertImage.Name = "mnuInsertImage"
        Me.mnuInsertImage.Size = New System.Drawing.Size(169, 22)
        Me.mnuInsertImage.Text = "&Image..."
        '
        'mnuInsertTable
        '
        Me.mnuInsertTable.Image = CType(resources.GetObject("mnuInsertTable.Image"), System.Drawing.Image)
        Me.mnuInsertTable.Name = "mnuInsertTable"
        Me.mnuInsertTable.Size = New System.Drawing.Size(169, 22)
        Me.mnuInsertTable.Text = "&Table..."
        '
        'sepInsertLists
        '
        Me.sepInsertLists.Name = "sepInsertLists"
        Me.sepInsertLists.Size = New System.Drawing.Size(166, 6)
        '
        'mnuInsertBullets
        '
        Me.mnuInsertBullets.Image = CType(resources.GetObject("mnuInsertBullets.Image"), System.Drawing.Image)
        Me.mnuInsertBullets.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuInsertBullets.Name = "mnuInsertBullets"
        Me.mnuInsertBullets.Size = New System.Drawing.Size(169, 22)
        Me.mnuInsertBullets.Text = "Bullets"
        '
        'mnuInsertNumbering
        '
        Me.mnuInsertNumbering.Image = CType(resources.GetObject("mnuInsertNumbering.Image"), System.Drawing.Image)
        Me.mnuInsertNumbering.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuInsertNumbering.Name = "mnuInsertNumbering"
        Me.mnuInsertNumbering.Size = New System.Drawing.Size(169, 22)
        Me.mnuInsertNumbering.Text = "Numbering"
        '
        'sepInsertSecondaryFunctions
        '
        Me.sepInsertSecondaryFunctions.Name = "sepInsertSecondaryFunctions"
        Me.sepInsertSecondaryFunctions.Size = New System.Drawing.Size(166, 6)
        '
        'mnuInsDateTime
        '
        Me.mnuInsDateTime.Name = "mnuInsDateTime"
        Me.mnuInsDateTime.Size = New System.Drawing.Size(169, 22)
        Me.mnuInsDateTime.Text = "&Date and Time"
        '
        'mnuInsertHorizontalRule
        '
        Me.mnuInsertHorizontalRule.Name = "mnuInsertHorizontalRule"
        Me.mnuInsertHorizontalRule.Size = New System.Drawing.Size(169, 22)
        Me.mnuInsertHorizontalRule.Text = "Horizontal &Rule..."
        '
        'mnuFormat
        '
        Me.mnuFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFormatFont, Me.mnuDashFont, Me.mnuBold, Me.mnuItalic, Me.mnuUnderline})
        Me.mnuFormat.Name = "mnuFormat"
        Me.mnuFormat.Size = New System.Drawing.Size(53, 20)
        Me.mnuFormat.Text = "&Format"
        '
        'mnuFormatFont
        '
        Me.mnuFormatFont.Name = "mnuFormatFont"
        Me.mnuFormatFont.Size = New System.Drawing.Size(200, 22)
        Me.mnuFormatFont.Text = "&Font..."
        '
        'mnuDashFont
        '
        Me.mnuDashFont.Name = "mnuDashFont"
        Me.mnuDashFont.Size = New System.Drawing.Size(197, 6)
        '
        'mnuBold
        '
        Me.mnuBold.Image = CType(resources.GetObject("mnuBold.Image"), System.Drawing.Image)
        Me.mnuBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuBold.Name = "mnuBold"
        Me.mnuBold.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuBold.Size = New System.Drawing.Size(200, 22)
        Me.mnuBold.Text = "&Bold Text"
        '
        'mnuItalic
        '
        Me.mnuItalic.Image = CType(resources.GetObject("mnuItalic.Image"), System.Drawing.Image)
        Me.mnuItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuItalic.Name = "mnuItalic"
        Me.mnuItalic.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.mnuItalic.Size = New System.Drawing.Size(200, 22)
        Me.mnuItalic.Text = "&Italic Text"
        '
        'mnuUnderline
        '
        Me.mnuUnderline.Image = CType(resources.GetObject("mnuUnderline.Image"), System.Drawing.Image)
        Me.mnuUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuUnderline.Name = "mnuUnderline"
        Me.mnuUnderline.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuUnderline.Size = New System.Drawing.Size(200, 22)
        Me.mnuUnderline.Text = "&Underlined Text"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpelling, Me.mnuOptions})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(44, 20)
        Me.mnuTools.Text = "&Tools"
        '
        'mnuSpelling
        '
        Me.mnuSpelling.Image = CType(resources.GetObject("mnuSpelling.Image"), System.Drawing.Image)
        Me.mnuSpelling.Name = "mnuSpelling"
        Me.mnuSpelling.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuSpelling.Size = New System.Drawing.Size(152, 22)
        Me.mnuSpelling.Text = "&Spelling..."
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(152, 22)
        Me.mnuOptions.Text = "&Options..."
        '
        'mnuWindow
        '
        Me.mnuWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTileHorizontally, Me.mnuTileVertically, Me.mnuCascade, Me.mnuArrangeIcons})
        Me.mnuWindow.Name = "mnuWindow"
        Me.mnuWindow.Size = New System.Drawing.Size(57, 20)
        Me.mnuWindow.Text = "&Window"
        '
        'mnuTileHorizontally
        '
        Me.mnuTileHorizontally.Name = "mnuTileHorizontally"
        Me.mnuTileHorizontally.Size = New System.Drawing.Size(160, 22)
        Me.mnuTileHorizontally.Text = "Tile &Horizontally"
        '
        'mnuTileVertically
        '
        Me.mnuTileVertically.Name = "mnuTileVertically"
        Me.mnuTileVertically.Size = New System.Drawing.Size(160, 22)
        Me.mnuTileVertically.Text = "Tile &Vertically"
        '
        'mnuCascade
        '
        Me.mnuCascade.Name = "mnuCascade"
        Me.mnuCascade.Size = New System.Drawing.Size(160, 22)
        Me.mnuCascade.Text = "&Cascade"
        '
        'mnuArrangeIcons
        '
        Me.mnuArrangeIcons.Name = "mnuArrangeIcons"
        Me.mnuArrangeIcons.Size = New System.Drawing.Size(160, 22)
        Me.mnuArrangeIcons.Text = "&Arrange Icons"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents, Me.mnuTutorials, Me.mnuDashHelpContentsandIndex, Me.mnuQuickStartBar, Me.mnuDashQuickStartBar, Me.mnuWebMMASite, Me.mnuTechSupport, Me.mnuDashOnlineAssistance, Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Image = CType(resources.GetObject("mnuHelpContents.Image"), System.Drawing.Image)
        Me.mnuHelpContents.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.Size = New System.Drawing.Size(252, 22)
        Me.mnuHelpContents.Text = "&Contents and Index..."
        '
        'mnuTutorials
        '
        Me.mnuTutorials.Name = "mnuTutorials"
        Me.mnuTutorials.Size = New System.Drawing.Size(252, 22)
        Me.mnuTutorials.Text = "Tutorials on Webpage Creation..."
        '
        'mnuDashHelpContentsandIndex
        '
        Me.mnuDashHelpContentsandIndex.Name = "mnuDashHelpContentsandIndex"
        Me.mnuDashHelpContentsandIndex.Size = New System.Drawing.Size(249, 6)
        '
        'mnuQuickStartBar
        '
        Me.mnuQuickStartBar.Name = "mnuQuickStartBar"
        Me.mnuQuickStartBar.Size = New System.Drawing.Size(252, 22)
        Me.mnuQuickStartBar.Text = "Show Quick Start Bar"
        '
        'mnuDashQuickStartBar
        '
        Me.mnuDashQuickStartBar.Name = "mnuDashQuickStartBar"
        Me.mnuDashQuickStartBar.Size = New System.Drawing.Size(249, 6)
        '
        'mnuWebMMASite
        '
        Me.mnuWebMMASite.Name = "mnuWebMMASite"
        Me.mnuWebMMASite.Size = New System.Drawing.Size(252, 22)
        Me.mnuWebMMASite.Text = "Visit Branovo Software's Website..."
        '
        'mnuTechSupport
        '
        Me.mnuTechSupport.Name = "mnuTechSupport"
        Me.mnuTechSupport.Size = New System.Drawing.Size(252, 22)
        Me.mnuTechSupport.Text = "Contact Branovo Technical Support..."
        '
        'mnuDashOnlineAssistance
        '
        Me.mnuDashOnlineAssistance.Name = "mnuDashOnlineAssistance"
        Me.mnuDashOnlineAssistance.Size = New System.Drawing.Size(249, 6)
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(252, 22)
        Me.mnuAbout.Text = "&About..."
        '
        'tbrMain
        '
        Me.tbrMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnOpen, Me.btnSave, Me.tbrSepSave, Me.btnPrint, Me.btnPrintPreview, Me.btnPreviewInBrowser, Me.btnSepPreviewWebpage, Me.btnSpelling, Me.btnSepSpelling, Me.btnCut, Me.btnCopy, Me.btnPaste, Me.btnSepPaste, Me.btnUndo, Me.btnRedo, Me.sepRedo, Me.btnFind, Me.btnSepFind, Me.btnBold, Me.btnItalic, Me.btnUnderline, Me.btnSepBulletsNumbering, Me.btnInsertBullet, Me.btnInsertNumbering, Me.btnTextFormatting, Me.btnAlignLeft, Me.btnCentre, Me.btnRight, Me.btnSepTextAlign, Me.btnInsertImage, Me.btnInsertHyperlink, Me.btnInsertTable})
        Me.tbrMain.Location = New System.Drawing.Point(0, 24)
        Me.tbrMain.Name = "tbrMain"
        Me.tbrMain.Size = New System.Drawing.Size(752, 25)
        Me.tbrMain.TabIndex = 2
        Me.tbrMain.Text = "ToolStrip1"
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(23, 22)
        Me.btnNew.ToolTipText = "New Blank Document"
        '
        'btnOpen
        '
        Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpen.Image = CType(resources.GetObject("btnOpen.Image"), System.Drawing.Image)
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(23, 22)
        Me.btnOpen.ToolTipText = "Open Document"
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Enabled = False
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 22)
        Me.btnSave.ToolTipText = "Save"
        '
        'tbrSepSave
        '
        Me.tbrSepSave.Name = "tbrSepSave"
        Me.tbrSepSave.Size = New System.Drawing.Size(6, 25)
        '
        'btnPrint
        '
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint.Enabled = False
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(23, 22)
        Me.btnPrint.ToolTipText = "Print"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrintPreview.Enabled = False
        Me.btnPrintPreview.Image = CType(resources.GetObject("btnPrintPreview.Image"), System.Drawing.Image)
        Me.btnPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(23, 22)
        Me.btnPrintPreview.ToolTipText = "Print Preview"
        '
        'btnPreviewInBrowser
        '
        Me.btnPreviewInBrowser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreviewInBrowser.Enabled = False
        Me.btnPreviewInBrowser.Image = CType(resources.GetObject("btnPreviewInBrowser.Image"), System.Drawing.Image)
        Me.btnPreviewInBrowser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreviewInBrowser.Name = "btnPreviewInBrowser"
        Me.btnPreviewInBrowser.Size = New System.Drawing.Size(23, 22)
        Me.btnPreviewInBrowser.ToolTipText = "Preview in Default Web Browser"
        '
        'btnSepPreviewWebpage
        '
        Me.btnSepPreviewWebpage.Name = "btnSepPreviewWebpage"
        Me.btnSepPreviewWebpage.Size = New System.Drawing.Size(6, 25)
        '
        'btnSpelling
        '
        Me.btnSpelling.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSpelling.Enabled = False
        Me.btnSpelling.Image = CType(resources.GetObject("btnSpelling.Image"), System.Drawing.Image)
        Me.btnSpelling.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSpelling.Name = "btnSpelling"
        Me.btnSpelling.Size = New System.Drawing.Size(23, 22)
        Me.btnSpelling.ToolTipText = "Spell Check"
        '
        'btnSepSpelling
        '
        Me.btnSepSpelling.Name = "btnSepSpelling"
        Me.btnSepSpelling.Size = New System.Drawing.Size(6, 25)
        '
        'btnCut
        '
        Me.btnCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCut.Enabled = False
        Me.btnCut.Image = CType(resources.GetObject("btnCut.Image"), System.Drawing.Image)
        Me.btnCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCut.Name = "btnCut"
        Me.btnCut.Size = New System.Drawing.Size(23, 22)
        Me.btnCut.ToolTipText = "Cut"
        '
        'btnCopy
        '
        Me.btnCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopy.Enabled = False
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(23, 22)
        Me.btnCopy.ToolTipText = "Copy"
        '
        'btnPaste
        '
        Me.btnPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPaste.Enabled = False
        Me.btnPaste.Image = CType(resources.GetObject("btnPaste.Image"), System.Drawing.Image)
        Me.btnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(23, 22)
        Me.btnPaste.ToolTipText = "Paste"
        '
        'btnSepPaste
        '
        Me.btnSepPaste.Name = "btnSepPaste"
        Me.btnSepPaste.Size = New System.Drawing.Size(6, 25)
        '
        'btnUndo
        '
        Me.btnUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUndo.Enabled = False
        Me.btnUndo.Image = CType(resources.GetObject("btnUndo.Image"), System.Drawing.Image)
        Me.btnUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(23, 22)
        Me.btnUndo.ToolTipText = "Undo"
        '
        'btnRedo
        '
        Me.btnRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRedo.Enabled = False
        Me.btnRedo.Image = CType(resources.GetObject("btnRedo.Image"), System.Drawing.Image)
        Me.btnRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRedo.Name = "btnRedo"
        Me.btnRedo.Size = New System.Drawing.Size(23, 22)
        Me.btnRedo.ToolTipText = "Redo"
        '
        'sepRedo
        '
        Me.sepRedo.Name = "sepRedo"
        Me.sepRedo.Size = New System.Drawing.Size(6, 25)
        '
        'btnFind
        '
        Me.btnFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFind.Enabled = False
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(23, 22)
        Me.btnFind.ToolTipText = "Find/Replace"
        '
        'btnSepFind
        '
        Me.btnSepFind.Name = "btnSepFind"
        Me.btnSepFind.Size = New System.Drawing.Size(6, 25)
        '
        'btnBold
        '
        Me.btnBold.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBold.Enabled = False
        Me.btnBold.Image = CType(resources.GetObject("btnBold.Image"), System.Drawing.Image)
        Me.btnBold.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBold.Name = "btnBold"
        Me.btnBold.Size = New System.Drawing.Size(23, 22)
        Me.btnBold.ToolTipText = "Bold"
        '
        'btnItalic
        '
        Me.btnItalic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnItalic.Enabled = False
        Me.btnItalic.Image = CType(resources.GetObject("btnItalic.Image"), System.Drawing.Image)
        Me.btnItalic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnItalic.Name = "btnItalic"
        Me.btnItalic.Size = New System.Drawing.Size(23, 22)
        Me.btnItalic.ToolTipText = "Italic"
        '
        'btnUnderline
        '
        Me.btnUnderline.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnderline.Enabled = False
        Me.btnUnderline.Image = CType(resources.GetObject("btnUnderline.Image"), System.Drawing.Image)
        Me.btnUnderline.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(23, 22)
        Me.btnUnderline.ToolTipText = "Underline"
        '
        'btnSepBulletsNumbering
        '
        Me.btnSepBulletsNumbering.Name = "btnSepBulletsNumbering"
        Me.btnSepBulletsNumbering.Size = New System.Drawing.Size(6, 25)
        '
        'btnInsertBullet
        '
        Me.btnInsertBullet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertBullet.Enabled = False
        Me.btnInsertBullet.Image = CType(resources.GetObject("btnInsertBullet.Image"), System.Drawing.Image)
        Me.btnInsertBullet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertBullet.Name = "btnInsertBullet"
        Me.btnInsertBullet.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertBullet.Text = "ToolStripButton1"
        Me.btnInsertBullet.ToolTipText = "Bullets"
        '
        'btnInsertNumbering
        '
        Me.btnInsertNumbering.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertNumbering.Enabled = False
        Me.btnInsertNumbering.Image = CType(resources.GetObject("btnInsertNumbering.Image"), System.Drawing.Image)
        Me.btnInsertNumbering.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertNumbering.Name = "btnInsertNumbering"
        Me.btnInsertNumbering.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertNumbering.Text = "ToolStripButton1"
        Me.btnInsertNumbering.ToolTipText = "Numbering"
        '
        'btnTextFormatting
        '
        Me.btnTextFormatting.Name = "btnTextFormatting"
        Me.btnTextFormatting.Size = New System.Drawing.Size(6, 25)
        '
        'btnAlignLeft
        '
        Me.btnAlignLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAlignLeft.Enabled = False
        Me.btnAlignLeft.Image = CType(resources.GetObject("btnAlignLeft.Image"), System.Drawing.Image)
        Me.btnAlignLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlignLeft.Name = "btnAlignLeft"
        Me.btnAlignLeft.Size = New System.Drawing.Size(23, 22)
        Me.btnAlignLeft.ToolTipText = "Align Left"
        '
        'btnCentre
        '
        Me.btnCentre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCentre.Enabled = False
        Me.btnCentre.Image = CType(resources.GetObject("btnCentre.Image"), System.Drawing.Image)
        Me.btnCentre.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCentre.Name = "btnCentre"
        Me.btnCentre.Size = New System.Drawing.Size(23, 22)
        Me.btnCentre.ToolTipText = "Centre"
        '
        'btnRight
        '
        Me.btnRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRight.Enabled = False
        Me.btnRight.Image = CType(resources.GetObject("btnRight.Image"), System.Drawing.Image)
        Me.btnRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(23, 22)
        Me.btnRight.ToolTipText = "Align Right"
        '
        'btnSepTextAlign
        '
        Me.btnSepTextAlign.Name = "btnSepTextAlign"
        Me.btnSepTextAlign.Size = New System.Drawing.Size(6, 25)
        '
        'btnInsertImage
        '
        Me.btnInsertImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertImage.Enabled = False
        Me.btnInsertImage.Image = CType(resources.GetObject("btnInsertImage.Image"), System.Drawing.Image)
        Me.btnInsertImage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertImage.Name = "btnInsertImage"
        Me.btnInsertImage.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertImage.ToolTipText = "Insert Image"
        '
        'btnInsertHyperlink
        '
        Me.btnInsertHyperlink.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertHyperlink.Enabled = False
        Me.btnInsertHyperlink.Image = CType(resources.GetObject("btnInsertHyperlink.Image"), System.Drawing.Image)
        Me.btnInsertHyperlink.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertHyperlink.Name = "btnInsertHyperlink"
        Me.btnInsertHyperlink.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertHyperlink.ToolTipText = "Insert Hyperlink"
        '
        'btnInsertTable
        '
        Me.btnInsertTable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsertTable.Enabled = False
        Me.btnInsertTable.Image = CType(resources.GetObject("btnInsertTable.Image"), System.Drawing.Image)
        Me.btnInsertTable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsertTable.Name = "btnInsertTable"
        Me.btnInsertTable.Size = New System.Drawing.Size(23, 22)
        Me.btnInsertTable.ToolTipText = "Insert Table"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 506)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(752, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(38, 17)
        Me.ToolStripStatusLabel1.Text = "Ready"
        '
        'tabDocuments
        '
        Me.tabDocuments.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabDocuments.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabDocuments.ImageList = Me.imlDocumentBar
        Me.tabDocuments.Location = New System.Drawing.Point(0, 482)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.SelectedIndex = 0
        Me.tabDocuments.Size = New System.Drawing.Size(752, 24)
        Me.tabDocuments.TabIndex = 5
        '
        'imlDocumentBar
        '
        Me.imlDocumentBar.ImageStream = CType(resources.GetObject("imlDocumentBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlDocumentBar.TransparentColor = System.Drawing.Color.Transparent
        Me.imlDocumentBar.Images.SetKeyName(0, "Koala Edit Document - 16x16 only.ico")
        '
        'pnlQuickStart
        '
        Me.pnlQuickStart.Controls.Add(Me.Panel2)
        Me.pnlQuickStart.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlQuickStart.Location = New System.Drawing.Point(582, 49)
        Me.pnlQuickStart.Name = "pnlQuickStart"
        Me.pnlQuickStart.Size = New System.Drawing.Size(170, 433)
        Me.pnlQuickStart.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lblQuickStartWWWNewsletter)
        Me.Panel2.Controls.Add(Me.lblQuickStartWWWArticles)
        Me.Panel2.Controls.Add(Me.lblQuickStartWWWCodeguide)
        Me.Panel2.Controls.Add(Me.lblQuickStartFTPSoftware)
        Me.Panel2.Controls.Add(Me.lblQuickStartHosting)
        Me.Panel2.Controls.Add(Me.lblUsefulWebsites)
        Me.Panel2.Controls.Add(Me.lblQuickStartKoalaEditUpgrade)
        Me.Panel2.Controls.Add(Me.lblQuickStartMMASite)
        Me.Panel2.Controls.Add(Me.lblQuickStartHelp)
        Me.Panel2.Controls.Add(Me.lblQuickStartTitleKoalaEdit)
        Me.Panel2.Controls.Add(Me.lblQuickStartOpenWebpage)
        Me.Panel2.Controls.Add(Me.lblQuickStartCreateNewWebpage)
        Me.Panel2.Controls.Add(Me.lblQuickStartTutorials)
        Me.Panel2.Controls.Add(Me.lblQuickStartTitleWebpageCreation)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(170, 433)
        Me.Panel2.TabIndex = 0
        '
        'lblQuickStartWWWNewsletter
        '
        Me.lblQuickStartWWWNewsletter.AutoSize = True
        Me.lblQuickStartWWWNewsletter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartWWWNewsletter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartWWWNewsletter.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartWWWNewsletter.Location = New System.Drawing.Point(16, 352)
        Me.lblQuickStartWWWNewsletter.Name = "lblQuickStartWWWNewsletter"
        Me.lblQuickStartWWWNewsletter.Size = New System.Drawing.Size(145, 13)
        Me.lblQuickStartWWWNewsletter.TabIndex = 19
        Me.lblQuickStartWWWNewsletter.Text = "Web development newsletter"
        '
        'lblQuickStartWWWArticles
        '
        Me.lblQuickStartWWWArticles.AutoSize = True
        Me.lblQuickStartWWWArticles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartWWWArticles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartWWWArticles.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartWWWArticles.Location = New System.Drawing.Point(16, 336)
        Me.lblQuickStartWWWArticles.Name = "lblQuickStartWWWArticles"
        Me.lblQuickStartWWWArticles.Size = New System.Drawing.Size(130, 13)
        Me.lblQuickStartWWWArticles.TabIndex = 18
        Me.lblQuickStartWWWArticles.Text = "Web development articles"
        '
        'lblQuickStartWWWCodeguide
        '
        Me.lblQuickStartWWWCodeguide.AutoSize = True
        Me.lblQuickStartWWWCodeguide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartWWWCodeguide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartWWWCodeguide.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartWWWCodeguide.Location = New System.Drawing.Point(16, 320)
        Me.lblQuickStartWWWCodeguide.Name = "lblQuickStartWWWCodeguide"
        Me.lblQuickStartWWWCodeguide.Size = New System.Drawing.Size(111, 13)
        Me.lblQuickStartWWWCodeguide.TabIndex = 17
        Me.lblQuickStartWWWCodeguide.Text = "HTML/CSS reference"
        '
        'lblQuickStartFTPSoftware
        '
        Me.lblQuickStartFTPSoftware.AutoSize = True
        Me.lblQuickStartFTPSoftware.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartFTPSoftware.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartFTPSoftware.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartFTPSoftware.Location = New System.Drawing.Point(16, 304)
        Me.lblQuickStartFTPSoftware.Name = "lblQuickStartFTPSoftware"
        Me.lblQuickStartFTPSoftware.Size = New System.Drawing.Size(124, 13)
        Me.lblQuickStartFTPSoftware.TabIndex = 16
        Me.lblQuickStartFTPSoftware.Text = "FTP software downloads"
        '
        'lblQuickStartHosting
        '
        Me.lblQuickStartHosting.AutoSize = True
        Me.lblQuickStartHosting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartHosting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartHosting.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartHosting.Location = New System.Drawing.Point(16, 288)
        Me.lblQuickStartHosting.Name = "lblQuickStartHosting"
        Me.lblQuickStartHosting.Size = New System.Drawing.Size(118, 13)
        Me.lblQuickStartHosting.TabIndex = 15
        Me.lblQuickStartHosting.Text = "Affordable Web hosting"
        '
        'lblUsefulWebsites
        '
        Me.lblUsefulWebsites.AutoSize = True
        Me.lblUsefulWebsites.Location = New System.Drawing.Point(8, 272)
        Me.lblUsefulWebsites.Name = "lblUsefulWebsites"
        Me.lblUsefulWebsites.Size = New System.Drawing.Size(84, 13)
        Me.lblUsefulWebsites.TabIndex = 14
        Me.lblUsefulWebsites.Text = "Useful Websites"
        '
        'lblQuickStartKoalaEditUpgrade
        '
        Me.lblQuickStartKoalaEditUpgrade.AutoSize = True
        Me.lblQuickStartKoalaEditUpgrade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartKoalaEditUpgrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartKoalaEditUpgrade.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartKoalaEditUpgrade.Location = New System.Drawing.Point(16, 248)
        Me.lblQuickStartKoalaEditUpgrade.Name = "lblQuickStartKoalaEditUpgrade"
        Me.lblQuickStartKoalaEditUpgrade.Size = New System.Drawing.Size(134, 13)
        Me.lblQuickStartKoalaEditUpgrade.TabIndex = 13
        Me.lblQuickStartKoalaEditUpgrade.Text = "Upgrade to Koala Edit Plus"
        '
        'lblQuickStartMMASite
        '
        Me.lblQuickStartMMASite.AutoSize = True
        Me.lblQuickStartMMASite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartMMASite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartMMASite.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartMMASite.Location = New System.Drawing.Point(16, 232)
        Me.lblQuickStartMMASite.Name = "lblQuickStartMMASite"
        Me.lblQuickStartMMASite.Size = New System.Drawing.Size(124, 13)
        Me.lblQuickStartMMASite.TabIndex = 12
        Me.lblQuickStartMMASite.Text = "Branovo Software's website"
        '
        'lblQuickStartHelp
        '
        Me.lblQuickStartHelp.AutoSize = True
        Me.lblQuickStartHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartHelp.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartHelp.Location = New System.Drawing.Point(16, 216)
        Me.lblQuickStartHelp.Name = "lblQuickStartHelp"
        Me.lblQuickStartHelp.Size = New System.Drawing.Size(78, 13)
        Me.lblQuickStartHelp.TabIndex = 11
        Me.lblQuickStartHelp.Text = "Koala Edit help"
        '
        'lblQuickStartTitleKoalaEdit
        '
        Me.lblQuickStartTitleKoalaEdit.AutoSize = True
        Me.lblQuickStartTitleKoalaEdit.Location = New System.Drawing.Point(8, 200)
        Me.lblQuickStartTitleKoalaEdit.Name = "lblQuickStartTitleKoalaEdit"
        Me.lblQuickStartTitleKoalaEdit.Size = New System.Drawing.Size(55, 13)
        Me.lblQuickStartTitleKoalaEdit.TabIndex = 10
        Me.lblQuickStartTitleKoalaEdit.Text = "Koala Edit"
        '
        'lblQuickStartOpenWebpage
        '
        Me.lblQuickStartOpenWebpage.AutoSize = True
        Me.lblQuickStartOpenWebpage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartOpenWebpage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartOpenWebpage.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartOpenWebpage.Location = New System.Drawing.Point(16, 176)
        Me.lblQuickStartOpenWebpage.Name = "lblQuickStartOpenWebpage"
        Me.lblQuickStartOpenWebpage.Size = New System.Drawing.Size(142, 13)
        Me.lblQuickStartOpenWebpage.TabIndex = 9
        Me.lblQuickStartOpenWebpage.Text = "Open an existing webpage..."
        '
        'lblQuickStartCreateNewWebpage
        '
        Me.lblQuickStartCreateNewWebpage.AutoSize = True
        Me.lblQuickStartCreateNewWebpage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartCreateNewWebpage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartCreateNewWebpage.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartCreateNewWebpage.Location = New System.Drawing.Point(16, 160)
        Me.lblQuickStartCreateNewWebpage.Name = "lblQuickStartCreateNewWebpage"
        Me.lblQuickStartCreateNewWebpage.Size = New System.Drawing.Size(126, 13)
        Me.lblQuickStartCreateNewWebpage.TabIndex = 8
        Me.lblQuickStartCreateNewWebpage.Text = "Create a new webpage..."
        '
        'lblQuickStartTutorials
        '
        Me.lblQuickStartTutorials.AutoSize = True
        Me.lblQuickStartTutorials.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblQuickStartTutorials.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartTutorials.ForeColor = System.Drawing.Color.Blue
        Me.lblQuickStartTutorials.Location = New System.Drawing.Point(16, 144)
        Me.lblQuickStartTutorials.Name = "lblQuickStartTutorials"
        Me.lblQuickStartTutorials.Size = New System.Drawing.Size(113, 13)
        Me.lblQuickStartTutorials.TabIndex = 7
        Me.lblQuickStartTutorials.Text = "View beginner tutorials"
        '
        'lblQuickStartTitleWebpageCreation
        '
        Me.lblQuickStartTitleWebpageCreation.AutoSize = True
        Me.lblQuickStartTitleWebpageCreation.Location = New System.Drawing.Point(8, 128)
        Me.lblQuickStartTitleWebpageCreation.Name = "lblQuickStartTitleWebpageCreation"
        Me.lblQuickStartTitleWebpageCreation.Size = New System.Drawing.Size(96, 13)
        Me.lblQuickStartTitleWebpageCreation.TabIndex = 1
        Me.lblQuickStartTitleWebpageCreation.Text = "Webpage Creation"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(250, 250)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'splitInfoBar
        '
        Me.splitInfoBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.splitInfoBar.Location = New System.Drawing.Point(579, 49)
        Me.splitInfoBar.Name = "splitInfoBar"
        Me.splitInfoBar.Size = New System.Drawing.Size(3, 433)
        Me.splitInfoBar.TabIndex = 7
        Me.splitInfoBar.TabStop = False
        '
        'cdlOpen
        '
        Me.cdlOpen.Filter = resources.GetString("cdlOpen.Filter")
        Me.cdlOpen.FilterIndex = 3
        Me.cdlOpen.Title = "Open"
        '
        'tmrClipboardCheck
        '
        Me.tmrClipboardCheck.Enabled = True
        '
        'frmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 528)
        Me.Controls.Add(Me.splitInfoBar)
        Me.Controls.Add(Me.pnlQuickStart)
        Me.Controls.Add(Me.tabDocuments)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tbrMain)
        Me.Controls.Add(Me.menuMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.menuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Branovo Koala Edit Free Webpage Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.menuMain.ResumeLayout(False)
        Me.menuMain.PerformLayout()
        Me.tbrMain.ResumeLayout(False)
        Me.tbrMain.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.pnlQuickStart.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
