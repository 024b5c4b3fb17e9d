''' <summary>
''' Closes the about box from its close button and opens the project home page from the link label.
''' </summary>
Public NotInheritable Class frmAbout

#Region "Displayed Licence"
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()

    End Sub

    Private Sub lblProjecthome_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblProjecthome.LinkClicked
        ' The project URL comes from application settings and is handed to the operating system,
        ' which opens it with the associated program.
        Process.Start(My.Settings.strProjectURL)

    End Sub
#End Region

End Class
