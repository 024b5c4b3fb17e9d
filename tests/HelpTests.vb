Imports System.IO

Public Class HelpTests

    <Fact>
    Public Sub CommandBrowserListsFiltersAndLoadsThePages()
        ' Ui.Run runs the body on the tests' UI thread and disposes every form after it, so
        ' My.Forms hands each test a fresh command browser.
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.cmdCommandBrowser.PerformClick()
                   With My.Forms.frmCommandBrowser
                       ' The browser opens with all five commands and shows the first one's page,
                       ' whose text starts with the command name on a line of its own.
                       Assert.Equal({"DefinitionBlock", "Device", "Method", "Name", "Scope"}, .lstCommands.Items.Cast(Of String).ToArray)
                       Assert.StartsWith("DefinitionBlock" & vbLf, .txtDoc.Text)
                       ' Typing the filter narrows the list at once; lower-case "de" matches both
                       ' capitalised names, so the match ignores case.
                       .txtSearch.Text = "de"
                       Assert.Equal({"DefinitionBlock", "Device"}, .lstCommands.Items.Cast(Of String).ToArray)
                       .lstCommands.SelectedIndex = 1
                       ' The double-click goes through the list's protected handler; index 1 of
                       ' the filtered list is Device, so its page and syntax line replace the
                       ' first page.
                       Ui.Raise(.lstCommands, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                       Assert.StartsWith("Device" & vbLf, .txtDoc.Text)
                       Assert.Contains("Device (DeviceName) {TermList}", .txtDoc.Text)
                       ' Clearing the filter brings all five commands back.
                       .txtSearch.Text = ""
                       Assert.Equal(5, .lstCommands.Items.Count)
                   End With
               End Sub)
    End Sub

    <Fact>
    Public Sub ManualsLieWhereTheHelpMenuLooks()
        ' These paths are appended straight to the startup folder; only the "%PDF-" header is
        ' checked, not the content.
        For Each manual As String In {"\Help\Mainhelp\Help.pdf", "\Help\Subhelp\DSDT_Problems.pdf"}
            Assert.StartsWith("%PDF-", File.ReadAllText(Application.StartupPath & manual))
        Next
    End Sub

    <Fact>
    Public Sub AboutShowsItsLicenceAndCloses()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.cmdAbout.PerformClick()
                   Assert.True(My.Forms.frmAbout.Visible)
                   Assert.StartsWith("This program is free software", My.Forms.frmAbout.txtLicence.Text)
                   Assert.Contains("iasl", My.Forms.frmAbout.txtThanks.Text)
                   My.Forms.frmAbout.cmdClose.PerformClick()
                   ' Closing must take the form out of the open forms, not merely hide it.
                   Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(x) TypeOf x Is frmAbout)
                   Assert.Equal("http://zendador-notepad.sourceforge.net/", My.Settings.strProjectURL)
               End Sub)
    End Sub

End Class
