Public Class frmToDoComment

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Indents the block by the cursor's column: with the cursor 4 characters into its line, every
    ''' line gets 4 leading spaces.
    ''' </summary>
    Private Sub cmdTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransfer.Click
        Dim Einrückung As Integer
        Dim Aktuelle_Position As Integer
        Dim Aktuelle_Zeile As Integer
        Dim Aktueller_Zeichenindex As Integer
        Dim ZeilenText As String = Nothing
        Dim ToDo_Text As String

        'Aktuelle Position herausfinden
        Aktuelle_Position = frmMain.txtMain.SelectionStart
        'Aktuelle Zeile rausfinden
        Aktuelle_Zeile = frmMain.txtMain.GetLineFromCharIndex(frmMain.txtMain.SelectionStart)
        'Ersten Zeichenindex dieser Zeile herausfinden
        Aktueller_Zeichenindex = frmMain.txtMain.GetFirstCharIndexFromLine(Aktuelle_Zeile)
        'Einrückung ermitteln 
        Einrückung = Aktuelle_Position - Aktueller_Zeichenindex

        'Hier wird ZeilenText generiert!
        For Indizees As Integer = 0 To txtDescription.Lines.GetUpperBound(0)
            ZeilenText &= Space(Einrückung) & "* " & " " & txtDescription.Lines.GetValue(Indizees).ToString & vbNewLine
        Next

        'Hier den eigentlichen Text definieren.
        ToDo_Text = vbNewLine & Space(Einrückung) _
                                & "/* " _
                                & "ToDo: " _
                                & txtAuthor.Text _
                                & " -> " _
                                & "Priorität = " _
                                & comPriority.Text _
                                & vbNewLine _
                                & ZeilenText _
                                & Space(Einrückung) _
                                & "*/"

        ' This replaces any current selection with the coloured RTF.
        frmMain.txtMain.SelectedRtf = HighlightWholeText(ToDo_Text)
        Me.Close()
    End Sub

    Private Sub frmToDoComment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DropDownList keeps the priority at one of 1 to 10.
        comPriority.SelectedIndex = 0
    End Sub
End Class
