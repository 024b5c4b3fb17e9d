<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmASCII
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmASCII))
        Me.lstAscii = New System.Windows.Forms.ListView
        Me.colZeichen = New System.Windows.Forms.ColumnHeader
        Me.colDezimal = New System.Windows.Forms.ColumnHeader
        Me.colHex = New System.Windows.Forms.ColumnHeader
        Me.colIsControle = New System.Windows.Forms.ColumnHeader
        Me.colIsSymbol = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'lstAscii
        '
        Me.lstAscii.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colZeichen, Me.colDezimal, Me.colHex, Me.colIsControle, Me.colIsSymbol})
        Me.lstAscii.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAscii.FullRowSelect = True
        Me.lstAscii.GridLines = True
        Me.lstAscii.Location = New System.Drawing.Point(0, 0)
        Me.lstAscii.MultiSelect = False
        Me.lstAscii.Name = "lstAscii"
        Me.lstAscii.Size = New System.Drawing.Size(409, 288)
        Me.lstAscii.TabIndex = 0
        Me.lstAscii.UseCompatibleStateImageBehavior = False
        Me.lstAscii.View = System.Windows.Forms.View.Details
        '
        'colZeichen
        '
        Me.colZeichen.Text = "Zeichen"
        '
        'colDezimal
        '
        Me.colDezimal.Text = "Dezimal"
        '
        'colHex
        '
        Me.colHex.Text = "Hexadezimal"
        Me.colHex.Width = 85
        '
        'colIsControle
        '
        Me.colIsControle.Text = "Ist Steuerzeichen"
        Me.colIsControle.Width = 113
        '
        'colIsSymbol
        '
        Me.colIsSymbol.Text = "Ist Symbol"
        Me.colIsSymbol.Width = 68
        '
        'frmASCII
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 288)
        Me.Controls.Add(Me.lstAscii)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmASCII"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ASCII Tabelle"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstAscii As System.Windows.Forms.ListView
    Friend WithEvents colZeichen As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDezimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHex As System.Windows.Forms.ColumnHeader
    Friend WithEvents colIsControle As System.Windows.Forms.ColumnHeader
    Friend WithEvents colIsSymbol As System.Windows.Forms.ColumnHeader
End Class
