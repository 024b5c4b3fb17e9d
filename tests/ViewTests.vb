''' <summary>
''' Drives the main window's view, navigation and editing commands the way a user would, by clicking
''' its menu and toolbar items and raising key, mouse and click events through Ui.Raise, then
''' reading back the editor's text, caret and colours. Each body runs inside Ui.Run, which disposes
''' every form afterwards, so a second Run in the same test gets a new main window that must rebuild
''' its state from the saved settings. Tests that change settings wrap their Runs in KeepSettings. A
''' dialog the program opens must be queued with Ui.Answer before the click that opens it.
''' </summary>
Public Class ViewTests

    ''' <summary>
    ''' Strips carriage returns so expected text can be written with vbLf alone.
    ''' </summary>
    Private Shared Function Text(ByVal f As frmMain) As String
        Return f.txtMain.Text.Replace(vbCr, "")
    End Function

    ''' <summary>
    ''' Reads one character's colour by selecting it; this moves the selection, so callers read
    ''' colours only after checking caret positions.
    ''' </summary>
    Private Shared Function ColorAt(ByVal f As frmMain, ByVal index As Integer) As Integer
        f.txtMain.Select(index, 1)
        Return f.txtMain.SelectionColor.ToArgb
    End Function

    ''' <summary>
    ''' Sends a key through the text box's protected OnKeyDown or OnKeyUp, so the form's handlers
    ''' run; no character is typed, so tests put the text in place first.
    ''' </summary>
    Private Shared Sub Key(ByVal f As frmMain, ByVal onMethod As String, ByVal keys As Keys)
        Ui.Raise(f.txtMain, onMethod, New KeyEventArgs(keys))
    End Sub

    ''' <summary>Keeps the settings that a body changes, and saves them back afterwards.</summary>
    Private Shared Sub KeepSettings(ByVal body As Action)
        ' Takes a snapshot of every setting by name before the body runs.
        Dim saved As New Dictionary(Of String, Object)
        For Each p As Configuration.SettingsProperty In My.Settings.Properties
            saved(p.Name) = My.Settings(p.Name)
        Next
        Try
            body()
        Finally
            ' Restoring in Finally keeps a failing body from leaving its settings to later tests;
            ' Save is needed because a new main window reads the stored settings when it loads.
            For Each name As String In saved.Keys
                My.Settings(name) = saved(name)
            Next
            My.Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub ZoomStepsWithinItsLimitsAndResets()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' Menu and toolbar zoom share one step: two clicks from 1.0 give 2.0, and two
                   ' zoom-outs bring it back to 1.0.
                   f.cmdZoomIn.PerformClick()
                   f.barZoomIn.PerformClick()
                   Assert.Equal(2.0F, f.txtMain.ZoomFactor)
                   f.cmdZoomOut.PerformClick()
                   f.barZoomOut.PerformClick()
                   Assert.Equal(1.0F, f.txtMain.ZoomFactor)
                   ' At 63.5 a further zoom-in leaves the factor unchanged, and at 0.5 a further
                   ' zoom-out does the same, so both act as limits.
                   f.txtMain.ZoomFactor = 63.5
                   f.cmdZoomIn.PerformClick()
                   Assert.Equal(63.5F, f.txtMain.ZoomFactor)
                   f.cmdZoomReset.PerformClick()
                   Assert.Equal(1.0F, f.txtMain.ZoomFactor)
                   f.txtMain.ZoomFactor = 0.5
                   f.barZoomOut.PerformClick()
                   Assert.Equal(0.5F, f.txtMain.ZoomFactor)
               End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarStatusbarAndSidebarAreSwitchedAndKeptForTheNextStart()
        KeepSettings(Sub()
                         Ui.Run(Sub()
                                    Dim f As frmMain = Ui.StartMain()
                                    ' Each click hides one bar; the second Run checks that the
                                    ' hidden bars and unchecked menu items come back from the
                                    ' saved settings.
                                    f.cmdShowToolbar.PerformClick()
                                    f.cmdShowStatusbar.PerformClick()
                                    f.cmdShowSidebar.PerformClick()
                                    Assert.False(f.tooMain.Visible Or f.staMain.Visible Or f.tabSidebar.Visible)
                                End Sub)
                         Ui.Run(Sub()
                                    Dim f As frmMain = Ui.StartMain()
                                    Assert.False(f.tooMain.Visible Or f.staMain.Visible Or f.tabSidebar.Visible)
                                    Assert.False(f.cmdShowToolbar.Checked Or f.cmdShowStatusbar.Checked Or f.cmdShowSidebar.Checked)
                                    ' Switching back on must both show the bars and write True
                                    ' into all three settings.
                                    f.cmdShowToolbar.PerformClick()
                                    f.cmdShowStatusbar.PerformClick()
                                    f.cmdShowSidebar.PerformClick()
                                    Assert.True(f.tooMain.Visible And f.staMain.Visible And f.tabSidebar.Visible)
                                    Assert.True(My.Settings.booShowToolbar And My.Settings.booShowStatusbar And My.Settings.booShowSidebar)
                                End Sub)
                     End Sub)
    End Sub

    <Fact>
    Public Sub FullScreenTransparentAlwaysOnTopAndVisualStyles()
        KeepSettings(Sub()
                         Ui.Run(Sub()
                                    Dim f As frmMain = Ui.StartMain()
                                    ' Each option is a toggle, so a second click must restore the
                                    ' previous border, opacity or topmost state.
                                    f.cmdWholeScreen.PerformClick()
                                    Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
                                    f.cmdWholeScreen.PerformClick()
                                    Assert.Equal(FormBorderStyle.Sizable, f.FormBorderStyle)
                                    f.cmdTransperent.PerformClick()
                                    Assert.Equal(0.5, f.Opacity)
                                    f.cmdTransperent.PerformClick()
                                    Assert.Equal(1.0, f.Opacity)
                                    f.cmdAlwaysOnTop.PerformClick()
                                    Assert.True(f.TopMost)
                                    f.cmdAlwaysOnTop.PerformClick()
                                    Assert.False(f.TopMost)
                                    ' The visual styles switch opens a message box, so its OK
                                    ' answer is queued before the click.
                                    Ui.Answer(Ui.Click("OK"))
                                    f.cmdEnableVisualStyles.PerformClick()
                                    ' Once the box is confirmed, both the setting and the menu
                                    ' check are off.
                                    Assert.False(My.Settings.booVisualStyles)
                                    Assert.False(f.cmdEnableVisualStyles.Checked)
                                End Sub)
                     End Sub)
    End Sub

    <Fact>
    Public Sub RefreshHighlightingColoursTheWholeText()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' The lower-case "store" must be rewritten to the list's spelling "Store".
                   f.txtMain.Text = "store (One, Local0) // Device"
                   f.cmdRefreshHighlighting.PerformClick()
                   Assert.Equal("Store (One, Local0) // Device", Text(f))
                   ' Offset 0 is the S of Store (keyword, blue), 6 the opening bracket (black), 7
                   ' the O of One (red), and 25 the v of Device, which is green because it stands
                   ' after //.
                   Assert.Equal(Color.Blue.ToArgb, ColorAt(f, 0))
                   Assert.Equal(Color.Black.ToArgb, ColorAt(f, 6))
                   Assert.Equal(Color.Red.ToArgb, ColorAt(f, 7))
                   Assert.Equal(Color.Green.ToArgb, ColorAt(f, 25))
               End Sub)
    End Sub

    <Fact>
    Public Sub CodeExplorerRefreshSortExpandAndJump()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' Two devices, one method and one scope; the devices are out of alphabetical
                   ' order so the sort can be seen.
                   f.txtMain.Text = "DefinitionBlock ("""", ""DSDT"", 1, ""O"", ""T"", 1)" & vbLf & "{" & vbLf &
                                    "    Scope (\_SB)" & vbLf & "    {" & vbLf & "        Device (ZDEV)" & vbLf & "        Device (ADEV)" & vbLf &
                                    "        Method (MTH1, 2, NotSerialized)" & vbLf & "    }" & vbLf & "}"
                   f.barExplorerRefresh.PerformClick()
                   ' Top-level nodes hold devices at 0, methods at 1 and scopes at 2; child text
                   ' is trimmed because it may carry padding.
                   Dim names = Function(i As Integer) f.treTextExplorer.Nodes(i).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim).ToArray
                   ' Before sorting, devices keep their text order; a method node also shows its
                   ' argument count and serialisation.
                   Assert.Equal({"ZDEV", "ADEV"}, names(0))
                   Assert.Equal({"MTH1 (2, NotSerialized)"}, names(1))
                   Assert.Equal({"\_SB"}, names(2))
                   f.barExplorerSort.PerformClick()
                   Assert.Equal({"ADEV", "ZDEV"}, names(0))
                   f.barExplorerExpandAll.PerformClick()
                   Assert.True(f.treTextExplorer.Nodes(0).IsExpanded And f.treTextExplorer.Nodes(1).IsExpanded)
                   ' Each row gives the group, the start of the node text, and the declaration
                   ' that the double-click must select in the editor.
                   For Each jump As String() In {New String() {"0", "ZDEV", "Device (ZDEV)"}, New String() {"1", "MTH1", "Method (MTH1, 2, NotSerialized)"}, New String() {"2", "\_SB", "Scope (\_SB)"}}
                       Dim node As TreeNode = f.treTextExplorer.Nodes(CInt(jump(0))).Nodes.Cast(Of TreeNode).First(Function(n) n.Text.Trim.StartsWith(jump(1)))
                       f.treTextExplorer.SelectedNode = node
                       Ui.Raise(f.treTextExplorer, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0))
                       Assert.Equal(jump(2), f.txtMain.SelectedText)
                   Next
                   ' A second refresh on new text must replace the old nodes, not add to them.
                   f.txtMain.Text = "Method (MTH0)" & vbLf & "Device (DEV1)"
                   f.barExplorerRefresh.PerformClick()
                   Assert.Equal({"MTH0"}, names(1))
                   Assert.Equal({"DEV1"}, names(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub NextAndPreviousMethodDeviceAndScope()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' Lines start at 0, 12, 28, 44, 58 and 74, and each keyword after the first
                   ' follows one space, so Device sits at 13 and 59, Method at 29 and 75, Scope at
                   ' 0 and 45.
                   f.txtMain.Text = "Scope (A) {" & vbLf & " Device (D1) {}" & vbLf & " Method (M1) {}" & vbLf & " Scope (B) {}" & vbLf & " Device (D2) {}" & vbLf & " Method (M2) {}"
                   f.txtMain.Select(0, 0)
                   ' Each move starts from the caret the previous one left: 0 to the first method,
                   ' on to the second, back to 29, forward to the device at 59, back to 13, on to
                   ' the inner Scope at 45 and back to the outer one at 0.
                   For Each move As Object() In {New Object() {f.cmdNextMethod, 29}, New Object() {f.cmdNextMethod, 75}, New Object() {f.cmdPreviousMethod, 29},
                                                 New Object() {f.cmdNextDevice, 59}, New Object() {f.cmdPreviousDevice, 13}, New Object() {f.cmdNextScope, 45}, New Object() {f.cmdPreviousScope, 0}}
                       CType(move(0), ToolStripItem).PerformClick()
                       Assert.Equal(CInt(move(1)), f.txtMain.SelectionStart)
                   Next
                   ' Three searches find nothing and each shows a message box: an earlier Scope
                   ' from offset 0, then a method and a device in empty text; Ui.Run fails if any
                   ' answer is left over or another box appears.
                   Ui.Answer(Ui.Click("OK"), Ui.Click("OK"), Ui.Click("OK"))
                   f.cmdPreviousScope.PerformClick()
                   f.txtMain.Text = ""
                   f.cmdNextMethod.PerformClick()
                   f.cmdNextDevice.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub TypedKeywordsTakeTheListsSpellingAndColourAndCommentsTurnGreen()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "    device"
                   ' The caret is put at the end of the word, as it would be after typing its last
                   ' letter.
                   f.txtMain.Select(10, 0)
                   Key(f, "OnKeyUp", Keys.E)
                   Assert.Equal("    Device", Text(f))
                   ' Offset 5 is the e of Device.
                   Assert.Equal(Color.Blue.ToArgb, ColorAt(f, 5))
                   ' The same word after // takes the comment colour instead; offset 9 is its e.
                   f.txtMain.Text = "Name // Device"
                   f.txtMain.Select(14, 0)
                   Key(f, "OnKeyUp", Keys.E)
                   Assert.Equal(Color.Green.ToArgb, ColorAt(f, 9))
               End Sub)
    End Sub

    <Fact>
    Public Sub CompletionListOffersKeywordsAndPutsTheChosenOneInPlace()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' The same steps run three times, once for each way of accepting an entry:
                   ' Enter, Space, and a double-click on the list.
                   For Each accept As Action In {Sub() Key(f, "OnKeyUp", Keys.Enter), Sub() Key(f, "OnKeyUp", Keys.Space), Sub() Ui.Raise(f.lstIDE, "OnDoubleClick", EventArgs.Empty)}
                       f.txtMain.Text = "    cre"
                       f.txtMain.Select(7, 0)
                       ' Ctrl+Space opens the list; the lower-case "cre" matches the capitalised
                       ' keywords.
                       Key(f, "OnKeyDown", Keys.Space Or Keys.Control)
                       Assert.True(f.lstIDE.Visible)
                       Assert.Equal({"CreateField", "CreateByteField", "CreateWordField", "CreateDWordField", "CreateQWordField"}, f.lstIDE.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray)
                       Assert.Equal(10, f.lstIDE.Items(0).ImageIndex)
                       ' Stands in for the space that Ctrl+Space would type; the key-up must take
                       ' it out again, leaving the word as it was typed.
                       f.txtMain.SelectedText = " "
                       Key(f, "OnKeyUp", Keys.Space Or Keys.Control)
                       Assert.Equal("    cre", Text(f))
                       f.lstIDE.Items(1).Selected = True
                       ' Selecting an entry and clicking shows its description as that item's tool
                       ' tip.
                       Ui.Raise(f.lstIDE, "OnClick", EventArgs.Empty)
                       Assert.Equal("Legt ein Bytefeld in einem Puffer an: CreateByteField (Puffer, Byteindex, Name)", f.lstIDE.Items(1).ToolTipText)
                       ' Accepting replaces "cre" with the chosen keyword and hides the list;
                       ' TrimEnd allows for whitespace left after it.
                       accept()
                       Assert.Equal("    CreateByteField", Text(f).TrimEnd())
                       Assert.False(f.lstIDE.Visible)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub EnterIndentsAfterBracesAndBracketsAndQuotesClose()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' Caret 12 is on the empty line after the opening brace; Enter there indents it
                   ' by five spaces.
                   f.txtMain.Text = "Scope (A) {" & vbLf
                   f.txtMain.Select(12, 0)
                   Key(f, "OnKeyUp", Keys.Enter)
                   Assert.Equal("Scope (A) {" & vbLf & "     ", Text(f))
                   ' After a closing brace indented by eight, the next line gets four, one level
                   ' less.
                   f.txtMain.Text = "        }" & vbLf
                   f.txtMain.Select(10, 0)
                   Key(f, "OnKeyUp", Keys.Enter)
                   Assert.Equal("        }" & vbLf & "    ", Text(f))
                   ' Enter after the last closer leaves an empty last line, with nothing to colour.
                   f.txtMain.Text = "}" & vbLf
                   f.txtMain.Select(2, 0)
                   Key(f, "OnKeyUp", Keys.Enter)
                   Assert.Equal("}" & vbLf, Text(f))
                   ' The handler sees key codes, not characters: Shift+8 stands for the opening
                   ' bracket here and Shift+2 for the double quote.
                   f.txtMain.Text = "Name ("
                   f.txtMain.Select(6, 0)
                   Key(f, "OnKeyUp", Keys.D8 Or Keys.Shift)
                   Assert.Equal("Name ()", Text(f))
                   ' The closer goes after the caret, which stays between the pair.
                   Assert.Equal(6, f.txtMain.SelectionStart)
                   f.txtMain.Text = "Name (A, """
                   f.txtMain.Select(10, 0)
                   Key(f, "OnKeyUp", Keys.D2 Or Keys.Shift)
                   Assert.Equal("Name (A, """"", Text(f))
                   Assert.Equal(10, f.txtMain.SelectionStart)
               End Sub)
    End Sub

    <Fact>
    Public Sub FileHeaderIsSavedAndStartsANewDocument()
        KeepSettings(Sub()
                         Ui.Run(Sub()
                                    Dim f As frmMain = Ui.StartMain()
                                    f.cmdFileHeader.PerformClick()
                                    With My.Forms.frmFileHeader
                                        ' When a new document starts, $$Username$$ becomes the
                                        ' user name and $$Date$$ today's date, in the text form
                                        ' that string concatenation gives.
                                        .txtHeader.Text = "// $$Username$$ / $$Date$$"
                                        .chkAddHeader.Checked = True
                                        .cmdSave.PerformClick()
                                    End With
                                    ' The switch is stored as the string "True".
                                    Assert.Equal("True", My.Settings.booAddHeader)
                                    ' New puts the filled header and a line break above the
                                    ' DefinitionBlock template.
                                    f.cmdNew.PerformClick()
                                    Assert.StartsWith("// " & My.User.Name & " / " & Date.Now.Date & vbLf & "DefinitionBlock", Text(f))
                                End Sub)
                     End Sub)
    End Sub

    <Fact>
    Public Sub EscapeOptionsAreExclusiveKeptAndActed()
        KeepSettings(Sub()
                         Ui.Run(Sub()
                                    Dim f As frmMain = Ui.StartMain()
                                    ' The three Escape options act as radio items: choosing one
                                    ' unchecks the others and stores its name in strFunctionESC.
                                    f.cmdMin2Taskbar.PerformClick()
                                    Assert.Equal("Taskbar", My.Settings.strFunctionESC)
                                    Assert.False(f.cmdMin2Exit.Checked Or f.cmdMin2SysFach.Checked)
                                    Key(f, "OnKeyDown", Keys.Escape)
                                    ' Minimised (Xvfb has no window manager to show it): neither closed nor hidden.
                                    Assert.True(f.Visible And Not f.IsDisposed)
                                    f.cmdMin2SysFach.PerformClick()
                                    Assert.Equal("Sysbar", My.Settings.strFunctionESC)
                                    Assert.False(f.cmdMin2Exit.Checked Or f.cmdMin2Taskbar.Checked)
                                    ' Sysbar hides the window and shows the tray icon; a click on
                                    ' the icon reverses both.
                                    Key(f, "OnKeyDown", Keys.Escape)
                                    Assert.False(f.Visible)
                                    Assert.True(f.notSysbar.Visible)
                                    Ui.Raise(f.notSysbar, "OnClick", EventArgs.Empty)
                                    Assert.True(f.Visible)
                                    Assert.False(f.notSysbar.Visible)
                                    ' This command hides the window to the tray whatever the
                                    ' Escape option is; the click after it brings the window back
                                    ' before Exit is chosen.
                                    f.cmdMinimizeToSys.PerformClick()
                                    Assert.False(f.Visible)
                                    Ui.Raise(f.notSysbar, "OnClick", EventArgs.Empty)
                                    f.cmdMin2Exit.PerformClick()
                                    Assert.Equal("Exit", My.Settings.strFunctionESC)
                                    Assert.False(f.cmdMin2SysFach.Checked Or f.cmdMin2Taskbar.Checked)
                                End Sub)
                         Ui.Run(Sub()
                                    Dim f As frmMain = Ui.StartMain()
                                    ' The new window takes the Exit choice from the saved setting.
                                    Assert.True(f.cmdMin2Exit.Checked)
                                    ' Ui.Run fails on any dialog that no step answers, so the
                                    ' edited flag is cleared before Escape, which must dispose the
                                    ' window outright.
                                    f.booIsEdit = False
                                    Key(f, "OnKeyDown", Keys.Escape)
                                    Assert.True(f.IsDisposed)
                                End Sub)
                     End Sub)
    End Sub

End Class
