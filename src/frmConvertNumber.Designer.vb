<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvertNumber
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvertNumber))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radSourceHexa = New System.Windows.Forms.RadioButton
        Me.radSourceDezimal = New System.Windows.Forms.RadioButton
        Me.radSourceBinaer = New System.Windows.Forms.RadioButton
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.radDestHexa = New System.Windows.Forms.RadioButton
        Me.radDestDezimal = New System.Windows.Forms.RadioButton
        Me.radDestBinaer = New System.Windows.Forms.RadioButton
        Me.txtDestination = New System.Windows.Forms.TextBox
        Me.cmdCalc = New System.Windows.Forms.Button
        Me.cmdTransfer = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radSourceHexa)
        Me.GroupBox1.Controls.Add(Me.radSourceDezimal)
        Me.GroupBox1.Controls.Add(Me.radSourceBinaer)
        Me.GroupBox1.Controls.Add(Me.txtSource)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(153, 115)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quellewert:"
        '
        'radSourceHexa
        '
        Me.radSourceHexa.AutoSize = True
        Me.radSourceHexa.Location = New System.Drawing.Point(6, 91)
        Me.radSourceHexa.Name = "radSourceHexa"
        Me.radSourceHexa.Size = New System.Drawing.Size(85, 17)
        Me.radSourceHexa.TabIndex = 5
        Me.radSourceHexa.Text = "Hexadezimal"
        Me.radSourceHexa.UseVisualStyleBackColor = True
        '
        'radSourceDezimal
        '
        Me.radSourceDezimal.AutoSize = True
        Me.radSourceDezimal.Location = New System.Drawing.Point(6, 68)
        Me.radSourceDezimal.Name = "radSourceDezimal"
        Me.radSourceDezimal.Size = New System.Drawing.Size(62, 17)
        Me.radSourceDezimal.TabIndex = 4
        Me.radSourceDezimal.Text = "Dezimal"
        Me.radSourceDezimal.UseVisualStyleBackColor = True
        '
        'radSourceBinaer
        '
        Me.radSourceBinaer.AutoSize = True
        Me.radSourceBinaer.Location = New System.Drawing.Point(6, 45)
        Me.radSourceBinaer.Name = "radSourceBinaer"
        Me.radSourceBinaer.Size = New System.Drawing.Size(49, 17)
        Me.radSourceBinaer.TabIndex = 3
        Me.radSourceBinaer.Text = "Binär"
        Me.radSourceBinaer.UseVisualStyleBackColor = True
        '
        'txtSource
        '
        Me.txtSource.Location = New System.Drawing.Point(6, 19)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(141, 20)
        Me.txtSource.TabIndex = 1
        Me.txtSource.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radDestHexa)
        Me.GroupBox2.Controls.Add(Me.radDestDezimal)
        Me.GroupBox2.Controls.Add(Me.radDestBinaer)
        Me.GroupBox2.Controls.Add(Me.txtDestination)
        Me.GroupBox2.Location = New System.Drawing.Point(171, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(153, 115)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Zielwert:"
        '
        'radDestHexa
        '
        Me.radDestHexa.AutoSize = True
        Me.radDestHexa.Location = New System.Drawing.Point(6, 91)
        Me.radDestHexa.Name = "radDestHexa"
        Me.radDestHexa.Size = New System.Drawing.Size(85, 17)
        Me.radDestHexa.TabIndex = 5
        Me.radDestHexa.Text = "Hexadezimal"
        Me.radDestHexa.UseVisualStyleBackColor = True
        '
        'radDestDezimal
        '
        Me.radDestDezimal.AutoSize = True
        Me.radDestDezimal.Location = New System.Drawing.Point(6, 68)
        Me.radDestDezimal.Name = "radDestDezimal"
        Me.radDestDezimal.Size = New System.Drawing.Size(62, 17)
        Me.radDestDezimal.TabIndex = 4
        Me.radDestDezimal.Text = "Dezimal"
        Me.radDestDezimal.UseVisualStyleBackColor = True
        '
        'radDestBinaer
        '
        Me.radDestBinaer.AutoSize = True
        Me.radDestBinaer.Checked = True
        Me.radDestBinaer.Location = New System.Drawing.Point(6, 45)
        Me.radDestBinaer.Name = "radDestBinaer"
        Me.radDestBinaer.Size = New System.Drawing.Size(49, 17)
        Me.radDestBinaer.TabIndex = 3
        Me.radDestBinaer.TabStop = True
        Me.radDestBinaer.Text = "Binär"
        Me.radDestBinaer.UseVisualStyleBackColor = True
        '
        'txtDestination
        '
        Me.txtDestination.BackColor = System.Drawing.Color.White
        Me.txtDestination.Location = New System.Drawing.Point(6, 19)
        Me.txtDestination.Name = "txtDestination"
        Me.txtDestination.ReadOnly = True
        Me.txtDestination.Size = New System.Drawing.Size(141, 20)
        Me.txtDestination.TabIndex = 1
        '
        'cmdCalc
        '
        Me.cmdCalc.Location = New System.Drawing.Point(233, 133)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(91, 23)
        Me.cmdCalc.TabIndex = 2
        Me.cmdCalc.Text = "Berechnen"
        Me.cmdCalc.UseVisualStyleBackColor = True
        '
        'cmdTransfer
        '
        Me.cmdTransfer.Enabled = False
        Me.cmdTransfer.Location = New System.Drawing.Point(140, 133)
        Me.cmdTransfer.Name = "cmdTransfer"
        Me.cmdTransfer.Size = New System.Drawing.Size(87, 23)
        Me.cmdTransfer.TabIndex = 4
        Me.cmdTransfer.Text = "Konvertieren"
        Me.cmdTransfer.UseVisualStyleBackColor = True
        '
        'frmConvertNumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(335, 166)
        Me.Controls.Add(Me.cmdTransfer)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConvertNumber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nummernkonverter"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents radSourceHexa As System.Windows.Forms.RadioButton
    Friend WithEvents radSourceDezimal As System.Windows.Forms.RadioButton
    Friend WithEvents radSourceBinaer As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents radDestHexa As System.Windows.Forms.RadioButton
    Friend WithEvents radDestDezimal As System.Windows.Forms.RadioButton
    Friend WithEvents radDestBinaer As System.Windows.Forms.RadioButton
    Friend WithEvents txtDestination As System.Windows.Forms.TextBox
    Friend WithEvents cmdCalc As System.Windows.Forms.Button
    Friend WithEvents cmdTransfer As System.Windows.Forms.Button
End Class
