<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearch
    Inherits System.Windows.Forms.Form

    'Form Ã¼berschreibt den LÃ¶schvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benÃ¶tigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearch))
        Me.chkSearchUp = New System.Windows.Forms.CheckBox
        Me.chkLetter = New System.Windows.Forms.CheckBox
        Me.chkWholeWords = New System.Windows.Forms.CheckBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.lblSearch = New System.Windows.Forms.Label
        Me.txtSearchString = New System.Windows.Forms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.barSearch = New System.Windows.Forms.ToolStripButton
        Me.barReplace = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtReplaceString = New System.Windows.Forms.TextBox
        Me.lblReplace = New System.Windows.Forms.Label
        Me.cmdReplace = New System.Windows.Forms.Button
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkSearchUp
        '
        Me.chkSearchUp.AutoSize = True
        Me.chkSearchUp.Location = New System.Drawing.Point(8, 67)
        Me.chkSearchUp.Name = "chkSearchUp"
        Me.chkSearchUp.Size = New System.Drawing.Size(143, 17)
        Me.chkSearchUp.TabIndex = 6
        Me.chkSearchUp.Text = "Suchrichtung nach oben"
        Me.chkSearchUp.UseVisualStyleBackColor = True
        '
        'chkLetter
        '
        Me.chkLetter.AutoSize = True
        Me.chkLetter.Location = New System.Drawing.Point(8, 44)
        Me.chkLetter.Name = "chkLetter"
        Me.chkLetter.Size = New System.Drawing.Size(199, 17)
        Me.chkLetter.TabIndex = 5
        Me.chkLetter.Text = "Groß- und Kleinschreibung beachten"
        Me.chkLetter.UseVisualStyleBackColor = True
        '
        'chkWholeWords
        '
        Me.chkWholeWords.AutoSize = True
        Me.chkWholeWords.Location = New System.Drawing.Point(8, 21)
        Me.chkWholeWords.Name = "chkWholeWords"
        Me.chkWholeWords.Size = New System.Drawing.Size(148, 17)
        Me.chkWholeWords.TabIndex = 4
        Me.chkWholeWords.Text = "Nur ganze Wörter suchen"
        Me.chkWholeWords.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(67, 238)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(94, 23)
        Me.cmdSearch.TabIndex = 3
        Me.cmdSearch.Text = "Weitersuchen"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Location = New System.Drawing.Point(12, 38)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(74, 13)
        Me.lblSearch.TabIndex = 1
        Me.lblSearch.Text = "Suchen nach:"
        '
        'txtSearchString
        '
        Me.txtSearchString.Location = New System.Drawing.Point(12, 54)
        Me.txtSearchString.Name = "txtSearchString"
        Me.txtSearchString.Size = New System.Drawing.Size(249, 20)
        Me.txtSearchString.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.barSearch, Me.ToolStripSeparator1, Me.barReplace})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(272, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'barSearch
        '
        Me.barSearch.Image = CType(resources.GetObject("barSearch.Image"), System.Drawing.Image)
        Me.barSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barSearch.Name = "barSearch"
        Me.barSearch.Size = New System.Drawing.Size(62, 22)
        Me.barSearch.Text = "Suchen"
        '
        'barReplace
        '
        Me.barReplace.Image = CType(resources.GetObject("barReplace.Image"), System.Drawing.Image)
        Me.barReplace.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.barReplace.Name = "barReplace"
        Me.barReplace.Size = New System.Drawing.Size(128, 22)
        Me.barReplace.Text = "Suchen und Ersetzen"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkSearchUp)
        Me.GroupBox1.Controls.Add(Me.chkLetter)
        Me.GroupBox1.Controls.Add(Me.chkWholeWords)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 139)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(249, 93)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Suchoptionen:"
        '
        'txtReplaceString
        '
        Me.txtReplaceString.Enabled = False
        Me.txtReplaceString.Location = New System.Drawing.Point(12, 102)
        Me.txtReplaceString.Name = "txtReplaceString"
        Me.txtReplaceString.Size = New System.Drawing.Size(249, 20)
        Me.txtReplaceString.TabIndex = 10
        '
        'lblReplace
        '
        Me.lblReplace.AutoSize = True
        Me.lblReplace.Location = New System.Drawing.Point(12, 86)
        Me.lblReplace.Name = "lblReplace"
        Me.lblReplace.Size = New System.Drawing.Size(81, 13)
        Me.lblReplace.TabIndex = 11
        Me.lblReplace.Text = "Ersetzen durch:"
        '
        'cmdReplace
        '
        Me.cmdReplace.Enabled = False
        Me.cmdReplace.Location = New System.Drawing.Point(167, 238)
        Me.cmdReplace.Name = "cmdReplace"
        Me.cmdReplace.Size = New System.Drawing.Size(94, 23)
        Me.cmdReplace.TabIndex = 12
        Me.cmdReplace.Text = "Ersetzen"
        Me.cmdReplace.UseVisualStyleBackColor = True
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'frmSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(272, 269)
        Me.Controls.Add(Me.cmdReplace)
        Me.Controls.Add(Me.txtReplaceString)
        Me.Controls.Add(Me.lblReplace)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.txtSearchString)
        Me.Controls.Add(Me.lblSearch)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSearch"
        Me.Text = "Suchen und Ersetzen"
        Me.TopMost = True
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSearchString As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents chkWholeWords As System.Windows.Forms.CheckBox
    Friend WithEvents chkLetter As System.Windows.Forms.CheckBox
    Friend WithEvents chkSearchUp As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents barSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents barReplace As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtReplaceString As System.Windows.Forms.TextBox
    Friend WithEvents lblReplace As System.Windows.Forms.Label
    Friend WithEvents cmdReplace As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
