' Runs the editor window's menu and toolbar commands, the file tree launcher, the error and
' warning lists, and the main text box txtMain, which offers keyword completion and colours
' keywords as the user types. Keystrokes pass first through txtMain_KeyDown, which handles Escape,
' Tab indenting and arrow navigation in the suggestion list lstIDE, and opens that list on
' Ctrl+Space. They then pass through txtMain_KeyUp, which filters or commits the suggestion,
' inserts closing characters, indents after Enter and calls ColorKeywordAt. The shared flag
' booDoKeyUp lets KeyDown tell the next KeyUp to skip its work once. Word bounds come from the
' regStart and regEnd patterns, keyword data from KeyWordlist and colouring from
' HighlightWholeText, with LockWindowUpdate around the selection changes.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flips the menu check and the stored visual-styles setting together and saves the settings at
    ''' once, so the choice is still there at the next launch; the running window is not restyled
    ''' here, which is what the message tells the user.
    ''' </summary>
    Private Sub cmdEnableVisualStyles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnableVisualStyles.Click
        If Not cmdEnableVisualStyles.Checked Then
            My.Settings.booVisualStyles = True
            cmdEnableVisualStyles.Checked = True
        Else
            My.Settings.booVisualStyles = False
            cmdEnableVisualStyles.Checked = False
        End If
        My.Settings.Save()
        MsgBox("Diese Einstellung wird nach einem Programmneustart verfügbar sein!", MsgBoxStyle.Information, "ZENDADOR Notepad")
    End Sub

    ''' <summary>
    ''' Shows the default instance of the other form without blocking this one.
    ''' </summary>
    Private Sub cmdJavaPlugin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdJavaPlugin.Click
        frmJavaPlugInImmigration.Show()
    End Sub

    ''' <summary>
    ''' Double-clicking a file node opens that file with the program the shell associates with it;
    ''' errors such as a missing file are shown in a message box.
    ''' </summary>
    Private Sub treFile_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treFile.NodeMouseDoubleClick
        ' If the selected node is not the root node and is a file
        If treFile.SelectedNode.Level > 0 AndAlso treFile.SelectedNode.Name.Substring(0, 5) = "File_" Then
            Try
                Dim p As New System.Diagnostics.Process
                ' The path is the root node's text plus the part of FullPath after that text.
                ' Example: root "C:\Proj" and FullPath "C:\Proj\src\a.c" give "C:\Proj" &
                ' "\src\a.c".
                p.StartInfo.FileName = treFile.Nodes(0).Text & treFile.SelectedNode.FullPath.Substring(treFile.Nodes(0).Text.Length, treFile.SelectedNode.FullPath.Length - treFile.Nodes(0).Text.Length)
                p.Start()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Menu counterpart of the double-click handler; it focuses the tree first and opens the
    ''' currently selected file node the same way.
    ''' </summary>
    Private Sub barFileManagerOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barFileManagerOpen.Click
        treFile.Select()
        ' If the selected node is not the root node and is a file
        If treFile.SelectedNode.Level > 0 AndAlso treFile.SelectedNode.Name.Substring(0, 5) = "File_" Then
            Try
                Dim p As New System.Diagnostics.Process
                p.StartInfo.FileName = treFile.Nodes(0).Text & treFile.SelectedNode.FullPath.Substring(treFile.Nodes(0).Text.Length, treFile.SelectedNode.FullPath.Length - treFile.Nodes(0).Text.Length)
                p.Start()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Recolours the whole document. DoEvents lets the status label paint before the slow rebuild
    ''' starts.
    ''' </summary>
    Private Sub cmdRefreshHighlighting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefreshHighlighting.Click
        With Me
            .lblState.Text = "Aktualisiere Syntax Highlighting"
            .lblState.Visible = True
            Application.DoEvents()
            ' The text box uses bare line feeds, so they become CR LF before HighlightWholeText
            ' runs; assigning Rtf replaces the entire content with the coloured version.
            .txtMain.Rtf = HighlightWholeText(.txtMain.Text.Replace(ChrW(10), Microsoft.VisualBasic.vbNewLine))
            .lblState.Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Uppercases only the selection and pastes it back as highlighted RTF, so the changed words
    ''' keep their keyword colours.
    ''' </summary>
    Private Sub cmdMakeBigLetters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMakeBigLetters.Click
        txtMain.SelectedRtf = HighlightWholeText(txtMain.SelectedText.Replace(ChrW(10), Microsoft.VisualBasic.vbNewLine).ToUpper)
    End Sub

    ''' <summary>
    ''' Same as the uppercase command, but lowercases the selection.
    ''' </summary>
    Private Sub cmdMakeSmallLetters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMakeSmallLetters.Click
        txtMain.SelectedRtf = HighlightWholeText(txtMain.SelectedText.Replace(ChrW(10), Microsoft.VisualBasic.vbNewLine).ToLower)
    End Sub

    ''' <summary>
    ''' Opens the configured feedback address with the shell's default handler.
    ''' </summary>
    Private Sub cmdSendFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendFeedback.Click
        Process.Start(My.Settings.strFeedbackURL)
    End Sub

    ''' <summary>
    ''' Opens the configured bug report address with the shell's default handler.
    ''' </summary>
    Private Sub cmdSendBugMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendBugMessage.Click
        Process.Start(My.Settings.strBugMessageURL)
    End Sub

    Private Sub cmdEditLicenseTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditLicenseTemplates.Click
        frmEditLicenceTemplate.Show()
    End Sub

    ''' <summary>
    ''' Inserts a licence template at the caret as a block comment. The clicked item's ToString text
    ''' is matched against each row's Title, and every matching row is inserted, so duplicate titles
    ''' insert several blocks.
    ''' </summary>
    Private Sub PastLicence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tblRow As DataRow
        For Each tblRow In Me.TemplatesDataSet.tblLicence
            If tblRow("Title").ToString = sender.ToString Then
                txtMain.SelectedText = Microsoft.VisualBasic.vbNewLine & "/*" & (tblRow("Licence").ToString.Replace(Microsoft.VisualBasic.vbNewLine, "" & Microsoft.VisualBasic.vbNewLine & "*  ")) & Microsoft.VisualBasic.vbNewLine & "*/" & Microsoft.VisualBasic.vbNewLine
            End If
        Next
    End Sub

    ''' <summary>
    ''' Inserts a source template whose Titel column matches the clicked item's text, wrapped in
    ''' line breaks; the text is inserted plain, without colouring.
    ''' </summary>
    Private Sub PastSourcecode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tblRow As DataRow
        For Each tblRow In Me.TemplatesDataSet.tblSource
            If tblRow("Titel").ToString = sender.ToString Then
                txtMain.SelectedText = Microsoft.VisualBasic.vbNewLine & tblRow("Sourcecode").ToString & Microsoft.VisualBasic.vbNewLine
            End If
        Next
    End Sub

    Private Sub cmdZoomReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomReset.Click
        ' A ZoomFactor of 1 is the text box's normal, unscaled size.
        txtMain.ZoomFactor = 1
    End Sub


    Private Sub cmdRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRestart.Click
        ' Closes and relaunches the program, which is how the visual-styles setting saved above
        ' takes effect.
        Application.Restart()
    End Sub

    Private Sub cmdEditSourceCodeTemplates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditSourceCodeTemplates.Click
        frmEditSourceCodeTemplate.Show()
    End Sub

    ''' <summary>
    ''' Tab 1 holds the warnings, and tab 2 acts as a close button for the whole error panel.
    ''' </summary>
    Private Sub tabMistakeList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabMistakeList.SelectedIndexChanged
        ' Anpassen der Spaltenbreite.
        If tabMistakeList.SelectedIndex = 1 Then
            ' Stretches the third column to fill what the first two leave, with 5 pixels to spare
            ' so no horizontal scrollbar appears.
            lstWarnings.Columns(2).Width = lstWarnings.Width - lstWarnings.Columns(0).Width - lstWarnings.Columns(1).Width - 5
        End If
        ' Verstecken des Fehlerfensters.
        If tabMistakeList.SelectedIndex = 2 Then
            tabMistakeList.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The second column holds a 1-based line number, so 1 is subtracted for the text box. Example:
    ''' "12" selects line index 11, from its first character to the end of that line, and then
    ''' focuses the editor.
    ''' </summary>
    Private Sub lstErrors_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstErrors.MouseDoubleClick
        txtMain.SelectionStart = txtMain.GetFirstCharIndexFromLine(Integer.Parse(lstErrors.SelectedItems(0).SubItems(1).Text.Trim) - 1)
        txtMain.SelectionLength = txtMain.Lines(txtMain.GetLineFromCharIndex(txtMain.SelectionStart)).Length
        txtMain.Focus()
    End Sub

    ''' <summary>
    ''' Same jump as the error list, using the warning list's line column.
    ''' </summary>
    Private Sub lstWarnings_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstWarnings.MouseDoubleClick
        txtMain.SelectionStart = txtMain.GetFirstCharIndexFromLine(Integer.Parse(lstWarnings.SelectedItems(0).SubItems(1).Text.Trim) - 1)
        txtMain.SelectionLength = txtMain.Lines(txtMain.GetLineFromCharIndex(txtMain.SelectionStart)).Length
        txtMain.Focus()
    End Sub

    ''' <summary>
    ''' Opens the help PDF from the Help\Subhelp folder under the program's start folder with the
    ''' default viewer; failures are reported in a message box.
    ''' </summary>
    Private Sub cmdDSDT_Problems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDSDT_Problems.Click
        Try
            Dim p As New System.Diagnostics.Process
            p.StartInfo.FileName = Application.StartupPath & "\Help\Subhelp\DSDT_Problems.pdf"
            p.Start()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the description of the clicked suggestion next to the list. The point's X lies 5
    ''' pixels right of the list, and its Y is the row height times the selected row's offset from
    ''' the top visible row. Example: 16-pixel images, selected index 7 and top index 4 give Y 48.
    ''' </summary>
    Private Sub lstIDE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstIDE.Click
        ' Es wird eine tolle Punktvariable deklariert
        Dim Punkt As New Point(lstIDE.Width + 5, lstIDE.SmallImageList.ImageSize.Height * (lstIDE.SelectedItems(0).Index - lstIDE.TopItem.Index))
        tipIDE.Active = True

        ' Linear search for the first keyword whose text equals the item exactly; the tooltip
        ' stays for 10000 ms.
        For i As Integer = 0 To KeyWordlist.Length - 1
            If KeyWordlist(i).Keyword = lstIDE.SelectedItems(0).Text Then
                ' Den Titelstext festlegen
                lstIDE.SelectedItems(0).ToolTipText = KeyWordlist(i).Description
                ' den Tooltip anzeigen
                tipIDE.Show(KeyWordlist(i).Description.ToString, lstIDE, Punkt, 10000)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces the word at the caret with the double-clicked suggestion. regStart searching from
    ''' the caret gives the word start, and regEnd searching from there gives its last character, so
    ''' the selection length is inclusive.
    ''' </summary>
    Private Sub lstIDE_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstIDE.DoubleClick
        Dim startnum As Integer
        Dim stopnum As Integer
        ' Mit dieser Anweisung wird der Text ins Array gebracht
        Dim TextArray As String = txtMain.Text
        ' der 1. Treffer wird gesucht
        startnum = regStart.Match(TextArray, txtMain.SelectionStart).Index
        stopnum = regEnd.Match(TextArray, startnum).Index

        ' bewirkt, dass der Befehl markiert wird
        With txtMain
            .SelectionStart = startnum
            .SelectionLength = stopnum - startnum + 1
            ' ersetzt den aktuellen Befehl mit dem Ausgewählten 
            ' der ITEM ist jener, der Beim Dopelclick geklickt wird 
            .SelectedText = lstIDE.SelectedItems(0).Text
            '  demarkiert 
            .SelectionLength = 0
        End With

        ' LockWindowUpdate stops redrawing of the text box while ColorKeywordAt moves the
        ' selection around, and IntPtr.Zero releases the lock; black is then reset so further
        ' typing is not drawn in the keyword colour.
        LockWindowUpdate(txtMain.Handle)
        ColorKeywordAt(txtMain.SelectionStart)
        LockWindowUpdate(IntPtr.Zero)
        txtMain.SelectionColor = Color.Black
        ' versteckt die Listbox
        lstIDE.Visible = False
        tipIDE.Active = False
        txtMain.Focus()
    End Sub

    ''' <summary>
    ''' Any change marks the document as edited and enables saving. The undo and redo buttons on
    ''' both bars mirror what the text box can currently undo and redo.
    ''' </summary>
    Private Sub txtMain_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMain.TextChanged
        booIsEdit = True
        cmdSave.Enabled = True
        If strCurrentPath <> vbNullString Then
            cmdSave.Enabled = True
            barSave.Enabled = True
        End If


        If txtMain.CanUndo = True Then
            barUndo.Enabled = True
            cmdUndo.Enabled = True
        Else
            barUndo.Enabled = False
            cmdUndo.Enabled = False
        End If
        If txtMain.CanRedo = True Then
            barRedo.Enabled = True
            cmdRedo.Enabled = True
        Else
            barRedo.Enabled = False
            cmdRedo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows line and column as 1-based numbers. The column is the caret offset from the line's
    ''' first character plus 1. Example: a line starting at index 40 with the caret at 43 gives
    ''' column 4.
    ''' </summary>
    Private Sub txtMain_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMain.SelectionChanged
        lblSel.Text = "Selektiert: " & txtMain.SelectionLength
        lblLine.Text = "Zeile: " & txtMain.GetLineFromCharIndex(txtMain.SelectionStart) + 1
        lblCol.Text = "Spalte: " & txtMain.SelectionStart + 1 - txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(txtMain.SelectionStart))
    End Sub

    ''' <summary>
    ''' Handles keys before the text box acts on them. Every branch that consumes a key clears
    ''' booDoKeyUp, so txtMain_KeyUp skips that key's release.
    ''' </summary>
    Private Sub txtMain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMain.KeyDown
        ' Dient zur Abarbeitung von TAB und SHIFT-TAB im Text 
        ' Dient zur Bedienung des 'lstIDE' Objektes
        ' Test, ob ESC gedrückt wurde...->minimieren
        If e.KeyCode = Keys.Escape Then
            ' strFunctionESC chooses what Escape does: "Exit" closes the form, "Taskbar" minimises
            ' it, and any other value hides the window behind the tray icon.
            If My.Settings.strFunctionESC = "Exit" Then
                Me.Close()
                ' After Close the rest of the handler must not touch the form, hence the early
                ' return.
                Return
            ElseIf My.Settings.strFunctionESC = "Taskbar" Then
                Me.WindowState = FormWindowState.Minimized
            Else
                'Sysbar-Icon einschalten
                notSysbar.Visible = True
                Me.Visible = False
            End If

            e.Handled = True
            booDoKeyUp = False
        End If

        ' Test, ob SHIFT-TAB gedrückt wurde...
        If e.KeyCode = Keys.Tab Then
            ' Handled keeps the text box from putting in a tab of its own; only TabRight and
            ' TabLeft indent. Only Shift alone counts as Shift+Tab; any other modifier combination
            ' indents to the right.
            e.Handled = True
            If e.Modifiers = Keys.Shift Then
                TabLeft()
                booDoKeyUp = False
                Return
            Else
                TabRight()
                booDoKeyUp = False
                Return
            End If
        End If

        ' Steuerung für lstIDE
        If lstIDE.Visible = True And e.KeyCode = Keys.Down Then
            e.Handled = True
            booDoKeyUp = False
            If lstIDE.Items.Count > lstIDE.SelectedItems(0).Index + 1 Then
                lstIDE.SelectedIndices.Add(lstIDE.SelectedItems(0).Index + 1)
                lstIDE.SelectedItems(0).EnsureVisible()
            End If
        ElseIf lstIDE.Visible = True And e.KeyCode = Keys.Up Then
            e.Handled = True
            booDoKeyUp = False
            If lstIDE.SelectedItems(0).Index - 1 >= 0 Then
                lstIDE.SelectedIndices.Add(lstIDE.SelectedItems(0).Index - 1)
                lstIDE.SelectedItems(0).EnsureVisible()
            End If
        Else
            ' Wenn CTRL+Space gedrückt wurde
            If txtMain.Text.Substring(txtMain.GetFirstCharIndexOfCurrentLine, txtMain.SelectionStart - txtMain.GetFirstCharIndexOfCurrentLine).IndexOf("//") >= 0 Then
                Return
            End If
            ' Ctrl+Space builds the suggestion list from every keyword whose uppercase form starts
            ' with the trimmed, uppercased text between the word start and the caret; an empty
            ' prefix matches all keywords.
            If e.KeyCode = Keys.Space And e.Modifiers = Keys.Control Then
                Dim TextArray As String = txtMain.Text
                Dim startnum As Integer
                Dim punkt As New Point(txtMain.GetPositionFromCharIndex(txtMain.SelectionStart))
                ' der 1. Treffer wird gesucht
                startnum = regStart.Match(TextArray, txtMain.SelectionStart).Index
                ' The caret's pixel position inside the text box is shifted by the box's own
                ' offset plus small margins, so the list appears just below and right of the caret
                ' on the form.
                punkt.Offset(txtMain.Left + 5, txtMain.Location.Y + 10)
                lstIDE.Location = punkt
                lstIDE.Items.Clear()

                For i As Integer = 0 To KeyWordlist.Length - 1
                    If KeyWordlist(i).Keyword.ToUpper.StartsWith(TextArray.Substring(startnum, txtMain.SelectionStart - startnum).ToUpper.Trim) Then
                        ' The keyword type picks image 10 to 13; a type outside these four values
                        ' adds no item.
                        Select Case KeyWordlist(i).Typ
                            Case "Object" : lstIDE.Items.Add(KeyWordlist(i).Keyword, 10)
                            Case "Convert" : lstIDE.Items.Add(KeyWordlist(i).Keyword, 11)
                            Case "Datatyp" : lstIDE.Items.Add(KeyWordlist(i).Keyword, 12)
                            Case "Reserved" : lstIDE.Items.Add(KeyWordlist(i).Keyword, 13)
                        End Select
                    End If
                Next i
                ' The first hit is preselected so that a later commit has something to insert, and
                ' focus returns to the text box so typing continues there.
                If lstIDE.Items.Count > 0 Then
                    lstIDE.Items.Item(0).Selected = True
                    lstIDE.Visible = True
                    txtMain.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles keys after the text box has changed its text, so the caret already sits after the
    ''' typed character.
    ''' </summary>
    Private Sub txtMain_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMain.KeyUp
        ' dient zur abarbeitung von space usw.
        If Not booDoKeyUp Then
            booDoKeyUp = True
            Return
        End If

        ' ### doube command realisation
        If e.KeyCode = Keys.Space And e.Control And lstIDE.Visible Then

            With txtMain
                .SelectionStart -= 1 ' löscht eines space
                .SelectionLength = 1
                .SelectedText = ""
                .SelectionLength = 0
            End With
            Return
        End If

        ' Dient zur Bedienung des 'lstIDE' Objektes

        Dim startnum As Integer = 0
        Dim stopnum As Integer = 0

        If lstIDE.Visible Then
            Dim TextArray As String = txtMain.Text


            ' Space, the 8 and 9 keys and Enter commit the suggestion: the word from regStart to
            ' regEnd, end inclusive, is replaced by the highlighted item, or by the first item if
            ' none is highlighted, and the result is coloured.
            If e.KeyCode = Keys.Space Or e.KeyCode = Keys.D8 Or e.KeyCode = Keys.D9 Or e.KeyCode = Keys.Enter Then
                With txtMain
                    If lstIDE.Items.Count > 0 Then
                        ' hier wird das wort ohne Leerzeichen gesucht
                        startnum = regStart.Match(TextArray, txtMain.SelectionStart).Index
                        stopnum = regEnd.Match(TextArray, startnum).Index
                        .SelectionStart = startnum
                        .SelectionLength = stopnum - startnum + 1
                        If lstIDE.SelectedItems.Count > 0 Then
                            .SelectedText = lstIDE.SelectedItems(0).Text
                        Else
                            .SelectedText = lstIDE.Items(0).Text
                            .SelectionLength = 0
                        End If
                        LockWindowUpdate(txtMain.Handle)
                        ColorKeywordAt(txtMain.SelectionStart)
                        txtMain.SelectionColor = Color.Black
                        LockWindowUpdate(IntPtr.Zero)
                    End If
                End With
                lstIDE.Visible = False
            Else

                ' Any other key refilters the list with the prefix now typed, and the list closes
                ' once nothing matches.
                startnum = regStart.Match(TextArray, txtMain.SelectionStart).Index
                lstIDE.Items.Clear()
                For i As Integer = 0 To KeyWordlist.Length - 1
                    If KeyWordlist(i).Keyword.ToUpper.StartsWith(TextArray.Substring(startnum, txtMain.SelectionStart - startnum).ToUpper().Trim()) Then
                        Select Case KeyWordlist(i).Typ
                            Case "Object" : lstIDE.Items.Add(KeyWordlist(i).Keyword, 10)
                            Case "Convert" : lstIDE.Items.Add(KeyWordlist(i).Keyword, 11)
                            Case "Datatyp" : lstIDE.Items.Add(KeyWordlist(i).Keyword, 12)
                            Case "Reserved" : lstIDE.Items.Add(KeyWordlist(i).Keyword, 13)
                        End Select
                    End If
                Next

                If lstIDE.Items.Count > 0 Then
                    lstIDE.Items.Item(0).Selected = True
                    lstIDE.Visible = True
                    txtMain.Focus()
                Else
                    lstIDE.Visible = False
                End If
            End If
        Else
            ' Schnell noch den Text umfärben
            ' wenn mit den pfeiltasten und anderen bewegt wird
            ' zb von z u x 

            If ((e.KeyCode > Keys.PageUp And e.KeyCode <= Keys.Down)) Or ((e.KeyCode > Keys.PageUp And e.KeyCode < Keys.Down) And e.Shift = True) Or e.KeyCode = Keys.ShiftKey Or e.KeyCode = Keys.Tab Then 'Anstatt Parser -> alternative Implementierung, die sich mehr an Autoformattierung hält
                txtMain.SelectionColor = Color.Black
                Return
            End If
            '' Anstatt Parser -> alternative Implementierung, die sich mehr an Autoformattierung hält
            '' wenn ( bzw. " oder 'geschrieben wird, ");"bwz""' werden automatisch gesetzt 
            If e.KeyCode = Keys.D8 Then
                If e.Modifiers = Keys.Shift Then
                    txtMain.SelectedText = ")"
                    txtMain.SelectionStart -= 1 'selbe wie oben - cursor setzen für ( '
                    Return
                End If
            End If
            ' Shift with the 2 key inserts a second double quote after the caret and steps back,
            ' leaving the caret between the quotes.
            If e.KeyCode = Keys.D2 Then
                If e.Modifiers = Keys.Shift Then
                    txtMain.SelectedText = """"
                    txtMain.SelectionStart -= 1 'Cursor setzen f. ' "ber wohin.
                    Return
                End If
            End If

            ' When Enter is released the new line already exists, so the caret's line minus one is
            ' the line that was just finished.
            If e.KeyCode = Keys.Enter Then
                'Fall: "Enter" wurde gedrückt. 
                Dim intCurLine As Int32 = txtMain.GetLineFromCharIndex(txtMain.SelectionStart) - 1
                Dim strCurHere As String = txtMain.Lines(intCurLine)
                Dim CurLen As Integer = 0 'Speicherung der "Position" des Cursors nach Veränderung des Textes.

                ' After a block-opening line the new line is indented by the match length plus 3
                ' spaces, for example 7 spaces for a 4-character match. After a block-closing line
                ' it is indented 3 less than the match position, and nothing is added when that
                ' position is below 3. Otherwise the leading white space matched by regSpace is
                ' copied.
                If regBlockOpen.Match(strCurHere).Success Then
                    txtMain.SelectedText = Space(regBlockOpen.Match(strCurHere).Length + 3) '3 Leerzeichen mehr
                    ' CurLen stores the caret after the inserted spaces, so it can be restored
                    ' once the previous line has been recoloured.
                    CurLen = txtMain.SelectionStart 'Mit der Position hinter rinsert liegt der Cursor vor den neuen Leerzeichen das macht Probleme.
                ElseIf regBlockClose.Match(strCurHere).Success Then
                    If regBlockClose.Match(strCurHere).Index >= 3 Then
                        txtMain.SelectedText = Space(regBlockClose.Match(strCurHere).Index - 3)
                        CurLen = txtMain.SelectionStart 'Mit der Position hinter rinsert liegt der Cursor vor den neuen Leerzeichen das macht Probleme.
                    End If
                Else
                    txtMain.SelectedText = Space(regSpace.Match(strCurHere).Length)
                    CurLen = txtMain.SelectionStart 'Mit der Position hinter rinsert liegt der Cursor vor den neuen Leerzeichen das macht Probleme.
                End If

                ' Begin Change Code
                LockWindowUpdate(txtMain.Handle)
                ' Light weight parser
                With txtMain
                    ' Eigentlich sollte man davon ausgehen, dass sich die Zeile vorher nicht verändert hat...
                    .SelectionStart = txtMain.GetFirstCharIndexFromLine(intCurLine + 1)
                    .SelectionLength = txtMain.Lines(intCurLine + 1).Length
                    ' Removing the RTF paragraph marks keeps the replacement from adding a line
                    ' break to the document, so the line count stays unchanged. An empty line has
                    ' nothing to colour.
                    If .SelectionLength > 0 Then .SelectedRtf = HighlightWholeText(txtMain.SelectedText + vbNewLine).Replace("\" & "par ", Nothing)
                    .SelectionLength = 0 'Deselect
                    .SelectionStart = CurLen
                End With
                LockWindowUpdate(IntPtr.Zero)
                ' End change code
            End If

            ' colors the key word
            Dim intStoreCursor As Integer = txtMain.SelectionStart
            LockWindowUpdate(txtMain.Handle)
            ColorKeywordAt(intStoreCursor)
            LockWindowUpdate(IntPtr.Zero)
            txtMain.SelectionStart = intStoreCursor ' machs rückgängig
            txtMain.SelectionColor = Color.Black
        End If
        ' Re-arms the handshake so the next key release is processed normally.
        booDoKeyUp = True 'Normale Tasten werden hier abgearbeitet
    End Sub

    ''' <summary>
    ''' Colours the word at intIndex in its keyword colour, or in black when it is not a keyword. It
    ''' recolours the whole line when a slash is next to the caret, and hands lines containing "//"
    ''' to CommentColoring. It may call itself once for the neighbouring position so that the word
    ''' just left or right of the caret is also covered.
    ''' </summary>
    Private Sub ColorKeywordAt(ByVal intIndex As Integer)
        Dim startnum As Integer = 0
        Dim stopnum As Integer = 0
        Dim TextArray As String = txtMain.Text

        ' Texts of one character or less are skipped entirely.
        If TextArray.Length > 1 Then 'Nur wenn überhaupt Text vorhanden ist
            If TextArray.Substring(txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(intIndex)), txtMain.Lines(txtMain.GetLineFromCharIndex(intIndex)).Length).IndexOf("//") < 0 Then
                ' der 1. Treffer wird gesucht
                startnum = regStart.Match(TextArray, intIndex).Index
                stopnum = regEnd.Match(TextArray, startnum).Index

                If intIndex > 0 Then
                    ' A slash just before or at the caret may begin a comment, so the whole line
                    ' goes through HighlightWholeText instead of the single-word path, and the
                    ' method returns.
                    If TextArray(intIndex - 1) = "/" Then 'We make a Highlight so the user see that the comment is highlighted
                        With txtMain
                            .SelectionStart = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(intIndex))
                            .SelectionLength = txtMain.Lines(txtMain.GetLineFromCharIndex(intIndex)).Length

                            .SelectedRtf = HighlightWholeText(txtMain.SelectedText + vbNewLine).Replace("\" & "par ", Nothing)
                            .SelectionLength = 0
                        End With
                        Return
                    ElseIf TextArray.Length > intIndex Then 'Fehler vermeiden..
                        If TextArray(intIndex) = "/" Then
                            With txtMain
                                .SelectionStart = txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(intIndex))
                                .SelectionLength = txtMain.Lines(txtMain.GetLineFromCharIndex(intIndex)).Length
                                .SelectedRtf = HighlightWholeText(txtMain.SelectedText + vbNewLine).Replace("\" & "par ", Nothing)
                                .SelectionLength = 0
                            End With
                            Return
                        End If
                    End If
                End If
                If stopnum > 0 Then
                    ' The word is only recoloured when it starts on or after the first character
                    ' of the caret's line.
                    If txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(intIndex)) <= startnum Then 'Muss ich was verändern?
                        Dim strName As String = Nothing
                        Dim FarbCode As Color = Color.Black
                        For I As Integer = 0 To KeyWordlist.Length - 1

                            ' Case-insensitive comparison of the inclusive word span with each
                            ' keyword; the first match supplies its spelling and colour, and a
                            ' word with no match is set to black.
                            If TextArray.Substring(startnum, stopnum - startnum + 1).ToUpper = KeyWordlist(I).Keyword.ToUpper Then
                                strName = KeyWordlist(I).Keyword
                                FarbCode = KeyWordlist(I).Color 'Das Array durchwandern, bis gefunden

                                Exit For
                            End If
                        Next
                        With txtMain
                            .SelectionStart = startnum
                            .SelectionLength = stopnum - startnum + 1

                            .SelectionColor = FarbCode 'The Speed is because only the string is colored

                            ' A matched word is rewritten in the list's spelling, so typed case is
                            ' normalised. Mono gives the new text the colour before it, so the word
                            ' is coloured once more.
                            If strName <> Nothing Then
                                .SelectedText = strName
                                .Select(startnum, strName.Length)
                                .SelectionColor = FarbCode
                                .Select(startnum + strName.Length, 0)
                            End If
                            .SelectionLength = 0
                        End With

                    Else 'Wenn ein Buchstabe eines Noch nicht erkannten Keywordes geschrieben wird, frischen wir die Markierung auf:

                        ' The caret may stand one character past the end of a word that is not a
                        ' keyword yet. Example: stopnum 10 and intIndex 12 with a letter at 12
                        ' retry at index 11.
                        If TextArray.Length > intIndex Then
                            If (intIndex - 2) = stopnum And Char.IsLetterOrDigit(TextArray(intIndex)) Then
                                ColorKeywordAt(intIndex - 1)
                            End If
                        End If
                    End If
                End If
            Else
                ' strIndexOf is the absolute index of the first "//" from the line start. Adding
                ' the line length and subtracting the in-line index of "//" yields the line's end.
                ' Example: a line starting at 100, "x=1; // c" (9 characters) with "//" at 5,
                ' gives 105 and 109.
                Dim strIndexOf As Integer = TextArray.IndexOf("//", txtMain.GetFirstCharIndexFromLine(txtMain.GetLineFromCharIndex(intIndex)))
                Dim strStopPos As Integer = txtMain.Lines(txtMain.GetLineFromCharIndex(intIndex)).Length + strIndexOf - txtMain.Lines(txtMain.GetLineFromCharIndex(intIndex)).IndexOf("//")
                CommentColoring(strIndexOf, strStopPos)
            End If

            ' If the caret sits at the start of a word, meaning the previous character is neither
            ' a letter, digit nor underscore and the current one is a letter, digit or control
            ' character, the word to the right is coloured by recursing at intIndex + 1. The
            ' recursion stops there because the previous character is then part of the word.
            If TextArray.Length > intIndex Then
                ' When the user hits a charakter we color until we find a NON A-Z charakter
                If intIndex > 0 Then
                    If Not TextArray(intIndex - 1) = "_" And Not Char.IsLetterOrDigit(TextArray(intIndex - 1)) And (Char.IsLetterOrDigit(TextArray(intIndex)) Or (Not TextArray(intIndex - 1) = "_" And Not Char.IsLetterOrDigit(TextArray(intIndex - 1)) And Char.IsControl(TextArray(intIndex)))) Then
                        ' if the char is the first char of the word, then find the end of the word
                        ColorKeywordAt(intIndex + 1)
                    End If

                Else 'Genauso in regulär:
                    ColorKeywordAt(intIndex + 1)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' A click in the text closes the suggestion list and its tooltip.
    ''' </summary>
    Private Sub txtMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMain.Click
        ' Versteckt die Listbox lstIDE, wenn nebenliegende geklickt wird.
        lstIDE.Visible = False
        tipIDE.Active = False
    End Sub


    ''' <summary>
    ''' Opens the error panel on its errors tab and widens the third column to the remaining width.
    ''' </summary>
    Private Sub barGetErrors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barGetErrors.Click
        tabMistakeList.Visible = True
        ' Anpassen der Spaltenbreite.
        lstErrors.Columns(2).Width = lstErrors.Width - lstErrors.Columns(0).Width - lstErrors.Columns(1).Width - 5
        tabMistakeList.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Toolbar counterpart of the menu command above, with the same steps.
    ''' </summary>
    Private Sub cmdGetErrors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetErrors.Click
        tabMistakeList.Visible = True
        ' Anpassen der Spaltenbreite.
        lstErrors.Columns(2).Width = lstErrors.Width - lstErrors.Columns(0).Width - lstErrors.Columns(1).Width - 5
        tabMistakeList.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Toggles write protection; the menu check and ReadOnly are set together so they stay in step.
    ''' </summary>
    Private Sub cmdReadOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReadOnly.Click
        If cmdReadOnly.Checked = True Then
            cmdReadOnly.Checked = False
            txtMain.ReadOnly = False
        Else
            cmdReadOnly.Checked = True
            txtMain.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Only a Yes answer starts the helper program from the Tests folder under the program's start
    ''' folder; the same pattern follows for shutdown and the two monitor commands.
    ''' </summary>
    Private Sub cmdReboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReboot.Click
        If MsgBox("Möchten Sie den Computer jetzt neu starten?", MsgBoxStyle.YesNo, "ZENDADOR Notepad") = MsgBoxResult.Yes Then
            Dim p As New System.Diagnostics.Process
            p.StartInfo.FileName = Application.StartupPath & "\Tests\Reboot.exe"
            p.Start()
        End If
    End Sub

    ''' <summary>
    ''' Starts the shutdown helper from the Tests folder after a Yes answer.
    ''' </summary>
    Private Sub cmdShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShutdown.Click
        If MsgBox("Möchten Sie den Computer jetzt herrunterfahren?", MsgBoxStyle.YesNo, "ZENDADOR Notepad") = MsgBoxResult.Yes Then
            Dim p As New System.Diagnostics.Process
            p.StartInfo.FileName = Application.StartupPath & "\Tests\Shutdown.exe"
            p.Start()
        End If
    End Sub

    ''' <summary>
    ''' Starts the monitor standby helper from the Tests folder after a Yes answer.
    ''' </summary>
    Private Sub cmdMonitorStandby_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMonitorStandby.Click
        If MsgBox("Möchten Sie den Monitor jetzt in den Standby versetzen?", MsgBoxStyle.YesNo, "ZENDADOR Notepad") = MsgBoxResult.Yes Then
            Dim p As New System.Diagnostics.Process
            p.StartInfo.FileName = Application.StartupPath & "\Tests\ScreenStandby.exe"
            p.Start()
        End If
    End Sub

    ''' <summary>
    ''' Starts the monitor-off helper from the Tests folder after a Yes answer.
    ''' </summary>
    Private Sub cmdScreenOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScreenOff.Click
        If MsgBox("Möchten Sie den Monitor jetzt ausschalten?", MsgBoxStyle.YesNo, "ZENDADOR Notepad") = MsgBoxResult.Yes Then
            Dim p As New System.Diagnostics.Process
            p.StartInfo.FileName = Application.StartupPath & "\Tests\ScreenOff.exe"
            p.Start()
        End If
    End Sub

    ''' <summary>
    ''' Button version of the Tab key indent, using the same routine as KeyDown.
    ''' </summary>
    Private Sub cmdTabRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabRight.Click
        TabRight()
    End Sub

    ''' <summary>
    ''' Button version of Shift+Tab, using the same routine as KeyDown.
    ''' </summary>
    Private Sub cmdTabLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabLeft.Click
        TabLeft()
    End Sub


    ''' <summary>
    ''' Delegates to CommentOut.
    ''' </summary>
    Private Sub cmdCommentOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCommentOut.Click
        CommentOut()
    End Sub

    ''' <summary>
    ''' Delegates to CommentIn.
    ''' </summary>
    Private Sub cmdCommentIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCommentIn.Click
        CommentIn()
    End Sub
    ''' <summary>
    ''' Shows the compiler options form without blocking the editor.
    ''' </summary>
    Private Sub barCompilerOpts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barCompilerOpts.Click
        frmCompilerOptionen.Show()
    End Sub

    ''' <summary>
    ''' Swallows the tab character itself, so the text gets only the indentation that TabRight and
    ''' TabLeft produce from KeyDown.
    ''' </summary>
    Private Sub txtMain_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMain.KeyPress
        If e.KeyChar = vbTab Then
            e.Handled = True
        End If
    End Sub
End Class
