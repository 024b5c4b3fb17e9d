''' <summary>
''' Starts the main window once and checks what its load leaves behind. The keyword list is filled
''' from KeyWords.api even while another handle holds that file open for reading. The editor holds
''' the default template, with its first keyword coloured blue and the opening bracket at offset 16,
''' just after "DefinitionBlock ", left black. The two licence and two source template entries
''' appear in their menus in that order, and the title names an unnamed new document.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowStartsWithHighlightedTemplateAndTemplateMenus()
        Ui.Run(Sub()
                   Dim f As frmMain
                   ' The keyword list is only read, so it loads where it may not be written.
                   Using reader As New IO.FileStream(IO.Path.Combine(Application.StartupPath, "KeyWords.api"), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                       f = Ui.StartMain()
                   End Using
                   Assert.Contains(f.KeyWordlist, Function(k) k.Keyword = "DefinitionBlock")
                   Assert.StartsWith("DefinitionBlock (""<Dateiname>.aml""", f.txtMain.Text)
                   f.txtMain.Select(0, 3)
                   Assert.Equal(Color.Blue.ToArgb, f.txtMain.SelectionColor.ToArgb)
                   f.txtMain.Select(16, 3)
                   Assert.Equal(Color.Black.ToArgb, f.txtMain.SelectionColor.ToArgb)
                   Assert.Equal(New String() {"GNU GPL v2", "BSD"}, f.cmdLicenseTemplates.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).Where(Function(t) t = "GNU GPL v2" Or t = "BSD").ToArray)
                   Assert.Equal(New String() {"Methode", "Gerät"}, f.cmdSourceCodeTemplates.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).Where(Function(t) t = "Methode" Or t = "Gerät").ToArray)
                   Assert.Equal("Unbekannt - ZENDADOR Notepad", f.Text)
               End Sub)
    End Sub

End Class
