Public Class frmViewClipboard

    Private Sub frmViewClipboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The clipboard is read once on load, and non-text content leaves the box empty.
        txtClipboard.Text = Clipboard.GetText 'Inhalt der Zwischenablage bekommen und in Textfenster insertieren.
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
End Class
