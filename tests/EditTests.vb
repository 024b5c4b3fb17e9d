''' <summary>
''' Checks the editor's commands on the main form's text box: undo and redo, clipboard work,
''' selection, search and replace, going to a line, inserting text, case changes, indenting,
''' commenting, number conversion and read-only mode. Most commands are reached through the menu,
''' the toolbar and the context menu in turn, with the same text and the same expected result for
''' each. Each test runs inside Ui.Run on a form from Ui.StartMain, and dialogs it opens are
''' answered by responses Ui.Answer queued beforehand. Secondary forms are reached through their
''' My.Forms default instances and driven the same way.
''' </summary>
Public Class EditTests

    Private Shared Function Text(ByVal f As frmMain) As String
        ' Carriage returns are dropped so expected texts can use LF alone whatever line breaks the
        ' text box reports.
        Return f.txtMain.Text.Replace(vbCr, "")
    End Function

    <Fact>
    Public Sub UndoAndRedoFromMenuAndToolbar()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "Scope"
                   ' Caret at position 5, the end of "Scope", so the insert appends " (X)" as one
                   ' undoable step.
                   f.txtMain.Select(5, 0)
                   f.txtMain.SelectedText = " (X)"
                   Assert.True(f.cmdUndo.Enabled)
                   f.cmdUndo.PerformClick()
                   Assert.Equal("Scope", Text(f))
                   ' After one undo, redo becomes available; menu and toolbar items then undo and
                   ' redo the same step.
                   Assert.True(f.barRedo.Enabled)
                   f.cmdRedo.PerformClick()
                   Assert.Equal("Scope (X)", Text(f))
                   f.barUndo.PerformClick()
                   Assert.Equal("Scope", Text(f))
                   f.barRedo.PerformClick()
                   Assert.Equal("Scope (X)", Text(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub CutCopyPasteAndCopyAllFromMenuToolbarAndContextMenu()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   For Each copy As ToolStripItem In {f.cmdCopy, f.barCopy, f.conCopy}
                       Clipboard.Clear()
                       f.txtMain.Text = "Name (A, 1)" & vbLf & "Name (B, 2)"
                       f.txtMain.SelectAll()
                       copy.PerformClick()
                       ' The text holds only LF, yet the clipboard holds CRLF, so copying writes
                       ' Windows line breaks.
                       Assert.Equal("Name (A, 1)" & vbCrLf & "Name (B, 2)", Clipboard.GetText)
                   Next
                   For Each cut As ToolStripItem In {f.cmdCut, f.barCut, f.conCut}
                       f.txtMain.Text = "Name (A, 1) Name (B, 2)"
                       ' Twelve characters, "Name (A, 1) " with its trailing space, are cut and
                       ' leave just the second Name.
                       f.txtMain.Select(0, 12)
                       cut.PerformClick()
                       Assert.Equal("Name (A, 1) ", Clipboard.GetText)
                       Assert.Equal("Name (B, 2)", Text(f))
                   Next
                   For Each copyAll As ToolStripItem In {f.cmdCopyAll, f.conCopyAll}
                       ' Clearing first means the text can only come from copying everything with
                       ' nothing selected.
                       Clipboard.Clear()
                       f.txtMain.Text = "Zero"
                       copyAll.PerformClick()
                       Assert.Equal("Zero", Clipboard.GetText)
                   Next
                   For Each paste As ToolStripItem In {f.cmdPast, f.barPast, f.conPast}
                       Clipboard.SetText("store (One, Local0)")
                       f.txtMain.Text = "A"
                       f.txtMain.Select(1, 0)
                       paste.PerformClick()
                       ' The pasted lowercase "store" comes out as "Store", so pasted text is run
                       ' through the keyword handling.
                       Assert.Equal("AStore (One, Local0)", Text(f))
                       f.txtMain.Select(1, 5)
                       ' Selecting the five letters of Store shows it is also coloured as a
                       ' keyword.
                       Assert.Equal(Color.Blue.ToArgb, f.txtMain.SelectionColor.ToArgb)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub PasteIsEnabledOnlyWithTextOnTheClipboard()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   Clipboard.Clear()
                   ' Menu and toolbar paste items are updated by the timer tick, the context item
                   ' when its menu opens, so both events are raised before each check.
                   Ui.Raise(f.timToolCheck, "OnTick", EventArgs.Empty)
                   Ui.Raise(f.conMain, "OnOpening", New ComponentModel.CancelEventArgs)
                   Assert.False(f.cmdPast.Enabled Or f.barPast.Enabled Or f.conPast.Enabled)
                   Clipboard.SetText("x")
                   Ui.Raise(f.timToolCheck, "OnTick", EventArgs.Empty)
                   Ui.Raise(f.conMain, "OnOpening", New ComponentModel.CancelEventArgs)
                   Assert.True(f.cmdPast.Enabled And f.barPast.Enabled And f.conPast.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub MarkAllDeleteAllAndMarkBlock()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "Scope (A)" & vbLf & "{" & vbLf & "    Name (B, 1)" & vbLf & "}"
                   ' Three characters inside the indented Name line, which sits between the
                   ' braces.
                   f.txtMain.Select(14, 3)
                   f.cmdMarkBlock.PerformClick()
                   ' Marking the block selects the content between the braces without the brace
                   ' lines or their line breaks.
                   Assert.Equal("    Name (B, 1)", f.txtMain.SelectedText)
                   f.cmdMarkAll.PerformClick()
                   Assert.Equal(f.txtMain.Text, f.txtMain.SelectedText)
                   f.cmdDeleteAll.PerformClick()
                   Assert.Equal("", f.txtMain.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchFindsOnwardWithItsOptionsAndReplaces()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "Name (ABC, 1) name (ABCD, 2) Name (XABC, 3)"
                   f.txtMain.Select(0, 0)
                   ' Search starts at the caret, placed at 0 before the dialog opens.
                   f.cmdSearch.PerformClick()
                   With My.Forms.frmSearch
                       Assert.False(.txtReplaceString.Enabled)
                       .txtSearchString.Text = "name"
                       ' With the letter case option checked, "name" skips the capitalised Name at
                       ' 0 and finds the lowercase one at 14.
                       .chkLetter.Checked = True
                       .cmdSearch.PerformClick()
                       Assert.Equal(14, f.txtMain.SelectionStart)
                       .chkLetter.Checked = False
                       Assert.Equal("name", f.txtMain.SelectedText)
                       .chkLetter.Checked = False
                       ' Without it the search goes on from the match at 14 and finds Name at 29,
                       ' ignoring case.
                       .cmdSearch.PerformClick()
                       Assert.Equal(29, f.txtMain.SelectionStart)
                       ' OK answers the message box about the missing "nichtda".
                       Ui.Answer(Ui.Click("OK"))
                       .txtSearchString.Text = "nichtda"
                       .cmdSearch.PerformClick()
                       ' Switching to replace mode enables the replace field.
                       .barReplace.PerformClick()
                       Assert.True(.txtReplaceString.Enabled)
                       .txtSearchString.Text = "XABC"
                       .txtReplaceString.Text = "EFGH"
                       .cmdReplace.PerformClick()
                       Assert.Equal("Name (ABC, 1) name (ABCD, 2) Name (EFGH, 3)", Text(f))
                       .chkSearchUp.Checked = True
                       .txtSearchString.Text = "ABC"
                       ' Searching upwards from the replaced XABC, the first ABC met is the one in
                       ' ABCD at 20.
                       .cmdSearch.PerformClick()
                       Assert.Equal(20, f.txtMain.SelectionStart)
                       .txtReplaceString.Text = "X"
                       .cmdReplace.PerformClick()
                       ' Two clicks turn both remaining ABC matches into X, the one inside ABCD
                       ' included.
                       .cmdReplace.PerformClick()
                       Assert.Equal("Name (X, 1) name (XD, 2) Name (EFGH, 3)", Text(f))
                       .barSearch.PerformClick()
                       ' Back in search mode the replace button is disabled.
                       Assert.False(.cmdReplace.Enabled)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub ReplaceFromTheToolbarOpensInReplaceMode()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.barReplace.PerformClick()
                   Assert.True(My.Forms.frmSearch.txtReplaceString.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub GotoLineMovesTheCaretOrComplains()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "a" & vbLf & "bb" & vbLf & "ccc"
                   f.cmdGotoLine.PerformClick()
                   With My.Forms.frmGotoLine
                       ' The label gives the valid range from the line count, here three lines.
                       Assert.Equal("Zeilennummer (1 - 3):", .lblLine.Text)
                       ' Three OK answers, one for each rejected input: 4 is past the last line,
                       ' "zwei" is no number, 1.5 is no whole number.
                       Ui.Answer(Ui.Click("OK"), Ui.Click("OK"), Ui.Click("OK"))
                       .txtLine.Text = "4"
                       .cmdGoto.PerformClick()
                       .txtLine.Text = "zwei"
                       .cmdGoto.PerformClick()
                       .txtLine.Text = "1.5"
                       .cmdGoto.PerformClick()
                       ' After the rejected inputs the dialog stays open.
                       Assert.True(.Visible)
                       .txtLine.Text = "3"
                       .cmdGoto.PerformClick()
                   End With
                   Assert.Equal(5, f.txtMain.SelectionStart)
                   ' A valid line closes the dialog.
                   Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(x) TypeOf x Is frmGotoLine)
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertDateTimeAndDateTime()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = ""
                   f.cmdInsertDate.PerformClick()
                   Assert.Equal("// " & Date.Now.Date, Text(f))
                   f.txtMain.Text = ""
                   f.cmdInsertTime.PerformClick()
                   ' Only the shape of the time is checked, since the clock moves between insert
                   ' and assert.
                   Assert.Matches("^// \d{1,2}:\d{1,2}:\d{1,2}$", Text(f))
                   f.txtMain.Text = ""
                   f.cmdInsertDateTime.PerformClick()
                   ' Only the start is compared, with the short date format, because a time
                   ' follows it.
                   Assert.StartsWith("// " & Date.Now.ToString("d"), Text(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub UpperAndLowerCaseOfTheSelection()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "abc Def ghi"
                   ' "Def" at 4 becomes "DEF"; the seven characters from 0 then become all
                   ' lowercase, "abc def".
                   f.txtMain.Select(4, 3)
                   f.cmdMakeBigLetters.PerformClick()
                   Assert.Equal("abc DEF ghi", Text(f))
                   f.txtMain.Select(0, 7)
                   f.cmdMakeSmallLetters.PerformClick()
                   Assert.Equal("abc def ghi", Text(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub IndentRightAndLeftByMenuToolbarAndKeys()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' Each pair is indent right then indent left, for the menu, the toolbar and the
                   ' Tab and Shift+Tab keys.
                   For Each indent As Action() In {New Action() {Sub() f.cmdTabRight.PerformClick(), Sub() f.cmdTabLeft.PerformClick()},
                                                   New Action() {Sub() f.barTabRight.PerformClick(), Sub() f.barTabLeft.PerformClick()},
                                                   New Action() {Sub() Ui.Raise(f.txtMain, "OnKeyDown", New KeyEventArgs(Keys.Tab)), Sub() Ui.Raise(f.txtMain, "OnKeyDown", New KeyEventArgs(Keys.Tab Or Keys.Shift))}}
                       f.txtMain.Text = "{" & vbLf & "Name (A, 1)"
                       ' Caret at 2 is the start of the Name line, with nothing selected.
                       f.txtMain.Select(2, 0)
                       indent(0)()
                       Assert.Equal("{" & vbLf & "    Name (A, 1)", Text(f))
                       ' Four spaces go in at the line start and the caret moves with them from 2
                       ' to 6.
                       Assert.Equal(6, f.txtMain.SelectionStart)
                       indent(1)()
                       Assert.Equal("{" & vbLf & "Name (A, 1)", Text(f))
                       f.txtMain.SelectAll()
                       indent(0)()
                       ' With everything selected each line gets four spaces; TrimEnd lets the
                       ' check pass whether or not a trailing line break is left.
                       Assert.Equal("    {" & vbLf & "    Name (A, 1)", Text(f).TrimEnd(vbLf))
                       f.txtMain.SelectAll()
                       indent(1)()
                       Assert.Equal("{" & vbLf & "Name (A, 1)", Text(f).TrimEnd(vbLf))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub TabKeyIndentsWithoutATabCharacter()
        ' Through the text box's own key handling, which under Mono puts a tab in at KeyDown
        ' unless the program marks the key handled.
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "{" & vbLf & "Name (A, 1)"
                   f.txtMain.Select(2, 0)
                   ' A raw key message carrying Tab is fed to the protected WndProc, so the
                   ' control's own key handling runs instead of a raised event.
                   f.txtMain.GetType().GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.txtMain, {Message.Create(f.txtMain.Handle, &H100, New IntPtr(Keys.Tab), IntPtr.Zero)})
                   Assert.Equal("{" & vbLf & "    Name (A, 1)", Text(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub CommentOutAndInByMenuAndToolbar()
        ' The menu's cmdCommentOut reads "Auswahl auskommentieren", cmdCommentIn takes it back.
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   For Each comment As ToolStripItem() In {New ToolStripItem() {f.cmdCommentOut, f.cmdCommentIn}, New ToolStripItem() {f.barCommentOut, f.barCommentIn}}
                       f.txtMain.Text = "{" & vbLf & "Name (A, 1)"
                       f.txtMain.Select(2, 0)
                       ' With only a caret, just the caret's line gets the "//" prefix.
                       comment(0).PerformClick()
                       Assert.Equal("{" & vbLf & "//Name (A, 1)", Text(f))
                       f.txtMain.SelectAll()
                       comment(0).PerformClick()
                       ' With everything selected each line gets one more "//", so the already
                       ' commented line now starts with four slashes.
                       Assert.Equal("//{" & vbLf & "////Name (A, 1)", Text(f).TrimEnd(vbLf))
                       f.txtMain.SelectAll()
                       ' Commenting in removes one "//" from each selected line.
                       comment(1).PerformClick()
                       Assert.Equal("{" & vbLf & "//Name (A, 1)", Text(f).TrimEnd(vbLf))
                       ' Commenting in one line with the caret at its start and nothing selected.
                       f.txtMain.Text = "{" & vbLf & "//Name (A, 1)"
                       f.txtMain.Select(2, 0)
                       comment(1).PerformClick()
                       Assert.Equal("{" & vbLf & "Name (A, 1)", Text(f))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ToDoCommentIsWrittenAtTheCaretsIndent()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "{" & vbLf & "    "
                   f.txtMain.Select(6, 0)
                   f.conToDoComment.PerformClick()
                   With My.Forms.frmToDoComment
                       .txtAuthor.Text = "Anna"
                       ' Priority index 2 comes out as "Priorität = 3".
                       .comPriority.SelectedIndex = 2
                       .txtDescription.Text = "Erste Zeile" & vbCrLf & "Zweite Zeile"
                       .cmdTransfer.PerformClick()
                   End With
                   ' The comment starts on a new line below the caret's line; each description
                   ' line gets its own indented "*" line.
                   Assert.Equal("{" & vbLf & "    " & vbLf & "    /* ToDo: Anna -> Priorität = 3" & vbLf & "    *  Erste Zeile" & vbLf & "    *  Zweite Zeile" & vbLf & "    */", Text(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub NumberConversionTakesTheSelectionAndPutsTheResultBack()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "Store (255, Local0)"
                   ' Characters 7 to 9 are "255", which the dialog takes as its decimal source.
                   f.txtMain.Select(7, 3)
                   f.conConvertNumber.PerformClick()
                   With My.Forms.frmConvertNumber
                       Assert.True(.radSourceDezimal.Checked)
                       .radDestHexa.Checked = True
                       .cmdCalc.PerformClick()
                       Assert.Equal("FF", .txtDestination.Text)
                       .cmdTransfer.PerformClick()
                   End With
                   ' Transferring replaces only the selected 255, so 255 becomes FF inside the
                   ' statement.
                   Assert.Equal("Store (FF, Local0)", Text(f))
                   ' Each sample gives the text, the source button expected to be detected and the
                   ' decimal result: 101 is read as binary and gives 5, 1F as hex and gives 31.
                   For Each sample As String() In {New String() {"101", "radSourceBinaer", "5"}, New String() {"1F", "radSourceHexa", "31"}}
                       f.txtMain.Text = sample(0)
                       f.txtMain.SelectAll()
                       f.conConvertNumber.PerformClick()
                       With My.Forms.frmConvertNumber
                           Assert.True(CType(.Controls.Find(sample(1), True)(0), RadioButton).Checked)
                           .radDestDezimal.Checked = True
                           .cmdCalc.PerformClick()
                           Assert.Equal(sample(2), .txtDestination.Text)
                           ' Closing makes the next opening start from a new form reading the new
                           ' selection.
                           .Close()
                       End With
                   Next
                   f.txtMain.Text = "12G"
                   f.txtMain.SelectAll()
                   f.conConvertNumber.PerformClick()
                   ' 12G is no valid number; OK answers the message, and transfer stays disabled.
                   Ui.Answer(Ui.Click("OK"))
                   My.Forms.frmConvertNumber.cmdCalc.PerformClick()
                   Assert.False(My.Forms.frmConvertNumber.cmdTransfer.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ReadOnlyOnAndOff()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' One click sets both the text box's read-only state and the item's check mark;
                   ' a second clears them.
                   f.cmdReadOnly.PerformClick()
                   Assert.True(f.txtMain.ReadOnly)
                   Assert.True(f.cmdReadOnly.Checked)
                   f.cmdReadOnly.PerformClick()
                   Assert.False(f.txtMain.ReadOnly)
               End Sub)
    End Sub

End Class
