Imports System.Collections.Concurrent
Imports System.Threading

' Tests that change a file beside the program (KeepFile) must not run beside others that read it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test's body on one thread, the tests' UI thread, as the program runs on its own.
''' After each body the open forms are closed, so the next body gets fresh default instances
''' (My.Forms makes a new form for a disposed one).
''' </summary>
Module Ui

    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartThread()

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             WatchDialogs()
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             If answers.Count > 0 And failure Is Nothing Then failure = New Exception(answers.Count & " dialog answers were not used")
                             If unexpected.Count > 0 And failure Is Nothing Then failure = New Exception("Unexpected dialog: " & String.Join(" | ", unexpected))
                             answers.Clear()
                             unexpected.Clear()
                             For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                 f.Dispose()
                             Next
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(120000) Then Throw New TimeoutException("UI thread did not finish")
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private ReadOnly answers As New Queue(Of Func(Of Form, Boolean))
    Private answerTimer As System.Windows.Forms.Timer

    ''' <summary>
    ''' Answers the next modal dialogs (message boxes, file dialogs, the program's own dialogs) in
    ''' turn, as a user would: each answer acts on the modal form that is open when it is due.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray steps As Func(Of Form, Boolean)())
        For Each s As Func(Of Form, Boolean) In steps
            answers.Enqueue(s)
        Next
        WatchDialogs()
    End Sub

    Private Sub WatchDialogs()
        If answerTimer Is Nothing Then
            answerTimer = New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler answerTimer.Tick, Sub()
                                             Dim modal As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                             If modal Is Nothing Then Return
                                             If answers.Count = 0 Then
                                                 ' A dialog no test step expects: note it and close it, so the run goes on.
                                                 unexpected.Add(modal.Text & ": " & String.Join(" ", Controls(modal).Select(Function(c) c.Text)))
                                                 modal.Close()
                                             ElseIf answers.Peek()(modal) Then
                                                 answers.Dequeue()
                                             End If
                                         End Sub
        End If
        answerTimer.Start()
    End Sub

    Private ReadOnly unexpected As New List(Of String)

    Private Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>Clicks the button with this text (a message box's "Yes", "No", "OK").</summary>
    Public Function Click(ByVal text As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim b As Button = Controls(f).OfType(Of Button).FirstOrDefault(Function(x) x.Text = text)
                   If b Is Nothing Then Return False
                   b.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Types a path into an open or save file dialog and confirms it.</summary>
    Public Function FileName(ByVal path As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim box As ComboBox = Controls(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                   If box Is Nothing Then Return False
                   box.Text = path
                   Return Click("Open")(f) OrElse Click("Save")(f)
               End Function
    End Function

    ''' <summary>Shows the main window as the program does, so that frmMain_Load runs.</summary>
    Public Function StartMain() As frmMain
        My.Forms.frmMain.Show()
        Application.DoEvents()
        Return My.Forms.frmMain
    End Function

    ''' <summary>Keeps a copy of a file beside the program and puts it back after the body.</summary>
    Public Sub KeepFile(ByVal name As String, ByVal body As Action)
        Dim path As String = IO.Path.Combine(Application.StartupPath, name)
        Dim saved As Byte() = IO.File.ReadAllBytes(path)
        Try
            body()
        Finally
            IO.File.WriteAllBytes(path, saved)
        End Try
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On... method.</summary>
    Public Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onMethod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>Writes a small program (a shell script with its run bit) that appends its arguments, joined by "|", to a file.</summary>
    Public Sub WriteProgram(ByVal path As String, ByVal output As String)
        IO.File.WriteAllText(path, "#!/bin/sh" & vbLf & "IFS='|'; echo ""$*"" >> '" & output & "'" & vbLf)
        Process.Start("chmod", "+x """ & path & """").WaitForExit()
    End Sub

    ''' <summary>Waits up to ten seconds for a program to write the file, then returns its text.</summary>
    Public Function WaitForFile(ByVal path As String) As String
        For i As Integer = 1 To 100
            If IO.File.Exists(path) AndAlso IO.File.ReadAllText(path).EndsWith(vbLf) Then Return IO.File.ReadAllText(path)
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException("nothing was written to " & path)
    End Function

    ''' <summary>A new empty folder for one test.</summary>
    Public Function NewFolder() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "zendador-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(path)
        Return path
    End Function

End Module
