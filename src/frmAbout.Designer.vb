<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.picAbout = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLicence = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.picIntel = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblProjecthome = New System.Windows.Forms.LinkLabel
        Me.tabAbout = New System.Windows.Forms.TabControl
        Me.tabLicence = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtThanks = New System.Windows.Forms.TextBox
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picIntel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAbout.SuspendLayout()
        Me.tabLicence.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'picAbout
        '
        Me.picAbout.Image = CType(resources.GetObject("picAbout.Image"), System.Drawing.Image)
        Me.picAbout.Location = New System.Drawing.Point(12, 12)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(52, 47)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAbout.TabIndex = 0
        Me.picAbout.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(70, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(290, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ZENDADOR Notepad 0.10 Alpha 1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(71, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(229, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Copyright (C) A. Sample and C. Example, 2007"
        '
        'txtLicence
        '
        Me.txtLicence.BackColor = System.Drawing.Color.White
        Me.txtLicence.Location = New System.Drawing.Point(6, 19)
        Me.txtLicence.Multiline = True
        Me.txtLicence.Name = "txtLicence"
        Me.txtLicence.ReadOnly = True
        Me.txtLicence.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLicence.Size = New System.Drawing.Size(316, 118)
        Me.txtLicence.TabIndex = 3
        Me.txtLicence.Text = resources.GetString("txtLicence.Text")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtLicence)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 148)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GNU General Public License:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(100, 199)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(207, 25)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Intel ZENDADOR Compiler"
        '
        'picIntel
        '
        Me.picIntel.Image = CType(resources.GetObject("picIntel.Image"), System.Drawing.Image)
        Me.picIntel.Location = New System.Drawing.Point(6, 199)
        Me.picIntel.Name = "picIntel"
        Me.picIntel.Size = New System.Drawing.Size(88, 47)
        Me.picIntel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIntel.TabIndex = 6
        Me.picIntel.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(102, 225)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Copyright (C) Intel Corporation"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(283, 353)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "Schließen"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Projecthome:"
        '
        'lblProjecthome
        '
        Me.lblProjecthome.AutoSize = True
        Me.lblProjecthome.Location = New System.Drawing.Point(84, 168)
        Me.lblProjecthome.Name = "lblProjecthome"
        Me.lblProjecthome.Size = New System.Drawing.Size(175, 13)
        Me.lblProjecthome.TabIndex = 10
        Me.lblProjecthome.TabStop = True
        Me.lblProjecthome.Text = "http://zendador-notepad.sourceforge.net/"
        '
        'tabAbout
        '
        Me.tabAbout.Controls.Add(Me.tabLicence)
        Me.tabAbout.Controls.Add(Me.TabPage2)
        Me.tabAbout.Location = New System.Drawing.Point(12, 65)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.SelectedIndex = 0
        Me.tabAbout.Size = New System.Drawing.Size(350, 282)
        Me.tabAbout.TabIndex = 11
        '
        'tabLicence
        '
        Me.tabLicence.Controls.Add(Me.GroupBox1)
        Me.tabLicence.Controls.Add(Me.lblProjecthome)
        Me.tabLicence.Controls.Add(Me.Label3)
        Me.tabLicence.Controls.Add(Me.Label5)
        Me.tabLicence.Controls.Add(Me.picIntel)
        Me.tabLicence.Controls.Add(Me.Label4)
        Me.tabLicence.Location = New System.Drawing.Point(4, 22)
        Me.tabLicence.Name = "tabLicence"
        Me.tabLicence.Padding = New System.Windows.Forms.Padding(3)
        Me.tabLicence.Size = New System.Drawing.Size(342, 256)
        Me.tabLicence.TabIndex = 0
        Me.tabLicence.Text = "General"
        Me.tabLicence.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtThanks)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(342, 256)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Thanks to"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtThanks
        '
        Me.txtThanks.BackColor = System.Drawing.Color.White
        Me.txtThanks.Location = New System.Drawing.Point(6, 6)
        Me.txtThanks.Multiline = True
        Me.txtThanks.Name = "txtThanks"
        Me.txtThanks.ReadOnly = True
        Me.txtThanks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtThanks.Size = New System.Drawing.Size(330, 244)
        Me.txtThanks.TabIndex = 0
        Me.txtThanks.Text = resources.GetString("txtThanks.Text")
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(371, 383)
        Me.Controls.Add(Me.tabAbout)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picAbout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Über ZENDADOR Notepad"
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picIntel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAbout.ResumeLayout(False)
        Me.tabLicence.ResumeLayout(False)
        Me.tabLicence.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLicence As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picIntel As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblProjecthome As System.Windows.Forms.LinkLabel
    Friend WithEvents tabAbout As System.Windows.Forms.TabControl
    Friend WithEvents tabLicence As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtThanks As System.Windows.Forms.TextBox
End Class
