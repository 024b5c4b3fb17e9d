Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public strKeywordlist As String = ""
    Public booIsEdit As Boolean = False
    Public booSearchOnly As Boolean = True
    Private intCurrentSelection As Integer = 0
    Private booDoKeyUp As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Dispose managed components only on an explicit Dispose, not from the finalizer. The
        ' field stays Nothing when the designer creates no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs so the base form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
