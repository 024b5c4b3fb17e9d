Imports System.IO

''' <summary>
''' Drives the main form through compiling ASL sources and checks what ends up in the error and
''' warning lists and in the output folders. Each test runs its steps inside Ui.Run, gets a form
''' from Ui.StartMain, puts one of the source constants into txtMain and then clicks menu or toolbar
''' items with PerformClick. Dialogs raised by a click are answered by what Ui.Answer queued before
''' that click. Tests that change settings or folders restore or empty them, so later tests start
''' from the same state.
''' </summary>
Public Class CompilerTests

    Private Const Head As String = "DefinitionBlock ("""", ""DSDT"", 1, ""OEM"", ""TABLE"", 1)" & vbLf & "{" & vbLf
    ' Line 3 draws warning 3133, line 5 error 6074; iasl reports each twice in its debug file.
    Private Const ErrorAndWarning As String = Head & "    Name (_XYZ, 1)" & vbLf & "    Name (ABCD, 1)" & vbLf & "    Name (ABCD, 2)" & vbLf & "}"
    ''' <summary>
    ''' Only the reserved-name warning and no error, so a release build still goes through.
    ''' </summary>
    Private Const WarningOnly As String = Head & "    Name (_XYZ, 1)" & vbLf & "}"
    ''' <summary>
    ''' Neither warning nor error, used to check that an earlier run's results are cleared.
    ''' </summary>
    Private Const Clean As String = Head & "    Name (ABCD, 1)" & vbLf & "}"

    ''' <summary>Line and message of an entry; iasl puts the caret where the path leaves room.</summary>
    Private Shared Function Row(ByVal list As ListView, ByVal index As Integer) As String
        ' Trims the line column, drops carets and collapses runs of spaces in the message, so the
        ' expected text does not depend on where the caret lands or how wide the padding is.
        Return list.Items(index).SubItems(1).Text.Trim & "|" & Text.RegularExpressions.Regex.Replace(list.Items(index).SubItems(2).Text.Replace("^", ""), " +", " ")
    End Function

    ''' <summary>
    ''' Tab captions carry the counts, so they show that each list is filled and not only that a
    ''' first row exists.
    ''' </summary>
    Private Shared Sub AssertErrorAndWarningListed(ByVal f As frmMain)
        Assert.Equal("1 Fehler", f.tabMistakeList.TabPages(0).Text)
        Assert.Equal("1 Warnungen", f.tabMistakeList.TabPages(1).Text)
        Assert.Equal("5|Error 6074 - Name already exists in scope (\ABCD)", Row(f.lstErrors, 0))
        Assert.Equal("3|Warning 3133 - Unknown reserved name (_XYZ)", Row(f.lstWarnings, 0))
        Assert.True(f.tabMistakeList.Visible)
    End Sub

    <Fact>
    Public Sub DebugFromTheMenuListsEachMessageOnce()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = ErrorAndWarning
                   f.cmdDebuggen.PerformClick()
                   AssertErrorAndWarningListed(f)
                   ' One row per list, although each message is reported twice, shows that
                   ' duplicates are merged.
                   Assert.Equal(1, f.lstErrors.Items.Count)
                   Assert.Equal(1, f.lstWarnings.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub DebugFromTheToolbarListsErrorsAndNothingForACleanSource()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = ErrorAndWarning
                   f.barDebug.PerformClick()
                   AssertErrorAndWarningListed(f)
                   ' A second build of a clean source must reset both captions to zero and empty
                   ' the list left by the first build.
                   f.txtMain.Text = Clean
                   f.barDebug.PerformClick()
                   Assert.Equal("0 Fehler", f.tabMistakeList.TabPages(0).Text)
                   Assert.Equal("0 Warnungen", f.tabMistakeList.TabPages(1).Text)
                   Assert.Empty(f.lstErrors.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnAMessageSelectsItsLineAndTheThirdTabHidesTheList()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = ErrorAndWarning
                   f.cmdDebuggen.PerformClick()
                   f.lstErrors.Items(0).Selected = True
                   ' Ui.Raise calls the protected handler directly, because PerformClick does not
                   ' exist for a list double-click.
                   Ui.Raise(f.lstErrors, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                   Assert.Equal("    Name (ABCD, 2)", f.txtMain.SelectedText)
                   f.tabMistakeList.SelectedIndex = 1
                   f.lstWarnings.Items(0).Selected = True
                   Ui.Raise(f.lstWarnings, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                   Assert.Equal("    Name (_XYZ, 1)", f.txtMain.SelectedText)
                   ' Choosing the third tab hides the list; both the menu and toolbar items bring
                   ' it back, and the toolbar item also returns to the first tab.
                   f.tabMistakeList.SelectedIndex = 2
                   Assert.False(f.tabMistakeList.Visible)
                   f.cmdGetErrors.PerformClick()
                   Assert.True(f.tabMistakeList.Visible)
                   f.tabMistakeList.SelectedIndex = 2
                   f.barGetErrors.PerformClick()
                   Assert.True(f.tabMistakeList.Visible)
                   Assert.Equal(0, f.tabMistakeList.SelectedIndex)
               End Sub)
    End Sub

    <Fact>
    Public Sub EachReleaseWritesItsFileAndListsTheMessages()
        Dim folder As String = Ui.NewFolder()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' Backslashes are turned into slashes so a folder setting written with them can
                   ' be read as a path under Mono.
                   Dim release As String = My.Settings.strReleaseFolder.Replace("\", "/")
                   f.txtMain.Text = WarningOnly
                   ' Outputs are named after the current document, which gives rel.asm, rel.c or
                   ' rel.hex.
                   f.strCurrentPath = Path.Combine(folder, "rel.dsl")
                   For Each item As ToolStripMenuItem In {f.cmdCreateAssemblerSource, f.cmdCreateCSource, f.cmdCreateAssemblerHex, f.cmdCreateCHex}
                       ' Both hex outputs share the name rel.hex, so the folder is emptied before
                       ' each item to be sure each file comes from the current build.
                       f.cmdClearReleasedic.PerformClick()
                       Assert.Empty(Directory.GetFiles(release))
                       ' The OK answer is queued before the click for the message box this release
                       ' build brings up.
                       Ui.Answer(Ui.Click("OK"))
                       item.PerformClick()
                       Assert.Equal("0 Fehler", f.tabMistakeList.TabPages(0).Text)
                       Assert.Equal("1 Warnungen", f.tabMistakeList.TabPages(1).Text)
                       Assert.Equal("3|Warning 3133 - Unknown reserved name (_XYZ)", Row(f.lstWarnings, 0))
                       Dim written As String = Path.Combine(release, If(item Is f.cmdCreateAssemblerSource, "rel.asm", If(item Is f.cmdCreateCSource, "rel.c", "rel.hex")))
                       Assert.True(File.Exists(written), written)
                       ' Only the two C outputs hold an unsigned char array; the assembler ones
                       ' must not.
                       Assert.Equal(item Is f.cmdCreateCSource Or item Is f.cmdCreateCHex, File.ReadAllText(written).Contains("unsigned char"))
                   Next
                   f.cmdClearReleasedic.PerformClick()
                   Assert.Empty(Directory.GetFiles(release))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReleaseOfAnUnsavedDocumentAsksToSaveFirst()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' A fresh form has no saved path, so the release asks first and, once OK is
                   ' answered, compiles nothing, which leaves the list hidden.
                   Ui.Answer(Ui.Click("OK"))
                   f.cmdCreateAssemblerHex.PerformClick()
                   Assert.False(f.tabMistakeList.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub CleaningTheDebugFolderRemovesItsFiles()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = Clean
                   f.cmdDebuggen.PerformClick()
                   Dim debug As String = My.Settings.strDebugFolder.Replace("\", "/")
                   ' A debug build leaves files in the debug folder, so the later empty check
                   ' shows they were removed.
                   Assert.NotEmpty(Directory.GetFiles(debug))
                   f.barDeleteDebugFolder.PerformClick()
                   Assert.Empty(Directory.GetFiles(debug))
               End Sub)
    End Sub

    <Fact>
    Public Sub CompilerOptionsSaveKeepsTheFoldersAndCancelDoesNot()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   Dim debug As String = My.Settings.strDebugFolder, release As String = My.Settings.strReleaseFolder
                   ' Finally puts back and saves both folder settings so the changes cannot reach
                   ' other tests.
                   Try
                       f.cmdCompilerOpt.PerformClick()
                       With My.Forms.frmCompilerOptionen
                           Assert.Equal(debug, .txtDebug.Text)
                           .txtDebug.Text = "/tmp/dbg"
                           .txtRelease.Text = "/tmp/rel"
                           ' Saving writes both text fields into the settings.
                           .cmdSave.PerformClick()
                       End With
                       Assert.Equal("/tmp/dbg", My.Settings.strDebugFolder)
                       Assert.Equal("/tmp/rel", My.Settings.strReleaseFolder)
                       f.barCompilerOpts.PerformClick()
                       With My.Forms.frmCompilerOptionen
                           ' A folder picked for debug output; cancelling the release folder's
                           ' dialog afterwards keeps the release field.
                           .dlgFolder.SelectedPath = "/tmp"
                           ' Answers are used in order: OK for the debug folder dialog, Cancel for
                           ' the release one.
                           Ui.Answer(Ui.Click("OK"), Ui.Click("Cancel"))
                           .cmdOpenDebug.PerformClick()
                           .cmdOpenRelease.PerformClick()
                           Assert.Equal("/tmp", .txtDebug.Text)
                           Assert.Equal("/tmp/rel", .txtRelease.Text)
                           .txtDebug.Text = "/tmp/other"
                           ' Cancelling discards the edited debug field, so the setting still
                           ' holds the saved value.
                           .cmdAbbrechen.PerformClick()
                       End With
                       Assert.Equal("/tmp/dbg", My.Settings.strDebugFolder)
                   Finally
                       My.Settings.strDebugFolder = debug
                       My.Settings.strReleaseFolder = release
                       My.Settings.Save()
                   End Try
               End Sub)
    End Sub

    ''' <summary>Runs only where this machine has a readable ACPI table.</summary>
    Public Class DsdtFactAttribute
        Inherits FactAttribute
        ''' <summary>
        ''' Opening the table file is the test; any failure, whether a missing file or denied
        ''' access, sets Skip and xUnit skips the test.
        ''' </summary>
        Public Sub New()
            Try
                File.OpenRead("/sys/firmware/acpi/tables/DSDT").Dispose()
            Catch ex As Exception
                Skip = "this machine has no readable DSDT"
            End Try
        End Sub
    End Class

    <DsdtFact>
    Public Sub FetchingTheDsdtOfThisSystemWritesItIntoTheChosenFolder()
        Dim folder As String = Ui.NewFolder()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.cmdCatchDSDT.PerformClick()
                   With My.Forms.frmFetchDSDT
                       .txtFolder.Text = folder
                       ' Enabled directly, since PerformClick on a disabled button does nothing.
                       .cmdFetch.Enabled = True
                       .cmdFetch.PerformClick()
                   End With
               End Sub)
        ' Checked after Ui.Run returns; a DefinitionBlock in the file shows the table was written
        ' as ASL source rather than raw bytes.
        Assert.Contains("DefinitionBlock", File.ReadAllText(Path.Combine(folder, "DSDT.dsl")))
    End Sub

End Class
