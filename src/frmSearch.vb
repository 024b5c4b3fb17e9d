Public Class frmSearch
    ''' <summary>
    ''' This is a field initializer, so the first search starts at the main caret position from when
    ''' this form was constructed, not from when it is shown.
    ''' </summary>
    Private intPos As Int32 = frmMain.txtMain.SelectionStart
    Private booIsMark As Boolean = False

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Dim intSearchOptions = RichTextBoxFinds.None

        If chkLetter.Checked = True Then
            ' Each flag is added at most once, so + acts as Or, e.g. MatchCase + Reverse = 4 + 16
            ' = 20.
            intSearchOptions = intSearchOptions + RichTextBoxFinds.MatchCase
        End If

        If chkWholeWords.Checked = True Then
            intSearchOptions = intSearchOptions + RichTextBoxFinds.WholeWord
        End If

        ' Upward the search runs from the top to a hit that starts before intPos.
        Dim intStart As Integer = Math.Min(intPos, frmMain.txtMain.TextLength), intEnd As Integer = -1
        If chkSearchUp.Checked = True Then
            intSearchOptions = intSearchOptions + RichTextBoxFinds.Reverse
            intStart = 0
            intEnd = intPos + txtSearchString.Text.Length - 1
        End If



        ' Find returns -1 when nothing matches. Otherwise it selects the hit and returns its start
        ' index.
        If frmMain.txtMain.Find(txtSearchString.Text, intStart, intEnd, intSearchOptions) < 0 Then
            MsgBox("Keine Suchergebnisse gefunden!", MsgBoxStyle.Information, "ZENDADOR Notepad")
        Else
            intPos = frmMain.txtMain.Find(txtSearchString.Text, intStart, intEnd, intSearchOptions)
            ' Mono's Find does not select the hit itself.
            frmMain.txtMain.Select(intPos, txtSearchString.Text.Length)
            frmMain.txtMain.Focus()
            ' The next search starts one past this hit's start, so the same hit is not found
            ' again; upward it ends before this hit.
            If chkSearchUp.Checked = False Then intPos = intPos + 1
            booIsMark = True
        End If

    End Sub

    Private Sub barReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barReplace.Click
        txtReplaceString.Enabled = True
        cmdReplace.Enabled = True
    End Sub

    Private Sub barSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barSearch.Click
        txtReplaceString.Enabled = False
        cmdReplace.Enabled = False
    End Sub

    Private Sub cmdReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReplace.Click
        If booIsMark = True Then
            ' A found hit leaves intPos one past its start (upward, at its start). Stepping back,
            ' e.g. from 11 to 10 (upward from 10 to 11), makes the replace match that hit rather
            ' than the next one.
            intPos = If(chkSearchUp.Checked, intPos + 1, intPos - 1)
            booIsMark = False
        End If

        Dim intSearchOptions = RichTextBoxFinds.None

        If chkLetter.Checked = True Then
            intSearchOptions = intSearchOptions + RichTextBoxFinds.MatchCase
        End If

        If chkWholeWords.Checked = True Then
            intSearchOptions = intSearchOptions + RichTextBoxFinds.WholeWord
        End If

        ' Upward the search runs from the top to a hit that starts before intPos.
        Dim intStart As Integer = Math.Min(intPos, frmMain.txtMain.TextLength), intEnd As Integer = -1
        If chkSearchUp.Checked = True Then
            intSearchOptions = intSearchOptions + RichTextBoxFinds.Reverse
            intStart = 0
            intEnd = intPos + txtSearchString.Text.Length - 1
        End If



        If frmMain.txtMain.Find(txtSearchString.Text, intStart, intEnd, intSearchOptions) < 0 Then
            MsgBox("Keine Suchergebnisse gefunden!", MsgBoxStyle.Information, "ZENDADOR Notepad")
        Else
            intPos = frmMain.txtMain.Find(txtSearchString.Text, intStart, intEnd, intSearchOptions)
            ' Mono's Find does not select the hit itself.
            frmMain.txtMain.Select(intPos, txtSearchString.Text.Length)
            frmMain.txtMain.Focus()
            frmMain.txtMain.SelectedText = txtReplaceString.Text
            If chkSearchUp.Checked = False Then intPos = intPos + 1
        End If
    End Sub

    Private Sub txtSearchString_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchString.TextChanged
        ' New search text makes the last hit stale, so replace must not step back.
        booIsMark = False
    End Sub

    ''' <summary>
    ''' Load runs only before this instance is first displayed, so showing it again keeps its
    ''' current mode until a toolbar button switches it.
    ''' </summary>
    Private Sub frmSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frmMain.booSearchOnly = True Then
            txtReplaceString.Enabled = False
            cmdReplace.Enabled = False
        Else
            txtReplaceString.Enabled = True
            cmdReplace.Enabled = True
        End If
    End Sub


End Class
