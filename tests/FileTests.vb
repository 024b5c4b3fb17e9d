Imports System.IO

Public Class FileTests

    ''' <summary>
    ''' The sample has exactly one Device, two Methods and one Scope, which the Code Explorer
    ''' assertions rely on. Its text is joined with vbLf, so the editor text must match it exactly.
    ''' </summary>
    Private Const Source As String = "DefinitionBlock (""test.aml"", ""DSDT"", 1, ""OEM"", ""TABLE"", 1)" & vbLf &
        "{" & vbLf &
        "    Scope (\_SB)" & vbLf &
        "    {" & vbLf &
        "        Device (DEV0)" & vbLf &
        "        {" & vbLf &
        "            Method (MTH1, 1, NotSerialized)" & vbLf &
        "            {" & vbLf &
        "                Return (Arg0)" & vbLf &
        "            }" & vbLf &
        "            Method (MTH2, 0, NotSerialized)" & vbLf &
        "            {" & vbLf &
        "            }" & vbLf &
        "        }" & vbLf &
        "    }" & vbLf &
        "}"

    ''' <summary>A folder with test.dsl, a.txt and sub\inner\deep.txt, sub\b.txt.</summary>
    Private Shared Function SourceFolder() As String
        Dim folder As String = Ui.NewFolder()
        File.WriteAllText(Path.Combine(folder, "test.dsl"), Source)
        File.WriteAllText(Path.Combine(folder, "a.txt"), "a")
        Directory.CreateDirectory(Path.Combine(folder, "sub", "inner"))
        File.WriteAllText(Path.Combine(folder, "sub", "b.txt"), "b")
        File.WriteAllText(Path.Combine(folder, "sub", "inner", "deep.txt"), "c")
        Return folder
    End Function

    Private Shared Function Texts(ByVal nodes As TreeNodeCollection) As String()
        ' Node texts are trimmed so that padding around names does not affect the comparisons.
        Return nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Trim).ToArray
    End Function

    Private Shared Sub AssertFileManager(ByVal f As frmMain, ByVal folder As String)
        With f.treFile.Nodes(0)
            ' The root node is the document's folder with a trailing separator.
            Assert.Equal(folder & Path.DirectorySeparatorChar, .Text)
            ' The root's children are sorted before comparing, with "sub" first (False sorts
            ' before True) and the rest alphabetical, so the root check does not depend on listing
            ' order. The children of sub are compared in the order shown, folders before files.
            ' Folder nodes are keyed "Folder_" plus their name.
            Assert.Equal({"sub", "a.txt", "test.dsl"}, Texts(.Nodes).OrderBy(Function(t) t <> "sub").ThenBy(Function(t) t).ToArray)
            Assert.Equal({"inner", "b.txt"}, Texts(.Nodes("Folder_sub").Nodes))
        End With
    End Sub

    ''' <summary>
    ''' Writes first.dsl and opens it through the menu or toolbar item while another reader holds
    ''' it open for reading only.
    ''' </summary>
    Private Shared Sub OpenWhileHeldForReading(ByVal folder As String, ByVal text As String, ByVal open As ToolStripItem)
        Dim other As String = Path.Combine(folder, "first.dsl")
        File.WriteAllText(other, text)
        ' The stream allows only other readers, so the program's open succeeds only if it asks for
        ' read access alone. The stream stays open for the whole click.
        Using reader As New FileStream(other, FileMode.Open, FileAccess.Read, FileShare.Read)
            Ui.Answer(Ui.FileName(other))
            open.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub NewPutsTheTemplateBackAndResetsThePath()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.strCurrentPath = "/tmp/x.dsl"
                   f.txtMain.Text = "Scope (X)"
                   f.cmdNew.PerformClick()
                   ' A new document gets the template with its "<Dateiname>" placeholder, and the
                   ' path is cleared, so the title falls back to the unknown-name form and Save is
                   ' disabled.
                   Assert.StartsWith("DefinitionBlock (""<Dateiname>.aml""", f.txtMain.Text)
                   Assert.Null(f.strCurrentPath)
                   Assert.Equal("Unbekannt - ZENDADOR Notepad", f.Text)
                   Assert.False(f.cmdSave.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewStartsWithTheFileHeaderWhenItIsSwitchedOn()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' The setting is saved here and restored in Finally so that later tests see the
                   ' original header and the header switched off. booAddHeader is set as the text
                   ' "True" or "False".
                   Dim header As String = My.Settings.strFileHeader
                   My.Settings.booAddHeader = "True"
                   My.Settings.strFileHeader = "// von $$Username$$ am $$Date$$"
                   Try
                       f.barNew.PerformClick()
                   Finally
                       My.Settings.booAddHeader = "False"
                       My.Settings.strFileHeader = header
                   End Try
                   ' $$Username$$ becomes My.User.Name and $$Date$$ becomes today's date as
                   ' converted to text by concatenation. The header line is followed by vbLf and
                   ' then the template.
                   Assert.StartsWith("// von " & My.User.Name & " am " & Date.Now.Date & vbLf & "DefinitionBlock (", f.txtMain.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenFillsEditorCodeExplorerAndFileManager()
        Dim folder As String = SourceFolder()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   Ui.Answer(Ui.FileName(Path.Combine(folder, "test.dsl")))
                   f.cmdOpen.PerformClick()
                   Assert.Equal(Source, f.txtMain.Text)
                   Assert.Equal(Path.Combine(folder, "test.dsl") & " - ZENDADOR Notepad", f.Text)
                   ' Selecting the first "Method" checks that keywords are coloured blue after
                   ' loading.
                   f.txtMain.Select(f.txtMain.Text.IndexOf("Method"), 6)
                   Assert.Equal(Color.Blue.ToArgb, f.txtMain.SelectionColor.ToArgb)
                   ' Explorer groups by index: devices at 0, methods at 1 with their argument
                   ' count and serialization, and scopes at 2.
                   Assert.Equal({"DEV0"}, Texts(f.treTextExplorer.Nodes(0).Nodes))
                   Assert.Equal({"MTH1 (1, NotSerialized)", "MTH2 (0, NotSerialized)"}, Texts(f.treTextExplorer.Nodes(1).Nodes))
                   Assert.Equal({"\_SB"}, Texts(f.treTextExplorer.Nodes(2).Nodes))
                   AssertFileManager(f, folder)
                   ' Loading a file does not count as an edit.
                   Assert.False(f.booIsEdit)
                   ' A keyword at the very start, a method without an argument count, and a file
                   ' that another program holds open for reading only.
                   OpenWhileHeldForReading(folder, "Scope (\_PR)" & vbLf & "Method (MTH0)", f.cmdOpen)
                   ' "Method (MTH0)" has no argument count, so only the name is listed, and the
                   ' Scope at the very start of the text is still found.
                   Assert.Equal({"MTH0"}, Texts(f.treTextExplorer.Nodes(1).Nodes))
                   Assert.Equal({"\_PR"}, Texts(f.treTextExplorer.Nodes(2).Nodes))
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenFromTheToolbarLoadsTheFile()
        Dim folder As String = SourceFolder()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   Ui.Answer(Ui.FileName(Path.Combine(folder, "test.dsl")))
                   f.barOpen.PerformClick()
                   Assert.Equal(Source, f.txtMain.Text)
                   Assert.Equal({"MTH1 (1, NotSerialized)", "MTH2 (0, NotSerialized)"}, Texts(f.treTextExplorer.Nodes(1).Nodes))
                   AssertFileManager(f, folder)
                   f.txtMain.Text = "Scope (X)"
                   ' Cancelling the open dialog must leave the edited text untouched.
                   Ui.Answer(Ui.Click("Cancel"))
                   f.barOpen.PerformClick()
                   Assert.Equal("Scope (X)", f.txtMain.Text)
                   OpenWhileHeldForReading(folder, "Device (DEV9)" & vbLf & "Method (MTH0)", f.barOpen)
                   Assert.Equal({"DEV9"}, Texts(f.treTextExplorer.Nodes(0).Nodes))
                   Assert.Equal({"MTH0"}, Texts(f.treTextExplorer.Nodes(1).Nodes))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheOpenFile()
        Dim folder As String = SourceFolder()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   Ui.Answer(Ui.FileName(Path.Combine(folder, "test.dsl")))
                   f.cmdOpen.PerformClick()
                   f.txtMain.Text = "Scope (\_SB) {}"
                   ' Changing the text marks the document as edited, and saving clears that state
                   ' again.
                   Assert.True(f.booIsEdit)
                   f.cmdSave.PerformClick()
                   Assert.Equal("Scope (\_SB) {}", File.ReadAllText(Path.Combine(folder, "test.dsl")))
                   Assert.False(f.booIsEdit)
                   f.txtMain.Text = "Scope (\_PR) {}"
                   ' The toolbar Save writes to the current path without asking.
                   f.barSave.PerformClick()
                   Assert.Equal("Scope (\_PR) {}", File.ReadAllText(Path.Combine(folder, "test.dsl")))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheFileAndRefreshesTheFileManager()
        Dim folder As String = SourceFolder()
        Dim target As String = Path.Combine(folder, "neu.dsl")
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   Ui.Answer(Ui.FileName(target))
                   f.cmdSaveAs.PerformClick()
                   ' SaveAs on a fresh start writes the template, takes the new path into the
                   ' title and enables both Save items.
                   Assert.StartsWith("DefinitionBlock (""<Dateiname>.aml""", File.ReadAllText(target))
                   Assert.Equal(target & " - ZENDADOR Notepad", f.Text)
                   Assert.True(f.cmdSave.Enabled)
                   Assert.True(f.barSave.Enabled)
                   ' The file manager is refreshed, so neu.dsl appears and sub is still listed.
                   Assert.Contains("neu.dsl", Texts(f.treFile.Nodes(0).Nodes))
                   Assert.Equal({"inner", "b.txt"}, Texts(f.treFile.Nodes(0).Nodes("Folder_sub").Nodes))
                   f.txtMain.Text = "Scope (Y)"
                   Ui.Answer(Ui.Click("Cancel"))
                   f.cmdSaveAs.PerformClick()
                   Assert.StartsWith("DefinitionBlock (""<Dateiname>.aml""", File.ReadAllText(target))
                   ' A cancelled SaveAs writes nothing and keeps the document marked as edited.
                   Assert.True(f.booIsEdit)
               End Sub)
    End Sub

    <Fact>
    Public Sub BackupAndExportsWriteTheirFiles()
        Dim folder As String = Ui.NewFolder()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "Device (DEV0)"
                   Ui.Answer(Ui.FileName(Path.Combine(folder, "copy.dsl")))
                   f.cmdBackUp.PerformClick()
                   ' The second answer confirms the message shown after an export.
                   Ui.Answer(Ui.FileName(Path.Combine(folder, "export.txt")), Ui.Click("OK"))
                   f.cmdExportText.PerformClick()
                   Ui.Answer(Ui.FileName(Path.Combine(folder, "export.rtf")), Ui.Click("OK"))
                   f.cmdExportRTF.PerformClick()
               End Sub)
        Assert.Equal("Device (DEV0)", File.ReadAllText(Path.Combine(folder, "copy.dsl")))
        Assert.Equal("Device (DEV0)", File.ReadAllText(Path.Combine(folder, "export.txt")))
        ' The RTF export begins with the RTF header and contains the plain text.
        Assert.StartsWith("{\rtf", File.ReadAllText(Path.Combine(folder, "export.rtf")))
        Assert.Contains("Device (DEV0)", File.ReadAllText(Path.Combine(folder, "export.rtf")))
    End Sub

    <Fact>
    Public Sub ClosingWithUnsavedChangesAsksAndYesSaves()
        Dim folder As String = Ui.NewFolder()
        Dim target As String = Path.Combine(folder, "x.dsl")
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.strCurrentPath = target
                   f.txtMain.Text = "Name (ABCD, One)"
                   Ui.Answer(Ui.Click("Yes"))
                   ' With a path already set, Yes saves straight to it without a dialog, and the
                   ' form then closes.
                   f.Close()
                   Assert.True(f.IsDisposed)
               End Sub)
        Assert.Equal("Name (ABCD, One)", File.ReadAllText(target))
        ' Yes, and then cancelling the save dialog, writes nothing over a file saved before.
        Dim earlier As String = Path.Combine(folder, "y.dsl")
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   Ui.Answer(Ui.FileName(earlier))
                   f.cmdSaveAs.PerformClick()
                   ' New clears the path, so answering Yes on close opens the save dialog, and
                   ' cancelling it must leave y.dsl holding the template saved before.
                   f.cmdNew.PerformClick()
                   f.txtMain.Text = "Name (EFGH, Two)"
                   Ui.Answer(Ui.Click("Yes"), Ui.Click("Cancel"))
                   f.Close()
               End Sub)
        Assert.StartsWith("DefinitionBlock (""<Dateiname>.aml""", File.ReadAllText(earlier))
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' The edit flag is cleared so that closing asks no question.
                   f.booIsEdit = False
                   f.cmdExit.PerformClick()
                   ' Pending messages are processed so that the close has finished before the open
                   ' forms are checked.
                   Application.DoEvents()
                   Assert.Empty(Application.OpenForms)
               End Sub)
    End Sub

    <Fact>
    Public Sub FileManagerRefreshAndExpandListFolders()
        Dim folder As String = SourceFolder()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.strCurrentPath = Path.Combine(folder, "test.dsl")
                   f.barFileManagerRefresh.PerformClick()
                   AssertFileManager(f, folder)
                   f.treFile.Nodes(0).Expand()
                   ' Expanding the root and then sub makes the contents of inner visible as
                   ' deep.txt.
                   f.treFile.Nodes(0).Nodes("Folder_sub").Expand()
                   Assert.Equal({"deep.txt"}, Texts(f.treFile.Nodes(0).Nodes("Folder_sub").Nodes("Folder_inner").Nodes))
                   ' Even root may not list some folders of /proc/1, such as fdinfo: they are
                   ' shown without their contents.
                   f.strCurrentPath = "/proc/1/status"
                   f.barFileManagerRefresh.PerformClick()
                   ' The root now lists /proc/1, so its file status appears.
                   Assert.Contains("status", Texts(f.treFile.Nodes(0).Nodes))
                   f.treFile.Nodes(0).Expand()
                   f.treFile.Nodes(0).Nodes("Folder_task").Expand()
                   f.treFile.Nodes(0).Nodes("Folder_task").Nodes("Folder_1").Expand()
                   ' fdinfo is still listed even though its contents cannot be read.
                   Assert.Contains("fdinfo", Texts(f.treFile.Nodes(0).Nodes("Folder_task").Nodes("Folder_1").Nodes))
               End Sub)
    End Sub

    <Fact>
    Public Sub InsertFileNameWithAndWithoutAPath()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = ""
                   f.cmdInsertFilename.PerformClick()
                   ' With no path, a fixed comment line is inserted instead.
                   Assert.Equal("// Pfad nicht vorhanden", f.txtMain.Text)
                   f.txtMain.Text = ""
                   f.strCurrentPath = "/tmp/a b/x.dsl"
                   f.cmdInsertFilename.PerformClick()
                   ' The path is inserted after "// " as it stands, unquoted even though it
                   ' contains a space.
                   Assert.Equal("// /tmp/a b/x.dsl", f.txtMain.Text)
               End Sub)
    End Sub

End Class
