Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property booVisualStyles() As Boolean
            Get
                Return CType(Me("booVisualStyles"),Boolean)
            End Get
            Set
                Me("booVisualStyles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property booShowToolbar() As Boolean
            Get
                Return CType(Me("booShowToolbar"),Boolean)
            End Get
            Set
                Me("booShowToolbar") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property booShowStatusbar() As Boolean
            Get
                Return CType(Me("booShowStatusbar"),Boolean)
            End Get
            Set
                Me("booShowStatusbar") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property booShowSidebar() As Boolean
            Get
                Return CType(Me("booShowSidebar"),Boolean)
            End Get
            Set
                Me("booShowSidebar") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property booAddHeader() As String
            Get
                Return CType(Me("booAddHeader"),String)
            End Get
            Set
                Me("booAddHeader") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("// Autor: $$Username$$, Datum: $$Date$$")>  _
        Public Property strFileHeader() As String
            Get
                Return CType(Me("strFileHeader"),String)
            End Get
            Set
                Me("strFileHeader") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property strReleaseFolder() As String
            Get
                Return CType(Me("strReleaseFolder"),String)
            End Get
            Set
                Me("strReleaseFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property strDebugFolder() As String
            Get
                Return CType(Me("strDebugFolder"),String)
            End Get
            Set
                Me("strDebugFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Exit")>  _
        Public Property strFunctionESC() As String
            Get
                Return CType(Me("strFunctionESC"),String)
            End Get
            Set
                Me("strFunctionESC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://zendador-notepad.sourceforge.net/")>  _
        Public Property strProjectURL() As String
            Get
                Return CType(Me("strProjectURL"),String)
            End Get
            Set
                Me("strProjectURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://zendador-notepad.sourceforge.net/")>  _
        Public Property strFeedbackURL() As String
            Get
                Return CType(Me("strFeedbackURL"),String)
            End Get
            Set
                Me("strFeedbackURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://zendador-notepad.sourceforge.net/")>  _
        Public Property strBugMessageURL() As String
            Get
                Return CType(Me("strBugMessageURL"),String)
            End Get
            Set
                Me("strBugMessageURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.acpica.org/")>  _
        Public Property strCompilerURL() As String
            Get
                Return CType(Me("strCompilerURL"),String)
            End Get
            Set
                Me("strCompilerURL") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.EldeVio.My.MySettings
            Get
                Return Global.EldeVio.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
