' Browses the .rtf help files in the Help\CommandBrowser folder under the startup path. On load,
' each file's base name is kept in arrFilelist and shown in the list box, and the first document
' is displayed. Double-clicking a name loads that document, and typing in the search box filters
' the list box by name prefix. Toolbar buttons copy, zoom and save the displayed text.
Imports System.IO

Public Class frmCommandBrowser
    Private strPath As String = Application.StartupPath & "\Help\CommandBrowser"
    Private arrFilelist As New ArrayList

    Private Sub frmCommandBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim strFile As String

        For Each strFile In Directory.GetFiles(strPath)
            ' The length 5 plus the separator index drops the separator and a four-character
            ' extension: for "C:\H\dir.rtf", the start is 5 and the length is 12-(5+4)=3, giving
            ' "dir".
            arrFilelist.Add(strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (5 + strFile.LastIndexOf(Path.DirectorySeparatorChar))))

            lstCommands.Items.Add(strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (5 + strFile.LastIndexOf(Path.DirectorySeparatorChar))))
        Next

        ' At least one file must exist, since Items(0) is read directly.
        txtDoc.LoadFile(strPath & "\" & lstCommands.Items(0).ToString & ".rtf", RichTextBoxStreamType.RichText)

        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub lstCommands_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstCommands.MouseDoubleClick
        If lstCommands.SelectedItem IsNot Nothing Then
            txtDoc.LoadFile(strPath & "\" & lstCommands.SelectedItem.ToString & ".rtf", RichTextBoxStreamType.RichText)
        End If
    End Sub

    Private Sub barCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barCopy.Click
        If Not txtDoc.SelectedText = Nothing Then
            ' Bare line feeds from the text box become CR LF on the clipboard.
            Clipboard.SetText(txtDoc.SelectedText.Replace(vbLf, vbCrLf))
        End If
    End Sub

    Private Sub barZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barZoomIn.Click
        ' Zoom changes in 0.5 steps and stops growing once it reaches 63.5.
        If Not txtDoc.ZoomFactor >= 63.5 Then txtDoc.ZoomFactor += 0.5
    End Sub

    Private Sub barZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barZoomOut.Click
        ' The zoom-out floor is 0.5, so the factor stays positive.
        If Not txtDoc.ZoomFactor <= 0.5 Then txtDoc.ZoomFactor -= 0.5
    End Sub

    Private Sub barSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barSave.Click
        With dlgSave
            If .ShowDialog() = DialogResult.OK Then

                If Not .FileName = Nothing Then
                    txtDoc.SaveFile(.FileName, RichTextBoxStreamType.RichText)
                End If
            End If
        End With
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Dim intCounter, intCounter2 As Integer

        ' The list is rebuilt from arrFilelist on each change, so a narrowed search can widen
        ' again and clearing the box restores every name.
        lstCommands.Items.Clear()
        If txtSearch.Text = Nothing Then
            For intCounter = 0 To arrFilelist.Count - 1

                lstCommands.Items.Add(arrFilelist(intCounter).ToString)
            Next
        Else
            For intCounter2 = 0 To arrFilelist.Count - 1
                If arrFilelist(intCounter2).ToString.StartsWith(txtSearch.Text, StringComparison.OrdinalIgnoreCase) Then
                    lstCommands.Items.Add(arrFilelist(intCounter2).ToString)
                End If
            Next
        End If
    End Sub
End Class
