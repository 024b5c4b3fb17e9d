<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGotoLine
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGotoLine))
        Me.cmdGoto = New System.Windows.Forms.Button()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.txtLine = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'cmdGoto
        '
        Me.cmdGoto.Location = New System.Drawing.Point(134, 51)
        Me.cmdGoto.Name = "cmdGoto"
        Me.cmdGoto.Size = New System.Drawing.Size(71, 21)
        Me.cmdGoto.TabIndex = 0
        Me.cmdGoto.Text = "Gehe zu..."
        Me.cmdGoto.UseVisualStyleBackColor = True
        '
        'lblLine
        '
        Me.lblLine.AutoSize = True
        Me.lblLine.Location = New System.Drawing.Point(12, 9)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(106, 13)
        Me.lblLine.TabIndex = 0
        Me.lblLine.Text = "Zeilennummer (1 - n):"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(57, 51)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(71, 21)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Abbrechen"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'txtLine
        '
        Me.txtLine.Location = New System.Drawing.Point(12, 25)
        Me.txtLine.Name = "txtLine"
        Me.txtLine.Size = New System.Drawing.Size(193, 20)
        Me.txtLine.TabIndex = 4
        '
        'frmGotoLine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(216, 81)
        Me.Controls.Add(Me.txtLine)
        Me.Controls.Add(Me.lblLine)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdGoto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGotoLine"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gehe zu Zeile"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdGoto As System.Windows.Forms.Button
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents txtLine As System.Windows.Forms.TextBox
End Class
