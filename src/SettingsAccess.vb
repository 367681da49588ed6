''' <summary>
''' Returns the application's shared default settings instance, callable without naming the module.
''' </summary>
<Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Module SettingsAccess

    Friend Function GetSettings() As My.MySettings
        Return My.MySettings.Default
    End Function
End Module
