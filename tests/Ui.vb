Imports System.Collections.Concurrent
Imports System.Threading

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
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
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

End Module
