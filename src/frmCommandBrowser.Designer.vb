<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommandBrowser
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCommandBrowser))
        Me.lstCommands = New System.Windows.Forms.ListBox
        Me.txtDoc = New System.Windows.Forms.RichTextBox
        Me.tooMain = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.txtSearch = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.barCopy = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.barSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.barZoomIn = New System.Windows.Forms.ToolStripButton
        Me.barZoomOut = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.cmdExit = New System.Windows.Forms.ToolStripButton
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.tooMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstCommands
        '
        Me.lstCommands.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstCommands.FormattingEnabled = True
        Me.lstCommands.IntegralHeight = False
        Me.lstCommands.Location = New System.Drawing.Point(4, 28)
        Me.lstCommands.Name = "lstCommands"
        Me.lstCommands.Size = New System.Drawing.Size(169, 355)
        Me.lstCommands.Sorted = True
        Me.lstCommands.TabIndex = 0
        '
        'txtDoc
        '
        Me.txtDoc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDoc.BackColor = System.Drawing.Color.White
        Me.txtDoc.Location = New System.Drawing.Point(176, 28)
        Me.txtDoc.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDoc.Name = "txtDoc"
        Me.txtDoc.ReadOnly = True
        Me.txtDoc.Size = New System.Drawing.Size(519, 355)
        Me.txtDoc.TabIndex = 3
        Me.txtDoc.Text = ""
        '
        'tooMain
        '
        Me.tooMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.txtSearch, Me.ToolStripSeparator2, Me.barCopy, Me.ToolStripSeparator3, Me.barSave, Me.ToolStripSeparator1, Me.barZoomIn, Me.barZoomOut, Me.ToolStripSeparator4, Me.cmdExit})
        Me.tooMain.Location = New System.Drawing.Point(0, 0)
        Me.tooMain.Name = "tooMain"
        Me.tooMain.Size = New System.Drawing.Size(695, 25)
        Me.tooMain.TabIndex = 4
        Me.tooMain.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(46, 22)
        Me.ToolStripLabel1.Text = "Suchen:"
        '
        'txtSearch
        '
        Me.txtSearch.Margin = New System.Windows.Forms.Padding(1, 2, 1, 2)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(115, 21)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'barSave
        '
        Me.barSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.barSave.Image = CType(resources.GetObject("barSave.Image"), System.Drawing.Image)
        Me.barSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barSave.Name = "barSave"
        Me.barSave.Size = New System.Drawing.Size(23, 22)
        Me.barSave.Text = "Exportieren"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'cmdExit
        '
        Me.cmdExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdExit.Image = CType(resources.GetObject("cmdExit.Image"), System.Drawing.Image)
        Me.cmdExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(23, 22)
        Me.cmdExit.Text = "Schließen"
        '
        'dlgSave
        '
        Me.dlgSave.Filter = "Richtext Dokument (*.rtf)|*.rtf"
        '
        'frmCommandBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 385)
        Me.Controls.Add(Me.txtDoc)
        Me.Controls.Add(Me.lstCommands)
        Me.Controls.Add(Me.tooMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCommandBrowser"
        Me.Text = "CommandBrowser"
        Me.tooMain.ResumeLayout(False)
        Me.tooMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstCommands As System.Windows.Forms.ListBox
    Friend WithEvents txtDoc As System.Windows.Forms.RichTextBox
    Friend WithEvents tooMain As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtSearch As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents barCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents barSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents barZoomIn As System.Windows.Forms.ToolStripButton
    Friend WithEvents barZoomOut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdExit As System.Windows.Forms.ToolStripButton
End Class
