''' <summary>
''' Lets the user browse to a file for the command box, then runs that text as a shell command,
''' minimized and without waiting, after replacing each "%f" with frmMain's current path.
''' </summary>
Public Class frmCommandbox

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        With Me.dlgOpen
            .ShowDialog()
            If Me.dlgOpen.FileName <> Nothing Then
                Me.txtPath.Text = .FileName
                ' The chosen file is also stored on frmMain, so the main form sees it.
                frmMain.strDosCommand = .FileName
            End If
        End With
    End Sub

    Private Sub cmdDoCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDoCommand.Click
        Try
            Dim strCommand As String = Me.txtPath.Text.Replace("%f", frmMain.strCurrentPath.ToString)
            Shell(strCommand, AppWinStyle.MinimizedFocus, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
        End Try
    End Sub
End Class
