''' <summary>
''' On load, fills the list view with one row for each character code from 0 through 255, so the
''' form works as a character lookup table.
''' </summary>
Public Class frmASCII
    Private Sub frmASCII_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Integer = 0 To 255
            With lstAscii.Items
                ' The columns are the character, its decimal code, its hex code and whether it
                ' counts as a control character or a symbol; the numbers and flags are stored as
                ' text.
                .Add(New ListViewItem(New String() {Chr(i), _
                                                     i, _
                                                     Hex(i), _
                                                     Char.IsControl(Chr(i)), _
                                                     Char.IsSymbol(Chr(i))}))
            End With
        Next

    End Sub

End Class
