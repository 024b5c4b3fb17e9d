' Handles the editor form's compile, debug, view, window and file-loading commands. The release
' and debug commands write the editor text to a file in a configured folder and run the external
' compiler from the application's Intel folder, waiting for it to finish. They then parse the text
' listing that the compiler writes next to that source, fill lstErrors and lstWarnings, and put
' the counts into the tab captions of tabMistakeList. Opening a file loads it through the
' highlighting module into txtMain and sets strCurrentPath, which the release commands and the
' Extras menu depend on. It also rebuilds the code explorer tree and the file tree from that text
' and its folder. The remaining handlers switch zoom, opacity, topmost, bars and tray state, or
' start helper programs, and some of them store the choice in My.Settings.
Imports System.IO
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Files"
#Region "Reading Tool"

    ''' <summary>
    ''' Builds a release of the current editor text and lists the compiler's messages. It saves the
    ''' text under the saved file's name in the release folder, runs the compiler on it, and reads
    ''' the listing file with the same base name. Only messages between the "Creating namespace" and
    ''' "Generating Package lengths" lines are collected. cmdCreateCHex_Click repeats this body with
    ''' a different output flag, so any change here must be made in both handlers.
    ''' </summary>
    Private Sub cmdCreateAssemblerHex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCreateAssemblerHex.Click
        ' The script name below is cut from strCurrentPath, so the editor text must have been
        ' saved once before a release can be built.
        If strCurrentPath <> vbNullString Then
            Dim File As FileStream = Nothing
            Try
                Dim intErrors, intWarnings As Integer
                Dim Reader As StreamReader
                Dim myProcess As Process
                Dim strErrorPath As String
                Dim strCurrentLine, strKind As String
                Dim strScriptName As String


                lblState.Text = "Release wird erzeugt"
                lblState.Visible = True
                ' Lets the status label paint before the blocking compiler run starts.
                Application.DoEvents()

                ' Takes everything from the last separator on, including the separator itself. For
                ' "C:\src\Dsdt.dsl", LastIndexOf gives 6 and the length is 15, so Substring(6, 9)
                ' yields "\Dsdt.dsl". That value can be appended directly to the release folder
                ' path.
                strScriptName = strCurrentPath.Substring(strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar), strCurrentPath.Length - strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar))

                ' Writes what is currently on screen, not the file on disk, so unsaved edits are
                ' compiled as well.
                txtMain.SaveFile(My.Settings.strReleaseFolder & strScriptName, RichTextBoxStreamType.PlainText)
                myProcess = New System.Diagnostics.Process
                myProcess.StartInfo.FileName = Application.StartupPath & "\Intel\iasl.exe"
                ' The path is wrapped in Chr(34) quotes so that a release folder containing spaces
                ' reaches the compiler as one argument.
                myProcess.StartInfo.Arguments = "-bt -ta " & Chr(34) & My.Settings.strReleaseFolder & strScriptName & Chr(34)
                myProcess.StartInfo.WorkingDirectory = My.Settings.strReleaseFolder
                myProcess.Start()
                ' Waiting is required because the listing opened next only exists once the
                ' compiler has finished.
                myProcess.WaitForExit()
                myProcess.Close()

                strErrorPath = My.Settings.strReleaseFolder & strScriptName
                ' Replaces the last three characters of the path with "txt", so "...\Dsdt.dsl"
                ' opens "...\Dsdt.txt". This assumes a three-character extension. If the listing
                ' file is missing, FileMode.Open throws and the Catch below shows the message.
                File = New FileStream(strErrorPath.Substring(0, strErrorPath.Length - 3) & "txt", FileMode.Open)
                Reader = New StreamReader(File)
                intErrors = 0
                intWarnings = 0
                strCurrentLine = vbNullString
                strKind = vbNullString
                strErrorPath = My.Settings.strReleaseFolder & strScriptName


                ' Both lists are cleared because the item indexes used below are the running
                ' counts, and those only match the list rows when each list starts empty.
                lstWarnings.Items.Clear()
                lstErrors.Items.Clear()
                ' Selects the first tab, the error list, for the new result.
                tabMistakeList.SelectedIndex = 0

                Do

                    strCurrentLine = Reader.ReadLine

                    ' Lines before the "Creating namespace" marker are skipped. When it is found,
                    ' the inner loop consumes the rest of the section.
                    If strCurrentLine.Trim = "Creating namespace" Then
                        ' The inner loop stops at the "Generating Package lengths" line or at the
                        ' end of the file.
                        Do
                            strCurrentLine = Reader.ReadLine
                            ' A message line must be longer than the saved file's full path,
                            ' because that path is its prefix.
                            If strCurrentLine <> "" And strCurrentLine.Length > strErrorPath.Length Then
                                ' A line that starts with the full path of the saved source marks
                                ' a message. The line after it holds its kind and text.
                                If strCurrentLine.Substring(0, strErrorPath.Length) = strErrorPath Then

                                    ' The kind line is consumed here, so it is never tested as a
                                    ' message line itself.
                                    strKind = Reader.ReadLine

                                    ' Any kind line starting with "Error" goes to the error list,
                                    ' and every other kind goes to the warnings. A kind line
                                    ' shorter than five characters throws, and the Catch below
                                    ' reports it.
                                    If strKind.Substring(0, 5) = "Error" Then

                                        With lstErrors
                                            ' Adds a row with empty text and image index 9. The
                                            ' next two lines add the location and message columns
                                            ' as subitems.
                                            .Items.Add("", 9)
                                            ' The location column is the text between the end of
                                            ' the path prefix and the first ":" after it. For
                                            ' example, path + "(42) : x" gives "(42) ".
                                            .Items.Item(intErrors).SubItems.Add(strCurrentLine.Substring(strErrorPath.Length, strCurrentLine.IndexOf(":", strErrorPath.Length) - strErrorPath.Length))
                                            ' The first 16 characters of the kind line are kept as
                                            ' they are, and the rest is trimmed and appended. A
                                            ' kind line shorter than 16 characters throws and is
                                            ' reported by the Catch.
                                            .Items.Item(intErrors).SubItems.Add(strKind.Substring(0, 16) & strKind.Substring(16, strKind.Length - 16).Trim)
                                        End With

                                        ' intErrors must grow by exactly one per added row,
                                        ' because it is the index used to address the row just
                                        ' added.
                                        intErrors += 1

                                    Else

                                        With lstWarnings
                                            .Items.Add("", 8)
                                            .Items.Item(intWarnings).SubItems.Add(strCurrentLine.Substring(strErrorPath.Length, strCurrentLine.IndexOf(":", strErrorPath.Length) - strErrorPath.Length))
                                            .Items.Item(intWarnings).SubItems.Add(strKind.Substring(0, 16) & strKind.Substring(16, strKind.Length - 16).Trim)
                                        End With

                                        intWarnings += 1
                                    End If

                                End If
                            End If

                        Loop Until strCurrentLine.Trim = "Generating Package lengths" Or Reader.EndOfStream

                        ' Only one namespace section is read. After it, the outer loop is left
                        ' even if more lines follow.
                        Exit Do
                    End If
                Loop Until Reader.EndOfStream
                ' Closing the stream releases the listing file before the next build overwrites
                ' it.
                File.Close()

                With tabMistakeList
                    .TabPages(0).Text = intErrors & " Fehler"
                    .TabPages(1).Text = intWarnings & " Warnungen"
                    .Visible = True
                End With

                ' Shown whenever the listing was read to the end, regardless of how many errors
                ' were found.
                MsgBox("Release wurde in " & Chr(34) & My.Settings.strReleaseFolder & Chr(34) & " erstellt!", MsgBoxStyle.Information, "ZENDADOR Notepad")

            Catch ex As Exception
                ' File is Nothing until the listing is opened, so this closes it only if the
                ' failure happened during parsing.
                If File IsNot Nothing Then File.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
            End Try

            ' Runs after both success and failure, so the status label never stays visible.
            lblState.Visible = False
        Else
            ' Reached when nothing has been saved yet, so strCurrentPath is still empty.
            MsgBox("Bitte speichern Sie die Datei vor Erzeugung des Release!", MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
        End If
    End Sub


    ''' <summary>
    ''' Same flow as cmdCreateAssemblerHex_Click: save to the release folder, compile, and parse the
    ''' namespace section of the listing into the two lists. The only difference is the output flag
    ''' passed to the compiler.
    ''' </summary>
    Private Sub cmdCreateCHex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCreateCHex.Click
        If strCurrentPath <> vbNullString Then

            Dim File As FileStream = Nothing
            Try
                Dim intErrors, intWarnings As Integer
                Dim Reader As StreamReader
                Dim myProcess As Process
                Dim strErrorPath As String
                Dim strCurrentLine, strKind As String
                Dim strScriptName As String

                lblState.Text = "Release wird erzeugt"
                lblState.Visible = True
                Application.DoEvents()

                strScriptName = strCurrentPath.Substring(strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar), strCurrentPath.Length - strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar))
                txtMain.SaveFile(My.Settings.strReleaseFolder & strScriptName, RichTextBoxStreamType.PlainText)
                myProcess = New System.Diagnostics.Process
                myProcess.StartInfo.FileName = Application.StartupPath & "\Intel\iasl.exe"
                ' This argument differs from the other release handler only in the output flag.
                ' The path is quoted in the same way.
                myProcess.StartInfo.Arguments = "-bt -tc " & Chr(34) & My.Settings.strReleaseFolder & strScriptName & Chr(34)
                myProcess.StartInfo.WorkingDirectory = My.Settings.strReleaseFolder
                myProcess.Start()
                myProcess.WaitForExit()
                myProcess.Close()


                strErrorPath = My.Settings.strReleaseFolder & strScriptName
                File = New FileStream(strErrorPath.Substring(0, strErrorPath.Length - 3) & "txt", FileMode.Open)
                Reader = New StreamReader(File)
                intErrors = 0
                intWarnings = 0
                strCurrentLine = vbNullString
                strKind = vbNullString
                strErrorPath = My.Settings.strReleaseFolder & strScriptName

                lstWarnings.Items.Clear()
                lstErrors.Items.Clear()
                tabMistakeList.SelectedIndex = 0
                Do

                    strCurrentLine = Reader.ReadLine

                    If strCurrentLine.Trim = "Creating namespace" Then
                        Do
                            strCurrentLine = Reader.ReadLine
                            If strCurrentLine <> "" And strCurrentLine.Length > strErrorPath.Length Then
                                If strCurrentLine.Substring(0, strErrorPath.Length) = strErrorPath Then

                                    strKind = Reader.ReadLine

                                    If strKind.Substring(0, 5) = "Error" Then

                                        With lstErrors
                                            .Items.Add("", 9)
                                            .Items.Item(intErrors).SubItems.Add(strCurrentLine.Substring(strErrorPath.Length, strCurrentLine.IndexOf(":", strErrorPath.Length) - strErrorPath.Length))
                                            .Items.Item(intErrors).SubItems.Add(strKind.Substring(0, 16) & strKind.Substring(16, strKind.Length - 16).Trim)
                                        End With

                                        intErrors += 1

                                    Else

                                        With lstWarnings
                                            .Items.Add("", 8)
                                            .Items.Item(intWarnings).SubItems.Add(strCurrentLine.Substring(strErrorPath.Length, strCurrentLine.IndexOf(":", strErrorPath.Length) - strErrorPath.Length))
                                            .Items.Item(intWarnings).SubItems.Add(strKind.Substring(0, 16) & strKind.Substring(16, strKind.Length - 16).Trim)
                                        End With

                                        intWarnings += 1
                                    End If

                                End If
                            End If

                        Loop Until strCurrentLine.Trim = "Generating Package lengths" Or Reader.EndOfStream

                        Exit Do
                    End If
                Loop Until Reader.EndOfStream
                File.Close()

                With tabMistakeList
                    .TabPages(0).Text = intErrors & " Fehler"
                    .TabPages(1).Text = intWarnings & " Warnungen"
                    .Visible = True
                End With

                MsgBox("Release wurde in " & Chr(34) & My.Settings.strReleaseFolder & Chr(34) & " erstellt!", MsgBoxStyle.Information, "ZENDADOR Notepad")

            Catch ex As Exception
                If File IsNot Nothing Then File.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
            End Try

            lblState.Visible = False
        Else
            MsgBox("Bitte speichern Sie die Datei vor Erzeugung des Release!", MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
        End If
    End Sub

#End Region

#End Region

#Region "Align"
    Private Sub barZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barZoomIn.Click

        ' RichTextBox accepts a ZoomFactor only below 64. Starting from 1.0 in steps of 0.5, the
        ' factor stops at 63.5, because 63.5 is not less than 63.5.
        If txtMain.ZoomFactor < 63.5 Then
            txtMain.ZoomFactor += 0.5
        End If


    End Sub
    Private Sub barZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barZoomOut.Click

        ' Starting from 1.0, each step removes 0.5 until the factor reaches 0.5, which fails the
        ' test. That keeps it well above the lower limit of 1/64.
        If txtMain.ZoomFactor > 0.5 Then
            txtMain.ZoomFactor -= 0.5
        End If

    End Sub
#End Region



    'Punkt fullcpu

    Private Sub cmdFullCPU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFullCPU.Click
        ' Only asks for confirmation and then starts the helper program from the Tests folder. It
        ' does not wait for the program or check its result.
        If MsgBox("Möchten Sie den CPU Volllasttest jetzt starten?", MsgBoxStyle.YesNo, "ZENDADOR Notepad") = vbYes Then
            Dim myProcess As Process

            myProcess = New System.Diagnostics.Process
            myProcess.StartInfo.FileName = Application.StartupPath & "\Tests\FullCPU.exe"
            myProcess.Start()
        End If
    End Sub
    ''' <summary>
    ''' Confirms, then starts the suspend helper from the Tests folder without waiting for it.
    ''' </summary>
    Private Sub cmdStandby_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStandby.Click
        If MsgBox("Möchten Sie den Computer jetzt in den Standbyzustand versetzen?", MsgBoxStyle.YesNo, "ZENDADOR Notepad") = vbYes Then
            Dim myProcess As Process

            myProcess = New System.Diagnostics.Process
            myProcess.StartInfo.FileName = Application.StartupPath & "\Tests\Suspend.exe"
            myProcess.Start()
        End If
    End Sub

    ''' <summary>
    ''' Confirms, then starts the hibernate helper from the Tests folder without waiting for it.
    ''' </summary>
    Private Sub cmdHibernate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHibernate.Click
        If MsgBox("Möchten Sie den Computer jetzt in den Ruhezustand versetzen?", MsgBoxStyle.YesNo, "ZENDADOR Notepad") = vbYes Then
            Dim myProcess As Process
            myProcess = New System.Diagnostics.Process
            myProcess.StartInfo.FileName = Application.StartupPath & "\Tests\Hibernate.exe"
            myProcess.Start()
        End If
    End Sub
    ''' <summary>
    ''' The handler sets the check mark itself and keeps it in step with Opacity: checked means 0.5,
    ''' unchecked means 1. Update repaints the form at once.
    ''' </summary>
    Private Sub cmdTransperent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransperent.Click
        If cmdTransperent.Checked = False Then
            cmdTransperent.Checked = True
            Me.Opacity = 0.5
            Me.Update()
        Else
            cmdTransperent.Checked = False
            Me.Opacity = 1
            Me.Update()
        End If
    End Sub
    ''' <summary>
    ''' The check mark and TopMost are switched together, so the menu always shows the current
    ''' state.
    ''' </summary>
    Private Sub cmdAlwaysOnTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAlwaysOnTop.Click
        If cmdAlwaysOnTop.Checked = False Then
            cmdAlwaysOnTop.Checked = True
            Me.TopMost = True
        Else
            cmdAlwaysOnTop.Checked = False
            Me.TopMost = False
        End If
    End Sub
    ''' <summary>
    ''' The three Min2 items act as one choice that is stored in strFunctionESC as "Taskbar",
    ''' "Sysbar" or "Exit". Unchecking Taskbar does not leave all three empty; it falls back to
    ''' "Exit".
    ''' </summary>
    Private Sub cmdMin2Taskbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMin2Taskbar.Click
        If cmdMin2Taskbar.Checked = False Then
            With Me
                .cmdMin2Taskbar.Checked = True
                .cmdMin2SysFach.Checked = False
                .cmdMin2Exit.Checked = False
            End With

            ' Save is called at the end of each branch, so the choice is stored right away rather
            ' than only when the program closes.
            My.Settings.strFunctionESC = "Taskbar"
        Else
            With Me
                .cmdMin2Taskbar.Checked = False
                .cmdMin2SysFach.Checked = False
                .cmdMin2Exit.Checked = True
            End With

            My.Settings.strFunctionESC = "Exit"
        End If

        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Same pattern as the taskbar item, with the value "Sysbar". Unchecking it also falls back to
    ''' "Exit".
    ''' </summary>
    Private Sub cmdMin2SysFach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMin2SysFach.Click
        If cmdMin2SysFach.Checked = False Then
            With Me
                .cmdMin2Taskbar.Checked = False
                .cmdMin2SysFach.Checked = True
                .cmdMin2Exit.Checked = False
            End With


            My.Settings.strFunctionESC = "Sysbar"
        Else
            With Me
                .cmdMin2Taskbar.Checked = False
                .cmdMin2SysFach.Checked = False
                .cmdMin2Exit.Checked = True
            End With

            My.Settings.strFunctionESC = "Exit"
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Both branches select "Exit", so clicking this item always leaves it checked. After any of
    ''' the three Min2 handlers, exactly one of them is checked.
    ''' </summary>
    Private Sub cmdMin2Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMin2Exit.Click
        If cmdMin2Exit.Checked = False Then
            With Me
                .cmdMin2Taskbar.Checked = False
                .cmdMin2SysFach.Checked = False
                .cmdMin2Exit.Checked = True
            End With

            My.Settings.strFunctionESC = "Exit"
        Else
            With Me
                .cmdMin2Taskbar.Checked = False
                .cmdMin2SysFach.Checked = False
                .cmdMin2Exit.Checked = True
            End With


            My.Settings.strFunctionESC = "Exit"
        End If

        My.Settings.Save()
    End Sub

    Private Sub cmdDosCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDosCommand.Click

        ' Shows the default instance of frmCommandbox. The Extras menu enables this item only once
        ' a file path is set.
        frmCommandbox.Show()

    End Sub

    Private Sub cmdLastDosCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastDosCommand.Click

        Try
            ' Runs the last stored command through Shell, minimized with focus. A failure, for
            ' example a command that cannot be started, is shown as a message box instead of being
            ' thrown.
            Shell(strDosCommand, AppWinStyle.MinimizedFocus)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Updates the enabled state of three Extras items each time the menu opens, so each item
    ''' reflects the current state instead of a stored flag.
    ''' </summary>
    Private Sub cmdExtras_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExtras.DropDownOpening

        ' With no stored command there is nothing to repeat, so the repeat item is disabled.
        If strDosCommand = vbNullString Then

            cmdLastDosCommand.Enabled = False

        Else

            cmdLastDosCommand.Enabled = True

        End If


        ' The command box item depends on a saved file, so it is disabled until strCurrentPath is
        ' set.
        If strCurrentPath = vbNullString Then

            cmdDosCommand.Enabled = False

        Else

            cmdDosCommand.Enabled = True

        End If

        ' The clipboard item is enabled only when the clipboard holds text at the moment the menu
        ' opens.
        If Clipboard.ContainsText Then

            cmdClipboard.Enabled = True

        Else

            cmdClipboard.Enabled = False

        End If
    End Sub


#Region "ZENDADOR Debugging"
    ''' <summary>
    ''' Checks the current editor text without building a release. It compiles a fixed Source.dsl in
    ''' the debug folder and scans the whole listing, not just the namespace section. It also drops
    ''' repeated messages with the same location and description. No saved path is needed, so
    ''' unsaved text can be checked.
    ''' </summary>
    Private Sub barDebug_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles barDebug.Click

        Dim Debugging As FileStream = Nothing
        Try
            Dim DebugReader As StreamReader
            Dim myProcess As Process
            Dim strDebugPath As String
            Dim strCurrentLine, strKind As String
            Dim intWarnings, intErrors As Integer
            Dim intWarningCounter, intErrorCounter As Integer
            Dim CONST_LvErrors() As CONST_Debug
            Dim CONST_LvWarnings() As CONST_Debug
            Dim debugError As Boolean
            Dim debugErrorLine, debugErrorDesc As String
            Dim debugWarningLine, debugWarningDesc As String

            lblState.Text = "Debug wird durchgeführt"
            lblState.Visible = True
            Application.DoEvents()

            ' The fixed file name means each debug run overwrites the source and listing from the
            ' previous run.
            txtMain.SaveFile(My.Settings.strDebugFolder & "\Source.dsl", RichTextBoxStreamType.PlainText)
            myProcess = New System.Diagnostics.Process
            myProcess.StartInfo.FileName = Application.StartupPath & "\Intel\iasl.exe"
            ' Only the first flag is passed, unlike the release handlers. The path is quoted so a
            ' debug folder containing spaces works.
            myProcess.StartInfo.Arguments = "-bt " & Chr(34) & My.Settings.strDebugFolder & "\Source.dsl" & Chr(34)
            myProcess.StartInfo.WorkingDirectory = My.Settings.strDebugFolder
            myProcess.Start()
            ' The listing read below is only complete after the compiler exits.
            myProcess.WaitForExit()


            Debugging = New FileStream(My.Settings.strDebugFolder & "\Source.txt", FileMode.Open)
            DebugReader = New System.IO.StreamReader(Debugging)
            intErrorCounter = 0
            intWarningCounter = 0
            strCurrentLine = vbNullString
            strKind = vbNullString
            ' This full path is the prefix that identifies message lines in the listing.
            strDebugPath = My.Settings.strDebugFolder & "\Source.dsl"


            lstWarnings.Items.Clear()
            lstErrors.Items.Clear()
            tabMistakeList.SelectedIndex = 0
            ' Each array starts with a single slot at index 0. Writes go to index Length before
            ' the array grows, so the first stored message lands at index 1 and slot 0 is only
            ' ever compared.
            ReDim CONST_LvErrors(0)
            ReDim CONST_LvWarnings(0)
            ' debugError means "not seen before". Only a match sets it to False, and the skip
            ' branch sets it back right away, so every message starts its check with True.
            debugError = True
            debugErrorLine = vbNullString
            debugErrorDesc = vbNullString
            debugWarningLine = vbNullString
            debugWarningDesc = vbNullString


            Do

                strCurrentLine = DebugReader.ReadLine

                ' Every line of the listing is tested here; no section markers limit the scan.
                If strCurrentLine <> "" And strCurrentLine.Length > strDebugPath.Length Then
                    If strCurrentLine.Substring(0, strDebugPath.Length) = strDebugPath Then

                        strKind = DebugReader.ReadLine

                        ' Location and description are cut the same way as in the release
                        ' handlers: the text from the path to the first ":", then the first 16
                        ' characters plus the trimmed rest.
                        If strKind.Substring(0, 5) = "Error" Then
                            debugErrorLine = strCurrentLine.Substring(strDebugPath.Length, strCurrentLine.IndexOf(":", strDebugPath.Length) - strDebugPath.Length)
                            debugErrorDesc = strKind.Substring(0, 16) & strKind.Substring(16, strKind.Length - 16).Trim

                            ' This is a linear scan over every slot. A message counts as a
                            ' duplicate only when both the location text and the description match
                            ' exactly.
                            For x As Integer = 0 To CONST_LvErrors.Length - 1
                                If CONST_LvErrors(x).strLine = debugErrorLine And CONST_LvErrors(x).strError = debugErrorDesc Then
                                    debugError = False
                                    Exit For
                                End If
                            Next

                            ' Only new messages are stored and shown. intErrorCounter counts the
                            ' rows shown, and a skipped duplicate does not change it.
                            If debugError Then
                                intErrors = CONST_LvErrors.Length
                                ' intErrors is only a slot index into CONST_LvErrors; the number
                                ' shown on the tab is intErrorCounter, which also indexes
                                ' lstErrors.Items.
                                ReDim Preserve CONST_LvErrors(intErrors + 1)
                                CONST_LvErrors(intErrors).strLine = debugErrorLine
                                CONST_LvErrors(intErrors).strError = debugErrorDesc

                                With lstErrors
                                    .Items.Add("", 9)
                                    .Items.Item(intErrorCounter).SubItems.Add(debugErrorLine)
                                    .Items.Item(intErrorCounter).SubItems.Add(debugErrorDesc)
                                End With

                                intErrorCounter += 1
                            Else
                                ' Restores the flag after a duplicate. The error and warning
                                ' branches share this flag, so it must be True again before the
                                ' next message.
                                debugError = True
                            End If
                        Else
                            ' Warnings use the same cut as errors, but their own dedup array and
                            ' counter.
                            debugWarningLine = strCurrentLine.Substring(strDebugPath.Length, strCurrentLine.IndexOf(":", strDebugPath.Length) - strDebugPath.Length)
                            debugWarningDesc = strKind.Substring(0, 16) & strKind.Substring(16, strKind.Length - 16).Trim

                            ' Duplicate warnings are detected by the same exact match on location
                            ' and description.
                            For x As Integer = 0 To CONST_LvWarnings.Length - 1
                                If CONST_LvWarnings(x).strLine = debugWarningLine And CONST_LvWarnings(x).strError = debugWarningDesc Then
                                    debugError = False
                                    Exit For
                                End If
                            Next

                            If debugError Then
                                intWarnings = CONST_LvWarnings.Length
                                ' The array grows by two each time. From length 1 it becomes
                                ' length 3 and the warning goes to index 1; from length 3 it
                                ' becomes length 5 and the next goes to index 3, leaving the even
                                ' slots empty.
                                ReDim Preserve CONST_LvWarnings(intWarnings + 1)
                                CONST_LvWarnings(intWarnings).strLine = debugWarningLine
                                CONST_LvWarnings(intWarnings).strError = debugWarningDesc

                                With lstWarnings
                                    .Items.Add("", 8)
                                    .Items.Item(intWarningCounter).SubItems.Add(debugWarningLine)
                                    .Items.Item(intWarningCounter).SubItems.Add(debugWarningDesc)
                                End With

                                intWarningCounter += 1
                            Else
                                ' Resets the shared flag after a duplicate warning, just as the
                                ' error branch does.
                                debugError = True
                            End If

                        End If
                    End If
                End If


            Loop Until DebugReader.EndOfStream
            Debugging.Close()

            With tabMistakeList
                .TabPages(0).Text = intErrorCounter & " Fehler"
                .TabPages(1).Text = intWarningCounter & " Warnungen"
                .Visible = True
                ' Widens the message column to fill the list. It takes the list width, subtracts
                ' the first two columns and leaves 5 pixels spare.
                lstErrors.Columns(2).Width = lstErrors.Width - lstErrors.Columns(0).Width - lstErrors.Columns(1).Width - 5
            End With

        Catch ex As Exception
            ' Debugging is Nothing if the failure came before the listing was opened, so only an
            ' opened stream is closed.
            If Debugging IsNot Nothing Then Debugging.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
        End Try

        lblState.Visible = False

    End Sub
#End Region

    ''' <summary>
    ''' Clicking the tray icon brings the form back and hides the icon. Together with
    ''' cmdMinimizeToSys_Click, only one of the two is visible at a time.
    ''' </summary>
    Private Sub notSysbar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles notSysbar.Click
        Me.Visible = True
        notSysbar.Visible = False
    End Sub

    ''' <summary>
    ''' Hiding the form without a tray icon would leave no way to restore it, so the icon is shown
    ''' first.
    ''' </summary>
    Private Sub cmdMinimizeToSys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMinimizeToSys.Click
        notSysbar.Visible = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' The check mark, the toolbar's visibility and booShowToolbar are switched together, so all
    ''' three agree.
    ''' </summary>
    Private Sub cmdShowToolbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowToolbar.Click
        If cmdShowToolbar.Checked Then
            cmdShowToolbar.Checked = False
            tooMain.Visible = False
            My.Settings.booShowToolbar = False
        Else
            cmdShowToolbar.Checked = True
            tooMain.Visible = True
            My.Settings.booShowToolbar = True
        End If
    End Sub

    ''' <summary>
    ''' The check mark, the status bar's visibility and booShowStatusbar are switched together in
    ''' the same way.
    ''' </summary>
    Private Sub cmdShowStatusbar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowStatusbar.Click
        If cmdShowStatusbar.Checked Then
            cmdShowStatusbar.Checked = False
            staMain.Visible = False
            My.Settings.booShowStatusbar = False
        Else
            cmdShowStatusbar.Checked = True
            staMain.Visible = True
            My.Settings.booShowStatusbar = True
        End If
    End Sub

    ''' <summary>
    ''' Opens a file chosen in dlgFileOpen and shows it highlighted in txtMain. It then records the
    ''' path in strCurrentPath and the window title, and rebuilds the code explorer from keyword
    ''' lines in the text. Last, it rebuilds the file tree from the file's folder and one level
    ''' below it. Any exception, such as a folder that cannot be listed, is shown as a message box.
    ''' </summary>
    Private Sub barOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barOpen.Click


        ' The wait cursor is reset after the Try block, so it is cleared on failure as well.
        Me.UseWaitCursor = True

        Try
            Dim strBuffer As String = Nothing
            Dim intCharIndex As Integer
            Dim strCaption As String
            Dim FindOptions As RichTextBoxFinds
            Dim intDirectory As Integer

            With dlgFileOpen
                If .ShowDialog() = DialogResult.OK AndAlso .FileName <> vbNullString Then
                    With Me
                        .lblState.Visible = True
                        .lblState.Text = "Aktion: Lade ZENDADOR Datei"
                        Application.DoEvents()

                        Dim Reader As StreamReader
                        Dim f As FileStream


                        ' The file is opened for reading only, so a read-only file can still be
                        ' loaded.
                        f = New FileStream(.dlgFileOpen.FileName, FileMode.Open, FileAccess.Read)
                        Reader = New StreamReader(f)
                        strBuffer = Reader.ReadToEnd


                        strCurrentPath = .dlgFileOpen.FileName
                        ' strCurrentPath is set here and enables the release and command box
                        ' features elsewhere.
                        Me.Text = strCurrentPath & " - ZENDADOR Notepad"
                        f.Close()

                    End With

                    Application.DoEvents()
                    ' The highlighting module turns the raw text into RTF, and the editor receives
                    ' the result as a whole.
                    Me.txtMain.Rtf = mdlHighlighting.HighlightWholeText(strBuffer)

                    ' Freshly loaded text counts as unchanged.
                    booIsEdit = False


                    strCaption = vbNullString
                    ' Searches are case-sensitive and leave the selection untouched. There is no
                    ' whole-word option, so the keyword inside a longer word also produces a node.
                    FindOptions = RichTextBoxFinds.MatchCase Or RichTextBoxFinds.NoHighlight

                    'Aktualisieren der Code Explorer
                    lblState.Text = "Aktion: Aktualisiere Code-Explorer"
                    Application.DoEvents()
                    With Me.treTextExplorer
                        ' Root node 0 holds devices, node 1 methods and node 2 scopes. The keyword
                        ' loops below add only to these.
                        .Nodes(0).Nodes.Clear()
                        .Nodes(1).Nodes.Clear()
                        .Nodes(2).Nodes.Clear()
                    End With
                    ' BeginUpdate stops the tree from redrawing for each node until EndUpdate.
                    treTextExplorer.BeginUpdate()
                    Do While intCharIndex >= 0
                        ' intCharIndex starts at 0, the default value of an Integer. Find returns
                        ' -1 when no further match exists, which ends the loop.
                        intCharIndex = txtMain.Find("Method", intCharIndex, FindOptions)
                        If intCharIndex >= 0 Then

                            ' The caption comes from the whole line containing the match, so
                            ' several matches on one line give several nodes with the same
                            ' caption.
                            strCaption = txtMain.Lines(txtMain.GetLineFromCharIndex(intCharIndex)).Trim
                            strCaption = strCaption.Replace("Method", "")
                            strCaption = strCaption.Replace("(", "")
                            strCaption = strCaption.Replace(")", "")
                            ' For example, the trimmed line "Method (MTH1, 2)" becomes " MTH1,
                            ' 2" after the removals and then " MTH1 (2)". Without a comma only
                            ' the name stays.
                            If strCaption.Contains(",") Then strCaption = strCaption.Substring(0, strCaption.IndexOf(",")) & " (" & strCaption.Substring(strCaption.IndexOf(",") + 1, strCaption.Length - (strCaption.IndexOf(",") + 1)).Trim & ")"
                            ' Nodes.Add takes the key, the text, the image and the selected image;
                            ' here the caption is both key and text, with image 0.
                            treTextExplorer.Nodes(1).Nodes.Add(strCaption, strCaption, 0, 0)


                            ' Searching continues one character after the match, so the same
                            ' occurrence is not found again.
                            intCharIndex += 1
                        End If

                    Loop

                    ' Resets the position, because the method loop left it at -1, which would skip
                    ' the next search.
                    intCharIndex = 0
                    Do While intCharIndex >= 0
                        intCharIndex = txtMain.Find("Scope", intCharIndex, FindOptions)
                        If intCharIndex >= 0 Then
                            strCaption = txtMain.Lines(txtMain.GetLineFromCharIndex(intCharIndex)).Trim
                            strCaption = strCaption.Replace("Scope", "")
                            strCaption = strCaption.Replace("(", "")
                            strCaption = strCaption.Replace(")", "")


                            ' Scope nodes use image 2. Their captions have the keyword and
                            ' parentheses removed but no comma handling, unlike methods.
                            treTextExplorer.Nodes(2).Nodes.Add(strCaption, strCaption, 2, 2)

                            intCharIndex += 1
                        End If

                    Loop

                    ' Reset again before the device search for the same reason.
                    intCharIndex = 0

                    Do While intCharIndex >= 0
                        intCharIndex = txtMain.Find("Device", intCharIndex, FindOptions)
                        If intCharIndex >= 0 Then
                            strCaption = txtMain.Lines(txtMain.GetLineFromCharIndex(intCharIndex)).Trim
                            strCaption = strCaption.Replace("Device", "")
                            strCaption = strCaption.Replace("(", "")
                            strCaption = strCaption.Replace(")", "")

                            ' Device nodes use image 1 under root node 0.
                            treTextExplorer.Nodes(0).Nodes.Add(strCaption, strCaption, 1, 1)

                            intCharIndex += 1
                        End If

                    Loop

                    treTextExplorer.EndUpdate()

                    'Aktualisieren des Filemanagers
                    lblState.Text = "Aktion: Aktualisiere Datei-Manager"
                    Application.DoEvents()
                    intDirectory = 0


                    With treFile
                        .BeginUpdate()
                        .Nodes(0).Nodes.Clear()
                        ' The root shows the file's folder with its trailing separator; for
                        ' "C:\src\a.dsl" that is "C:\src\".
                        .Nodes(0).Text = strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar) + 1)
                    End With

                    ' Only the folder of the opened file and one level of subfolders are listed,
                    ' not the whole tree.
                    Dim strDirectories() As String = IO.Directory.GetDirectories(strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar) + 1))
                    For index As Integer = 0 To strDirectories.Length - 1
                        Dim strDirectoryName As String = strDirectories(index)
                        ' Folders whose path ends in "System Volume Information" are left out of
                        ' the tree.
                        If strDirectoryName.EndsWith("System Volume Information") = False Then
                            ' Folder nodes get the key "Folder_" plus the last path segment and
                            ' image 3.
                            treFile.Nodes(0).Nodes.Add("Folder_" & strDirectoryName.Substring(strDirectoryName.LastIndexOf(Path.DirectorySeparatorChar) + 1, strDirectoryName.Length - (strDirectoryName.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strDirectoryName.Substring(strDirectoryName.LastIndexOf(Path.DirectorySeparatorChar) + 1, strDirectoryName.Length - (strDirectoryName.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)

                            Try
                                'Sub directories
                                Dim strSubDirectories() As String = IO.Directory.GetDirectories(strDirectoryName)
                                For index2 As Integer = 0 To strSubDirectories.Length - 1
                                    Dim strSubDirectoryName As String = strSubDirectories(index2)
                                    ' intDirectory, not the loop index, addresses the folder node
                                    ' just added, because skipped folders add no node. For [A,
                                    ' System Volume Information, B], B is loop index 2 but node 1.
                                    treFile.Nodes(0).Nodes(intDirectory).Nodes.Add("Folder_" & strSubDirectoryName.Substring(strSubDirectoryName.LastIndexOf(Path.DirectorySeparatorChar) + 1, strSubDirectoryName.Length - (strSubDirectoryName.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strSubDirectoryName.Substring(strSubDirectoryName.LastIndexOf(Path.DirectorySeparatorChar) + 1, strSubDirectoryName.Length - (strSubDirectoryName.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 3, 3)

                                Next


                                'Files
                                Dim strFiles() As String = IO.Directory.GetFiles(strDirectoryName)
                                For index3 As Integer = 0 To strFiles.Length - 1
                                    Dim strFileName As String = strFiles(index3)
                                    ' File nodes get the key "File_" plus the file name and image
                                    ' 4.
                                    treFile.Nodes(0).Nodes(intDirectory).Nodes.Add("File_" & strFileName.Substring(strFileName.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFileName.Length - (strFileName.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFileName.Substring(strFileName.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFileName.Length - (strFileName.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)
                                Next
                            Catch ex As UnauthorizedAccessException
                                ' A folder whose contents may not be read is listed without them.
                            End Try


                            ' Advances only for folders that received a node, which keeps it
                            ' aligned with the node indexes.
                            intDirectory += 1
                        End If

                    Next
                    Dim strPath As String
                    ' Cuts off the separator and the file name, so "C:\a.dsl" becomes "C:" and
                    ' "C:\src\a.dsl" becomes "C:\src".
                    strPath = strCurrentPath.Substring(0, strCurrentPath.LastIndexOf(Path.DirectorySeparatorChar))

                    ' Adding the separator back turns "C:" into "C:\". A bare "C:" would mean the
                    ' current directory on that drive, not its root.
                    If strPath.EndsWith("\") = False Then
                        strPath = strPath & "\"
                    End If

                    ' Files in the opened file's own folder are added after the subfolder nodes.
                    Dim strCurFiles() As String = IO.Directory.GetFiles(strPath)
                    For index3 As Integer = 0 To strCurFiles.Length - 1
                        Dim strFileName As String = strCurFiles(index3)
                        treFile.Nodes(0).Nodes.Add("File_" & strFileName.Substring(strFileName.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFileName.Length - (strFileName.LastIndexOf(Path.DirectorySeparatorChar) + 1)), strFileName.Substring(strFileName.LastIndexOf(Path.DirectorySeparatorChar) + 1, strFileName.Length - (strFileName.LastIndexOf(Path.DirectorySeparatorChar) + 1)), 4, 4)

                    Next


                    treFile.EndUpdate()


                End If
            End With

            lblState.Visible = False
            ' The file counts as unchanged again once loading and the tree rebuild are finished.
            booIsEdit = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ZENDADOR Notepad")
        End Try

        ' DoEvents lets the cursor change take effect right away.
        Me.UseWaitCursor = False
        Application.DoEvents()
    End Sub


    Private Sub cmdGotoLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGotoLine.Click

        ' Shows the default instance of frmGotoLine.
        frmGotoLine.Show()

    End Sub

    Private Sub conCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles conCut.Click


        ' Nothing is cut when nothing is selected, so the clipboard keeps its current content.
        If txtMain.SelectedText <> vbNullString Then
            ' Each line feed becomes carriage return plus line feed. A selection of "a", LF, "b"
            ' is copied as "a", CR, LF, "b".
            Clipboard.SetText(txtMain.SelectedText.Replace(Chr(10), Chr(13) & Chr(10)))
            ' The selection is removed only after the copy, so a failing SetText leaves the text
            ' in place.
            txtMain.SelectedText = ""
        End If

    End Sub

End Class
