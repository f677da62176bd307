Namespace My
    
    Partial Friend NotInheritable Class MySettings
        
        ''' <summary>
        ''' Application-scoped, so the value is read-only at run time: it comes from the config
        ''' file, or from the default in the attribute.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://updates.typing.example/windows10/Ixralia_Typing.exe")>  _
        Public ReadOnly Property updateExeUrl() As Global.System.String
            Get
                ' The indexer returns Object, and CType turns it into String.
                Return CType(Me("updateExeUrl"),Global.System.String)
            End Get
        End Property
        
    End Class
End Namespace

Namespace My
    
    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming the module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.checkUpdates.My.MySettings
            Get
                ' Returns the shared Default instance, so every My.Settings access reads the same
                ' values.
                Return Global.checkUpdates.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
