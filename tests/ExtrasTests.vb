Imports System.IO

Public Class ExtrasTests

    ''' <summary>
    ''' Plug-ins are looked up in a PlugIns folder beside the running program, so every test that
    ''' puts a file there deletes it again in its Finally block; otherwise the file would still be
    ''' listed by later tests that start the main form.
    ''' </summary>
    Private Shared ReadOnly PlugIns As String = Path.Combine(Application.StartupPath, "PlugIns")

    Private Shared Function MenuItem(ByVal menu As ToolStripMenuItem, ByVal text As String) As ToolStripItem
        ' The menu text is the plug-in file name without its extension, so Werkzeug.exe is found
        ' as "Werkzeug" and Anzeige.jar as "Anzeige". FirstOrDefault gives Nothing when no item
        ' matches, and the PerformClick that follows then throws, which fails the test.
        Return menu.DropDownItems.Cast(Of ToolStripItem).FirstOrDefault(Function(i) i.Text = text)
    End Function

    ''' <summary>Opens and closes the Extras menu, as its items are enabled on opening.</summary>
    Private Shared Sub OpenExtras(ByVal f As frmMain)
        f.cmdExtras.ShowDropDown()
        f.cmdExtras.HideDropDown()
    End Sub

    ''' <summary>Removes what a test put into PlugIns.</summary>
    Private Shared Sub RemovePlugIns(ByVal ParamArray names As String())
        For Each name As String In names
            ' File.Delete raises no error for a file that does not exist, so the cleanup also
            ' works when a test failed before the file was copied in.
            File.Delete(Path.Combine(PlugIns, name))
        Next
    End Sub

    <Fact>
    Public Sub PlugInsAreListedAtStartAndStartedWithTheDocumentPath()
        Dim folder As String = Ui.NewFolder()
        ' The written program records its arguments in out.txt, joined by "|" and ended by a line
        ' feed, which is what the assertion below compares against.
        Ui.WriteProgram(Path.Combine(PlugIns, "Werkzeug.exe"), Path.Combine(folder, "out.txt"))
        Try
            Ui.Run(Sub()
                       Dim f As frmMain = Ui.StartMain()
                       f.strCurrentPath = "/tmp/mein ordner/x.dsl"
                       ' The expected "-True" comes from this flag. The plug-in gets the document
                       ' path and then "-" followed by the edit state.
                       f.booIsEdit = True
                       MenuItem(f.cmdPlugIns, "Werkzeug").PerformClick()
                   End Sub)
            ' The plug-in runs as its own process, so the test waits for the output file rather
            ' than reading it at once.
            Assert.Equal("/tmp/mein ordner/x.dsl|-True" & vbLf, Ui.WaitForFile(Path.Combine(folder, "out.txt")))
        Finally
            RemovePlugIns("Werkzeug.exe")
        End Try
    End Sub

    <Fact>
    Public Sub AddingAnExePlugInCopiesItIntoPlugIns()
        Dim folder As String = Ui.NewFolder()
        Ui.WriteProgram(Path.Combine(folder, "Neu.exe"), Path.Combine(folder, "out.txt"))
        Try
            Ui.Run(Sub()
                       Dim f As frmMain = Ui.StartMain()
                       Ui.Answer(Ui.FileName(Path.Combine(folder, "Neu.exe")), Ui.Click("OK"))
                       f.cmdAddPlugIn.PerformClick()
                   End Sub)
            ' Comparing the contents proves that the chosen file was copied into PlugIns and not
            ' only referenced.
            Assert.Equal(File.ReadAllText(Path.Combine(folder, "Neu.exe")), File.ReadAllText(Path.Combine(PlugIns, "Neu.exe")))
            ' A second, fresh main form is started so that the PlugIns folder is read again at
            ' start; the new entry must appear under its name without ".exe".
            Ui.Run(Sub() Assert.NotNull(MenuItem(Ui.StartMain().cmdPlugIns, "Neu")))
        Finally
            RemovePlugIns("Neu.exe")
        End Try
    End Sub

    <Fact>
    Public Sub JavaPlugInIsImportedListedAndStartedWithItsParameters()
        Dim folder As String = Ui.NewFolder()
        ' Backslashes are doubled so that a Windows path stays valid inside the Java string
        ' literal written below.
        Dim output As String = Path.Combine(folder, "out.txt").Replace("\", "\\")
        File.WriteAllText(Path.Combine(folder, "Anzeige.java"),
            "public class Anzeige { public static void main(String[] a) throws Exception {" &
            " java.nio.file.Files.write(java.nio.file.Paths.get(""" & output & """), (String.join("" "", a) + ""\n"").getBytes()); } }")
        ' javac and jar must be found on the PATH, and each step is waited for so that Anzeige.jar
        ' exists before the import dialog selects it.
        Process.Start(New ProcessStartInfo("javac", "Anzeige.java") With {.WorkingDirectory = folder, .UseShellExecute = False}).WaitForExit()
        ' The "e" option sets Anzeige as the jar's entry point, so the jar can be run without
        ' naming a class.
        Process.Start(New ProcessStartInfo("jar", "cfe Anzeige.jar Anzeige Anzeige.class") With {.WorkingDirectory = folder, .UseShellExecute = False}).WaitForExit()
        Try
            Ui.Run(Sub()
                       Dim f As frmMain = Ui.StartMain()
                       f.cmdJavaPlugin.PerformClick()
                       With My.Forms.frmJavaPlugInImmigration
                           Ui.Answer(Ui.FileName(Path.Combine(folder, "Anzeige.jar")))
                           .cmdOpen.PerformClick()
                           .txtParameter.Text = "--farbe blau"
                           ' The extra "OK" answers the message shown after the import.
                           Ui.Answer(Ui.Click("OK"))
                           .cmdAddPlugIn.PerformClick()
                       End With
                   End Sub)
            Ui.Run(Sub()
                       Dim f As frmMain = Ui.StartMain()
                       f.strCurrentPath = "/tmp/x.dsl"
                       MenuItem(f.cmdPlugIns, "Anzeige").PerformClick()
                   End Sub)
            ' Traced: the stored parameters "--farbe blau" come first, then the document path,
            ' then "-False" because booIsEdit was left at its default. The Java program joins them
            ' with spaces.
            Assert.Equal("--farbe blau /tmp/x.dsl -False" & vbLf, Ui.WaitForFile(Path.Combine(folder, "out.txt")))
        Finally
            ' Importing leaves two files in PlugIns: the jar and a ".parameter" file that holds
            ' the text typed into txtParameter, and both are removed.
            RemovePlugIns("Anzeige.jar", "Anzeige.jar.parameter")
        End Try
    End Sub

    <Fact>
    Public Sub JavaPlugInDialogCancelCloses()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.cmdJavaPlugin.PerformClick()
                   My.Forms.frmJavaPlugInImmigration.cmdClose.PerformClick()
                   ' Either outcome is accepted because the dialog may be disposed or only hidden
                   ' when it closes.
                   Assert.True(My.Forms.frmJavaPlugInImmigration.IsDisposed OrElse Not My.Forms.frmJavaPlugInImmigration.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TestsMenuStartsItsHelperAfterYesOnly()
        Dim folder As String = Ui.NewFolder()
        Ui.KeepFile(Path.Combine("Tests", "Hibernate.exe"), Sub()
            ' The helper must sit in a Tests folder beside the program, which is where the menu
            ' item starts it from.
            Ui.WriteProgram(Path.Combine(Application.StartupPath, "Tests", "Hibernate.exe"), Path.Combine(folder, "out.txt"))
            Ui.Run(Sub()
                       Dim f As frmMain = Ui.StartMain()
                       Ui.Answer(Ui.Click("No"))
                       f.cmdHibernate.PerformClick()
                       ' Answering No must not start the helper, so no output file may appear.
                       Assert.False(File.Exists(Path.Combine(folder, "out.txt")))
                       Ui.Answer(Ui.Click("Yes"))
                       f.cmdHibernate.PerformClick()
                   End Sub)
            ' A lone line feed means the helper was started with no arguments at all.
            Assert.Equal(vbLf, Ui.WaitForFile(Path.Combine(folder, "out.txt")))
        End Sub)
    End Sub

    <Fact>
    Public Sub DosCommandRunsWithTheDocumentPathAndIsRemembered()
        Dim folder As String = Ui.NewFolder()
        Dim program As String = Path.Combine(folder, "befehl.exe")
        Ui.WriteProgram(program, Path.Combine(folder, "out.txt"))
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   OpenExtras(f)
                   ' With no document path both items stay disabled when the menu opens; they are
                   ' enabled only after strCurrentPath is set, which is why the menu is opened
                   ' again.
                   Assert.False(f.cmdDosCommand.Enabled)
                   Assert.False(f.cmdLastDosCommand.Enabled)
                   f.strCurrentPath = Path.Combine(folder, "doc.dsl")
                   OpenExtras(f)
                   f.cmdDosCommand.PerformClick()
                   With My.Forms.frmCommandbox
                       Ui.Answer(Ui.FileName(program))
                       .cmdOpen.PerformClick()
                       Assert.Equal(program, .txtPath.Text)
                       Assert.Equal(program, f.strDosCommand)
                       ' "%f" in the command text is replaced by the document path, so the program
                       ' receives "erst" and doc.dsl, as the next assertion shows.
                       .txtPath.Text = program & " erst %f"
                       .cmdDoCommand.PerformClick()
                   End With
                   Assert.Equal("erst|" & Path.Combine(folder, "doc.dsl") & vbLf, Ui.WaitForFile(Path.Combine(folder, "out.txt")))
                   ' The file is deleted so that the next wait sees only the output of the
                   ' repeated command.
                   File.Delete(Path.Combine(folder, "out.txt"))
                   OpenExtras(f)
                   f.cmdLastDosCommand.PerformClick()
                   ' The remembered command is the bare program chosen through cmdOpen, as
                   ' strDosCommand showed, so running the last command passes no arguments and
                   ' writes only a line feed.
                   Assert.Equal(vbLf, Ui.WaitForFile(Path.Combine(folder, "out.txt")))
               End Sub)
    End Sub

    <Fact>
    Public Sub AsciiAndHexTablesListAllCodes()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.cmdAsciiTable.PerformClick()
                   f.cmdHexTable.PerformClick()
                   With My.Forms.frmASCII.lstAscii
                       Assert.Equal(256, .Items.Count)
                       ' Row 65 shows the character, its decimal code and its hex code: "A", "65"
                       ' and "41".
                       Assert.Equal({"A", "65", "41"}, .Items(65).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(3).Select(Function(i) i.Text).ToArray)
                   End With
                   With My.Forms.frmHexa.lstHex
                       Assert.Equal(256, .Items.Count)
                       ' Row 65 shows decimal 65, hex 41, and the binary 01000001 split into the
                       ' nibbles "0100" and "0001".
                       Assert.Equal({"65", "41", "0100", "0001"}, .Items(65).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(i) i.Text).ToArray)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub ClipboardCanBeViewedAndCleared()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   Clipboard.SetText("Scope (\_SB)")
                   f.cmdViewClipboard.PerformClick()
                   Assert.Equal("Scope (\_SB)", My.Forms.frmViewClipboard.txtClipboard.Text)
                   My.Forms.frmViewClipboard.cmdExit.PerformClick()
                   f.cmdDeleteClipboard.PerformClick()
                   Assert.False(Clipboard.ContainsText)
               End Sub)
    End Sub

End Class
