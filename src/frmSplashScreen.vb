''' <summary>
''' Sealed form whose constructor only builds the designer layout.
''' </summary>
Public NotInheritable Class frmSplashScreen

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

End Class
