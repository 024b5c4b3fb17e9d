Public Class frmGotoLine

    Private Sub frmGotoLine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Upper bound plus one is the line count: three lines give bound 2 and the label "(1 -
        ' 3)".
        Me.lblLine.Text = "Zeilennummer (1 - " & frmMain.txtMain.Lines.GetUpperBound(0) + 1 & "):"
    End Sub

    Private Sub cmdGoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoto.Click
        Dim intLine As Integer
        ' Empty input, or input that is no whole number within the Integer range, only shows a
        ' warning and leaves the dialog open for another try.
        If Me.txtLine.Text <> Nothing And Int32.TryParse(Me.txtLine.Text, intLine) Then
            If intLine > 0 And intLine <= frmMain.txtMain.Lines.GetUpperBound(0) + 1 Then
                frmMain.txtMain.SelectionStart = frmMain.txtMain.GetFirstCharIndexFromLine(intLine - 1)
                Me.Close()
            Else
                MsgBox("Die gewünschte Zeile ist nicht vorhanden!", MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
            End If
        Else
            MsgBox("Bitte überprüfen Sie ihre Eingabe!", MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
