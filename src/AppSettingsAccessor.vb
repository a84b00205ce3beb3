''' <summary>
''' Returns the shared default Settings instance, so every caller reads and writes the same
''' application configuration object.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
Friend Module AppSettingsAccessor

    <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
    Friend ReadOnly Property Settings() As Global.CaltevexCom.Settings
        Get
            Return Global.CaltevexCom.Settings.Default
        End Get
    End Property
End Module
