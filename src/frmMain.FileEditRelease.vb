' Gives the editor form its document commands: open, new, clipboard, export, insert helpers, save,
' and two release builds. Opening a file loads its text into txtMain as highlighted RTF and sets
' strCurrentPath. It then rebuilds two trees: a code explorer listing the lines that contain
' Device, Method or Scope, and a file browser of the file's folder. New resets those trees and the
' error lists and clears strCurrentPath. The release handlers need strCurrentPath. They save a
' plain-text copy into the release folder and run the external compiler on it. Then they read its
' listing file into the error and warning lists. treTextExplorer must already hold three root
' nodes and treFile one, because every handler addresses them by index.
Option Explicit On

Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a file chosen in dlgFileOpen. It then rebuilds the code explorer and the file browser
    ''' from that file. Any exception from the read, the searches or the folder listing ends up in
    ''' the single message box at the end, so the trees may be left partly rebuilt.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Me.UseWaitCursor = True
        Try
            Dim Data As String = Nothing
            With dlgFileOpen
                ' Wenn Datei ausgewählt
                If .ShowDialog() = DialogResult.OK AndAlso .FileName <> Nothing Then
                    ' Statusleiste Anzeigen
                    With Me
                        .lblState.Visible = True
                        ' Status
                        .lblState.Text = "Aktion: Lade ZENDADOR Datei"
                        ' Lets the status label repaint before the read blocks the UI thread; the
                        ' later DoEvents calls do the same for each phase.
                        Windows.Forms.Application.DoEvents()

                        ' The file is opened read-only. StreamReader picks the encoding from a
                        ' byte-order mark and otherwise reads UTF-8.
                        Dim fs As New FileStream(.dlgFileOpen.FileName, FileMode.Open, FileAccess.Read)
                        Dim r As New StreamReader(fs)

                        Data = r.ReadToEnd

                        ' Datei-Header Anpassen
                        strCurrentPath = .dlgFileOpen.FileName
                        Me.Text = strCurrentPath & " - ZENDADOR Notepad"

                        ' Datei Schließen
                        fs.Close()

                    End With
                    Windows.Forms.Application.DoEvents()

                    ' In RichTextBox einfügen
                    txtMain.Rtf = mdlHighlighting.HighlightWholeText(Data)
                    ' Reset only after txtMain has been refilled, so that loading the file does
                    ' not leave the document marked as edited.
                    booIsEdit = False
                    ' intPos starts at 0, so the first search of each keyword runs from the start
                    ' of the text. Each search loop ends when Find returns -1.
                    Dim intPos As Integer
                    Dim strCaption As String = Nothing
                    ' MatchCase means "method" in lower case is not listed. NoHighlight keeps Find
                    ' from selecting each hit in the editor.
                    Dim FindOptions As RichTextBoxFinds = RichTextBoxFinds.NoHighlight Or RichTextBoxFinds.MatchCase


                    ' STATUS / CODE-EXPLORER >>
                    lblState.Text = "Aktion: Aktualisiere Code-Explorer"
                    Windows.Forms.Application.DoEvents()

                    ' Root node order is fixed: index 0 holds devices, 1 methods and 2 scopes. The
                    ' same indexes are used in the three loops below and in both New handlers.
                    With treTextExplorer
                        .Nodes(0).Nodes.Clear()
                        .Nodes(1).Nodes.Clear()
                        .Nodes(2).Nodes.Clear()
                    End With

                    ' Suppresses tree redraws until EndUpdate, so adding many nodes does not
                    ' repaint after each one.
                    treTextExplorer.BeginUpdate()

                    ' Method-Search
                    While intPos >= 0
                        ' Find returns the character index of the next match at or after intPos,
                        ' or -1 when there are no more.
                        intPos = txtMain.Find("Method", intPos, FindOptions)
                        If intPos >= 0 Then
                            ' Zeile
                            strCaption = txtMain.Lines(txtMain.GetLineFromCharIndex(intPos)).Trim

                            ' The line was trimmed before the keyword was removed, so a space
                            ' stays at the front: "Method (_STA, 0)" becomes " _STA, 0" at this
                            ' point.
                            strCaption = strCaption.Replace("Method", "")
                            strCaption = strCaption.Replace("(", "")
                            strCaption = strCaption.Replace(")", "")

                            ' Turns the cleaned line into "name (argument)": "Method (_STA, 0)"
                            ' becomes "_STA, 0" after the replacements and then "_STA (0)". A line
                            ' without a comma, "Method (_STA)", keeps just the name.
                            If strCaption.Contains(",") Then strCaption = strCaption.Substring(0, strCaption.IndexOf(",")) & " (" & strCaption.Substring(strCaption.IndexOf(",") + 1, strCaption.Length - (strCaption.IndexOf(",") + 1)).Trim & ")"

                            ' The caption is both key and text. Image 0 marks a method; devices
                            ' use 1 and scopes 2.
                            treTextExplorer.Nodes(1).Nodes.Add(strCaption, strCaption, 0, 0)
                            ' Moving one character past the hit makes the next Find continue
                            ' beyond it. A line with the keyword twice therefore adds two nodes.
                            intPos += 1
                        End If
                    End While

                    ' Scope-Search
                    intPos = 0
                    While intPos >= 0
                        ' Same pattern as the method search, but without the comma rewrite.
                        intPos = txtMain.Find("Scope", intPos, FindOptions)
                        If intPos >= 0 Then
                            ' Zeile
                            strCaption = txtMain.Lines(txtMain.GetLineFromCharIndex(intPos)).Trim

                            ' "Scope (\_SB)" is trimmed first and then ends up as " \_SB" after
                            ' the three replacements.
                            strCaption = strCaption.Replace("Scope", "")
                            strCaption = strCaption.Replace("(", "")
                            strCaption = strCaption.Replace(")", "")
                            treTextExplorer.Nodes(2).Nodes.Add(strCaption, strCaption, 2, 2)
                            intPos += 1
                        End If
                    End While

                    ' Device all
                    intPos = 0
                    While intPos >= 0
                        ' Same pattern again for device lines.
                        intPos = txtMain.Find("Device", intPos, FindOptions)
                        If intPos >= 0 Then
                            ' Zeile
                            strCaption = txtMain.Lines(txtMain.GetLineFromCharIndex(intPos)).Trim

                            ' "Device (PCI0)" becomes " PCI0"; anything else on the line, such as
                            ' a brace, stays in the caption.
                            strCaption = strCaption.Replace("Device", "")
                            strCaption = strCaption.Replace("(", "")
                            strCaption = strCaption.Replace(")", "")
                            treTextExplorer.Nodes(0).Nodes.Add(strCaption, strCaption, 1, 1)
                            intPos += 1
                        End If
                    End While

                    treTextExplorer.EndUpdate()

                    ' STATUS / DATEI-EXPLORER >>
                    lblState.Text = "Aktion: Aktualisiere Datei-Manager"
                    Windows.Forms.Application.DoEvents()

                    Dim strFilePath As String
                    Dim intDirCount As Integer = 0

                    ' The single root node of treFile stands for the opened file's folder. Its
                    ' text is the path up to and including the last separator, e.g. "D:\src\" for
                    ' "D:\src\a.dsl".
                    With treFile
                        .BeginUpdate()
                        .Nodes(0).Nodes.Clear()

                        ' Pfad Aktualisieren
                        .Nodes(0).Text = strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar) + 1)
                    End With

                    ' Ordner Hinzufügen
                    For Each strFolder As String In System.IO.Directory.GetDirectories(strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar) + 1))
                        ' Extra Ordner
                        If strFolder.EndsWith("System Volume Information") Then Continue For

                        ' Hauptordner
                        treFile.Nodes(0).Nodes.Add("Folder_" & strFolder.Substring(strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFolder.Length - (strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFolder.Substring(strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFolder.Length - (strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)


                        ' intDirCount is the index of the folder node just added under the root.
                        ' The children below are added to it.
                        Try
                            ' Unterordner
                            For Each strUnterFolder As String In System.IO.Directory.GetDirectories(strFolder)
                                ' Only one level of subfolders is listed; deeper folders are not
                                ' walked.
                                treFile.Nodes(0).Nodes(intDirCount).Nodes.Add("Folder_" & strUnterFolder.Substring(strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strUnterFolder.Length - (strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strUnterFolder.Substring(strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strUnterFolder.Length - (strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)
                            Next

                            ' Dateien
                            For Each strFile As String In System.IO.Directory.GetFiles(strFolder)
                                treFile.Nodes(0).Nodes(intDirCount).Nodes.Add("File_" & strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)
                            Next
                        Catch ex As UnauthorizedAccessException
                            ' A folder whose contents may not be read is listed without them.
                        End Try

                        ' Incremented once per added folder node. Skipped folders leave the loop
                        ' through Continue For before this line, so the count stays equal to the
                        ' node index.
                        intDirCount += 1
                    Next

                    'Ordnerpfad Extrahieren
                    strFilePath = strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar))

                    ' BugFix 28.5.2011: LW als Laufwerk
                    If Not strFilePath.EndsWith("\") Then strFilePath = strFilePath & "\"

                    ' Noch im Ordner vorhande Dateien anzeigen
                    For Each strFile As String In System.IO.Directory.GetFiles(strFilePath)
                        ' Files lying directly in the folder are added after all folder nodes,
                        ' with image 4 like the files inside subfolders.
                        treFile.Nodes(0).Nodes.Add("File_" & strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)
                    Next

                    treFile.EndUpdate()
                End If
            End With
            ' Also reached when the dialog is cancelled. In that case the label was never shown
            ' and the document flag is simply cleared again.
            lblState.Visible = False
            booIsEdit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End Try
        ' Reset outside the Try, so the wait cursor is cleared after an error as well.
        Me.UseWaitCursor = False
        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Starts an unsaved document from a DefinitionBlock template. It clears the file browser, the
    ''' code explorer and both message lists, and hides the message tabs.
    ''' </summary>
    Private Sub barNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barNew.Click
        Dim strTemplate As String = Nothing

        ' Dateimanager Löschen
        With treFile
            .Nodes(0).Text = "Unbekannt"
            .Nodes(0).Nodes.Clear()
        End With

        ' Begriffsmanager Löschen
        With treTextExplorer
            .Nodes(0).Nodes.Clear()
            .Nodes(1).Nodes.Clear()
            .Nodes(2).Nodes.Clear()
        End With

        ' Fehlerliste Löschen
        lstErrors.Items.Clear()
        lstWarnings.Items.Clear()
        With tabMistakeList
            .TabPages(0).Text = "0 Fehler"
            .TabPages(1).Text = "0 Warnungen"
            .Visible = False
        End With

        ' Vorlage Einfügen
        If My.Settings.booAddHeader Then
            ' When the header setting is on, the stored header text has its $$Username$$ and
            ' $$Date$$ placeholders filled in. It is placed above the template. The date is turned
            ' into text with the current culture.
            strTemplate = My.Settings.strFileHeader.Replace("$$Username$$", My.User.Name).Replace("$$Date$$", Date.Now.Date) & vbCrLf & "DefinitionBlock (""<Dateiname>.aml"", ""<Signatur>"", 1, ""<OEM_ID>"", ""<OEM_Table_ID>"", <OEM_Revision>)" & vbCrLf & "{" & vbCrLf & vbCrLf & "}"
        Else
            strTemplate = "DefinitionBlock (""<Dateiname>.aml"", ""<Signatur>"", 1, ""<OEM_ID>"", ""<OEM_Table_ID>"", <OEM_Revision>)" & vbCrLf & "{" & vbCrLf & vbCrLf & "}"
        End If


        ' The template goes through the same highlighter as loaded files, so it appears coloured.
        txtMain.Rtf = mdlHighlighting.HighlightWholeText(strTemplate)

        ' Datei-Header Anpassen
        strCurrentPath = Nothing
        ' Saving is switched off because barSave writes to strCurrentPath, which has just been
        ' cleared.
        cmdSave.Enabled = False
        barSave.Enabled = False
        Me.Text = "Unbekannt - ZENDADOR Notepad"
    End Sub

    Private Sub barUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barUndo.Click
        txtMain.Undo()
    End Sub

    Private Sub barRedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barRedo.Click
        txtMain.Redo()
    End Sub

    Private Sub cmdFetchDSDT_Web_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFetchDSDT_Web.Click
        ' Hands a web address to the shell, which opens it with the default handler.
        Process.Start("http://acpi.sourceforge.net/dsdt/view.php")
    End Sub

    ''' <summary>
    ''' Does the same work as barNew_Click for the second button.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim strTemplate As String = Nothing

        ' Dateimanager Löschen
        With treFile
            .Nodes(0).Text = "Unbekannt"
            .Nodes(0).Nodes.Clear()
        End With

        ' Begriffsmanager Löschen
        With treTextExplorer
            .Nodes(0).Nodes.Clear()
            .Nodes(1).Nodes.Clear()
            .Nodes(2).Nodes.Clear()
        End With

        ' Fehlerliste Löschen
        lstErrors.Items.Clear()
        lstWarnings.Items.Clear()
        With tabMistakeList
            .TabPages(0).Text = "0 Fehler"
            .TabPages(1).Text = "0 Warnungen"
            .Visible = False
        End With

        ' Vorlage Einfügen
        If My.Settings.booAddHeader Then
            strTemplate = My.Settings.strFileHeader.Replace("$$Username$$", My.User.Name).Replace("$$Date$$", Date.Now.Date) & vbCrLf & "DefinitionBlock (""<Dateiname>.aml"", ""<Signatur>"", 1, ""<OEM_ID>"", ""<OEM_Table_ID>"", <OEM_Revision>)" & vbCrLf & "{" & vbCrLf & vbCrLf & "}"
        Else
            strTemplate = "DefinitionBlock (""<Dateiname>.aml"", ""<Signatur>"", 1, ""<OEM_ID>"", ""<OEM_Table_ID>"", <OEM_Revision>)" & vbCrLf & "{" & vbCrLf & vbCrLf & "}"
        End If


        txtMain.Rtf = mdlHighlighting.HighlightWholeText(strTemplate)

        ' Datei-Header Anpassen
        strCurrentPath = Nothing
        cmdSave.Enabled = False
        barSave.Enabled = False
        Me.Text = "Unbekannt - ZENDADOR Notepad"
    End Sub

    Private Sub cmdCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCut.Click
        ' Comparing with Nothing treats an empty selection as no selection, so nothing is cut
        ' then.
        If txtMain.SelectedText <> Nothing Then
            ' The RichTextBox keeps line breaks as a lone line feed. Each one is widened to CR+LF
            ' so that other programs pasting the text see normal line ends.
            Clipboard.SetText(txtMain.SelectedText.Replace(vbLf, vbCr & vbLf))
            ' Clearing the selected text removes it from the editor after the copy has been placed
            ' on the clipboard.
            txtMain.SelectedText = ""
        End If
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        If txtMain.SelectedText <> Nothing Then
            ' Same line-end conversion as in cut; the selection stays in place.
            Clipboard.SetText(txtMain.SelectedText.Replace(vbLf, vbCr & vbLf))
        End If
    End Sub

    Private Sub barCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barCopy.Click
        If txtMain.SelectedText <> Nothing Then
            Clipboard.SetText(txtMain.SelectedText.Replace(vbLf, vbCr & vbLf))
        End If
    End Sub

    Private Sub barCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barCut.Click
        If txtMain.SelectedText <> Nothing Then
            Clipboard.SetText(txtMain.SelectedText.Replace(vbLf, vbCr & vbLf))
            txtMain.SelectedText = ""
        End If
    End Sub

    Private Sub cmdPast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPast.Click
        ' Replaces the current selection with the clipboard text after highlighting it as RTF, so
        ' pasted code is coloured like the rest.
        txtMain.SelectedRtf = mdlHighlighting.HighlightWholeText(Clipboard.GetText)
    End Sub

    Private Sub barPast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barPast.Click
        txtMain.SelectedRtf = mdlHighlighting.HighlightWholeText(Clipboard.GetText)
    End Sub

    Private Sub timToolCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timToolCheck.Tick
        ' Polls the clipboard on each tick and enables both paste commands only while it holds
        ' text.
        If Clipboard.ContainsText = True Then
            cmdPast.Enabled = True
            barPast.Enabled = True
        Else
            cmdPast.Enabled = False
            barPast.Enabled = False
        End If
    End Sub

    Private Sub cmdBackUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBackUp.Click
        With dlgFileSave
            .Title = "Sicherheitskopie speichern unter"
            If .ShowDialog() = DialogResult.OK AndAlso .FileName <> Nothing Then
                ' dlgFileSave is shared with the export handlers and only the title is set here, so
                ' the filter left by the last export stays in effect.
                txtMain.SaveFile(.FileName, RichTextBoxStreamType.PlainText)
            End If
        End With
    End Sub

    Private Sub cmdExportText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExportText.Click
        With dlgFileSave
            .Title = "Exportieren zu"
            ' The filter is set on every call because dlgFileSave is shared with the RTF export
            ' and the backup command.
            .Filter = "Textdatei (*.txt)|*.txt"
            If .ShowDialog() = DialogResult.OK AndAlso .FileName <> Nothing Then
                Try
                    ' Plain text drops the highlighting colours and keeps only the characters.
                    txtMain.SaveFile(.FileName, RichTextBoxStreamType.PlainText)
                    MsgBox("Daten wurden erfolgreich exportiert!", MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
                End Try
            End If
        End With
    End Sub

    Private Sub cmdExportRTF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExportRTF.Click
        With dlgFileSave
            .Title = "Exportieren zu"
            .Filter = "RTF Dokument (*.rtf)|*.rtf"
            If .ShowDialog() = DialogResult.OK AndAlso .FileName <> Nothing Then
                Try
                    ' Writes RTF without embedded OLE objects, so the highlighting colours are
                    ' kept in the exported file.
                    txtMain.SaveFile(.FileName, RichTextBoxStreamType.RichNoOleObjs)
                    MsgBox("Daten wurden erfolgreich exportiert!", MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
                End Try
            End If
        End With
    End Sub

    Private Sub cmdAsciiTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAsciiTable.Click
        ' Shows the form through its default instance, without blocking the editor.
        frmASCII.Show()
    End Sub

    Private Sub cmdInsertDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertDate.Click
        ' The "// " prefix turns the inserted stamp into a line comment in the source.
        txtMain.SelectedText = "// " & Date.Now.Date
    End Sub

    Private Sub cmdInsertTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertTime.Click
        ' The parts are joined without zero padding, so 9:05:03 is inserted as "// 9:5:3".
        txtMain.SelectedText = "// " & Date.Now.Hour & ":" & Date.Now.Minute & ":" & Date.Now.Second
    End Sub

    Private Sub cmdInsertDateTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertDateTime.Click
        txtMain.SelectedText = "// " & Date.Now
    End Sub

    Private Sub cmdInsertFilename_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertFilename.Click
        ' A new document has no path, so a fixed note is inserted instead.
        If strCurrentPath <> Nothing Then
            txtMain.SelectedText = "// " & strCurrentPath
        Else
            txtMain.SelectedText = "// Pfad nicht vorhanden"
        End If
    End Sub

    Private Sub barSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barSave.Click
        ' Writes straight to strCurrentPath with no dialog. The New handlers disable this button
        ' when they clear the path.
        txtMain.SaveFile(strCurrentPath, RichTextBoxStreamType.PlainText)
        booIsEdit = False
    End Sub

    Private Sub cmdHexTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHexTable.Click
        frmHexa.Show()
    End Sub

    ''' <summary>
    ''' Builds a release from the current text: saves a copy into the release folder, runs the
    ''' compiler, and fills the error and warning lists from its listing. It works only after the
    ''' document has a path.
    ''' </summary>
    Private Sub cmdCreateAssemblerSource_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCreateAssemblerSource.Click
        If strCurrentPath <> Nothing Then
            Dim intErrorCount As Integer
            Dim intWarningCount As Integer
            Dim fs As FileStream = Nothing
            Try
                lblState.Text = "Release wird erzeugt"
                lblState.Visible = True
                Windows.Forms.Application.DoEvents()

                ' Speichern
                Dim strDateiname As String = strCurrentPath.Substring(strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar), strCurrentPath.Length - strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar))
                ' strDateiname keeps its leading separator. With path "D:\src\dsdt.dsl" it is
                ' "\dsdt.dsl", and with a release folder of "C:\Rel" the copy goes to
                ' "C:\Rel\dsdt.dsl".
                txtMain.SaveFile(My.Settings.strReleaseFolder & strDateiname, RichTextBoxStreamType.PlainText)

                ' Compilieren
                Dim myProcess As New Process
                ' The compiler is expected in the Intel subfolder of the application's startup
                ' folder.
                myProcess.StartInfo.FileName = Windows.Forms.Application.StartupPath & "\Intel\iasl.exe"
                ' The file name is wrapped in quote characters so that paths containing spaces
                ' reach the compiler as one argument.
                myProcess.StartInfo.Arguments = "-bt -sa " & Chr(34) & My.Settings.strReleaseFolder & strDateiname & Chr(34)
                myProcess.StartInfo.WorkingDirectory = My.Settings.strReleaseFolder
                myProcess.Start()
                ' Blocks the UI thread until the compiler exits, so the listing is complete before
                ' it is read.
                myProcess.WaitForExit()
                myProcess.Close()

                ' Asm-Liste Öffnen
                Dim strFullFilename As String = My.Settings.strReleaseFolder & strDateiname
                ' The listing name comes from swapping the last three characters for "txt", which
                ' assumes a three-letter extension: "C:\Rel\dsdt.dsl" gives "C:\Rel\dsdt.txt".
                fs = New FileStream(strFullFilename.Substring(0, strFullFilename.Length - 3) & "txt", FileMode.Open)
                Dim rstream As New StreamReader(fs)

                ' Fehlerzähler Löschen
                intErrorCount = 0
                intWarningCount = 0

                ' Variablen festlegen
                Dim strLine As String = Nothing
                Dim strLineSub As String = Nothing
                Dim strLinePath As String = My.Settings.strReleaseFolder & strDateiname

                ' SUB: Fehlerliste Löschen
                lstWarnings.Items.Clear()
                lstErrors.Items.Clear()
                ' Brings the errors tab to the front for the new results.
                tabMistakeList.SelectedIndex = 0

                ' Skips listing lines until the "Creating namespace" marker; only the part after
                ' it is searched for messages.
                Do
                    ' Zeile Lesen
                    strLine = rstream.ReadLine

                    ' Start des Suchbegriff
                    If strLine.Trim = "Creating namespace" Then

                        Do
                            ' Zeile Lesen und Fehler suchen
                            strLine = rstream.ReadLine

                            ' A message location line starts with the full path of the compiled
                            ' copy and is longer than it. Every other line in the section is
                            ' passed over.
                            If strLine <> "" And strLine.Length > strLinePath.Length AndAlso strLine.Substring(0, strLinePath.Length) = strLinePath Then
                                ' The line right after a location line holds the message text
                                ' itself.
                                strLineSub = rstream.ReadLine

                                ' A message whose text starts with "Error" goes to the error list.
                                ' Every other message counts as a warning.
                                If strLineSub.Substring(0, 5) = "Error" Then
                                    ' Fehler
                                    With lstErrors
                                        ' Adds an empty item with image 9. Because the list was
                                        ' cleared above, intErrorCount is always the index of this
                                        ' new item, which the next two lines use.
                                        .Items.Add("", 9)
                                        ' Takes the text between the path and the first colon
                                        ' after it. For "C:\Rel\dsdt.dsl 42: x" that is " 42".
                                        .Items(intErrorCount).SubItems.Add(strLine.Substring(strLinePath.Length, strLine.IndexOf(":", strLinePath.Length) - strLinePath.Length))
                                        ' The first 16 characters are kept as they are and the
                                        ' rest is trimmed. For "Error    1234 -       text" this
                                        ' gives "Error    1234 - text".
                                        .Items(intErrorCount).SubItems.Add(strLineSub.Substring(0, 16) & strLineSub.Substring(16, strLineSub.Length - 16).Trim)
                                    End With
                                    intErrorCount += 1
                                Else
                                    ' Warnung
                                    With lstWarnings
                                        ' Warnings use image 8 and their own counter, which
                                        ' likewise tracks the item index in lstWarnings.
                                        .Items.Add("", 8)
                                        .Items(intWarningCount).SubItems.Add(strLine.Substring(strLinePath.Length, strLine.IndexOf(":", strLinePath.Length) - strLinePath.Length))
                                        .Items(intWarningCount).SubItems.Add(strLineSub.Substring(0, 16) & strLineSub.Substring(16, strLineSub.Length - 16).Trim)
                                    End With
                                    intWarningCount += 1
                                End If
                            End If
                        Loop Until strLine.Trim = "Generating Package lengths" Or rstream.EndOfStream

                        ' Leaves after the first section, so a later "Creating namespace" marker
                        ' in the listing is ignored.
                        Exit Do
                    End If
                Loop Until rstream.EndOfStream

                ' Stream freigeben
                fs.Close()

                ' Tab Label aktualisieren
                With tabMistakeList
                    ' Tab captions show the counts found; the tabs become visible only after a
                    ' listing was read.
                    .TabPages(0).Text = intErrorCount & " Fehler"
                    .TabPages(1).Text = intWarningCount & " Warnungen"
                    .Visible = True
                End With

                MsgBox("Release wurde in """ & My.Settings.strReleaseFolder & """ erstellt!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")

            Catch ex As Exception
                ' Closes the listing if the error happened after it was opened, so the file is not
                ' left locked.
                If fs IsNot Nothing Then fs.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
            End Try
            lblState.Visible = False
        Else
            ' Without a saved path there is no file name to build the release copy from.
            MsgBox("Bitte speichern Sie die Datei vor Erzeugung des Release!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End If
    End Sub

    ''' <summary>
    ''' Same build and listing parse as cmdCreateAssemblerSource_Click. The only difference is the
    ''' compiler argument "-sc" in place of "-sa".
    ''' </summary>
    Private Sub cmdCreateCSource_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCreateCSource.Click
        If strCurrentPath <> Nothing Then
            Dim intErrorCount As Integer
            Dim intWarningCount As Integer
            Dim fs As FileStream = Nothing
            Try
                lblState.Text = "Release wird erzeugt"
                lblState.Visible = True
                Windows.Forms.Application.DoEvents()

                ' Speichern
                Dim strDateiname As String = strCurrentPath.Substring(strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar), strCurrentPath.Length - strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar))
                txtMain.SaveFile(My.Settings.strReleaseFolder & strDateiname, RichTextBoxStreamType.PlainText)

                ' Compilieren
                Dim myProcess As New Process
                myProcess.StartInfo.FileName = Windows.Forms.Application.StartupPath & "\Intel\iasl.exe"
                ' The only line that differs from the other release handler.
                myProcess.StartInfo.Arguments = "-bt -sc " & Chr(34) & My.Settings.strReleaseFolder & strDateiname & Chr(34)
                myProcess.StartInfo.WorkingDirectory = My.Settings.strReleaseFolder
                myProcess.Start()
                myProcess.WaitForExit()
                myProcess.Close()

                ' Liste Öffnen
                Dim strFullFilename As String = My.Settings.strReleaseFolder & strDateiname
                ' Same listing-name rule: the last three characters are replaced by "txt".
                fs = New FileStream(strFullFilename.Substring(0, strFullFilename.Length - 3) & "txt", FileMode.Open)
                Dim rstream As New StreamReader(fs)

                ' Fehlerzähler Löschen
                intErrorCount = 0
                intWarningCount = 0

                ' Variablen festlegen
                Dim strLine As String = Nothing
                Dim strLineSub As String = Nothing
                Dim strLinePath As String = My.Settings.strReleaseFolder & strDateiname

                ' SUB: Fehlerliste Löschen
                lstWarnings.Items.Clear()
                lstErrors.Items.Clear()
                tabMistakeList.SelectedIndex = 0

                Do
                    ' Zeile Lesen
                    strLine = rstream.ReadLine

                    ' Start des Suchbegriff
                    If strLine.Trim = "Creating namespace" Then

                        Do
                            ' Zeile Lesen und Fehler suchen
                            strLine = rstream.ReadLine

                            ' Same location-line test as in the other release handler.
                            If strLine <> "" And strLine.Length > strLinePath.Length AndAlso strLine.Substring(0, strLinePath.Length) = strLinePath Then
                                strLineSub = rstream.ReadLine

                                ' Same split into errors and warnings by the "Error" prefix.
                                If strLineSub.Substring(0, 5) = "Error" Then
                                    ' Fehler
                                    With lstErrors
                                        .Items.Add("", 9)
                                        .Items(intErrorCount).SubItems.Add(strLine.Substring(strLinePath.Length, strLine.IndexOf(":", strLinePath.Length) - strLinePath.Length))
                                        .Items(intErrorCount).SubItems.Add(strLineSub.Substring(0, 16) & strLineSub.Substring(16, strLineSub.Length - 16).Trim)
                                    End With
                                    intErrorCount += 1
                                Else
                                    ' Warnung
                                    With lstWarnings
                                        .Items.Add("", 8)
                                        .Items(intWarningCount).SubItems.Add(strLine.Substring(strLinePath.Length, strLine.IndexOf(":", strLinePath.Length) - strLinePath.Length))
                                        .Items(intWarningCount).SubItems.Add(strLineSub.Substring(0, 16) & strLineSub.Substring(16, strLineSub.Length - 16).Trim)
                                    End With
                                    intWarningCount += 1
                                End If
                            End If
                        Loop Until strLine.Trim = "Generating Package lengths" Or rstream.EndOfStream

                        ' Only the first "Creating namespace" section is read here too.
                        Exit Do
                    End If
                Loop Until rstream.EndOfStream

                ' Stream freigeben
                fs.Close()

                ' Tab Label aktualisieren
                With tabMistakeList
                    .TabPages(0).Text = intErrorCount & " Fehler"
                    .TabPages(1).Text = intWarningCount & " Warnungen"
                    .Visible = True
                End With

                MsgBox("Release wurde in """ & My.Settings.strReleaseFolder & """ erstellt!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")

            Catch ex As Exception
                If fs IsNot Nothing Then fs.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
            End Try
            lblState.Visible = False
        Else
            MsgBox("Bitte speichern Sie die Datei vor Erzeugung des Release!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "ZENDADOR Notepad")
        End If
    End Sub
End Class
