' Declares two record structures and wires the main form's toolbar. The search and replace buttons
' set booSearchOnly before showing frmSearch, whose Load handler reads that flag to enable or
' disable its replace field and button. The other buttons open the command browser or the PDF
' manual.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Structures

    Public Structure CONST_Keywords

        Dim Color As Color
        Dim Keyword As String
        Dim Font As Font
        Dim Typ As String
        Dim Description As String

    End Structure

    Public Structure CONST_Debug

        Dim strLine As String
        Dim strError As String

    End Structure

    'Toolbar
    Private Sub cmdReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReplace.Click
        ' The flag must be set before Show, because frmSearch reads it while loading.
        booSearchOnly = False
        frmSearch.Show()
    End Sub

    Private Sub barSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barSearch.Click
        booSearchOnly = True
        frmSearch.Show()
    End Sub

    Private Sub barReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barReplace.Click
        booSearchOnly = False
        frmSearch.Show()
    End Sub



    Private Sub cmdCommandBrowser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCommandBrowser.Click
        frmCommandBrowser.Show()
    End Sub

    Private Sub cmdManuals_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdManuals.Click
        ' The path is built from the application's startup folder, so the manual must ship in
        ' Help\Mainhelp beside the executable.
        Process.Start(Application.StartupPath & "\Help\Mainhelp\Help.pdf")
    End Sub
End Class
