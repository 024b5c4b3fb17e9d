Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing.Color

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so VB wraps it in a property whose setter moves
    ''' any Handles-clause handlers from the old object to the new one. Assigning a new control
    ''' keeps its handlers, and assigning Nothing leaves them detached. Friend access lets any code
    ''' in the same assembly reach these controls through a frmMain instance.
    ''' </summary>
    Friend WithEvents staMain As System.Windows.Forms.StatusStrip
    Friend WithEvents menMain As System.Windows.Forms.MenuStrip
    Friend WithEvents tooMain As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdCatchDSDT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdRedo As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' lblState and lblSel appear only once they are in a StatusStrip's Items collection, and their
    ''' Text can be changed at any time from the UI thread.
    ''' </summary>
    Friend WithEvents lblState As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Separators carry no behavior and only draw a divider between neighbouring items, so they can
    ''' be moved or removed without touching any handler.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdZoomIn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSource As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdZoomOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdZoomReset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPast As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdCopyAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdMarkAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDeleteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdManuals As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdBackUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdCompiler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdCompilerOpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdDebuggen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStripButton and a ToolStripMenuItem are separate objects. A toolbar button and a menu
    ''' item with a similar name share nothing unless one handler lists both in its Handles clause
    ''' or both call common code.
    ''' </summary>
    Friend WithEvents barUndo As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Items that take their picture from an ImageList refer to it by index or by key. Inserting or
    ''' reordering images changes which picture an index-based item shows.
    ''' </summary>
    Friend WithEvents imgMain As System.Windows.Forms.ImageList
    Friend WithEvents barRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents barCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents barCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents barPast As System.Windows.Forms.ToolStripButton
    Friend WithEvents barNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents barSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents barOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A file dialog's FileName is only meaningful after ShowDialog returns DialogResult.OK. On
    ''' Cancel it keeps whatever value it had before.
    ''' </summary>
    Friend WithEvents dlgFileSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgFileOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdFetchDSDT_Web As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so its handler
    ''' may touch controls directly. It fires only while Enabled is True, and no tick arrives while
    ''' the UI thread is busy.
    ''' </summary>
    Friend WithEvents timToolCheck As System.Windows.Forms.Timer
    Friend WithEvents cmdExtras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNextScope As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdPreviousScope As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdShowSidebar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdFileHeader As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdAddPlugIn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdJavaPlugin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents treFile As System.Windows.Forms.TreeView
    Friend WithEvents barFileManager As System.Windows.Forms.ToolStrip
    Friend WithEvents barFileManagerRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdEnableVisualStyles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents barFileManagerOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdRefreshHighlighting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSendFeedback As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSendBugMessage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdLicenseTemplates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdEditLicenseTemplates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemplatesDataSet As Global.EldeVio.TemplatesDataSet
    ''' <summary>
    ''' Both binding sources and both table adapters work against the one TemplatesDataSet instance.
    ''' Rows reach the tblLicence and tblSource tables only after the matching adapter's Fill has
    ''' run.
    ''' </summary>
    Friend WithEvents TblLicenceBindingSource As System.Windows.Forms.BindingSource
    ''' <summary>
    ''' A generated table adapter clears its table before Fill by default through ClearBeforeFill,
    ''' so a second Fill replaces the rows instead of adding to them. Edits not yet written back
    ''' with Update are lost.
    ''' </summary>
    Friend WithEvents TblLicenceTableAdapter As Global.EldeVio.TemplatesDataSetTableAdapters.tblLicenceTableAdapter
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdRestart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSourceCodeTemplates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdEditSourceCodeTemplates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' TblSourceBindingSource keeps its own Position and current item, separate from
    ''' TblLicenceBindingSource, so moving through one list does not move the other.
    ''' </summary>
    Friend WithEvents TblSourceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblSourceTableAdapter As Global.EldeVio.TemplatesDataSetTableAdapters.tblSourceTableAdapter
    ''' <summary>
    ''' A TabControl shows only the pages in its TabPages collection. SelectedTab reports the active
    ''' page, and changing it raises SelectedIndexChanged.
    ''' </summary>
    Friend WithEvents tabMistakeList As System.Windows.Forms.TabControl
    Friend WithEvents tabErrors As System.Windows.Forms.TabPage
    Friend WithEvents tabWarnings As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A ListView shows column headers only in Details view. Each item's Text fills the first
    ''' column and its SubItems fill the rest in column order, so reordering colLine, colIcon and
    ''' colDescription changes which value lands under which header.
    ''' </summary>
    Friend WithEvents lstErrors As System.Windows.Forms.ListView
    Friend WithEvents colLine As System.Windows.Forms.ColumnHeader
    Friend WithEvents colIcon As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDescription As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' lstWarnings has its own three ColumnHeader objects, separate from the error list's. A column
    ''' change made to one list must be repeated in the other to keep them alike.
    ''' </summary>
    Friend WithEvents lstWarnings As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabCloseMistakeList As System.Windows.Forms.TabPage
    ''' <summary>
    ''' One ToolTip component can serve many controls. Text is attached to each control with
    ''' SetToolTip and removed by setting it to an empty string.
    ''' </summary>
    Friend WithEvents tipIDE As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' colKeywords is the only column declared for lstIDE, so in Details view each item's Text is
    ''' all that shows.
    ''' </summary>
    Friend WithEvents lstIDE As System.Windows.Forms.ListView
    Friend WithEvents colKeywords As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' RichTextBox.ZoomFactor only accepts values between 1/64 and 64. Any zoom step applied to
    ''' this box has to stay inside that range.
    ''' </summary>
    Friend WithEvents txtMain As System.Windows.Forms.RichTextBox
    Friend WithEvents barGetErrors As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdGetErrors As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A menu item's Checked flag flips on click only when CheckOnClick is True; otherwise a
    ''' handler has to set it.
    ''' </summary>
    Friend WithEvents cmdReadOnly As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdReboot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdShutdown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdMonitorStandby As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdScreenOff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents barCompilerOpts As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdReplace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents barSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents barReplace As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdCommandBrowser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' KeyWordlist is declared without bounds, so it is Nothing until code assigns or ReDims it.
    ''' Indexing it or reading Length before then throws NullReferenceException. Because it is
    ''' Public, any code holding a frmMain reference can replace the array.
    ''' </summary>
    Public KeyWordlist() As CONST_Keywords
    ''' <summary>
    ''' Both strings start as Nothing. String.IsNullOrEmpty treats that the same as an empty string,
    ''' but calling an instance method such as Trim on them before they are assigned throws.
    ''' </summary>
    Public strCurrentPath As String
    Public strDosCommand As String

End Class
