<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewClipboard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewClipboard))
        Me.cmdExit = New System.Windows.Forms.Button
        Me.txtClipboard = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CNetHelpProvider = New System.Windows.Forms.HelpProvider
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.CNetHelpProvider.SetHelpKeyword(Me.cmdExit, "EldeVio_Form_frmViewClipboard.htm#frmViewClipboard_cmdExit")
        Me.CNetHelpProvider.SetHelpNavigator(Me.cmdExit, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdExit.Location = New System.Drawing.Point(449, 401)
        Me.cmdExit.Name = "cmdExit"
        Me.CNetHelpProvider.SetShowHelp(Me.cmdExit, True)
        Me.cmdExit.Size = New System.Drawing.Size(75, 23)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Schließen"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'txtClipboard
        '
        Me.txtClipboard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtClipboard.BackColor = System.Drawing.Color.White
        Me.CNetHelpProvider.SetHelpKeyword(Me.txtClipboard, "EldeVio_Form_frmViewClipboard.htm#frmViewClipboard_txtClipboard")
        Me.CNetHelpProvider.SetHelpNavigator(Me.txtClipboard, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtClipboard.Location = New System.Drawing.Point(6, 19)
        Me.txtClipboard.Multiline = True
        Me.txtClipboard.Name = "txtClipboard"
        Me.txtClipboard.ReadOnly = True
        Me.txtClipboard.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.CNetHelpProvider.SetShowHelp(Me.txtClipboard, True)
        Me.txtClipboard.Size = New System.Drawing.Size(500, 358)
        Me.txtClipboard.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtClipboard)
        Me.CNetHelpProvider.SetHelpKeyword(Me.GroupBox1, "EldeVio_Form_frmViewClipboard.htm#frmViewClipboard_GroupBox1")
        Me.CNetHelpProvider.SetHelpNavigator(Me.GroupBox1, System.Windows.Forms.HelpNavigator.Topic)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.CNetHelpProvider.SetShowHelp(Me.GroupBox1, True)
        Me.GroupBox1.Size = New System.Drawing.Size(512, 383)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zwischenablageninhalt:"
        '
        'CNetHelpProvider
        '
        Me.CNetHelpProvider.HelpNamespace = "EldeVio.chm"
        '
        'frmViewClipboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(533, 431)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.CNetHelpProvider.SetHelpKeyword(Me, "EldeVio_Form_frmViewClipboard.htm")
        Me.CNetHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmViewClipboard"
        Me.CNetHelpProvider.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zwischenablage anschauen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents txtClipboard As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CNetHelpProvider As System.Windows.Forms.HelpProvider
End Class
