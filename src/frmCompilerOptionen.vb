''' <summary>
''' Lets the user set the debug and release output folders. On load, the two stored paths go into
''' text boxes. The browse buttons share one folder dialog to fill those boxes. Saving writes both
''' boxes back to My.Settings and persists them.
''' </summary>
Public Class frmCompilerOptionen


    Private Sub frmCompilerOptionen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDebug.Text = My.Settings.strDebugFolder
        txtRelease.Text = My.Settings.strReleaseFolder

    End Sub

    ''' <summary>
    ''' Both values come from the text boxes, so hand-typed paths are stored too; Save keeps them
    ''' for later sessions.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        My.Settings.strDebugFolder = txtDebug.Text
        My.Settings.strReleaseFolder = txtRelease.Text
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub cmdOpenDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenDebug.Click
        With dlgFolder
            .Description = "Verzeichnis für Debugausgabe wählen"
            ' The dialog is shared with the release folder, so only a confirmed, non-empty path
            ' changes the field.
            If .ShowDialog() = DialogResult.OK AndAlso Not .SelectedPath = vbNullString Then
                txtDebug.Text = .SelectedPath
            End If
        End With
    End Sub

    Private Sub cmdOpenRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenRelease.Click
        With dlgFolder
            ' The description is set again on each click because the debug button uses the same
            ' dialog.
            .Description = "Verzeichnis für Releaseausgabe wählen"
            If .ShowDialog() = DialogResult.OK AndAlso Not .SelectedPath = vbNullString Then
                txtRelease.Text = .SelectedPath
            End If
        End With
    End Sub

    ''' <summary>
    ''' Closing without writing My.Settings drops any edits made in the text boxes.
    ''' </summary>
    Private Sub cmdAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub linIntel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linIntel.LinkClicked
        ' The stored value is passed straight to Process.Start, which opens it with its default
        ' handler.
        System.Diagnostics.Process.Start(My.Settings.strCompilerURL)
    End Sub
End Class
