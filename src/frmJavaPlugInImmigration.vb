Public Class frmJavaPlugInImmigration

    ''' <summary>
    ''' txtFile is read-only, so the user cannot type a path; it is filled from this dialog.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        ' Vorbereitungen
        With dlgAdd
            ' Showdialog
            .ShowDialog()
            ' Wenn der Dialog nicht abgebrochen wurde Text in das Textfeld schreiben
            If .FileName <> Nothing Then
                txtFile.Text = .FileName
                ' Button aktivieren
                cmdAddPlugIn.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Brings the JAR in as cmdAddPlugIn_Click in frmMain brings in an .exe; its start parameters are
    ''' kept beside the copy (Name.jar.parameter) for PlugIn_Click.
    ''' </summary>
    Private Sub cmdAddPlugIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPlugIn.Click
        Try
            Dim strTarget As String = Application.StartupPath & "\PlugIns\" & IO.Path.GetFileName(txtFile.Text)
            IO.File.Copy(txtFile.Text, strTarget, True)
            IO.File.WriteAllText(strTarget & ".parameter", txtParameter.Text)
            MsgBox("Das Plugin wurde erfolgreich hinzugefügt und wird nach einem Programmneustart verfügbar sein!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End Try
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
