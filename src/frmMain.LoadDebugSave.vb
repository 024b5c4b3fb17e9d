' This part of the main editor form loads keyword colours from KeyWords.api and restores view
' options, template menus and plug-in menus when the form loads, then puts a starting
' DefinitionBlock skeleton into the editor. The debug command saves the editor text to Source.dsl
' in the debug folder and runs iasl.exe on it. It then reads Source.txt into two list views, one
' for errors and one for warnings, with repeated entries removed. Saving depends on two fields:
' strCurrentPath holds the file's location and booIsEdit marks unsaved edits. Save As sets the
' path, turns on the Save commands and rebuilds the file tree, and closing the form checks
' booIsEdit.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.RichTextBoxStreamType
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Form-Events"
    ''' <summary>
    ''' Reads KeyWords.api twice: the first pass only counts lines so KeyWordlist can be sized once,
    ''' and the second pass fills one entry per line from fields separated by semicolons, in the
    ''' order keyword, colour, description, type.
    ''' </summary>
    Private Sub InitKeywords()
        Dim KeyWordsFile As New FileStream(Application.StartupPath & "\KeyWords.api", FileMode.Open, FileAccess.Read)
        Dim KeyWordsReader As New StreamReader(KeyWordsFile)

        Dim intCount As Integer = 0

        ' The body runs before EndOfStream is tested, so even an empty file counts one line and
        ' intCount is at least 1.
        Do
            KeyWordsReader.ReadLine()
            intCount = intCount + 1
        Loop Until KeyWordsReader.EndOfStream
        KeyWordsReader.Close()
        KeyWordsFile.Close()

        Dim EntryCounter As Integer = 0
        Dim currentLine As String = Nothing
        Dim currentVal(4) As String
        KeyWordsFile = New FileStream(Application.StartupPath & "\KeyWords.api", FileMode.Open, FileAccess.Read)
        KeyWordsReader = New StreamReader(KeyWordsFile)

        ' Three lines in the file give indices 0 to 2, so every line, blank or not, has a slot.
        ReDim Preserve KeyWordlist(intCount - 1)
        Do
            currentLine = KeyWordsReader.ReadLine
            ' An empty line compares equal to Nothing, so it is skipped but EntryCounter still
            ' advances, leaving that slot with default values and keeping slot numbers equal to
            ' file line numbers.
            If currentLine <> Nothing Then

                ' A line such as "Scope;Blue;Opens a scope;Operator" gives four fields; a line
                ' with fewer than four fields makes currentVal(3) throw.
                currentVal = currentLine.Split(";")
                KeyWordlist(EntryCounter).Keyword = currentVal(0)
                KeyWordlist(EntryCounter).Description = currentVal(2)
                KeyWordlist(EntryCounter).Typ = currentVal(3)

                Dim strColor As String = currentVal(1)
                ' Colour names are compared case-sensitively, so "blue" does not match and ends in
                ' the final Else branch.
                If strColor = "Blue" Then
                    KeyWordlist(EntryCounter).Color = Color.Blue
                ElseIf strColor = "Red" Then
                    KeyWordlist(EntryCounter).Color = Color.Red
                ElseIf strColor = "Orange" Then
                    ' Any unknown colour name falls back to Cornsilk.
                    KeyWordlist(EntryCounter).Color = Color.Orange
                Else
                    KeyWordlist(EntryCounter).Color = Color.Cornsilk
                End If
            End If
            EntryCounter = EntryCounter + 1
        Loop Until KeyWordsReader.EndOfStream
        KeyWordsReader.Close()
        KeyWordsFile.Close()
    End Sub

    ''' <summary>
    ''' The user is asked only when there are unsaved edits. Answering No, or cancelling the save
    ''' dialog, still closes the form.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only while booIsEdit is set; nothing here sets e.Cancel, so every
        ' branch lets the form close.
        If booIsEdit Then
            Dim dlgResult As MsgBoxResult = Nothing
            Dim strFileName As String = Nothing
            ' A document that has never been saved has no path, so the message shows a placeholder
            ' name in quotes instead of a file name.
            If strCurrentPath = Nothing Then
                strFileName = """Unbekannt"""
            Else
                strFileName = """" & strCurrentPath & """"
            End If
            dlgResult = MsgBox("Änderungen in " & strFileName & " speichern?", MsgBoxStyle.YesNo, "ZENDADOR Notepad")
            If dlgResult = MsgBoxResult.Yes Then
                ' A known path is overwritten directly as plain text, with no dialog.
                If strCurrentPath <> Nothing Then
                    txtMain.SaveFile(strCurrentPath, PlainText)
                    booIsEdit = False
                Else
                    With dlgFileSave
                        ' A new document needs a target, so the save dialog is shown; on OK the
                        ' path, title and Save commands are updated just as in Save As.
                        If .ShowDialog() = DialogResult.OK AndAlso .FileName <> Nothing Then
                            txtMain.SaveFile(.FileName, PlainText)
                            strCurrentPath = .FileName
                            With Me
                                .Text = strCurrentPath & " - ZENDADOR Notepad"
                                .barSave.Enabled = True
                                .cmdSave.Enabled = True
                            End With
                        End If
                    End With
                End If
            End If
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each licence template row becomes one dropdown item, and all items share
        ' PastLicence_Click, which receives the clicked item as sender.
        Me.TblLicenceTableAdapter.Fill(Me.TemplatesDataSet.tblLicence)
        For Each CorrRow As DataRow In Me.TemplatesDataSet.tblLicence
            cmdLicenseTemplates.DropDownItems.Add(CorrRow.Item("Title").ToString, Nothing, AddressOf PastLicence_Click)
        Next

        Me.TblSourceTableAdapter.Fill(Me.TemplatesDataSet.tblSource)
        For Each CorrRow As DataRow In Me.TemplatesDataSet.tblSource
            ' This table's caption column is "Titel", not "Title" as in the licence table; each
            ' name must match its own table's schema.
            cmdSourceCodeTemplates.DropDownItems.Add(CorrRow.Item("Titel").ToString, Nothing, AddressOf PastSourcecode_Click)
        Next
        Me.WindowState = FormWindowState.Maximized


        ' The stored choice is applied to the whole application and shown as the menu item's check
        ' state.
        If My.Settings.booVisualStyles Then
            Application.VisualStyleState = System.Windows.Forms.VisualStyles.VisualStyleState.ClientAndNonClientAreasEnabled
            cmdEnableVisualStyles.Checked = True
        Else
            Application.VisualStyleState = System.Windows.Forms.VisualStyles.VisualStyleState.NoneEnabled
            cmdEnableVisualStyles.Checked = False
        End If

        ' Comparing to Nothing is also true for an empty string, so blank folder settings fall
        ' back to subfolders of the startup folder.
        If My.Settings.strReleaseFolder = Nothing Then My.Settings.strReleaseFolder = Application.StartupPath & "\ZENDADOR_Bin\Release"
        If My.Settings.strDebugFolder = Nothing Then My.Settings.strDebugFolder = Application.StartupPath & "\ZENDADOR_Bin\Debug"

        'Options
        If My.Settings.strFunctionESC = "Exit" Then cmdMin2Exit.Checked = True
        ' If the stored ESC action matches none of the three names, no option is checked.
        If My.Settings.strFunctionESC = "Sysbar" Then cmdMin2SysFach.Checked = True
        If My.Settings.strFunctionESC = "Taskbar" Then cmdMin2Taskbar.Checked = True

        If My.Settings.booShowToolbar Then
            tooMain.Visible = True
            cmdShowToolbar.Checked = True
        Else
            tooMain.Visible = False
            cmdShowToolbar.Checked = False
        End If

        If My.Settings.booShowStatusbar Then
            staMain.Visible = True
            cmdShowStatusbar.Checked = True
        Else
            staMain.Visible = False
            cmdShowStatusbar.Checked = False
        End If

        If My.Settings.booShowSidebar Then
            tabSidebar.Visible = True
            cmdShowSidebar.Checked = True
        Else
            tabSidebar.Visible = False
            cmdShowSidebar.Checked = False
        End If

        Dim sTool As String
        ' Directory.GetFiles throws if the PlugIns folder does not exist, which stops the rest of
        ' Load.
        For Each sTool In Directory.GetFiles(Application.StartupPath & "\PlugIns")
            ' EndsWith is case-sensitive here, so a file ending in ".EXE" is not listed.
            If sTool.EndsWith(".exe") Or sTool.EndsWith(".jar") Then
                ' Removes the folder part and the last four characters, e.g.
                ' "C:\App\PlugIns\Tool.exe" gives "Tool": the length is the name length (8) minus
                ' 4.
                sTool = sTool.Substring(sTool.LastIndexOf(Path.DirectorySeparatorChar) + 1, sTool.Length - sTool.LastIndexOf(Path.DirectorySeparatorChar) - 5)
                cmdPlugIns.DropDownItems.Add(sTool, Nothing, AddressOf PlugIn_Click)
            End If
        Next

        ' Keywords are loaded before the starting text is highlighted further down.
        InitKeywords()
        timToolCheck.Enabled = True

        Dim strBuffer As String = Nothing
        With treFile
            .Nodes(0).Text = "Unbekannt"
            .Nodes(0).Nodes.Clear()
        End With


        If My.Settings.booAddHeader Then
            ' The header template's $$Username$$ and $$Date$$ placeholders are filled in, then the
            ' same skeleton as in the Else branch is appended.
            strBuffer = My.Settings.strFileHeader.Replace("$$Username$$", My.User.Name).Replace("$$Date$$", Date.Now.Date) & vbCrLf & "DefinitionBlock (" & Chr(34) & "<Dateiname>.aml" & Chr(34) & ", " & Chr(34) & "<Signatur>" & Chr(34) & ", 1, " & Chr(34) & "<OEM_ID>" & Chr(34) & ", " & Chr(34) & "<OEM_Table_ID>" & Chr(34) & ", <OEM_Revision>)" & vbCrLf & "{" & vbCrLf & vbCrLf & "}"
        Else
            strBuffer = "DefinitionBlock (" & Chr(34) & "<Dateiname>.aml" & Chr(34) & ", " & Chr(34) & "<Signatur>" & Chr(34) & ", 1, " & Chr(34) & "<OEM_ID>" & Chr(34) & ", " & Chr(34) & "<OEM_Table_ID>" & Chr(34) & ", <OEM_Revision>)" & vbCrLf & "{" & vbCrLf & vbCrLf & "}"
        End If

        ' HighlightWholeText must return RTF markup, because its result is assigned to Rtf rather
        ' than Text.
        txtMain.Rtf = HighlightWholeText(strBuffer)

        ' A new document has no path, so Save stays disabled until Save As provides one;
        ' cmdSave_Click relies on this.
        strCurrentPath = Nothing
        cmdSave.Enabled = False
        barSave.Enabled = False
        Me.Text = "Unbekannt - ZENDADOR Notepad"
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Colours the range from BeginComment up to, but not including, EndComment (e.g. 10 and 25
    ''' colour 15 characters), then sets the selection length to 0 so the caret is left at
    ''' BeginComment with nothing selected.
    ''' </summary>
    Private Sub CommentColoring(ByVal BeginComment As Integer, ByVal EndComment As Integer)
        With txtMain
            .SelectionStart = BeginComment
            .SelectionLength = EndComment - BeginComment
            .SelectionColor = Color.Green
            .SelectionLength = 0
        End With
    End Sub
#End Region
#Region "Bearbeiten"
    ''' <summary>
    ''' These patterns are shared and compiled once for the class; regStart scans right to left, so
    ''' it finds the nearest word start before a position.
    ''' </summary>
    Private Shared ReadOnly regStart As New Regex("(\b\w)", RegexOptions.Compiled Or RegexOptions.RightToLeft)
    Private Shared ReadOnly regEnd As New Regex("(\w\b)", RegexOptions.Compiled)
    ''' <summary>
    ''' " *" also matches zero spaces, so it succeeds at any position, including the very start of a
    ''' line.
    ''' </summary>
    Private Shared ReadOnly regSpace As New Regex(" *", RegexOptions.Compiled)
    ''' <summary>
    ''' Matches a line whose last character is "{", with optional spaces before it.
    ''' </summary>
    Private Shared ReadOnly regBlockOpen As New Regex(" *\{$", RegexOptions.Compiled)
    ''' <summary>
    ''' Needs a word or whitespace character just before the closing brace, so a line holding only
    ''' "}" does not match.
    ''' </summary>
    Private Shared ReadOnly regBlockClose As New Regex("(\w|\s)\}$", RegexOptions.Compiled)
#End Region
#Region "Button-Events"
    Private Sub cmdCatchDSDT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCatchDSDT.Click
        frmFetchDSDT.Show()
    End Sub

    Private Sub cmdUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUndo.Click
        txtMain.Undo()
    End Sub

    Private Sub cmdRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRedo.Click
        txtMain.Redo()
    End Sub

    Private Sub cmdZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomIn.Click
        ' Steps of 0.5 stop at 64: at 63.5 nothing changes, and at 63.0 the zoom becomes 63.5.
        If txtMain.ZoomFactor < 63.5 Then
            txtMain.ZoomFactor = txtMain.ZoomFactor + 0.5
        End If
    End Sub

    Private Sub cmdZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZoomOut.Click
        ' Zooming out stops at 0.5: 1.0 becomes 0.5, and then further clicks have no effect.
        If txtMain.ZoomFactor > 0.5 Then
            txtMain.ZoomFactor = txtMain.ZoomFactor - 0.5
        End If
    End Sub

    Private Sub cmdDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAll.Click
        txtMain.Text = Nothing
    End Sub

    Private Sub cmdMarkAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarkAll.Click
        txtMain.SelectAll()
        booDoKeyUp = False
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Application.Exit()
    End Sub

    Private Sub cmdCopyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyAll.Click
        ' Comparing to Nothing also rejects empty text, which Clipboard.SetText would not accept.
        If txtMain.Text <> Nothing Then
            Clipboard.SetText(txtMain.Text)
        End If
    End Sub

    Private Sub cmdCompilerOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCompilerOpt.Click
        frmCompilerOptionen.Show()
    End Sub

    Private Sub cmdDebuggen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDebuggen.Click
        ' Declared outside the Try so the Catch block can close the stream if parsing fails.
        Dim Debugging As FileStream = Nothing
        Try
            lblState.Text = "Debug wird durchgeführt"
            lblState.Visible = True
            ' Lets the status label paint before the UI thread blocks on the compiler.
            Application.DoEvents()
            ' Each run overwrites Source.dsl in the debug folder; the document's own path and
            ' booIsEdit are not changed.
            txtMain.SaveFile(My.Settings.strDebugFolder & "\" & "Source.dsl", PlainText)

            Dim p As New Process()
            p.StartInfo.FileName = Application.StartupPath & "\Intel\iasl.exe"
            ' The source path is quoted so a debug folder containing spaces is passed as one
            ' argument.
            p.StartInfo.Arguments = "-bt " & Chr(34) & My.Settings.strDebugFolder & "\" & "Source.dsl" & Chr(34)
            p.StartInfo.WorkingDirectory = My.Settings.strDebugFolder
            p.Start()
            ' WaitForExit blocks the form until the compiler ends; Source.txt is read only
            ' afterwards, from the same folder.
            p.WaitForExit()

            Debugging = New FileStream(My.Settings.strDebugFolder & "\" & "Source.txt", FileMode.Open)
            Dim DebugReader As New StreamReader(Debugging)

            Dim EntryCounterErrors As Integer = 0
            Dim EntryCounterWarnings As Integer = 0
            Dim currentLine As String = Nothing
            Dim strKind As String = Nothing
            Dim WorkFile As String = My.Settings.strDebugFolder & "\" & "Source.dsl"

            lstWarnings.Items.Clear()
            lstErrors.Items.Clear()
            tabMistakeList.SelectedIndex = 0


            ' Both arrays start with one empty element and grow as entries are kept; they serve
            ' only for finding repeats.
            Dim CONST_LvErrors(0) As CONST_Debug
            Dim CONST_LvWarnings(0) As CONST_Debug
            Dim booContains2Add As Boolean = True

            Dim debugErrorLine As String = Nothing
            Dim debugErrorDesc As String = Nothing
            Dim debugWarningLine As String = Nothing
            Dim debugWarningDesc As String = Nothing
            Dim intErrorIndex As Integer
            Dim intWarningIndex As Integer

            Do
                currentLine = DebugReader.ReadLine
                ' A report line is handled only if it is longer than the Source.dsl path and
                ' starts with that exact path.
                If currentLine <> "" And currentLine.Length > WorkFile.Length Then
                    If currentLine.Substring(0, WorkFile.Length) = WorkFile Then
                        ' Each report is two lines: the location line just matched and the message
                        ' line read here, so both lines are consumed together.
                        strKind = DebugReader.ReadLine()

                        ' Messages shorter than 5 characters here, or 16 below, make Substring
                        ' throw; the Catch shows the exception text instead.
                        If strKind.Substring(0, 5) = "Error" Then

                            ' Takes the text between the path and the first colon after it;
                            ' "C:\Dbg\Source.dsl 42: ..." gives " 42".
                            debugErrorLine = currentLine.Substring(WorkFile.Length, currentLine.IndexOf(":", WorkFile.Length) - WorkFile.Length)
                            ' Keeps the first 16 characters as they are and trims the spaces
                            ' around the rest of the message.
                            debugErrorDesc = strKind.Substring(0, 16) & strKind.Substring(16, strKind.Length - 16).Trim

                            ' Linear search for an entry with the same line and text; a match
                            ' clears booContains2Add.
                            For x = 0 To CONST_LvErrors.Length - 1
                                If CONST_LvErrors(x).strLine = debugErrorLine And CONST_LvErrors(x).strError = debugErrorDesc Then
                                    booContains2Add = False
                                    Exit For
                                End If
                            Next

                            ' A new pair is stored and shown; a repeat only resets the flag, so
                            ' the next report starts with the flag set again.
                            If booContains2Add Then
                                intErrorIndex = CONST_LvErrors.Length
                                ReDim Preserve CONST_LvErrors(intErrorIndex + 1)
                                CONST_LvErrors(intErrorIndex).strLine = debugErrorLine
                                CONST_LvErrors(intErrorIndex).strError = debugErrorDesc

                                With lstErrors
                                    ' The errors list is cleared before the loop, so
                                    ' EntryCounterErrors always equals the index of the row just
                                    ' added; image 9 marks errors.
                                    .Items.Add("", 9)
                                    .Items(EntryCounterErrors).SubItems.Add(debugErrorLine)
                                    .Items(EntryCounterErrors).SubItems.Add(debugErrorDesc)
                                End With

                                EntryCounterErrors = EntryCounterErrors + 1
                            Else
                                booContains2Add = True
                            End If
                        Else
                            ' Any message that does not start with "Error" is listed as a warning.
                            debugWarningLine = currentLine.Substring(WorkFile.Length, currentLine.IndexOf(":", WorkFile.Length) - WorkFile.Length)
                            debugWarningDesc = strKind.Substring(0, 16) & strKind.Substring(16, strKind.Length - 16).Trim


                            For x = 0 To CONST_LvWarnings.Length - 1
                                If CONST_LvWarnings(x).strLine = debugWarningLine And CONST_LvWarnings(x).strError = debugWarningDesc Then
                                    booContains2Add = False
                                    Exit For
                                End If
                            Next


                            If booContains2Add Then
                                intWarningIndex = CONST_LvWarnings.Length
                                ReDim Preserve CONST_LvWarnings(intWarningIndex + 1)
                                CONST_LvWarnings(intWarningIndex).strLine = debugWarningLine
                                CONST_LvWarnings(intWarningIndex).strError = debugWarningDesc


                                With lstWarnings
                                    ' Image 8 marks warnings; EntryCounterWarnings indexes the new
                                    ' row, as with errors.
                                    .Items.Add("", 8)
                                    .Items(EntryCounterWarnings).SubItems.Add(debugWarningLine)
                                    .Items(EntryCounterWarnings).SubItems.Add(debugWarningDesc)
                                End With

                                EntryCounterWarnings = EntryCounterWarnings + 1


                            Else
                                booContains2Add = True

                            End If

                        End If
                    End If
                End If

            Loop Until DebugReader.EndOfStream
            Debugging.Close()

            With tabMistakeList
                ' The tab captions show the number of distinct entries, not the number of raw
                ' reports.
                .TabPages(0).Text = EntryCounterErrors & " Fehler"
                .TabPages(1).Text = EntryCounterWarnings & " Warnungen"
                .Visible = True
            End With

            ' The message column fills the width left by the first two columns, minus 5 pixels.
            lstErrors.Columns(2).Width = lstErrors.Width - lstErrors.Columns(0).Width - lstErrors.Columns(1).Width - 5


        Catch objException As Exception
            If Debugging IsNot Nothing Then Debugging.Close()
            MsgBox(objException.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
        End Try
        ' Runs after both success and failure, so the status label never stays visible.
        lblState.Visible = False
    End Sub

    Private Sub cmdSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveAs.Click
        Dim strFolder As String
        With dlgFileSave
            ' Cancelling keeps the old path; the tree is still rebuilt below if a path already
            ' exists.
            If .ShowDialog() = DialogResult.OK AndAlso .FileName <> Nothing Then
                txtMain.SaveFile(.FileName, PlainText)
                strCurrentPath = .FileName
                With Me
                    .Text = strCurrentPath & " - ZENDADOR Notepad"
                    .barSave.Enabled = True
                    .cmdSave.Enabled = True
                    booIsEdit = False
                End With
            End If
        End With

        If strCurrentPath <> Nothing Then
            lblState.Visible = True
            lblState.Text = "Aktion: Aktualisiere Datei-Manager"
            Application.DoEvents()

            Dim Counter As Integer = 0
            With treFile
                .BeginUpdate()
                .Nodes(0).Nodes.Clear()
                ' The root node shows the folder with its trailing separator, e.g. "C:\Work\".
                .Nodes(0).Text = strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar) + 1)
            End With


            ' Lists each subfolder with one level of its own folders and files; deeper levels are
            ' not read.
            For Each strFolder In Directory.GetDirectories(strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar) + 1))
                If Not strFolder.EndsWith("System Volume Information") Then
                    With treFile
                        .Nodes(0).Nodes.Add("Folder_" & strFolder.Substring(strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFolder.Length - (strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFolder.Substring(strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFolder.Length - (strFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)
                    End With

                    Try
                        For Each strUnterFolder In Directory.GetDirectories(strFolder)
                            With treFile
                                ' Counter counts only folder nodes added so far, and folders are
                                ' added before any files, so Nodes(Counter) is always the node
                                ' just created.
                                .Nodes(0).Nodes(Counter).Nodes.Add("Folder_" & strUnterFolder.Substring(strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strUnterFolder.Length - (strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strUnterFolder.Substring(strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1, strUnterFolder.Length - (strUnterFolder.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)
                            End With
                        Next

                        For Each strFile In Directory.GetFiles(strFolder)
                            With treFile
                                .Nodes(0).Nodes(Counter).Nodes.Add("File_" & strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)
                            End With
                        Next
                    Catch ex As UnauthorizedAccessException
                        ' A folder whose contents may not be read is listed without them.
                    End Try
                    ' Counter advances even when the folder's contents could not be read, because
                    ' its node was still added.
                    Counter = Counter + 1
                End If
            Next

            ' Files in the document's folder are added after all folder nodes, which keeps the
            ' folder indices used by Counter valid.
            For Each strFile In Directory.GetFiles(strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar)))
                With treFile
                    .Nodes(0).Nodes.Add("File_" & strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFile.Substring(strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFile.Length - (strFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)
                End With
            Next
            treFile.EndUpdate()
            lblState.Visible = False
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Uses strCurrentPath without checking it; the Save commands are enabled only once a path
        ' has been set.
        txtMain.SaveFile(strCurrentPath, PlainText)
        booIsEdit = False
    End Sub

#End Region
End Class
