<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHexa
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHexa))
        Me.lstHex = New System.Windows.Forms.ListView
        Me.colDezimal = New System.Windows.Forms.ColumnHeader
        Me.colHexa = New System.Windows.Forms.ColumnHeader
        Me.colBin1 = New System.Windows.Forms.ColumnHeader
        Me.colBin2 = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'lstHex
        '
        Me.lstHex.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDezimal, Me.colHexa, Me.colBin1, Me.colBin2})
        Me.lstHex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstHex.FullRowSelect = True
        Me.lstHex.GridLines = True
        Me.lstHex.Location = New System.Drawing.Point(0, 0)
        Me.lstHex.Name = "lstHex"
        Me.lstHex.Size = New System.Drawing.Size(411, 290)
        Me.lstHex.TabIndex = 0
        Me.lstHex.UseCompatibleStateImageBehavior = False
        Me.lstHex.View = System.Windows.Forms.View.Details
        '
        'colDezimal
        '
        Me.colDezimal.Text = "Dezimalwert"
        Me.colDezimal.Width = 82
        '
        'colHexa
        '
        Me.colHexa.Text = "Hexadezimal"
        Me.colHexa.Width = 79
        '
        'colBin1
        '
        Me.colBin1.Text = "Binärwert: Block 1"
        Me.colBin1.Width = 113
        '
        'colBin2
        '
        Me.colBin2.Text = "Binärwert: Block 2"
        Me.colBin2.Width = 113
        '
        'frmHexa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 290)
        Me.Controls.Add(Me.lstHex)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHexa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hexa Tabelle"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstHex As System.Windows.Forms.ListView
    Friend WithEvents colDezimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHexa As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBin1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBin2 As System.Windows.Forms.ColumnHeader
End Class
