''' <summary>
''' Dialog that converts a number between binary, decimal and hexadecimal. On load it takes the main
''' editor's trimmed selection and guesses its base. The calculate button reads the input as a
''' Decimal and writes it out in the chosen base. The transfer button writes the result back over
''' that selection and closes.
''' </summary>
Public Class frmConvertNumber
    Private Sub frmConvertNumber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' An empty or whitespace-only selection falls back to "0", which the check below
        ' classifies as binary.
        If frmMain.txtMain.SelectedText.Trim <> Nothing Then
            txtSource.Text = frmMain.txtMain.SelectedText.Trim
        Else
            txtSource.Text = "0"
        End If

        Dim strTmp As String = txtSource.Text
        ' Numeric text made only of the digits 0 and 1 counts as binary, e.g. "101". Any other
        ' character, such as '9', '-' or '.', makes it decimal. Non-numeric text like "FF" is
        ' taken as hexadecimal.
        If (IsNumeric(strTmp) And strTmp.Length > 0) Then
            For Each ch As Char In strTmp
                If Not Char.IsDigit(ch) OrElse Integer.Parse(ch) > 1 Then
                    radSourceDezimal.Checked = True
                    Exit Sub
                End If
            Next
            radSourceBinaer.Checked = True
        Else
            radSourceHexa.Checked = True
        End If

    End Sub

    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click
        Try
            Dim SourceWert As Decimal
            Dim c As New clsZahlensysteme

            'Wert einlesen
            If radSourceBinaer.Checked Then
                c.intBasis = 2
                SourceWert = c.BitConverter(txtSource.Text)
            ElseIf radSourceDezimal.Checked Then
                ' Decimal input is parsed directly, and invalid text throws into the Catch below.
                SourceWert = Decimal.Parse(txtSource.Text)
            Else
                c.intBasis = 16
                SourceWert = c.BitConverter(txtSource.Text)
            End If

            'Umrechnen und ausgeben
            If radDestBinaer.Checked Then
                c.intBasis = 2
                txtDestination.Text = c.DezimalConverter(SourceWert)
            ElseIf radDestHexa.Checked Then
                c.intBasis = 16
                txtDestination.Text = c.DezimalConverter(SourceWert)
            Else
                txtDestination.Text = SourceWert.ToString
            End If

            c = Nothing

            ' This is reached only when reading and output both succeeded. A failure jumps to the
            ' message box without changing this button.
            cmdTransfer.Enabled = True
        Catch ex As Exception
            MsgBox("Es ist ein Fehler bei der Konvertierung aufgetreten!" & Chr(13) & Chr(10) & "Bitte überprüfen Sie ihren Eingabewert!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End Try
    End Sub

    Private Sub cmdTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransfer.Click
        frmMain.txtMain.SelectedText = txtDestination.Text
        Me.Close()
    End Sub
End Class
