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
End Class
