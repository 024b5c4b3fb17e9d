''' <summary>
''' Shows the file header text and its add-header flag from the application settings, and saves both
''' back on Save.
''' </summary>
Public Class frmFileHeader

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmFileHeader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtHeader.Text = My.Settings.strFileHeader
        Me.chkAddHeader.Checked = CBool(My.Settings.booAddHeader)
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        With My.Settings
            .strFileHeader = Me.txtHeader.Text
            ' The setting holds text, and Load turns it back with CBool, so it must stay "True" or
            ' "False".
            .booAddHeader = CStr(Me.chkAddHeader.Checked)
            .Save()
        End With

        Me.Close()
    End Sub
End Class
