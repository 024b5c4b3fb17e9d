''' <summary>
''' Fills lstHex on load with one row per byte value 0–255, showing its decimal, hexadecimal, and
''' binary forms, with the binary split into two four-bit halves.
''' </summary>
Public Class frmHexa

    Private Sub frmHexa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim binary As String = Nothing

        For i As Integer = 0 To 255
            ' Padding to eight digits keeps both substrings valid, so 5 becomes 00000101 and
            ' splits into 0000 and 0101.
            binary = Convert.ToString(i, 2).PadLeft(8, "0"c)
            lstHex.Items.Add(New ListViewItem(New String() {CStr(i), Hex(i), binary.Substring(0, 4), binary.Substring(4, 4)}))

        Next
    End Sub


End Class
