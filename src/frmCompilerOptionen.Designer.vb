<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompilerOptionen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompilerOptionen))
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdAbbrechen = New System.Windows.Forms.Button()
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.tabPath = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmdOpenRelease = New System.Windows.Forms.Button()
        Me.txtRelease = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdOpenDebug = New System.Windows.Forms.Button()
        Me.txtDebug = New System.Windows.Forms.TextBox()
        Me.tabAbout = New System.Windows.Forms.TabPage()
        Me.linIntel = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.picIntel = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tabOptions.SuspendLayout()
        Me.tabPath.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tabAbout.SuspendLayout()
        CType(Me.picIntel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(294, 216)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "Speichern"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdAbbrechen
        '
        Me.cmdAbbrechen.Location = New System.Drawing.Point(213, 216)
        Me.cmdAbbrechen.Name = "cmdAbbrechen"
        Me.cmdAbbrechen.Size = New System.Drawing.Size(75, 23)
        Me.cmdAbbrechen.TabIndex = 2
        Me.cmdAbbrechen.Text = "Abbrechen"
        Me.cmdAbbrechen.UseVisualStyleBackColor = True
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.tabPath)
        Me.tabOptions.Controls.Add(Me.tabAbout)
        Me.tabOptions.Location = New System.Drawing.Point(4, 3)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(369, 211)
        Me.tabOptions.TabIndex = 3
        '
        'tabPath
        '
        Me.tabPath.Controls.Add(Me.GroupBox3)
        Me.tabPath.Controls.Add(Me.GroupBox2)
        Me.tabPath.Location = New System.Drawing.Point(4, 22)
        Me.tabPath.Name = "tabPath"
        Me.tabPath.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPath.Size = New System.Drawing.Size(361, 185)
        Me.tabPath.TabIndex = 0
        Me.tabPath.Text = "Complierverzeichnisse"
        Me.tabPath.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdOpenRelease)
        Me.GroupBox3.Controls.Add(Me.txtRelease)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 95)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(347, 83)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Releaseverzeichnis:"
        '
        'cmdOpenRelease
        '
        Me.cmdOpenRelease.Location = New System.Drawing.Point(309, 19)
        Me.cmdOpenRelease.Name = "cmdOpenRelease"
        Me.cmdOpenRelease.Size = New System.Drawing.Size(31, 23)
        Me.cmdOpenRelease.TabIndex = 1
        Me.cmdOpenRelease.Text = "..."
        Me.cmdOpenRelease.UseVisualStyleBackColor = True
        '
        'txtRelease
        '
        Me.txtRelease.BackColor = System.Drawing.Color.White
        Me.txtRelease.Location = New System.Drawing.Point(6, 19)
        Me.txtRelease.Multiline = True
        Me.txtRelease.Name = "txtRelease"
        Me.txtRelease.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRelease.Size = New System.Drawing.Size(297, 53)
        Me.txtRelease.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdOpenDebug)
        Me.GroupBox2.Controls.Add(Me.txtDebug)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(347, 83)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Debugverzeichnis:"
        '
        'cmdOpenDebug
        '
        Me.cmdOpenDebug.Location = New System.Drawing.Point(309, 19)
        Me.cmdOpenDebug.Name = "cmdOpenDebug"
        Me.cmdOpenDebug.Size = New System.Drawing.Size(31, 23)
        Me.cmdOpenDebug.TabIndex = 1
        Me.cmdOpenDebug.Text = "..."
        Me.cmdOpenDebug.UseVisualStyleBackColor = True
        '
        'txtDebug
        '
        Me.txtDebug.BackColor = System.Drawing.Color.White
        Me.txtDebug.Location = New System.Drawing.Point(6, 19)
        Me.txtDebug.Multiline = True
        Me.txtDebug.Name = "txtDebug"
        Me.txtDebug.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDebug.Size = New System.Drawing.Size(297, 53)
        Me.txtDebug.TabIndex = 0
        '
        'tabAbout
        '
        Me.tabAbout.Controls.Add(Me.linIntel)
        Me.tabAbout.Controls.Add(Me.Label3)
        Me.tabAbout.Controls.Add(Me.picIntel)
        Me.tabAbout.Controls.Add(Me.Label4)
        Me.tabAbout.Location = New System.Drawing.Point(4, 22)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAbout.Size = New System.Drawing.Size(361, 185)
        Me.tabAbout.TabIndex = 1
        Me.tabAbout.Text = "Über iZENDADOR Compiler"
        Me.tabAbout.UseVisualStyleBackColor = True
        '
        'linIntel
        '
        Me.linIntel.AutoSize = True
        Me.linIntel.Location = New System.Drawing.Point(117, 80)
        Me.linIntel.Name = "linIntel"
        Me.linIntel.Size = New System.Drawing.Size(112, 13)
        Me.linIntel.TabIndex = 11
        Me.linIntel.TabStop = True
        Me.linIntel.Text = "Intel ZENDADOR Projecthome"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(115, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(207, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Intel ZENDADOR Compiler"
        '
        'picIntel
        '
        Me.picIntel.Image = CType(resources.GetObject("picIntel.Image"), System.Drawing.Image)
        Me.picIntel.Location = New System.Drawing.Point(21, 32)
        Me.picIntel.Name = "picIntel"
        Me.picIntel.Size = New System.Drawing.Size(88, 47)
        Me.picIntel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIntel.TabIndex = 9
        Me.picIntel.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(117, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Copyright (C) Intel Corporation"
        '
        'frmCompilerOptionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 245)
        Me.Controls.Add(Me.tabOptions)
        Me.Controls.Add(Me.cmdAbbrechen)
        Me.Controls.Add(Me.cmdSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompilerOptionen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Compileroptionen"
        Me.tabOptions.ResumeLayout(False)
        Me.tabPath.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tabAbout.ResumeLayout(False)
        Me.tabAbout.PerformLayout()
        CType(Me.picIntel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdAbbrechen As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tabPath As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOpenDebug As System.Windows.Forms.Button
    Friend WithEvents txtDebug As System.Windows.Forms.TextBox
    Friend WithEvents tabAbout As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOpenRelease As System.Windows.Forms.Button
    Friend WithEvents txtRelease As System.Windows.Forms.TextBox
    Friend WithEvents linIntel As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picIntel As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
