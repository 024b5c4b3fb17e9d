''' <summary>
''' Lets the user pick a folder and then runs the bundled Intel iasl.exe with "-d" in that folder.
''' Selecting a folder through cmdOpen fills txtFolder and enables the Fetch button. Fetch shows a
''' status label while the tool runs, then closes the form.
''' </summary>
Public Class frmFetchDSDT


    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdFetch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFetch.Click
        Dim ProcIntelTool As New Process

        Me.lblState.Visible = True
        ' Gives the status label a chance to paint before WaitForExit blocks the UI thread.
        Application.DoEvents()

        'Intel DSDT Disassembler ausführen
        With ProcIntelTool
            .StartInfo.Arguments = "-d"
            .StartInfo.FileName = Application.StartupPath & "\Intel\iasl.exe"
            .StartInfo.WorkingDirectory = Me.txtFolder.Text
            .StartInfo.CreateNoWindow = False
            .Start()
            ' The form stays unresponsive until the tool exits, and it does not check the exit
            ' code.
            .WaitForExit()
            .Close()

        End With


        Me.lblState.Visible = False

        Me.Close()
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        'Zielverzeichnis für DSDT auswählen..
        With Me.dlgFolder
            .ShowDialog()

            If .SelectedPath <> Nothing Then
                Me.txtFolder.Text = .SelectedPath       'Zielverzeichnis festlegen
                Me.cmdFetch.Enabled = True

            End If
        End With


    End Sub
End Class
