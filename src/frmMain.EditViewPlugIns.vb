' Handles the main editor form's commands: clipboard copy and paste, block indenting and line
' commenting in txtMain, a tree of Method, Scope and Device lines with jumps between those
' keywords, plug-in launch and install, and a file tree of the current file's folder. Each text
' edit builds plain text from the affected lines, passes it through HighlightWholeText and sets
' the result as RTF. It then selects again from character offsets saved before the edit. The text
' explorer and the file manager rebuild their trees on refresh, and the file tree loads deeper
' folders as nodes expand. Shared state read here includes strCurrentPath, booIsEdit and folder
' paths in My.Settings.
Imports System.Windows.Forms.RichTextBoxFinds
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Eigenschaften "

    'Pfad der Datei
    'Bearbeiten-Modus
    'Search-Modus

#End Region
#Region " Bearbeiten "

    '//copy-click
    Private Sub conCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conCopy.Click
        ' An empty selection is skipped. The box keeps line breaks as a bare line feed, so each
        ' one is widened to CR LF for the clipboard copy.
        If txtMain.SelectedText <> Nothing Then
            Clipboard.SetText(txtMain.SelectedText.Replace(vbLf, vbCrLf))
        End If
    End Sub

    '//past-click
    Private Sub conPast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conPast.Click
        ' The clipboard text goes through HighlightWholeText and is set as RTF, replacing any
        ' selection. Paste is only enabled when the clipboard holds text.
        txtMain.SelectedRtf = HighlightWholeText(Clipboard.GetText)
    End Sub

    '//copy all-click
    Private Sub conCopyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conCopyAll.Click
        If txtMain.Text <> Nothing Then
            Clipboard.SetText(txtMain.Text)
        End If
    End Sub

    '//convert-number-click
    Private Sub conConvertNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conConvertNumber.Click
        frmConvertNumber.Show()
    End Sub

    '//is-past-possible
    Private Sub conMain_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles conMain.Opening
        ' This check runs each time the menu opens, so Paste is enabled just when the clipboard
        ' currently holds text.
        If Clipboard.ContainsText = True Then
            conPast.Enabled = True
        Else
            conPast.Enabled = False
        End If
    End Sub

    '//delete-clipboard
    Private Sub cmdDeleteClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteClipboard.Click
        Clipboard.Clear()
    End Sub

    '//view-clipboard
    Private Sub cmdViewClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewClipboard.Click
        frmViewClipboard.Show()
    End Sub

    '//about
    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        frmAbout.Show()
    End Sub

    '//tab-right-click
    Private Sub barTabRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barTabRight.Click
        TabRight()
    End Sub

    '//mark-block
    Private Sub cmdMarkBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarkBlock.Click
        Dim intStartLine, intEndLine As Integer
        intStartLine = txtMain.GetLineFromCharIndex(txtMain.SelectionStart)
        intEndLine = txtMain.GetLineFromCharIndex(txtMain.SelectionStart + txtMain.SelectionLength)
        txtMain.Select(txtMain.GetFirstCharIndexFromLine(intStartLine), txtMain.GetFirstCharIndexFromLine(intEndLine + 1) - 1 - txtMain.GetFirstCharIndexFromLine(intStartLine))
    End Sub

    '//tab-left-click
    Private Sub barTabLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barTabLeft.Click
        TabLeft()
    End Sub

    '//tab-right
    Private Sub TabRight()
        If txtMain.Text <> Nothing Then
            ' Stops drawing of the editor during the replace and reselect. The empty Catch lets an
            ' error fall through to the unlock call after the Try.
            LockWindowUpdate(txtMain.Handle)
            Try
                Dim intShift As Integer = 0
                Dim intSelectionStart As Integer = txtMain.SelectionStart
                ' intLineStart is the first character of the caret's line. intLineEnd first holds
                ' the start of the line with the last selected character, found one before the
                ' selection end.
                Dim intLineStart As Integer = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(txtMain.SelectionStart))
                Dim intLineEnd As Integer = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(txtMain.SelectionStart + txtMain.SelectionLength - 1))
                Dim intStartLine As Integer = txtMain.GetLineFromCharIndex(intLineStart)
                Dim intEndLine As Integer = txtMain.GetLineFromCharIndex(intLineEnd)
                intLineEnd += txtMain.Lines(txtMain.GetLineFromCharIndex(txtMain.SelectionStart + txtMain.SelectionLength - 1)).Length 'Wenn er nur die Zeile markiert wird das letze Zeichen nicht selektiert allso muss es auf die gesamte länge erweitert werden
                If intLineStart = intLineEnd + 1 Or intStartLine = intEndLine Then
                    txtMain.Select(intSelectionStart, txtMain.Lines(intStartLine).Length - (intSelectionStart - intLineStart)) 'Maximalzeile der Markierung ist die länge der markierung...
                    ' The four spaces go in at the caret, not at the line start: the text from the
                    ' caret to the line end is replaced by itself with four spaces in front.
                    ' Removing "\par " keeps those paragraph marks out of the inserted RTF.
                    ' Example: "abc" with the caret at 1 becomes "a    bc", and the caret moves to
                    ' 5.
                    txtMain.SelectedRtf = HighlightWholeText(Space(4) & txtMain.SelectedText & vbCrLf).Replace("\par ", "")
                    txtMain.SelectionLength = 0
                    txtMain.SelectionStart = intSelectionStart + 4
                    Exit Try
                End If
                Dim Lines As String = Nothing
                ' The replaced range runs from the first line's start through the character after
                ' the last line's end, which is its line break. The rebuilt text supplies that
                ' break again as CR LF for each line.
                txtMain.Select(intLineStart, intLineEnd - intLineStart + 1)
                For n As Integer = intStartLine To intEndLine
                    Lines = Lines & Space(4) & txtMain.Lines(n) & vbCrLf
                    ' intShift counts the inserted characters, 4 per line: three lines give
                    ' 12.
                    intShift += 4
                Next n
                txtMain.SelectedRtf = HighlightWholeText(Lines)
                intLineEnd += intShift
                txtMain.SelectionStart = intLineStart
                ' The end offset grows by the inserted spaces, and the whole block, with the break
                ' after its last line, is selected again. Example: lines "ab" and "cd" at 0 end at
                ' 5 and Select(0, 6) is replaced; with 8 spaces added the end becomes 13, and
                ' Select(0, 14) covers "    ab\n    cd\n".
                txtMain.Select(intLineStart, intLineEnd - intLineStart + 1)
            Catch ex As Exception
            End Try
            LockWindowUpdate(IntPtr.Zero)
        End If
    End Sub

    '//tab-left
    Private Sub TabLeft()
        If txtMain.Text <> Nothing Then
            ' This is the same drawing lock as in TabRight, released after the Try even when an
            ' error is swallowed.
            LockWindowUpdate(txtMain.Handle)
            Try
                Dim intShift As Integer = 0
                Dim intSelectionStart As Integer = txtMain.SelectionStart
                Dim intLineStart As Integer = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(txtMain.SelectionStart))
                Dim intLineEnd As Integer = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(txtMain.SelectionStart + txtMain.SelectionLength - 1))
                Dim intStartLine As Integer = txtMain.GetLineFromCharIndex(intLineStart)
                Dim intEndLine As Integer = txtMain.GetLineFromCharIndex(intLineEnd)
                intLineEnd += txtMain.Lines(txtMain.GetLineFromCharIndex(txtMain.SelectionStart + txtMain.SelectionLength - 1)).Length 'Wenn er nur die Zeile markiert wird das letze Zeichen nicht selektiert allso muss es auf die gesamte länge erweitert werden
                ' This is the same single-line test as in TabRight. Here the single-line case
                ' removes up to four spaces next to the caret instead of at the line start.
                If intLineStart = intLineEnd + 1 Or intStartLine = intEndLine Then
                    txtMain.Select(intSelectionStart, txtMain.Lines(intStartLine).Length - (intSelectionStart - intLineStart)) 'Maximalzeile der Markierung ist die länge der markierung...
                    ' Fewer than 4 characters after the caret go to the test of the 4 before it.
                    If txtMain.SelectedText.StartsWith(Space(4)) Then
                        ' First case: the four spaces lie right after the caret and are cut out,
                        ' and the caret stays where it was.
                        txtMain.SelectedRtf = HighlightWholeText(txtMain.SelectedText.Substring(4, txtMain.SelectedText.Length - 4))
                        txtMain.SelectionLength = 0
                        txtMain.SelectionStart = intSelectionStart
                        Exit Try
                    Else 'Wenn selektion nicht am anfang steht aber reiin zeile stimmt (unten(++)-markiert) 
                        ' The caret must be at least four characters into the text for the
                        ' look-back selection to start at a valid index. Otherwise the selection
                        ' is only collapsed back to the caret.
                        If intSelectionStart - 4 >= 0 Then
                            ' Moves the selection back 4 characters, and takes at least 4, to
                            ' test whether the 4 characters before the caret are spaces.
                            txtMain.Select(intSelectionStart - 4, Math.Max(txtMain.Lines(intStartLine).Length - (intSelectionStart - intLineStart), 4))
                            ' Example: in the line "ab    c" with the caret at 6, the first test
                            ' sees only "c". The look-back selects Select(2, Max(1, 4)), which is
                            ' four spaces, so they are cut, the line becomes "abc" and the caret
                            ' goes to 2.
                            If txtMain.SelectedText.Substring(0, 4) = Space(4) Then
                                txtMain.SelectedRtf = HighlightWholeText(txtMain.SelectedText.Substring(4, txtMain.SelectedText.Length - 4))
                                txtMain.SelectionLength = 0
                                txtMain.SelectionStart = intSelectionStart - 4
                            Else
                                txtMain.SelectionLength = 0
                                txtMain.SelectionStart = intSelectionStart
                            End If
                        Else
                            txtMain.SelectionLength = 0
                            txtMain.SelectionStart = intSelectionStart
                        End If
                        Exit Try
                    End If
                End If
                Dim Lines As String = Nothing
                txtMain.Select(intLineStart, intLineEnd - intLineStart + 1)
                For n As Integer = intStartLine To intEndLine
                    ' Only lines that start with four spaces lose them and add to intShift.
                    ' Shorter indents and tabs stay as they are.
                    If txtMain.Lines(n).StartsWith(Space(4)) Then
                        Lines = Lines & txtMain.Lines(n).Substring(4, txtMain.Lines(n).Length - 4) & vbCrLf
                        intShift += 4
                    Else
                        Lines = Lines & txtMain.Lines(n) & vbCrLf
                    End If
                Next n
                txtMain.SelectedRtf = HighlightWholeText(Lines)
                ' The block end moves left by the removed characters, so the reselect covers the
                ' shortened block through its last line break.
                intLineEnd -= intShift
                txtMain.SelectionStart = intLineStart
                txtMain.Select(intLineStart, intLineEnd - intLineStart + 1)
            Catch ex As Exception
            End Try
            LockWindowUpdate(IntPtr.Zero)
        End If
    End Sub

    '//comment-out-click
    Private Sub barCommentOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barCommentOut.Click
        CommentOut()
    End Sub

    '//comment-in-click
    Private Sub barCommentIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barCommentIn.Click
        CommentIn()
    End Sub

    '//comment-out
    Private Sub CommentOut()
        If txtMain.Text <> Nothing Then
            Dim intShift As Integer = 0
            ' The line bounds are found the same way as in TabRight.
            Dim intLineStart As Integer = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(txtMain.SelectionStart))
            Dim intLineEnd As Integer = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(txtMain.SelectionStart + txtMain.SelectionLength - 1))
            Dim intStartLine As Integer = txtMain.GetLineFromCharIndex(intLineStart)
            Dim intEndLine As Integer = txtMain.GetLineFromCharIndex(intLineEnd)
            intLineEnd += txtMain.Lines(txtMain.GetLineFromCharIndex(txtMain.SelectionStart + txtMain.SelectionLength - 1)).Length
            ' Only an empty selection with the caret at a line start takes this branch, and then
            ' intLineEnd is the end of the previous line. Any other selection, even one inside a
            ' single line, takes the Else branch and comments every touched line whole.
            If intLineStart = intLineEnd + 1 Then
                txtMain.Select(intLineStart, txtMain.Lines(intStartLine).Length)
                ' The caret's whole line gets "//" in front. As in TabRight's single-line case,
                ' "\par " is removed from the RTF.
                txtMain.SelectedRtf = HighlightWholeText("//" & txtMain.SelectedText & vbCrLf).Replace("\par ", "")
                intShift += 2
            Else
                Dim Lines As String = Nothing
                ' The replaced range includes the line break after the last line, which each
                ' rebuilt line restores as CR LF.
                txtMain.Select(intLineStart, intLineEnd - intLineStart + 1)
                For n As Integer = intStartLine To intEndLine
                    Lines = Lines & "//" & txtMain.Lines(n) & vbCrLf
                    intShift += 2
                Next n
                txtMain.SelectedRtf = HighlightWholeText(Lines)
            End If
            ' Worked numbers for the first branch: the caret at 3 in "ab\ncd" gives intLineEnd 2.
            ' Adding 2 makes it 4, so Select(3, 2) leaves just the new "//" selected.
            intLineEnd += intShift
            txtMain.SelectionStart = intLineStart
            txtMain.Select(intLineStart, intLineEnd - intLineStart + 1)
        End If
    End Sub

    '//comment-in
    Private Sub CommentIn()
        If txtMain.Text <> Nothing Then
            Dim intShift As Integer = 0
            Dim intLineStart As Integer = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(txtMain.SelectionStart))
            Dim intLineEnd As Integer = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(txtMain.SelectionStart + txtMain.SelectionLength - 1))
            Dim intStartLine As Integer = txtMain.GetLineFromCharIndex(intLineStart)
            Dim intEndLine As Integer = txtMain.GetLineFromCharIndex(intLineEnd)
            intLineEnd += txtMain.Lines(txtMain.GetLineFromCharIndex(txtMain.SelectionStart + txtMain.SelectionLength - 1)).Length
            If intLineStart = intLineEnd + 1 Then
                ' intLineEnd is the previous line's end here: the caret's line ends the reselect.
                intLineEnd = intLineStart + txtMain.Lines(intStartLine).Length - 1
                txtMain.Select(intLineStart, txtMain.Lines(intStartLine).Length)
                ' Only a "//" at the very start of the line is removed. A marker after indentation
                ' stays.
                If txtMain.SelectedText.StartsWith("//") Then
                    txtMain.SelectedRtf = HighlightWholeText(txtMain.SelectedText.Substring(2, txtMain.SelectedText.Length - 2))
                    intShift += 2
                End If
            Else
                Dim Lines As String = Nothing
                txtMain.Select(intLineStart, intLineEnd - intLineStart + 1)
                For n As Integer = intStartLine To intEndLine
                    ' Each line is uncommented on its own, so in a block that mixes commented and
                    ' plain lines the plain ones stay unchanged.
                    If txtMain.Lines(n).StartsWith("//") Then
                        Lines = Lines & txtMain.Lines(n).Substring(2, txtMain.Lines(n).Length - 2) & vbCrLf
                        intShift += 2
                    Else
                        Lines = Lines & txtMain.Lines(n) & vbCrLf
                    End If
                Next n
                txtMain.SelectedRtf = HighlightWholeText(Lines)
            End If
            ' Worked example for the first branch: "//ab" starting at 3 gives intLineEnd 6.
            ' Removing two characters makes it 4, so Select(3, 2) covers "ab".
            intLineEnd -= intShift
            txtMain.SelectionStart = intLineStart
            txtMain.Select(intLineStart, intLineEnd - intLineStart + 1)
        End If
    End Sub

    '//todo-comment-click
    Private Sub conToDoComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conToDoComment.Click
        frmToDoComment.Show()
    End Sub

    '//debug-delete-click
    Private Sub barDeleteDebugFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barDeleteDebugFolder.Click
        Try
            ' Only files directly in the folder are deleted, and subfolders stay. The first file
            ' that fails ends the loop with the message, and files deleted before it stay gone.
            For Each strFile As String In Directory.GetFiles(My.Settings.strDebugFolder)
                File.Delete(strFile)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End Try
    End Sub
    '//clear-release-click
    Private Sub cmdClearReleasedic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearReleasedic.Click
        Try
            ' This works like the debug folder clean-up, but for the folder in
            ' My.Settings.strReleaseFolder.
            For Each strFile As String In Directory.GetFiles(My.Settings.strReleaseFolder)
                File.Delete(strFile)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End Try
    End Sub

    '//searchscreen-click
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' booSearchOnly is set before the form opens, so it already reads True when frmSearch is
        ' shown.
        booSearchOnly = True
        frmSearch.Show()
    End Sub

#End Region
#Region " Anzeigen "

    '//whole-screen-click
    Private Sub cmdWholeScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWholeScreen.Click
        ' The border style serves as the full-screen flag. Going full screen maximizes first and
        ' then drops the border. Leaving full screen only restores the border, so the window stays
        ' maximized.
        If Me.FormBorderStyle = FormBorderStyle.Sizable Then
            Me.WindowState = FormWindowState.Maximized
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Me.FormBorderStyle = FormBorderStyle.Sizable
        End If
    End Sub

    '//explorer-sort
    Private Sub barExplorerSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barExplorerSort.Click
        treTextExplorer.Sort()
    End Sub
    '//explorer-expandall
    Private Sub barExplorerExpandAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barExplorerExpandAll.Click
        treTextExplorer.ExpandAll()
    End Sub

    '//explorer-refresh
    Private Sub barExplorerRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barExplorerRefresh.Click
        With treTextExplorer
            ' The three root nodes are fixed: index 0 collects Device lines, 1 Method lines and 2
            ' Scope lines. Only their children are rebuilt.
            .Nodes.Item(0).Nodes.Clear()
            .Nodes.Item(1).Nodes.Clear()
            .Nodes.Item(2).Nodes.Clear()
        End With
        Dim startindex As Integer
        Dim strNodeName As String = Nothing
        Dim stringSearchOptions As RichTextBoxFinds = MatchCase Or NoHighlight
        lblState.Text = "Aktion: Aktualisiere CodeExplorer"
        lblState.Visible = True
        ' DoEvents lets the status label paint before the search loops hold the UI thread.
        Application.DoEvents()
        treTextExplorer.BeginUpdate()
        ' startindex starts at 0 by default. After each hit the next search starts one character
        ' after it, and Find returning -1 ends the loop. MatchCase is set without WholeWord, so
        ' every occurrence counts, and a line holding the word twice gives two nodes.
        Do Until startindex < 0
            startindex = txtMain.Find("Method", startindex, stringSearchOptions)
            If startindex >= 0 Then
                ' The node name is the whole line holding the hit, trimmed, with the keyword and
                ' every parenthesis removed.
                strNodeName = txtMain.Lines(txtMain.GetLineFromCharIndex(startindex)).Trim
                strNodeName = strNodeName.Replace("Method", "")
                strNodeName = strNodeName.Replace("(", "")
                strNodeName = strNodeName.Replace(")", "")
                ' Worked example: "Method (_STA, 0)" becomes " _STA, 0" after the replacements,
                ' and then " _STA (0)". The leading space stays in the node name, which is why the
                ' double-click handler calls Trim. A line without a comma keeps just the name.
                If strNodeName.Contains(",") Then strNodeName = strNodeName.Substring(0, strNodeName.IndexOf(",")) & " (" & strNodeName.Substring(strNodeName.IndexOf(",") + 1, strNodeName.Length - (strNodeName.IndexOf(",") + 1)).Trim & ")"
                ' Key and text are both the formatted name, and method nodes use image index 0.
                treTextExplorer.Nodes.Item(1).Nodes.Add(strNodeName, strNodeName, 0, 0)
                startindex += 1
            End If
        Loop
        startindex = 0
        Do Until startindex < 0
            startindex = txtMain.Find("Scope", startindex, stringSearchOptions)
            If startindex >= 0 Then
                ' Example: "Scope (ABC)" gives " ABC", keeping the leading space as method names
                ' do.
                strNodeName = txtMain.Lines(txtMain.GetLineFromCharIndex(startindex)).Trim
                strNodeName = strNodeName.Replace("Scope", "")
                strNodeName = strNodeName.Replace("(", "")
                strNodeName = strNodeName.Replace(")", "")
                treTextExplorer.Nodes.Item(2).Nodes.Add(strNodeName, strNodeName, 2, 2)
                startindex += 1
            End If
        Loop
        startindex = 0
        Do Until startindex < 0
            startindex = txtMain.Find("Device", startindex, stringSearchOptions)
            If startindex >= 0 Then
                strNodeName = txtMain.Lines(txtMain.GetLineFromCharIndex(startindex)).Trim
                strNodeName = strNodeName.Replace("Device", "")
                strNodeName = strNodeName.Replace("(", "")
                strNodeName = strNodeName.Replace(")", "")
                ' Device names are built the same way and go under root 0 with image index 1.
                treTextExplorer.Nodes.Item(0).Nodes.Add(strNodeName, strNodeName, 1, 1)
                startindex += 1
            End If
        Loop
        lblState.Visible = False
        treTextExplorer.EndUpdate()
    End Sub

    ' The jumps below select each hit themselves as well, since Mono's Find does not.
    '//explorer-doubleclick
    Private Sub treTextExplorer_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treTextExplorer.NodeMouseDoubleClick
        ' WholeWord keeps the rebuilt declaration text from matching inside a longer word.
        Dim stringSearchOptions As RichTextBoxFinds = WholeWord
        With treTextExplorer.SelectedNode
            ' Only children of the three roots are jump targets. The root text at the start of
            ' FullPath tells which kind of node it is.
            If .Level = 1 Then
                If .FullPath.Substring(0, 6) = "Device" Then
                    ' The search text is rebuilt from the node name, so the jump only finds text
                    ' written exactly as "Device (name)", with one space before the parenthesis.
                    txtMain.Select(txtMain.Find("Device (" & .Name.Trim & ")", stringSearchOptions), ("Device (" & .Name.Trim & ")").Length)
                    txtMain.Focus()
                ElseIf .FullPath.Substring(0, 5) = "Scope" Then
                    txtMain.Select(txtMain.Find("Scope (" & .Name.Trim & ")", stringSearchOptions), ("Scope (" & .Name.Trim & ")").Length)
                    txtMain.Focus()
                ElseIf .FullPath.Substring(0, 6) = "Method" Then
                    ' Swapping " (" for ", " undoes the refresh formatting. Node " ABC (1)" trims
                    ' to "ABC (1)" and becomes "Method (ABC, 1)", since the closing parenthesis is
                    ' already part of the name.
                    txtMain.Select(txtMain.Find("Method (" & .Name.Trim.Replace(" (", ", "), stringSearchOptions), ("Method (" & .Name.Trim.Replace(" (", ", ")).Length)
                    txtMain.Focus()
                End If
            End If
        End With
    End Sub

    '//explorer-next-method
    Private Sub cmdNextMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextMethod.Click
        If txtMain.Text <> Nothing Then
            ' The search starts one past the caret, so a keyword right at the caret is skipped.
            ' Math.Min keeps that start within the text when the caret is at the end.
            If txtMain.Find("Method", Math.Min(txtMain.SelectionStart + 1, txtMain.TextLength), WholeWord) < 0 Then
                MsgBox("Es wurde keine Methode gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
            Else
                ' The same search runs again to get the index; the text has not changed, so it
                ' finds the same hit. The 6 is the length of "Method".
                txtMain.Select(txtMain.Find("Method", txtMain.SelectionStart + 1, WholeWord), 6)
            End If
        Else
            MsgBox("Es wurde keine Methode gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End If
    End Sub

    '//explorer-previous-method
    Private Sub cmdPreviousMethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreviousMethod.Click
        If txtMain.Text <> Nothing Then
            ' A reverse search over the text from 0 to the caret finds the last "Method" before
            ' it. WholeWord is not set here.
            If txtMain.Find("Method", 0, txtMain.SelectionStart, RichTextBoxFinds.Reverse) < 0 Then
                MsgBox("Es wurde keine Methode gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
            Else
                txtMain.Select(txtMain.Find("Method", 0, txtMain.SelectionStart, RichTextBoxFinds.Reverse), 6)
            End If
        Else
            MsgBox("Es wurde keine Methode gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End If
    End Sub
    '//explorer-next-device
    Private Sub cmdNextDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextDevice.Click
        If txtMain.Text <> Nothing Then
            ' This works like the method jump; the 6 below is the length of "Device".
            If txtMain.Find("Device", Math.Min(txtMain.SelectionStart + 1, txtMain.TextLength), WholeWord) < 0 Then
                MsgBox("Es wurde kein Device gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
            Else
                txtMain.Select(txtMain.Find("Device", txtMain.SelectionStart + 1, WholeWord), 6)
            End If
        Else
            MsgBox("Es wurde kein Device gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End If
    End Sub
    '//explorer-next-scope
    Private Sub cmdNextScope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextScope.Click
        If txtMain.Text <> Nothing Then
            ' This works like the method jump; the 5 below is the length of "Scope".
            If txtMain.Find("Scope", Math.Min(txtMain.SelectionStart + 1, txtMain.TextLength), WholeWord) < 0 Then
                MsgBox("Es wurde kein Scope gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
            Else
                txtMain.Select(txtMain.Find("Scope", txtMain.SelectionStart + 1, WholeWord), 5)
            End If
        Else
            MsgBox("Es wurde kein Scope gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End If
    End Sub

    '//explorer-previous-device
    Private Sub cmdPreviousDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreviousDevice.Click
        If txtMain.Text <> Nothing Then
            ' This is a reverse search over the text before the caret, as for methods, selecting
            ' the six characters of "Device".
            If txtMain.Find("Device", 0, txtMain.SelectionStart, RichTextBoxFinds.Reverse) < 0 Then
                MsgBox("Es wurde kein Device gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
            Else
                txtMain.Select(txtMain.Find("Device", 0, txtMain.SelectionStart, RichTextBoxFinds.Reverse), 6)
            End If
        Else
            MsgBox("Es wurde kein Device gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End If
    End Sub
    '//explorer-previous-scope
    Private Sub cmdPreviousScope_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreviousScope.Click
        If txtMain.Text <> Nothing Then
            ' This is a reverse search over the text before the caret, selecting the five
            ' characters of "Scope".
            If txtMain.Find("Scope", 0, txtMain.SelectionStart, RichTextBoxFinds.Reverse) < 0 Then
                MsgBox("Es wurde kein Scope gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
            Else
                txtMain.Select(txtMain.Find("Scope", 0, txtMain.SelectionStart, RichTextBoxFinds.Reverse), 5)
            End If
        Else
            MsgBox("Es wurde kein Scope gefunden!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End If
    End Sub

    '//show-sidebar-click
    Private Sub cmdShowSidebar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowSidebar.Click
        ' The check mark, the sidebar visibility and the stored setting are flipped together so
        ' they stay in step.
        If cmdShowSidebar.Checked = True Then
            cmdShowSidebar.Checked = False
            tabSidebar.Visible = False
            My.Settings.booShowSidebar = False
        Else
            cmdShowSidebar.Checked = True
            tabSidebar.Visible = True
            My.Settings.booShowSidebar = True
        End If
    End Sub

#End Region
#Region " PlugIn "

    '//plugin_Click
    Private Sub PlugIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        With New Process
            ' Example: path C:\a\b.zendador with booIsEdit True gives the arguments
            ' "C:\a\b.zendador" -True, quotes included, so a path with spaces stays one argument.
            .StartInfo.Arguments = Chr(34) & strCurrentPath & Chr(34) & " -" & booIsEdit
            ' The plug-in name is sender.ToString, so the item that raises this must convert to
            ' the plug-in's base name. It has no Handles clause and runs only for items wired to
            ' it.
            .StartInfo.FileName = Application.StartupPath & "\PlugIns\" & sender.ToString & ".exe"
            ' A Java plug-in (Name.jar) runs with java -jar, its start parameters before these.
            If Not File.Exists(.StartInfo.FileName) Then
                Dim strJar As String = Path.Combine(Application.StartupPath, "PlugIns", sender.ToString & ".jar")
                ' Arguments are rebuilt before FileName changes, because the exe path was needed
                ' for the existence test. The name.jar.parameter file must sit next to the jar,
                ' and its text goes between the jar path and the editor arguments.
                .StartInfo.Arguments = "-jar """ & strJar & """ " & File.ReadAllText(strJar & ".parameter") & " " & .StartInfo.Arguments
                .StartInfo.FileName = "java"
            End If
            ' Start does not wait, so the plug-in runs beside the editor.
            .Start()
        End With
    End Sub

    '//file-header-click
    Private Sub cmdFileHeader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileHeader.Click
        frmFileHeader.Show()
    End Sub

    '//add-plugin-click
    Private Sub cmdAddPlugIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddPlugIn.Click
        Try
            With dlgFileOpen
                ' FileName is cleared first, so a cancelled dialog leaves it empty and the copy is
                ' skipped.
                .FileName = Nothing
                .Filter = "Ausführbare Dateien (*.exe)|*.exe"
                .Title = "PlugIn hinzufügen"
                .ShowDialog()
                If .FileName <> Nothing Then
                    ' The file name is cut from the last separator on, separator included, and
                    ' placed under PlugIns. Overwrite True replaces a plug-in of the same name.
                    ' The filter offers only .exe files.
                    File.Copy(.FileName, Application.StartupPath & "\PlugIns\" & .FileName.Substring(.FileName.LastIndexOf(Path.DirectorySeparatorChar), .FileName.Length - .FileName.LastIndexOf(Path.DirectorySeparatorChar)), True)
                    MsgBox("Das Plugin wurde erfolgreich hinzugefügt und wird nach einem Programmneustart verfügbar sein!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End Try
    End Sub

#End Region
#Region " Datei-Manager "

    '//get-subnotes-click
    Private Sub treFile_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treFile.BeforeExpand
        ' The root at level 0 is filled by barFileManagerRefresh_Click, not here. FullPath joins
        ' the node texts, starting from the root's folder path, and is used as the disk path of
        ' the expanded folder.
        If e.Node.Level > 0 Then
            e.Node.Nodes.Clear()
            Dim intCount As Integer = 0
            ' Each subfolder is listed with its own subfolders and files loaded one level deeper,
            ' so the new node already has children and can be expanded. Expanding it later runs
            ' this handler again, which clears and relists them.
            For Each strFolder As String In Directory.GetDirectories(e.Node.FullPath)
                ' The "Folder_" and "File_" key prefixes keep a folder and a file of the same name
                ' apart. Folders use image 3 and files use image 4.
                e.Node.Nodes.Add("Folder_" & strFolder.Substring(strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFolder.Length - (strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFolder.Substring(strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFolder.Length - (strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)
                Try
                    For Each strUnterFolder As String In Directory.GetDirectories(strFolder)
                        e.Node.Nodes(intCount).Nodes.Add("Folder_" & strUnterFolder.Substring(strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strUnterFolder.Length - (strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strUnterFolder.Substring(strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strUnterFolder.Length - (strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)
                    Next
                    For Each strFile As String In Directory.GetFiles(strFolder)
                        e.Node.Nodes(intCount).Nodes.Add("File_" & strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)
                    Next
                Catch ex As UnauthorizedAccessException
                    ' A folder whose contents may not be read is listed without them.
                End Try
                ' intCount is the index of the folder node just added. It stays right because all
                ' folders are added before any file.
                intCount += 1
            Next
            For Each File As String In Directory.GetFiles(e.Node.FullPath)
                e.Node.Nodes.Add("File_" & File.Substring(File.LastIndexOf(Path.DirectorySeparatorChar) + 1, File.Length - (File.LastIndexOf(Path.DirectorySeparatorChar) + 1)), File.Substring(File.LastIndexOf(Path.DirectorySeparatorChar) + 1, File.Length - (File.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)
            Next
        End If
    End Sub
    '//get-whole-tree-click
    Private Sub barFileManagerRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barFileManagerRefresh.Click
        ' This runs only when a current file path is set, and lists that file's folder.
        If strCurrentPath <> Nothing Then
            lblState.Visible = True
            lblState.Text = "Aktion: Aktualisiere Datei-Manager"
            Application.DoEvents()
            Dim intCount As Integer = 0
            With treFile
                .BeginUpdate()
                .Nodes(0).Nodes.Clear()
                ' Example: "C:\acpi\dsdt.zendador" gives the root text "C:\acpi\", including the
                ' trailing backslash.
                .Nodes(0).Text = strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar) + 1)
            End With
            ' The folder is listed like in treFile_BeforeExpand, two levels deep.
            For Each strFolder As String In Directory.GetDirectories(strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar) + 1))
                ' "System Volume Information" is skipped, and intCount rises only for folders
                ' actually added, so it still indexes the last added node.
                If strFolder.EndsWith("System Volume Information") = False Then
                    treFile.Nodes(0).Nodes.Add("Folder_" & strFolder.Substring(strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFolder.Length - (strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFolder.Substring(strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFolder.Length - (strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)
                    Try
                        For Each strUnterFolder As String In Directory.GetDirectories(strFolder)
                            treFile.Nodes(0).Nodes(intCount).Nodes.Add("Folder_" & strUnterFolder.Substring(strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strUnterFolder.Length - (strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strUnterFolder.Substring(strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strUnterFolder.Length - (strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)
                        Next
                        For Each strFile As String In Directory.GetFiles(strFolder)
                            treFile.Nodes(0).Nodes(intCount).Nodes.Add("File_" & strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)
                        Next
                    Catch ex As UnauthorizedAccessException
                        ' A folder whose contents may not be read is listed without them.
                    End Try
                    intCount += 1
                End If
            Next
            ' The folder path is taken here without its trailing separator, and it names the same
            ' folder as the listing above.
            For Each File As String In Directory.GetFiles(strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar)))
                treFile.Nodes(0).Nodes.Add("File_" & File.Substring(File.LastIndexOf(Path.DirectorySeparatorChar) + 1, File.Length - (File.LastIndexOf(Path.DirectorySeparatorChar) + 1)), File.Substring(File.LastIndexOf(Path.DirectorySeparatorChar) + 1, File.Length - (File.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)
            Next
            treFile.EndUpdate()
            lblState.Visible = False
        End If
    End Sub

#End Region
End Class
