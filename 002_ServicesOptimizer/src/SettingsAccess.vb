<Global.Microsoft.VisualBasic.HideModuleName()> _
<Global.System.Diagnostics.DebuggerNonUserCode()> _
Module SettingsAccess

    ''' <summary>
    ''' Returns the shared settings instance. Changes are written on exit because
    ''' SaveMySettingsOnExit is set.
    ''' </summary>
    Friend Function GetSettings() As My.MySettings
        Return My.MySettings.Default
    End Function

End Module
