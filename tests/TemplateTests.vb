Imports EldeVio.TemplatesDataSetTableAdapters

Public Class TemplateTests

    ''' <summary>
    ''' Finds a template entry by its menu text; First throws when nothing matches, which fails the
    ''' test.
    ''' </summary>
    Private Shared Function MenuItem(ByVal menu As ToolStripMenuItem, ByVal text As String) As ToolStripItem
        Return menu.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = text)
    End Function

    <Fact>
    Public Sub LicenceTemplateIsInsertedInsideACommentBlock()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   ' Starting from empty text makes the inserted block the whole document, so its
                   ' ending can be checked exactly.
                   f.txtMain.Text = ""
                   MenuItem(f.cmdLicenseTemplates, "BSD").PerformClick()
                   Dim text As String = f.txtMain.Text.Replace(vbCr, "")
                   Assert.Contains(vbLf & "/*Redistribution and use", text)
                   Assert.Contains(vbLf & "*  modification, are permitted", text)
                   Assert.EndsWith("*  THIS SOFTWARE IS PROVIDED ""AS IS"" WITHOUT ANY EXPRESS OR IMPLIED WARRANTIES." & vbLf & "*/" & vbLf, text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SourceCodeTemplateIsInsertedAtTheCaret()
        Ui.Run(Sub()
                   Dim f As frmMain = Ui.StartMain()
                   f.txtMain.Text = "AB"
                   ' With the caret between A and B, the template goes in at that point with a
                   ' line break on each side.
                   f.txtMain.Select(1, 0)
                   MenuItem(f.cmdSourceCodeTemplates, "Methode").PerformClick()
                   Assert.Equal("A" & vbLf & "Method (MTHD, 0, NotSerialized)" & vbLf & "{" & vbLf & "    Return (Zero)" & vbLf & "}" & vbLf & "B", f.txtMain.Text.Replace(vbCr, ""))
               End Sub)
    End Sub

    <Fact>
    Public Sub LicenceTemplateEditorSavesAChangedRow()
        ' KeepFile puts Templates.xml back after both Runs, so the saved edit does not reach other
        ' tests.
        Ui.KeepFile("Templates.xml", Sub()
            Ui.Run(Sub()
                       Dim f As frmMain = Ui.StartMain()
                       f.cmdEditLicenseTemplates.PerformClick()
                       ' Lets the editor window finish loading its grid before a cell is changed.
                       Application.DoEvents()
                       With My.Forms.frmEditLicenceTemplate
                           .grdTemplates.Rows(1).Cells("Title").Value = "MIT"
                           .cmdSave.PerformClick()
                       End With
                       ' Filling a new data set through a new adapter shows what was saved, not
                       ' what the editor still holds in memory.
                       Dim fresh As New TemplatesDataSet
                       Call New tblLicenceTableAdapter().Fill(fresh.tblLicence)
                       Assert.Equal("MIT", fresh.tblLicence(1).Title)
                       ' Row 0 keeping its title shows the save changed only the edited row.
                       Assert.Equal("GNU GPL v2", fresh.tblLicence(0).Title)
                   End Sub)
            ' A new main window builds its licence menu from the saved data, so the new title must
            ' show up there.
            Ui.Run(Sub() Assert.Contains("MIT", Ui.StartMain().cmdLicenseTemplates.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text)))
        End Sub)
    End Sub

    <Fact>
    Public Sub SourceCodeTemplateEditorSavesAChangedRow()
        Ui.KeepFile("Templates.xml", Sub()
            Ui.Run(Sub()
                       Dim f As frmMain = Ui.StartMain()
                       f.cmdEditSourceCodeTemplates.PerformClick()
                       Application.DoEvents()
                       With My.Forms.frmEditSourceCodeTemplate
                           .grdTemplates.Rows(0).Cells("Sourcecode").Value = "Name (ABCD, One)"
                           .cmdSave.PerformClick()
                       End With
                       Dim fresh As New TemplatesDataSet
                       Call New tblSourceTableAdapter().Fill(fresh.tblSource)
                       Assert.Equal("Name (ABCD, One)", fresh.tblSource(0).Sourcecode)
                       ' Row 1 keeping its title shows the save leaves untouched rows as they
                       ' were.
                       Assert.Equal("Gerät", fresh.tblSource(1).Titel)
                   End Sub)
        End Sub)
    End Sub

End Class
