Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.  
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Devices", 1, 1)
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Methods", 0, 0)
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Scopes", 2, 2)
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Root", 5, 5)
        Me.staMain = New System.Windows.Forms.StatusStrip
        Me.lblState = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblLine = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblCol = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblSel = New System.Windows.Forms.ToolStripStatusLabel
        Me.menMain = New System.Windows.Forms.MenuStrip
        Me.cmdFile = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCatchDSDT = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdFetchDSDT_Web = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdNew = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdSave = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdBackUp = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdExport = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdExportText = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdExportRTF = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdReadOnly = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdRestart = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdExit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdRedo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdCut = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdPast = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCopyAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdMarkAll = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMarkBlock = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdDeleteAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdReplace = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdPastStrings = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdInsertDate = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdInsertTime = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdInsertDateTime = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdInsertFilename = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdExpand = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMakeBigLetters = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMakeSmallLetters = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdGotoLine = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdView = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdShowToolbar = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdShowStatusbar = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdShowSidebar = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdGetErrors = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdWholeScreen = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdZoomIn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdZoomOut = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdZoomReset = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdSource = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCommandBrowser = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdAusschnitt = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdTabRight = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdTabLeft = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdCommentOut = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCommentIn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdSourceCodeTemplates = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdEditSourceCodeTemplates = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdLicenseTemplates = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdEditLicenseTemplates = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdRefreshHighlighting = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdNavigation = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdNextDevice = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdPreviousDevice = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdNextMethod = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdPreviousMethod = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdNextScope = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdPreviousScope = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCompiler = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdDebuggen = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdRelease = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCreateAssemblerSource = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCreateAssemblerHex = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdCreateCSource = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdCreateCHex = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdClearReleasedic = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdCompilerOpt = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdExtras = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdAsciiTable = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdHexTable = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdTests = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdFullCPU = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMonitorStandby = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdScreenOff = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdStandby = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdHibernate = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdReboot = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdShutdown = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdDosCommand = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdLastDosCommand = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdClipboard = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdViewClipboard = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdDeleteClipboard = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdPlugIns = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdAddPlugIn = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdJavaPlugin = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdTransperent = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdAlwaysOnTop = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMinimizeToSys = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdFunctionESC = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMin2Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMin2Taskbar = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdMin2SysFach = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdEnableVisualStyles = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdFileHeader = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdManuals = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdDSDT_Problems = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdSendFeedback = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdSendBugMessage = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tooMain = New System.Windows.Forms.ToolStrip
        Me.barNew = New System.Windows.Forms.ToolStripButton
        Me.barOpen = New System.Windows.Forms.ToolStripButton
        Me.barSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.barUndo = New System.Windows.Forms.ToolStripButton
        Me.barRedo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.barCut = New System.Windows.Forms.ToolStripButton
        Me.barCopy = New System.Windows.Forms.ToolStripButton
        Me.barPast = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.barSearch = New System.Windows.Forms.ToolStripButton
        Me.barReplace = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.barZoomIn = New System.Windows.Forms.ToolStripButton
        Me.barZoomOut = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.barDebug = New System.Windows.Forms.ToolStripButton
        Me.barDeleteDebugFolder = New System.Windows.Forms.ToolStripButton
        Me.barGetErrors = New System.Windows.Forms.ToolStripButton
        Me.barCompilerOpts = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.barCommentOut = New System.Windows.Forms.ToolStripButton
        Me.barCommentIn = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.barTabLeft = New System.Windows.Forms.ToolStripButton
        Me.barTabRight = New System.Windows.Forms.ToolStripButton
        Me.conMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.conCut = New System.Windows.Forms.ToolStripMenuItem
        Me.conCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.conPast = New System.Windows.Forms.ToolStripMenuItem
        Me.conCopyAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.conConvertNumber = New System.Windows.Forms.ToolStripMenuItem
        Me.conToDoComment = New System.Windows.Forms.ToolStripMenuItem
        Me.imgMain = New System.Windows.Forms.ImageList(Me.components)
        Me.dlgFileSave = New System.Windows.Forms.SaveFileDialog
        Me.dlgFileOpen = New System.Windows.Forms.OpenFileDialog
        Me.timToolCheck = New System.Windows.Forms.Timer(Me.components)
        Me.notSysbar = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tabSidebar = New System.Windows.Forms.TabControl
        Me.tabTextExplorer = New System.Windows.Forms.TabPage
        Me.treTextExplorer = New System.Windows.Forms.TreeView
        Me.barExplorer = New System.Windows.Forms.ToolStrip
        Me.barExplorerRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.barExplorerExpandAll = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.barExplorerSort = New System.Windows.Forms.ToolStripButton
        Me.tabFileManager = New System.Windows.Forms.TabPage
        Me.treFile = New System.Windows.Forms.TreeView
        Me.barFileManager = New System.Windows.Forms.ToolStrip
        Me.barFileManagerRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.barFileManagerOpen = New System.Windows.Forms.ToolStripButton
        Me.tabMistakeList = New System.Windows.Forms.TabControl
        Me.tabErrors = New System.Windows.Forms.TabPage
        Me.lstErrors = New System.Windows.Forms.ListView
        Me.colIcon = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colLine = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colDescription = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.tabWarnings = New System.Windows.Forms.TabPage
        Me.lstWarnings = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.tabCloseMistakeList = New System.Windows.Forms.TabPage
        Me.tipIDE = New System.Windows.Forms.ToolTip(Me.components)
        Me.lstIDE = New System.Windows.Forms.ListView
        Me.colKeywords = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.txtMain = New System.Windows.Forms.RichTextBox
        Me.TblLicenceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TemplatesDataSet = New EldeVio.TemplatesDataSet
        Me.TblLicenceTableAdapter = New EldeVio.TemplatesDataSetTableAdapters.tblLicenceTableAdapter
        Me.TblSourceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblSourceTableAdapter = New EldeVio.TemplatesDataSetTableAdapters.tblSourceTableAdapter
        Me.staMain.SuspendLayout()
        Me.menMain.SuspendLayout()
        Me.tooMain.SuspendLayout()
        Me.conMain.SuspendLayout()
        Me.tabSidebar.SuspendLayout()
        Me.tabTextExplorer.SuspendLayout()
        Me.barExplorer.SuspendLayout()
        Me.tabFileManager.SuspendLayout()
        Me.barFileManager.SuspendLayout()
        Me.tabMistakeList.SuspendLayout()
        Me.tabErrors.SuspendLayout()
        Me.tabWarnings.SuspendLayout()
        CType(Me.TblLicenceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplatesDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblSourceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'staMain
        '
        Me.staMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblState, Me.lblLine, Me.lblCol, Me.lblSel})
        Me.staMain.Location = New System.Drawing.Point(0, 478)
        Me.staMain.Name = "staMain"
        Me.staMain.Size = New System.Drawing.Size(809, 22)
        Me.staMain.TabIndex = 1
        Me.staMain.Text = "StatusStrip1"
        '
        'lblState
        '
        Me.lblState.Image = CType(resources.GetObject("lblState.Image"), System.Drawing.Image)
        Me.lblState.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(86, 17)
        Me.lblState.Text = "Aktion: Keine"
        Me.lblState.Visible = False
        '
        'lblLine
        '
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(42, 17)
        Me.lblLine.Text = "Zeile: 1"
        '
        'lblCol
        '
        Me.lblCol.Name = "lblCol"
        Me.lblCol.Size = New System.Drawing.Size(50, 17)
        Me.lblCol.Text = "Spalte: 1"
        '
        'lblSel
        '
        Me.lblSel.Name = "lblSel"
        Me.lblSel.Size = New System.Drawing.Size(65, 17)
        Me.lblSel.Text = "Selektiert: 0"
        '
        'menMain
        '
        Me.menMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdFile, Me.cmdEdit, Me.cmdView, Me.cmdSource, Me.cmdCompiler, Me.cmdExtras, Me.cmdPlugIns, Me.cmdOptions, Me.cmdHelp})
        Me.menMain.Location = New System.Drawing.Point(0, 0)
        Me.menMain.Name = "menMain"
        Me.menMain.Size = New System.Drawing.Size(809, 24)
        Me.menMain.TabIndex = 2
        Me.menMain.Text = "MenuStrip1"
        '
        'cmdFile
        '
        Me.cmdFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdCatchDSDT, Me.cmdFetchDSDT_Web, Me.ToolStripSeparator4, Me.cmdNew, Me.cmdOpen, Me.cmdSave, Me.cmdSaveAs, Me.ToolStripSeparator8, Me.cmdBackUp, Me.cmdExport, Me.cmdReadOnly, Me.ToolStripSeparator5, Me.cmdRestart, Me.cmdExit})
        Me.cmdFile.Name = "cmdFile"
        Me.cmdFile.Size = New System.Drawing.Size(44, 20)
        Me.cmdFile.Text = "Datei"
        '
        'cmdCatchDSDT
        '
        Me.cmdCatchDSDT.Image = CType(resources.GetObject("cmdCatchDSDT.Image"), System.Drawing.Image)
        Me.cmdCatchDSDT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCatchDSDT.Name = "cmdCatchDSDT"
        Me.cmdCatchDSDT.Size = New System.Drawing.Size(197, 22)
        Me.cmdCatchDSDT.Text = "DSDT anfordern (System)"
        '
        'cmdFetchDSDT_Web
        '
        Me.cmdFetchDSDT_Web.Image = CType(resources.GetObject("cmdFetchDSDT_Web.Image"), System.Drawing.Image)
        Me.cmdFetchDSDT_Web.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFetchDSDT_Web.Name = "cmdFetchDSDT_Web"
        Me.cmdFetchDSDT_Web.Size = New System.Drawing.Size(197, 22)
        Me.cmdFetchDSDT_Web.Text = "DSDT anfordern (Web)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(194, 6)
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.cmdNew.Size = New System.Drawing.Size(197, 22)
        Me.cmdNew.Text = "Neu"
        '
        'cmdOpen
        '
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.cmdOpen.Size = New System.Drawing.Size(197, 22)
        Me.cmdOpen.Text = "Öffnen"
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.cmdSave.Size = New System.Drawing.Size(197, 22)
        Me.cmdSave.Text = "Speichern"
        '
        'cmdSaveAs
        '
        Me.cmdSaveAs.Name = "cmdSaveAs"
        Me.cmdSaveAs.Size = New System.Drawing.Size(197, 22)
        Me.cmdSaveAs.Text = "Speichern unter"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(194, 6)
        '
        'cmdBackUp
        '
        Me.cmdBackUp.Name = "cmdBackUp"
        Me.cmdBackUp.Size = New System.Drawing.Size(197, 22)
        Me.cmdBackUp.Text = "Sicherheitskopie anlegen"
        '
        'cmdExport
        '
        Me.cmdExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdExportText, Me.cmdExportRTF})
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(197, 22)
        Me.cmdExport.Text = "Exportieren"
        '
        'cmdExportText
        '
        Me.cmdExportText.Name = "cmdExportText"
        Me.cmdExportText.Size = New System.Drawing.Size(144, 22)
        Me.cmdExportText.Text = "Textdatei"
        '
        'cmdExportRTF
        '
        Me.cmdExportRTF.Name = "cmdExportRTF"
        Me.cmdExportRTF.Size = New System.Drawing.Size(144, 22)
        Me.cmdExportRTF.Text = "RTF Dokument"
        '
        'cmdReadOnly
        '
        Me.cmdReadOnly.Name = "cmdReadOnly"
        Me.cmdReadOnly.Size = New System.Drawing.Size(197, 22)
        Me.cmdReadOnly.Text = "Nur lesender Zugriff"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(194, 6)
        '
        'cmdRestart
        '
        Me.cmdRestart.Name = "cmdRestart"
        Me.cmdRestart.Size = New System.Drawing.Size(197, 22)
        Me.cmdRestart.Text = "Programmneustart"
        '
        'cmdExit
        '
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(197, 22)
        Me.cmdExit.Text = "Beenden"
        '
        'cmdEdit
        '
        Me.cmdEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdUndo, Me.cmdRedo, Me.ToolStripSeparator1, Me.cmdCut, Me.cmdCopy, Me.cmdPast, Me.cmdCopyAll, Me.ToolStripSeparator3, Me.cmdMarkAll, Me.cmdMarkBlock, Me.cmdDeleteAll, Me.ToolStripSeparator11, Me.cmdSearch, Me.cmdReplace, Me.ToolStripSeparator24, Me.cmdPastStrings, Me.cmdExpand, Me.cmdGotoLine})
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(71, 20)
        Me.cmdEdit.Text = "Bearbeiten"
        '
        'cmdUndo
        '
        Me.cmdUndo.Image = CType(resources.GetObject("cmdUndo.Image"), System.Drawing.Image)
        Me.cmdUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdUndo.Name = "cmdUndo"
        Me.cmdUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.cmdUndo.Size = New System.Drawing.Size(196, 22)
        Me.cmdUndo.Text = "Rückgängig"
        '
        'cmdRedo
        '
        Me.cmdRedo.Image = CType(resources.GetObject("cmdRedo.Image"), System.Drawing.Image)
        Me.cmdRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRedo.Name = "cmdRedo"
        Me.cmdRedo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.cmdRedo.Size = New System.Drawing.Size(196, 22)
        Me.cmdRedo.Text = "Wiederherstellen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(193, 6)
        '
        'cmdCut
        '
        Me.cmdCut.Image = CType(resources.GetObject("cmdCut.Image"), System.Drawing.Image)
        Me.cmdCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCut.Name = "cmdCut"
        Me.cmdCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.cmdCut.Size = New System.Drawing.Size(196, 22)
        Me.cmdCut.Text = "Ausschneiden"
        '
        'cmdCopy
        '
        Me.cmdCopy.Image = CType(resources.GetObject("cmdCopy.Image"), System.Drawing.Image)
        Me.cmdCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.cmdCopy.Size = New System.Drawing.Size(196, 22)
        Me.cmdCopy.Text = "Kopieren"
        '
        'cmdPast
        '
        Me.cmdPast.Image = CType(resources.GetObject("cmdPast.Image"), System.Drawing.Image)
        Me.cmdPast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPast.Name = "cmdPast"
        Me.cmdPast.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.cmdPast.Size = New System.Drawing.Size(196, 22)
        Me.cmdPast.Text = "Einfügen"
        '
        'cmdCopyAll
        '
        Me.cmdCopyAll.Name = "cmdCopyAll"
        Me.cmdCopyAll.Size = New System.Drawing.Size(196, 22)
        Me.cmdCopyAll.Text = "Alles kopieren"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(193, 6)
        '
        'cmdMarkAll
        '
        Me.cmdMarkAll.Name = "cmdMarkAll"
        Me.cmdMarkAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.cmdMarkAll.Size = New System.Drawing.Size(196, 22)
        Me.cmdMarkAll.Text = "Alles markieren"
        '
        'cmdMarkBlock
        '
        Me.cmdMarkBlock.Name = "cmdMarkBlock"
        Me.cmdMarkBlock.Size = New System.Drawing.Size(196, 22)
        Me.cmdMarkBlock.Text = "Block markieren"
        '
        'cmdDeleteAll
        '
        Me.cmdDeleteAll.Image = CType(resources.GetObject("cmdDeleteAll.Image"), System.Drawing.Image)
        Me.cmdDeleteAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDeleteAll.Name = "cmdDeleteAll"
        Me.cmdDeleteAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.cmdDeleteAll.Size = New System.Drawing.Size(196, 22)
        Me.cmdDeleteAll.Text = "Alles löschen"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(193, 6)
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.cmdSearch.Size = New System.Drawing.Size(196, 22)
        Me.cmdSearch.Text = "Suchen"
        '
        'cmdReplace
        '
        Me.cmdReplace.Image = CType(resources.GetObject("cmdReplace.Image"), System.Drawing.Image)
        Me.cmdReplace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReplace.Name = "cmdReplace"
        Me.cmdReplace.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.cmdReplace.Size = New System.Drawing.Size(196, 22)
        Me.cmdReplace.Text = "Ersetzen"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(193, 6)
        '
        'cmdPastStrings
        '
        Me.cmdPastStrings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdInsertDate, Me.cmdInsertTime, Me.cmdInsertDateTime, Me.ToolStripSeparator12, Me.cmdInsertFilename})
        Me.cmdPastStrings.Name = "cmdPastStrings"
        Me.cmdPastStrings.Size = New System.Drawing.Size(196, 22)
        Me.cmdPastStrings.Text = "Einfügen"
        '
        'cmdInsertDate
        '
        Me.cmdInsertDate.Image = CType(resources.GetObject("cmdInsertDate.Image"), System.Drawing.Image)
        Me.cmdInsertDate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdInsertDate.Name = "cmdInsertDate"
        Me.cmdInsertDate.Size = New System.Drawing.Size(155, 22)
        Me.cmdInsertDate.Text = "Datum"
        '
        'cmdInsertTime
        '
        Me.cmdInsertTime.Image = CType(resources.GetObject("cmdInsertTime.Image"), System.Drawing.Image)
        Me.cmdInsertTime.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdInsertTime.Name = "cmdInsertTime"
        Me.cmdInsertTime.Size = New System.Drawing.Size(155, 22)
        Me.cmdInsertTime.Text = "Uhrzeit"
        '
        'cmdInsertDateTime
        '
        Me.cmdInsertDateTime.Image = CType(resources.GetObject("cmdInsertDateTime.Image"), System.Drawing.Image)
        Me.cmdInsertDateTime.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdInsertDateTime.Name = "cmdInsertDateTime"
        Me.cmdInsertDateTime.Size = New System.Drawing.Size(155, 22)
        Me.cmdInsertDateTime.Text = "Datum u. Uhrzeit"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(152, 6)
        '
        'cmdInsertFilename
        '
        Me.cmdInsertFilename.Name = "cmdInsertFilename"
        Me.cmdInsertFilename.Size = New System.Drawing.Size(155, 22)
        Me.cmdInsertFilename.Text = "Dateipfad"
        '
        'cmdExpand
        '
        Me.cmdExpand.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdMakeBigLetters, Me.cmdMakeSmallLetters})
        Me.cmdExpand.Name = "cmdExpand"
        Me.cmdExpand.Size = New System.Drawing.Size(196, 22)
        Me.cmdExpand.Text = "Erweitert"
        '
        'cmdMakeBigLetters
        '
        Me.cmdMakeBigLetters.Image = CType(resources.GetObject("cmdMakeBigLetters.Image"), System.Drawing.Image)
        Me.cmdMakeBigLetters.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdMakeBigLetters.Name = "cmdMakeBigLetters"
        Me.cmdMakeBigLetters.Size = New System.Drawing.Size(223, 22)
        Me.cmdMakeBigLetters.Text = "In Großbuchstaben umwandeln"
        '
        'cmdMakeSmallLetters
        '
        Me.cmdMakeSmallLetters.Image = CType(resources.GetObject("cmdMakeSmallLetters.Image"), System.Drawing.Image)
        Me.cmdMakeSmallLetters.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdMakeSmallLetters.Name = "cmdMakeSmallLetters"
        Me.cmdMakeSmallLetters.Size = New System.Drawing.Size(223, 22)
        Me.cmdMakeSmallLetters.Text = "In Kleinbuchstaben umwandeln"
        '
        'cmdGotoLine
        '
        Me.cmdGotoLine.Name = "cmdGotoLine"
        Me.cmdGotoLine.Size = New System.Drawing.Size(196, 22)
        Me.cmdGotoLine.Text = "Gehe zu Zeile"
        '
        'cmdView
        '
        Me.cmdView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdShowToolbar, Me.cmdShowStatusbar, Me.cmdShowSidebar, Me.cmdGetErrors, Me.ToolStripSeparator20, Me.cmdWholeScreen, Me.ToolStripSeparator25, Me.cmdZoomIn, Me.cmdZoomOut, Me.cmdZoomReset})
        Me.cmdView.Name = "cmdView"
        Me.cmdView.Size = New System.Drawing.Size(54, 20)
        Me.cmdView.Text = "Ansicht"
        '
        'cmdShowToolbar
        '
        Me.cmdShowToolbar.Name = "cmdShowToolbar"
        Me.cmdShowToolbar.Size = New System.Drawing.Size(206, 22)
        Me.cmdShowToolbar.Text = "Toolbar anzeigen"
        '
        'cmdShowStatusbar
        '
        Me.cmdShowStatusbar.Name = "cmdShowStatusbar"
        Me.cmdShowStatusbar.Size = New System.Drawing.Size(206, 22)
        Me.cmdShowStatusbar.Text = "Statusbar anzeigen"
        '
        'cmdShowSidebar
        '
        Me.cmdShowSidebar.Name = "cmdShowSidebar"
        Me.cmdShowSidebar.Size = New System.Drawing.Size(206, 22)
        Me.cmdShowSidebar.Text = "Explorer/Manager anzeigen"
        '
        'cmdGetErrors
        '
        Me.cmdGetErrors.Image = CType(resources.GetObject("cmdGetErrors.Image"), System.Drawing.Image)
        Me.cmdGetErrors.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGetErrors.Name = "cmdGetErrors"
        Me.cmdGetErrors.Size = New System.Drawing.Size(206, 22)
        Me.cmdGetErrors.Text = "Fehlerliste anzeigen"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(203, 6)
        '
        'cmdWholeScreen
        '
        Me.cmdWholeScreen.Image = CType(resources.GetObject("cmdWholeScreen.Image"), System.Drawing.Image)
        Me.cmdWholeScreen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdWholeScreen.Name = "cmdWholeScreen"
        Me.cmdWholeScreen.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.cmdWholeScreen.Size = New System.Drawing.Size(206, 22)
        Me.cmdWholeScreen.Text = "Ganzer Bildschirm"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(203, 6)
        '
        'cmdZoomIn
        '
        Me.cmdZoomIn.Image = CType(resources.GetObject("cmdZoomIn.Image"), System.Drawing.Image)
        Me.cmdZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdZoomIn.Name = "cmdZoomIn"
        Me.cmdZoomIn.Size = New System.Drawing.Size(206, 22)
        Me.cmdZoomIn.Text = "Zoom +"
        '
        'cmdZoomOut
        '
        Me.cmdZoomOut.Image = CType(resources.GetObject("cmdZoomOut.Image"), System.Drawing.Image)
        Me.cmdZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdZoomOut.Name = "cmdZoomOut"
        Me.cmdZoomOut.Size = New System.Drawing.Size(206, 22)
        Me.cmdZoomOut.Text = "Zoom -"
        '
        'cmdZoomReset
        '
        Me.cmdZoomReset.Name = "cmdZoomReset"
        Me.cmdZoomReset.Size = New System.Drawing.Size(206, 22)
        Me.cmdZoomReset.Text = "Zoom zurücksetzen"
        '
        'cmdSource
        '
        Me.cmdSource.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdCommandBrowser, Me.ToolStripSeparator40, Me.cmdAusschnitt, Me.cmdSourceCodeTemplates, Me.cmdLicenseTemplates, Me.ToolStripSeparator33, Me.cmdRefreshHighlighting, Me.ToolStripSeparator26, Me.cmdNavigation})
        Me.cmdSource.Name = "cmdSource"
        Me.cmdSource.Size = New System.Drawing.Size(66, 20)
        Me.cmdSource.Text = "Quellcode"
        '
        'cmdCommandBrowser
        '
        Me.cmdCommandBrowser.Image = CType(resources.GetObject("cmdCommandBrowser.Image"), System.Drawing.Image)
        Me.cmdCommandBrowser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCommandBrowser.Name = "cmdCommandBrowser"
        Me.cmdCommandBrowser.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmdCommandBrowser.Size = New System.Drawing.Size(192, 22)
        Me.cmdCommandBrowser.Text = "CommandBrowser"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(189, 6)
        '
        'cmdAusschnitt
        '
        Me.cmdAusschnitt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdTabRight, Me.cmdTabLeft, Me.ToolStripSeparator23, Me.cmdCommentOut, Me.cmdCommentIn})
        Me.cmdAusschnitt.Name = "cmdAusschnitt"
        Me.cmdAusschnitt.Size = New System.Drawing.Size(192, 22)
        Me.cmdAusschnitt.Text = "Codeabschnitt"
        '
        'cmdTabRight
        '
        Me.cmdTabRight.Image = CType(resources.GetObject("cmdTabRight.Image"), System.Drawing.Image)
        Me.cmdTabRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdTabRight.Name = "cmdTabRight"
        Me.cmdTabRight.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.cmdTabRight.Size = New System.Drawing.Size(337, 22)
        Me.cmdTabRight.Text = "Zeileneinzug vergrößern"
        '
        'cmdTabLeft
        '
        Me.cmdTabLeft.Image = CType(resources.GetObject("cmdTabLeft.Image"), System.Drawing.Image)
        Me.cmdTabLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdTabLeft.Name = "cmdTabLeft"
        Me.cmdTabLeft.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.cmdTabLeft.Size = New System.Drawing.Size(337, 22)
        Me.cmdTabLeft.Text = "Zeileneinzug verkleinern"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(334, 6)
        '
        'cmdCommentOut
        '
        Me.cmdCommentOut.Image = CType(resources.GetObject("cmdCommentOut.Image"), System.Drawing.Image)
        Me.cmdCommentOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCommentOut.Name = "cmdCommentOut"
        Me.cmdCommentOut.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.cmdCommentOut.Size = New System.Drawing.Size(337, 22)
        Me.cmdCommentOut.Text = "Auswahl auskommentieren"
        '
        'cmdCommentIn
        '
        Me.cmdCommentIn.Image = CType(resources.GetObject("cmdCommentIn.Image"), System.Drawing.Image)
        Me.cmdCommentIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCommentIn.Name = "cmdCommentIn"
        Me.cmdCommentIn.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.cmdCommentIn.Size = New System.Drawing.Size(337, 22)
        Me.cmdCommentIn.Text = "Auskommentierung rückgängig"
        '
        'cmdSourceCodeTemplates
        '
        Me.cmdSourceCodeTemplates.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdEditSourceCodeTemplates, Me.ToolStripSeparator35})
        Me.cmdSourceCodeTemplates.Image = CType(resources.GetObject("cmdSourceCodeTemplates.Image"), System.Drawing.Image)
        Me.cmdSourceCodeTemplates.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSourceCodeTemplates.Name = "cmdSourceCodeTemplates"
        Me.cmdSourceCodeTemplates.Size = New System.Drawing.Size(192, 22)
        Me.cmdSourceCodeTemplates.Text = "Quellcodetemplates"
        '
        'cmdEditSourceCodeTemplates
        '
        Me.cmdEditSourceCodeTemplates.Name = "cmdEditSourceCodeTemplates"
        Me.cmdEditSourceCodeTemplates.Size = New System.Drawing.Size(178, 22)
        Me.cmdEditSourceCodeTemplates.Text = "Templates bearbeiten"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(175, 6)
        '
        'cmdLicenseTemplates
        '
        Me.cmdLicenseTemplates.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdEditLicenseTemplates, Me.ToolStripSeparator34})
        Me.cmdLicenseTemplates.Image = CType(resources.GetObject("cmdLicenseTemplates.Image"), System.Drawing.Image)
        Me.cmdLicenseTemplates.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLicenseTemplates.Name = "cmdLicenseTemplates"
        Me.cmdLicenseTemplates.Size = New System.Drawing.Size(192, 22)
        Me.cmdLicenseTemplates.Text = "Lizenztemplates"
        '
        'cmdEditLicenseTemplates
        '
        Me.cmdEditLicenseTemplates.Name = "cmdEditLicenseTemplates"
        Me.cmdEditLicenseTemplates.Size = New System.Drawing.Size(178, 22)
        Me.cmdEditLicenseTemplates.Text = "Templates bearbeiten"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(175, 6)
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(189, 6)
        '
        'cmdRefreshHighlighting
        '
        Me.cmdRefreshHighlighting.Image = CType(resources.GetObject("cmdRefreshHighlighting.Image"), System.Drawing.Image)
        Me.cmdRefreshHighlighting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRefreshHighlighting.Name = "cmdRefreshHighlighting"
        Me.cmdRefreshHighlighting.Size = New System.Drawing.Size(192, 22)
        Me.cmdRefreshHighlighting.Text = "Highlighting aktualisieren"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(189, 6)
        '
        'cmdNavigation
        '
        Me.cmdNavigation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNextDevice, Me.cmdPreviousDevice, Me.ToolStripSeparator28, Me.cmdNextMethod, Me.cmdPreviousMethod, Me.ToolStripSeparator30, Me.cmdNextScope, Me.cmdPreviousScope})
        Me.cmdNavigation.Image = CType(resources.GetObject("cmdNavigation.Image"), System.Drawing.Image)
        Me.cmdNavigation.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNavigation.Name = "cmdNavigation"
        Me.cmdNavigation.Size = New System.Drawing.Size(192, 22)
        Me.cmdNavigation.Text = "Navigation"
        '
        'cmdNextDevice
        '
        Me.cmdNextDevice.Name = "cmdNextDevice"
        Me.cmdNextDevice.Size = New System.Drawing.Size(165, 22)
        Me.cmdNextDevice.Text = "Nächstes Device"
        '
        'cmdPreviousDevice
        '
        Me.cmdPreviousDevice.Name = "cmdPreviousDevice"
        Me.cmdPreviousDevice.Size = New System.Drawing.Size(165, 22)
        Me.cmdPreviousDevice.Text = "Vorheriges Device"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(162, 6)
        '
        'cmdNextMethod
        '
        Me.cmdNextMethod.Name = "cmdNextMethod"
        Me.cmdNextMethod.Size = New System.Drawing.Size(165, 22)
        Me.cmdNextMethod.Text = "Nächste Methode"
        '
        'cmdPreviousMethod
        '
        Me.cmdPreviousMethod.Name = "cmdPreviousMethod"
        Me.cmdPreviousMethod.Size = New System.Drawing.Size(165, 22)
        Me.cmdPreviousMethod.Text = "Vorherige Methode"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(162, 6)
        '
        'cmdNextScope
        '
        Me.cmdNextScope.Name = "cmdNextScope"
        Me.cmdNextScope.Size = New System.Drawing.Size(165, 22)
        Me.cmdNextScope.Text = "Nächster Scope"
        '
        'cmdPreviousScope
        '
        Me.cmdPreviousScope.Name = "cmdPreviousScope"
        Me.cmdPreviousScope.Size = New System.Drawing.Size(165, 22)
        Me.cmdPreviousScope.Text = "Vorheriger Scope"
        '
        'cmdCompiler
        '
        Me.cmdCompiler.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdDebuggen, Me.cmdRelease, Me.ToolStripSeparator6, Me.cmdCompilerOpt})
        Me.cmdCompiler.Name = "cmdCompiler"
        Me.cmdCompiler.Size = New System.Drawing.Size(60, 20)
        Me.cmdCompiler.Text = "Compiler"
        '
        'cmdDebuggen
        '
        Me.cmdDebuggen.Image = CType(resources.GetObject("cmdDebuggen.Image"), System.Drawing.Image)
        Me.cmdDebuggen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDebuggen.Name = "cmdDebuggen"
        Me.cmdDebuggen.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.cmdDebuggen.Size = New System.Drawing.Size(142, 22)
        Me.cmdDebuggen.Text = "Debuggen"
        '
        'cmdRelease
        '
        Me.cmdRelease.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdCreateAssemblerSource, Me.cmdCreateAssemblerHex, Me.ToolStripSeparator16, Me.cmdCreateCSource, Me.cmdCreateCHex, Me.ToolStripSeparator17, Me.cmdClearReleasedic})
        Me.cmdRelease.Image = CType(resources.GetObject("cmdRelease.Image"), System.Drawing.Image)
        Me.cmdRelease.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRelease.Name = "cmdRelease"
        Me.cmdRelease.Size = New System.Drawing.Size(142, 22)
        Me.cmdRelease.Text = "Release"
        '
        'cmdCreateAssemblerSource
        '
        Me.cmdCreateAssemblerSource.Name = "cmdCreateAssemblerSource"
        Me.cmdCreateAssemblerSource.Size = New System.Drawing.Size(183, 22)
        Me.cmdCreateAssemblerSource.Text = "Assembler Sourcedatei"
        '
        'cmdCreateAssemblerHex
        '
        Me.cmdCreateAssemblerHex.Name = "cmdCreateAssemblerHex"
        Me.cmdCreateAssemblerHex.Size = New System.Drawing.Size(183, 22)
        Me.cmdCreateAssemblerHex.Text = "Assembler Hextabelle"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(180, 6)
        '
        'cmdCreateCSource
        '
        Me.cmdCreateCSource.Name = "cmdCreateCSource"
        Me.cmdCreateCSource.Size = New System.Drawing.Size(183, 22)
        Me.cmdCreateCSource.Text = "ANSI C Sourcedatei"
        '
        'cmdCreateCHex
        '
        Me.cmdCreateCHex.Name = "cmdCreateCHex"
        Me.cmdCreateCHex.Size = New System.Drawing.Size(183, 22)
        Me.cmdCreateCHex.Text = "ANSI C Hextabelle"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(180, 6)
        '
        'cmdClearReleasedic
        '
        Me.cmdClearReleasedic.Name = "cmdClearReleasedic"
        Me.cmdClearReleasedic.Size = New System.Drawing.Size(183, 22)
        Me.cmdClearReleasedic.Text = "Verzeichnis bereinigen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(139, 6)
        '
        'cmdCompilerOpt
        '
        Me.cmdCompilerOpt.Name = "cmdCompilerOpt"
        Me.cmdCompilerOpt.Size = New System.Drawing.Size(142, 22)
        Me.cmdCompilerOpt.Text = "Optionen"
        '
        'cmdExtras
        '
        Me.cmdExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdAsciiTable, Me.cmdHexTable, Me.ToolStripSeparator14, Me.cmdTests, Me.ToolStripSeparator19, Me.cmdDosCommand, Me.cmdLastDosCommand, Me.ToolStripSeparator22, Me.cmdClipboard})
        Me.cmdExtras.Name = "cmdExtras"
        Me.cmdExtras.Size = New System.Drawing.Size(50, 20)
        Me.cmdExtras.Text = "Extras"
        '
        'cmdAsciiTable
        '
        Me.cmdAsciiTable.Image = CType(resources.GetObject("cmdAsciiTable.Image"), System.Drawing.Image)
        Me.cmdAsciiTable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAsciiTable.Name = "cmdAsciiTable"
        Me.cmdAsciiTable.Size = New System.Drawing.Size(175, 22)
        Me.cmdAsciiTable.Text = "ASCII Tabelle"
        '
        'cmdHexTable
        '
        Me.cmdHexTable.Image = CType(resources.GetObject("cmdHexTable.Image"), System.Drawing.Image)
        Me.cmdHexTable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHexTable.Name = "cmdHexTable"
        Me.cmdHexTable.Size = New System.Drawing.Size(175, 22)
        Me.cmdHexTable.Text = "Hexa Tabelle"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(172, 6)
        '
        'cmdTests
        '
        Me.cmdTests.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdFullCPU, Me.cmdMonitorStandby, Me.cmdScreenOff, Me.ToolStripSeparator37, Me.cmdStandby, Me.cmdHibernate, Me.ToolStripSeparator36, Me.cmdReboot, Me.cmdShutdown})
        Me.cmdTests.Image = CType(resources.GetObject("cmdTests.Image"), System.Drawing.Image)
        Me.cmdTests.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdTests.Name = "cmdTests"
        Me.cmdTests.Size = New System.Drawing.Size(175, 22)
        Me.cmdTests.Text = "PowerTests"
        '
        'cmdFullCPU
        '
        Me.cmdFullCPU.Image = CType(resources.GetObject("cmdFullCPU.Image"), System.Drawing.Image)
        Me.cmdFullCPU.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFullCPU.Name = "cmdFullCPU"
        Me.cmdFullCPU.Size = New System.Drawing.Size(153, 22)
        Me.cmdFullCPU.Text = "CPU Volllast"
        '
        'cmdMonitorStandby
        '
        Me.cmdMonitorStandby.Image = CType(resources.GetObject("cmdMonitorStandby.Image"), System.Drawing.Image)
        Me.cmdMonitorStandby.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdMonitorStandby.Name = "cmdMonitorStandby"
        Me.cmdMonitorStandby.Size = New System.Drawing.Size(153, 22)
        Me.cmdMonitorStandby.Text = "Monitor Standby"
        '
        'cmdScreenOff
        '
        Me.cmdScreenOff.Image = CType(resources.GetObject("cmdScreenOff.Image"), System.Drawing.Image)
        Me.cmdScreenOff.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdScreenOff.Name = "cmdScreenOff"
        Me.cmdScreenOff.Size = New System.Drawing.Size(153, 22)
        Me.cmdScreenOff.Text = "Monitor aus"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(150, 6)
        '
        'cmdStandby
        '
        Me.cmdStandby.Image = CType(resources.GetObject("cmdStandby.Image"), System.Drawing.Image)
        Me.cmdStandby.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdStandby.Name = "cmdStandby"
        Me.cmdStandby.Size = New System.Drawing.Size(153, 22)
        Me.cmdStandby.Text = "Standby"
        '
        'cmdHibernate
        '
        Me.cmdHibernate.Image = CType(resources.GetObject("cmdHibernate.Image"), System.Drawing.Image)
        Me.cmdHibernate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHibernate.Name = "cmdHibernate"
        Me.cmdHibernate.Size = New System.Drawing.Size(153, 22)
        Me.cmdHibernate.Text = "Ruhezustand"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(150, 6)
        '
        'cmdReboot
        '
        Me.cmdReboot.Image = CType(resources.GetObject("cmdReboot.Image"), System.Drawing.Image)
        Me.cmdReboot.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReboot.Name = "cmdReboot"
        Me.cmdReboot.Size = New System.Drawing.Size(153, 22)
        Me.cmdReboot.Text = "Neustart"
        '
        'cmdShutdown
        '
        Me.cmdShutdown.Image = CType(resources.GetObject("cmdShutdown.Image"), System.Drawing.Image)
        Me.cmdShutdown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdShutdown.Name = "cmdShutdown"
        Me.cmdShutdown.Size = New System.Drawing.Size(153, 22)
        Me.cmdShutdown.Text = "Herunterfahren"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(172, 6)
        '
        'cmdDosCommand
        '
        Me.cmdDosCommand.Image = CType(resources.GetObject("cmdDosCommand.Image"), System.Drawing.Image)
        Me.cmdDosCommand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDosCommand.Name = "cmdDosCommand"
        Me.cmdDosCommand.Size = New System.Drawing.Size(175, 22)
        Me.cmdDosCommand.Text = "DOS Befehl absetzen"
        '
        'cmdLastDosCommand
        '
        Me.cmdLastDosCommand.Image = CType(resources.GetObject("cmdLastDosCommand.Image"), System.Drawing.Image)
        Me.cmdLastDosCommand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLastDosCommand.Name = "cmdLastDosCommand"
        Me.cmdLastDosCommand.Size = New System.Drawing.Size(175, 22)
        Me.cmdLastDosCommand.Text = "Letzter DOS Befehl"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(172, 6)
        '
        'cmdClipboard
        '
        Me.cmdClipboard.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdViewClipboard, Me.cmdDeleteClipboard})
        Me.cmdClipboard.Name = "cmdClipboard"
        Me.cmdClipboard.Size = New System.Drawing.Size(175, 22)
        Me.cmdClipboard.Text = "Zwischenablage"
        '
        'cmdViewClipboard
        '
        Me.cmdViewClipboard.Name = "cmdViewClipboard"
        Me.cmdViewClipboard.Size = New System.Drawing.Size(127, 22)
        Me.cmdViewClipboard.Text = "Anschauen"
        '
        'cmdDeleteClipboard
        '
        Me.cmdDeleteClipboard.Name = "cmdDeleteClipboard"
        Me.cmdDeleteClipboard.Size = New System.Drawing.Size(127, 22)
        Me.cmdDeleteClipboard.Text = "Leeren"
        '
        'cmdPlugIns
        '
        Me.cmdPlugIns.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdAddPlugIn, Me.cmdJavaPlugin, Me.ToolStripSeparator31})
        Me.cmdPlugIns.Name = "cmdPlugIns"
        Me.cmdPlugIns.Size = New System.Drawing.Size(58, 20)
        Me.cmdPlugIns.Text = "Plug-Ins"
        '
        'cmdAddPlugIn
        '
        Me.cmdAddPlugIn.Name = "cmdAddPlugIn"
        Me.cmdAddPlugIn.Size = New System.Drawing.Size(189, 22)
        Me.cmdAddPlugIn.Text = "PlugIn hinzufügen"
        '
        'cmdJavaPlugin
        '
        Me.cmdJavaPlugin.Name = "cmdJavaPlugin"
        Me.cmdJavaPlugin.Size = New System.Drawing.Size(189, 22)
        Me.cmdJavaPlugin.Text = "Java PlugIn Immigration"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(186, 6)
        '
        'cmdOptions
        '
        Me.cmdOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdTransperent, Me.cmdAlwaysOnTop, Me.cmdMinimizeToSys, Me.ToolStripSeparator13, Me.cmdFunctionESC, Me.cmdEnableVisualStyles, Me.cmdFileHeader})
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.Size = New System.Drawing.Size(63, 20)
        Me.cmdOptions.Text = "Optionen"
        '
        'cmdTransperent
        '
        Me.cmdTransperent.Name = "cmdTransperent"
        Me.cmdTransperent.Size = New System.Drawing.Size(199, 22)
        Me.cmdTransperent.Text = "Transparenter Modus"
        '
        'cmdAlwaysOnTop
        '
        Me.cmdAlwaysOnTop.Name = "cmdAlwaysOnTop"
        Me.cmdAlwaysOnTop.Size = New System.Drawing.Size(199, 22)
        Me.cmdAlwaysOnTop.Text = "Immer im Vordergrund"
        '
        'cmdMinimizeToSys
        '
        Me.cmdMinimizeToSys.Name = "cmdMinimizeToSys"
        Me.cmdMinimizeToSys.Size = New System.Drawing.Size(199, 22)
        Me.cmdMinimizeToSys.Text = "Zu Systemfach minimieren"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(196, 6)
        '
        'cmdFunctionESC
        '
        Me.cmdFunctionESC.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdMin2Exit, Me.cmdMin2Taskbar, Me.cmdMin2SysFach})
        Me.cmdFunctionESC.Name = "cmdFunctionESC"
        Me.cmdFunctionESC.Size = New System.Drawing.Size(199, 22)
        Me.cmdFunctionESC.Text = "Funktion der ESC Taste"
        '
        'cmdMin2Exit
        '
        Me.cmdMin2Exit.Name = "cmdMin2Exit"
        Me.cmdMin2Exit.Size = New System.Drawing.Size(198, 22)
        Me.cmdMin2Exit.Text = "Programm beenden"
        '
        'cmdMin2Taskbar
        '
        Me.cmdMin2Taskbar.Name = "cmdMin2Taskbar"
        Me.cmdMin2Taskbar.Size = New System.Drawing.Size(198, 22)
        Me.cmdMin2Taskbar.Text = "Zu Taskbar minimieren "
        '
        'cmdMin2SysFach
        '
        Me.cmdMin2SysFach.Name = "cmdMin2SysFach"
        Me.cmdMin2SysFach.Size = New System.Drawing.Size(198, 22)
        Me.cmdMin2SysFach.Text = "Zu Systemfach minimieren"
        '
        'cmdEnableVisualStyles
        '
        Me.cmdEnableVisualStyles.Name = "cmdEnableVisualStyles"
        Me.cmdEnableVisualStyles.Size = New System.Drawing.Size(199, 22)
        Me.cmdEnableVisualStyles.Text = "Visual Styles aktivieren"
        '
        'cmdFileHeader
        '
        Me.cmdFileHeader.Name = "cmdFileHeader"
        Me.cmdFileHeader.Size = New System.Drawing.Size(199, 22)
        Me.cmdFileHeader.Text = "Dateiheader konfigurieren"
        '
        'cmdHelp
        '
        Me.cmdHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdManuals, Me.cmdDSDT_Problems, Me.ToolStripSeparator39, Me.cmdSendFeedback, Me.cmdSendBugMessage, Me.cmdAbout})
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(40, 20)
        Me.cmdHelp.Text = "Hilfe"
        '
        'cmdManuals
        '
        Me.cmdManuals.Image = CType(resources.GetObject("cmdManuals.Image"), System.Drawing.Image)
        Me.cmdManuals.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdManuals.Name = "cmdManuals"
        Me.cmdManuals.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.cmdManuals.Size = New System.Drawing.Size(187, 22)
        Me.cmdManuals.Text = "Hilfe"
        '
        'cmdDSDT_Problems
        '
        Me.cmdDSDT_Problems.Image = CType(resources.GetObject("cmdDSDT_Problems.Image"), System.Drawing.Image)
        Me.cmdDSDT_Problems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDSDT_Problems.Name = "cmdDSDT_Problems"
        Me.cmdDSDT_Problems.Size = New System.Drawing.Size(187, 22)
        Me.cmdDSDT_Problems.Text = "Häufige DSDT Probleme"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(184, 6)
        '
        'cmdSendFeedback
        '
        Me.cmdSendFeedback.Image = CType(resources.GetObject("cmdSendFeedback.Image"), System.Drawing.Image)
        Me.cmdSendFeedback.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSendFeedback.Name = "cmdSendFeedback"
        Me.cmdSendFeedback.Size = New System.Drawing.Size(187, 22)
        Me.cmdSendFeedback.Text = "Feedback senden"
        '
        'cmdSendBugMessage
        '
        Me.cmdSendBugMessage.Image = CType(resources.GetObject("cmdSendBugMessage.Image"), System.Drawing.Image)
        Me.cmdSendBugMessage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSendBugMessage.Name = "cmdSendBugMessage"
        Me.cmdSendBugMessage.Size = New System.Drawing.Size(187, 22)
        Me.cmdSendBugMessage.Text = "Programmfehler melden"
        '
        'cmdAbout
        '
        Me.cmdAbout.Image = CType(resources.GetObject("cmdAbout.Image"), System.Drawing.Image)
        Me.cmdAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(187, 22)
        Me.cmdAbout.Text = "Über ZENDADOR Notepad"
        '
        'tooMain
        '
        Me.tooMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.barNew, Me.barOpen, Me.barSave, Me.ToolStripSeparator9, Me.barUndo, Me.barRedo, Me.ToolStripSeparator10, Me.barCut, Me.barCopy, Me.barPast, Me.ToolStripSeparator7, Me.barSearch, Me.barReplace, Me.ToolStripSeparator2, Me.barZoomIn, Me.barZoomOut, Me.ToolStripSeparator18, Me.barDebug, Me.barDeleteDebugFolder, Me.barGetErrors, Me.barCompilerOpts, Me.ToolStripSeparator15, Me.barCommentOut, Me.barCommentIn, Me.ToolStripSeparator38, Me.barTabLeft, Me.barTabRight})
        Me.tooMain.Location = New System.Drawing.Point(0, 24)
        Me.tooMain.Name = "tooMain"
        Me.tooMain.Size = New System.Drawing.Size(809, 25)
        Me.tooMain.TabIndex = 3
        Me.tooMain.Text = "ToolStrip1"
        '
        'barNew
        '
        Me.barNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barNew.Image = CType(resources.GetObject("barNew.Image"), System.Drawing.Image)
        Me.barNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barNew.Name = "barNew"
        Me.barNew.Size = New System.Drawing.Size(23, 22)
        Me.barNew.Text = "Neue Datei"
        '
        'barOpen
        '
        Me.barOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barOpen.Image = CType(resources.GetObject("barOpen.Image"), System.Drawing.Image)
        Me.barOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barOpen.Name = "barOpen"
        Me.barOpen.Size = New System.Drawing.Size(23, 22)
        Me.barOpen.Text = "Datei öffnen"
        '
        'barSave
        '
        Me.barSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barSave.Enabled = False
        Me.barSave.Image = CType(resources.GetObject("barSave.Image"), System.Drawing.Image)
        Me.barSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barSave.Name = "barSave"
        Me.barSave.Size = New System.Drawing.Size(23, 22)
        Me.barSave.Text = "Speichern"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'barUndo
        '
        Me.barUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barUndo.Enabled = False
        Me.barUndo.Image = CType(resources.GetObject("barUndo.Image"), System.Drawing.Image)
        Me.barUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barUndo.Name = "barUndo"
        Me.barUndo.Size = New System.Drawing.Size(23, 22)
        Me.barUndo.Text = "Rückgängig"
        '
        'barRedo
        '
        Me.barRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barRedo.Enabled = False
        Me.barRedo.Image = CType(resources.GetObject("barRedo.Image"), System.Drawing.Image)
        Me.barRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barRedo.Name = "barRedo"
        Me.barRedo.Size = New System.Drawing.Size(23, 22)
        Me.barRedo.Text = "Wiederherstellen"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'barCut
        '
        Me.barCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barCut.Image = CType(resources.GetObject("barCut.Image"), System.Drawing.Image)
        Me.barCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barCut.Name = "barCut"
        Me.barCut.Size = New System.Drawing.Size(23, 22)
        Me.barCut.Text = "Ausschneiden"
        '
        'barCopy
        '
        Me.barCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barCopy.Image = CType(resources.GetObject("barCopy.Image"), System.Drawing.Image)
        Me.barCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barCopy.Name = "barCopy"
        Me.barCopy.Size = New System.Drawing.Size(23, 22)
        Me.barCopy.Text = "Kopieren"
        '
        'barPast
        '
        Me.barPast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barPast.Image = CType(resources.GetObject("barPast.Image"), System.Drawing.Image)
        Me.barPast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barPast.Name = "barPast"
        Me.barPast.Size = New System.Drawing.Size(23, 22)
        Me.barPast.Text = "Einfügen"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'barSearch
        '
        Me.barSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barSearch.Image = CType(resources.GetObject("barSearch.Image"), System.Drawing.Image)
        Me.barSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barSearch.Name = "barSearch"
        Me.barSearch.Size = New System.Drawing.Size(23, 22)
        Me.barSearch.Text = "Suchen"
        '
        'barReplace
        '
        Me.barReplace.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barReplace.Image = CType(resources.GetObject("barReplace.Image"), System.Drawing.Image)
        Me.barReplace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barReplace.Name = "barReplace"
        Me.barReplace.Size = New System.Drawing.Size(23, 22)
        Me.barReplace.Text = "Ersetzen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'barZoomIn
        '
        Me.barZoomIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barZoomIn.Image = CType(resources.GetObject("barZoomIn.Image"), System.Drawing.Image)
        Me.barZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barZoomIn.Name = "barZoomIn"
        Me.barZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.barZoomIn.Text = "Vergrößern"
        '
        'barZoomOut
        '
        Me.barZoomOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barZoomOut.Image = CType(resources.GetObject("barZoomOut.Image"), System.Drawing.Image)
        Me.barZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barZoomOut.Name = "barZoomOut"
        Me.barZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.barZoomOut.Text = "Verkleinern"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(6, 25)
        '
        'barDebug
        '
        Me.barDebug.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barDebug.Image = CType(resources.GetObject("barDebug.Image"), System.Drawing.Image)
        Me.barDebug.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barDebug.Name = "barDebug"
        Me.barDebug.Size = New System.Drawing.Size(23, 22)
        Me.barDebug.Text = "Debug starten"
        '
        'barDeleteDebugFolder
        '
        Me.barDeleteDebugFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barDeleteDebugFolder.Image = CType(resources.GetObject("barDeleteDebugFolder.Image"), System.Drawing.Image)
        Me.barDeleteDebugFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barDeleteDebugFolder.Name = "barDeleteDebugFolder"
        Me.barDeleteDebugFolder.Size = New System.Drawing.Size(23, 22)
        Me.barDeleteDebugFolder.Text = "Debugverzeichnis bereinigen"
        '
        'barGetErrors
        '
        Me.barGetErrors.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barGetErrors.Image = CType(resources.GetObject("barGetErrors.Image"), System.Drawing.Image)
        Me.barGetErrors.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barGetErrors.Name = "barGetErrors"
        Me.barGetErrors.Size = New System.Drawing.Size(23, 22)
        Me.barGetErrors.Text = "Fehlerliste anzeigen"
        '
        'barCompilerOpts
        '
        Me.barCompilerOpts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barCompilerOpts.Image = CType(resources.GetObject("barCompilerOpts.Image"), System.Drawing.Image)
        Me.barCompilerOpts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barCompilerOpts.Name = "barCompilerOpts"
        Me.barCompilerOpts.Size = New System.Drawing.Size(23, 22)
        Me.barCompilerOpts.Text = "Compileroptionen"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'barCommentOut
        '
        Me.barCommentOut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barCommentOut.Image = CType(resources.GetObject("barCommentOut.Image"), System.Drawing.Image)
        Me.barCommentOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barCommentOut.Name = "barCommentOut"
        Me.barCommentOut.Size = New System.Drawing.Size(23, 22)
        Me.barCommentOut.Text = "Kommentiert die ausgewählten Textzeilen aus"
        '
        'barCommentIn
        '
        Me.barCommentIn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barCommentIn.Image = CType(resources.GetObject("barCommentIn.Image"), System.Drawing.Image)
        Me.barCommentIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barCommentIn.Name = "barCommentIn"
        Me.barCommentIn.Size = New System.Drawing.Size(23, 22)
        Me.barCommentIn.Text = "Hebt die Auskommentierung wieder auf"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(6, 25)
        '
        'barTabLeft
        '
        Me.barTabLeft.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barTabLeft.Image = CType(resources.GetObject("barTabLeft.Image"), System.Drawing.Image)
        Me.barTabLeft.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barTabLeft.Name = "barTabLeft"
        Me.barTabLeft.Size = New System.Drawing.Size(23, 22)
        Me.barTabLeft.Text = "Zeileneinzug verkleinern"
        '
        'barTabRight
        '
        Me.barTabRight.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barTabRight.Image = CType(resources.GetObject("barTabRight.Image"), System.Drawing.Image)
        Me.barTabRight.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barTabRight.Name = "barTabRight"
        Me.barTabRight.Size = New System.Drawing.Size(23, 22)
        Me.barTabRight.Text = "Zeileneinzug vergrößern"
        '
        'conMain
        '
        Me.conMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.conCut, Me.conCopy, Me.conPast, Me.conCopyAll, Me.ToolStripSeparator21, Me.conConvertNumber, Me.conToDoComment})
        Me.conMain.Name = "conMain"
        Me.conMain.Size = New System.Drawing.Size(167, 142)
        '
        'conCut
        '
        Me.conCut.Image = CType(resources.GetObject("conCut.Image"), System.Drawing.Image)
        Me.conCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.conCut.Name = "conCut"
        Me.conCut.Size = New System.Drawing.Size(166, 22)
        Me.conCut.Text = "Ausschneiden"
        '
        'conCopy
        '
        Me.conCopy.Image = CType(resources.GetObject("conCopy.Image"), System.Drawing.Image)
        Me.conCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.conCopy.Name = "conCopy"
        Me.conCopy.Size = New System.Drawing.Size(166, 22)
        Me.conCopy.Text = "Kopieren"
        '
        'conPast
        '
        Me.conPast.Image = CType(resources.GetObject("conPast.Image"), System.Drawing.Image)
        Me.conPast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.conPast.Name = "conPast"
        Me.conPast.Size = New System.Drawing.Size(166, 22)
        Me.conPast.Text = "Einfügen"
        '
        'conCopyAll
        '
        Me.conCopyAll.Name = "conCopyAll"
        Me.conCopyAll.Size = New System.Drawing.Size(166, 22)
        Me.conCopyAll.Text = "Alles kopieren"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(163, 6)
        '
        'conConvertNumber
        '
        Me.conConvertNumber.Image = CType(resources.GetObject("conConvertNumber.Image"), System.Drawing.Image)
        Me.conConvertNumber.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.conConvertNumber.Name = "conConvertNumber"
        Me.conConvertNumber.Size = New System.Drawing.Size(166, 22)
        Me.conConvertNumber.Text = "Nummernkonverter"
        '
        'conToDoComment
        '
        Me.conToDoComment.Image = CType(resources.GetObject("conToDoComment.Image"), System.Drawing.Image)
        Me.conToDoComment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.conToDoComment.Name = "conToDoComment"
        Me.conToDoComment.Size = New System.Drawing.Size(166, 22)
        Me.conToDoComment.Text = "ToDo Kommentar"
        '
        'imgMain
        '
        Me.imgMain.ImageStream = CType(resources.GetObject("imgMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMain.TransparentColor = System.Drawing.Color.Magenta
        Me.imgMain.Images.SetKeyName(0, "")
        Me.imgMain.Images.SetKeyName(1, "")
        Me.imgMain.Images.SetKeyName(2, "")
        Me.imgMain.Images.SetKeyName(3, "")
        Me.imgMain.Images.SetKeyName(4, "UknownFile.bmp")
        Me.imgMain.Images.SetKeyName(5, "")
        Me.imgMain.Images.SetKeyName(6, "")
        Me.imgMain.Images.SetKeyName(7, "")
        Me.imgMain.Images.SetKeyName(8, "Warning.bmp")
        Me.imgMain.Images.SetKeyName(9, "Error.bmp")
        Me.imgMain.Images.SetKeyName(10, "Object.bmp")
        Me.imgMain.Images.SetKeyName(11, "Convert.bmp")
        Me.imgMain.Images.SetKeyName(12, "Datatyp.bmp")
        Me.imgMain.Images.SetKeyName(13, "Reserved.bmp")
        '
        'dlgFileSave
        '
        Me.dlgFileSave.Filter = "ZENDADOR Quellcodedatei (*.dsl)|*.dsl"
        '
        'dlgFileOpen
        '
        Me.dlgFileOpen.Filter = "ZENDADOR Quellcodedatei (*.dsl)|*.dsl"
        '
        'timToolCheck
        '
        Me.timToolCheck.Interval = 2500
        '
        'notSysbar
        '
        Me.notSysbar.Icon = CType(resources.GetObject("notSysbar.Icon"), System.Drawing.Icon)
        Me.notSysbar.Text = "ZENDADOR Notepad"
        '
        'tabSidebar
        '
        Me.tabSidebar.Controls.Add(Me.tabTextExplorer)
        Me.tabSidebar.Controls.Add(Me.tabFileManager)
        Me.tabSidebar.Dock = System.Windows.Forms.DockStyle.Left
        Me.tabSidebar.ImageList = Me.imgMain
        Me.tabSidebar.Location = New System.Drawing.Point(0, 49)
        Me.tabSidebar.Multiline = True
        Me.tabSidebar.Name = "tabSidebar"
        Me.tabSidebar.SelectedIndex = 0
        Me.tabSidebar.Size = New System.Drawing.Size(221, 429)
        Me.tabSidebar.TabIndex = 6
        '
        'tabTextExplorer
        '
        Me.tabTextExplorer.Controls.Add(Me.treTextExplorer)
        Me.tabTextExplorer.Controls.Add(Me.barExplorer)
        Me.tabTextExplorer.ImageIndex = 7
        Me.tabTextExplorer.Location = New System.Drawing.Point(4, 23)
        Me.tabTextExplorer.Name = "tabTextExplorer"
        Me.tabTextExplorer.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTextExplorer.Size = New System.Drawing.Size(213, 402)
        Me.tabTextExplorer.TabIndex = 0
        Me.tabTextExplorer.Text = "Code-Explorer"
        Me.tabTextExplorer.UseVisualStyleBackColor = True
        '
        'treTextExplorer
        '
        Me.treTextExplorer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treTextExplorer.ImageIndex = 0
        Me.treTextExplorer.ImageList = Me.imgMain
        Me.treTextExplorer.Location = New System.Drawing.Point(3, 26)
        Me.treTextExplorer.Name = "treTextExplorer"
        TreeNode9.ImageIndex = 1
        TreeNode9.Name = "nodDevice"
        TreeNode9.SelectedImageIndex = 1
        TreeNode9.Text = "Devices"
        TreeNode10.ImageIndex = 0
        TreeNode10.Name = "nodMethod"
        TreeNode10.SelectedImageIndex = 0
        TreeNode10.Text = "Methods"
        TreeNode11.ImageIndex = 2
        TreeNode11.Name = "nodScope"
        TreeNode11.SelectedImageIndex = 2
        TreeNode11.Text = "Scopes"
        Me.treTextExplorer.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode9, TreeNode10, TreeNode11})
        Me.treTextExplorer.SelectedImageIndex = 0
        Me.treTextExplorer.Size = New System.Drawing.Size(207, 373)
        Me.treTextExplorer.TabIndex = 0
        '
        'barExplorer
        '
        Me.barExplorer.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.barExplorer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.barExplorerRefresh, Me.ToolStripSeparator27, Me.barExplorerExpandAll, Me.ToolStripSeparator29, Me.barExplorerSort})
        Me.barExplorer.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.barExplorer.Location = New System.Drawing.Point(3, 3)
        Me.barExplorer.Name = "barExplorer"
        Me.barExplorer.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.barExplorer.Size = New System.Drawing.Size(207, 23)
        Me.barExplorer.TabIndex = 2
        '
        'barExplorerRefresh
        '
        Me.barExplorerRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barExplorerRefresh.Image = CType(resources.GetObject("barExplorerRefresh.Image"), System.Drawing.Image)
        Me.barExplorerRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barExplorerRefresh.Name = "barExplorerRefresh"
        Me.barExplorerRefresh.Size = New System.Drawing.Size(23, 20)
        Me.barExplorerRefresh.Text = "Aktualisieren"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 23)
        '
        'barExplorerExpandAll
        '
        Me.barExplorerExpandAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barExplorerExpandAll.Image = CType(resources.GetObject("barExplorerExpandAll.Image"), System.Drawing.Image)
        Me.barExplorerExpandAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barExplorerExpandAll.Name = "barExplorerExpandAll"
        Me.barExplorerExpandAll.Size = New System.Drawing.Size(23, 20)
        Me.barExplorerExpandAll.Text = "Alle Strukturknoten erweitern"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(6, 23)
        '
        'barExplorerSort
        '
        Me.barExplorerSort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.barExplorerSort.Image = CType(resources.GetObject("barExplorerSort.Image"), System.Drawing.Image)
        Me.barExplorerSort.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barExplorerSort.Name = "barExplorerSort"
        Me.barExplorerSort.Size = New System.Drawing.Size(97, 17)
        Me.barExplorerSort.Text = "Einträge sortieren"
        '
        'tabFileManager
        '
        Me.tabFileManager.Controls.Add(Me.treFile)
        Me.tabFileManager.Controls.Add(Me.barFileManager)
        Me.tabFileManager.ImageIndex = 6
        Me.tabFileManager.Location = New System.Drawing.Point(4, 23)
        Me.tabFileManager.Name = "tabFileManager"
        Me.tabFileManager.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFileManager.Size = New System.Drawing.Size(213, 402)
        Me.tabFileManager.TabIndex = 1
        Me.tabFileManager.Text = "Datei-Manager"
        Me.tabFileManager.UseVisualStyleBackColor = True
        '
        'treFile
        '
        Me.treFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treFile.ImageIndex = 0
        Me.treFile.ImageList = Me.imgMain
        Me.treFile.Location = New System.Drawing.Point(3, 26)
        Me.treFile.Name = "treFile"
        TreeNode12.ImageIndex = 5
        TreeNode12.Name = "nodRoot"
        TreeNode12.SelectedImageIndex = 5
        TreeNode12.Text = "Root"
        Me.treFile.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode12})
        Me.treFile.SelectedImageIndex = 0
        Me.treFile.Size = New System.Drawing.Size(207, 373)
        Me.treFile.TabIndex = 0
        '
        'barFileManager
        '
        Me.barFileManager.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.barFileManager.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.barFileManagerRefresh, Me.ToolStripSeparator32, Me.barFileManagerOpen})
        Me.barFileManager.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.barFileManager.Location = New System.Drawing.Point(3, 3)
        Me.barFileManager.Name = "barFileManager"
        Me.barFileManager.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.barFileManager.Size = New System.Drawing.Size(207, 23)
        Me.barFileManager.TabIndex = 1
        Me.barFileManager.Text = "ToolStrip1"
        '
        'barFileManagerRefresh
        '
        Me.barFileManagerRefresh.Image = CType(resources.GetObject("barFileManagerRefresh.Image"), System.Drawing.Image)
        Me.barFileManagerRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barFileManagerRefresh.Name = "barFileManagerRefresh"
        Me.barFileManagerRefresh.Size = New System.Drawing.Size(88, 20)
        Me.barFileManagerRefresh.Text = "Aktualisieren"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(6, 23)
        '
        'barFileManagerOpen
        '
        Me.barFileManagerOpen.Image = CType(resources.GetObject("barFileManagerOpen.Image"), System.Drawing.Image)
        Me.barFileManagerOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barFileManagerOpen.Name = "barFileManagerOpen"
        Me.barFileManagerOpen.Size = New System.Drawing.Size(87, 20)
        Me.barFileManagerOpen.Text = "Datei öffnen"
        '
        'tabMistakeList
        '
        Me.tabMistakeList.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tabMistakeList.Controls.Add(Me.tabErrors)
        Me.tabMistakeList.Controls.Add(Me.tabWarnings)
        Me.tabMistakeList.Controls.Add(Me.tabCloseMistakeList)
        Me.tabMistakeList.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabMistakeList.ImageList = Me.imgMain
        Me.tabMistakeList.Location = New System.Drawing.Point(221, 312)
        Me.tabMistakeList.Name = "tabMistakeList"
        Me.tabMistakeList.SelectedIndex = 0
        Me.tabMistakeList.Size = New System.Drawing.Size(588, 166)
        Me.tabMistakeList.TabIndex = 7
        Me.tabMistakeList.Visible = False
        '
        'tabErrors
        '
        Me.tabErrors.Controls.Add(Me.lstErrors)
        Me.tabErrors.ImageIndex = 9
        Me.tabErrors.Location = New System.Drawing.Point(4, 26)
        Me.tabErrors.Name = "tabErrors"
        Me.tabErrors.Padding = New System.Windows.Forms.Padding(3)
        Me.tabErrors.Size = New System.Drawing.Size(580, 136)
        Me.tabErrors.TabIndex = 0
        Me.tabErrors.Text = "0 Fehler"
        Me.tabErrors.UseVisualStyleBackColor = True
        '
        'lstErrors
        '
        Me.lstErrors.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colIcon, Me.colLine, Me.colDescription})
        Me.lstErrors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstErrors.FullRowSelect = True
        Me.lstErrors.GridLines = True
        Me.lstErrors.Location = New System.Drawing.Point(3, 3)
        Me.lstErrors.MultiSelect = False
        Me.lstErrors.Name = "lstErrors"
        Me.lstErrors.Size = New System.Drawing.Size(574, 130)
        Me.lstErrors.SmallImageList = Me.imgMain
        Me.lstErrors.TabIndex = 0
        Me.lstErrors.UseCompatibleStateImageBehavior = False
        Me.lstErrors.View = System.Windows.Forms.View.Details
        '
        'colIcon
        '
        Me.colIcon.Text = ""
        Me.colIcon.Width = 20
        '
        'colLine
        '
        Me.colLine.Text = "Zeile"
        Me.colLine.Width = 90
        '
        'colDescription
        '
        Me.colDescription.Text = "Beschreibung"
        Me.colDescription.Width = 434
        '
        'tabWarnings
        '
        Me.tabWarnings.Controls.Add(Me.lstWarnings)
        Me.tabWarnings.ImageIndex = 8
        Me.tabWarnings.Location = New System.Drawing.Point(4, 26)
        Me.tabWarnings.Name = "tabWarnings"
        Me.tabWarnings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWarnings.Size = New System.Drawing.Size(580, 136)
        Me.tabWarnings.TabIndex = 1
        Me.tabWarnings.Text = "0 Warnungen"
        Me.tabWarnings.UseVisualStyleBackColor = True
        '
        'lstWarnings
        '
        Me.lstWarnings.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstWarnings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstWarnings.FullRowSelect = True
        Me.lstWarnings.GridLines = True
        Me.lstWarnings.Location = New System.Drawing.Point(3, 3)
        Me.lstWarnings.MultiSelect = False
        Me.lstWarnings.Name = "lstWarnings"
        Me.lstWarnings.Size = New System.Drawing.Size(574, 130)
        Me.lstWarnings.SmallImageList = Me.imgMain
        Me.lstWarnings.TabIndex = 1
        Me.lstWarnings.UseCompatibleStateImageBehavior = False
        Me.lstWarnings.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 20
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Zeile"
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Beschreibung"
        Me.ColumnHeader3.Width = 434
        '
        'tabCloseMistakeList
        '
        Me.tabCloseMistakeList.Location = New System.Drawing.Point(4, 26)
        Me.tabCloseMistakeList.Name = "tabCloseMistakeList"
        Me.tabCloseMistakeList.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCloseMistakeList.Size = New System.Drawing.Size(580, 136)
        Me.tabCloseMistakeList.TabIndex = 2
        Me.tabCloseMistakeList.Text = "Fehlerkonsole schließen"
        Me.tabCloseMistakeList.UseVisualStyleBackColor = True
        '
        'lstIDE
        '
        Me.lstIDE.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colKeywords})
        Me.lstIDE.FullRowSelect = True
        Me.lstIDE.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstIDE.HideSelection = False
        Me.lstIDE.Location = New System.Drawing.Point(237, 62)
        Me.lstIDE.MultiSelect = False
        Me.lstIDE.Name = "lstIDE"
        Me.lstIDE.Size = New System.Drawing.Size(178, 91)
        Me.lstIDE.SmallImageList = Me.imgMain
        Me.lstIDE.TabIndex = 8
        Me.lstIDE.UseCompatibleStateImageBehavior = False
        Me.lstIDE.View = System.Windows.Forms.View.Details
        Me.lstIDE.Visible = False
        '
        'colKeywords
        '
        Me.colKeywords.Width = 155
        '
        'txtMain
        '
        Me.txtMain.AcceptsTab = True
        Me.txtMain.ContextMenuStrip = Me.conMain
        Me.txtMain.DetectUrls = False
        Me.txtMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMain.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMain.Location = New System.Drawing.Point(221, 49)
        Me.txtMain.Name = "txtMain"
        Me.txtMain.Size = New System.Drawing.Size(588, 263)
        Me.txtMain.TabIndex = 0
        Me.txtMain.Text = ""
        Me.txtMain.WordWrap = False
        '
        'TblLicenceBindingSource
        '
        Me.TblLicenceBindingSource.DataMember = "tblLicence"
        Me.TblLicenceBindingSource.DataSource = Me.TemplatesDataSet
        '
        'TemplatesDataSet
        '
        Me.TemplatesDataSet.DataSetName = "TemplatesDataSet"
        Me.TemplatesDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblLicenceTableAdapter
        '
        Me.TblLicenceTableAdapter.ClearBeforeFill = True
        '
        'TblSourceBindingSource
        '
        Me.TblSourceBindingSource.DataMember = "tblSource"
        Me.TblSourceBindingSource.DataSource = Me.TemplatesDataSet
        '
        'TblSourceTableAdapter
        '
        Me.TblSourceTableAdapter.ClearBeforeFill = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 500)
        Me.Controls.Add(Me.lstIDE)
        Me.Controls.Add(Me.txtMain)
        Me.Controls.Add(Me.tabMistakeList)
        Me.Controls.Add(Me.tabSidebar)
        Me.Controls.Add(Me.tooMain)
        Me.Controls.Add(Me.staMain)
        Me.Controls.Add(Me.menMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.menMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unbekannt - ZENDADOR Notepad"
        Me.staMain.ResumeLayout(False)
        Me.staMain.PerformLayout()
        Me.menMain.ResumeLayout(False)
        Me.menMain.PerformLayout()
        Me.tooMain.ResumeLayout(False)
        Me.tooMain.PerformLayout()
        Me.conMain.ResumeLayout(False)
        Me.tabSidebar.ResumeLayout(False)
        Me.tabTextExplorer.ResumeLayout(False)
        Me.tabTextExplorer.PerformLayout()
        Me.barExplorer.ResumeLayout(False)
        Me.barExplorer.PerformLayout()
        Me.tabFileManager.ResumeLayout(False)
        Me.tabFileManager.PerformLayout()
        Me.barFileManager.ResumeLayout(False)
        Me.barFileManager.PerformLayout()
        Me.tabMistakeList.ResumeLayout(False)
        Me.tabErrors.ResumeLayout(False)
        Me.tabWarnings.ResumeLayout(False)
        CType(Me.TblLicenceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplatesDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblSourceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
