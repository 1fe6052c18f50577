' Configures the Visual Basic application framework with Windows authentication, visual styles,
' and an application that ends when FrmMain closes. The framework calls OnCreateSplashScreen and
' OnCreateMainForm, so FrmSplash shows while FrmMain is being built.
Imports Microsoft.VisualBasic.ApplicationServices

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            ' A second launch starts no new copy; the framework hands it to the instance that is
            ' already running.
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            ' My.Settings is saved on exit, which keeps the usage profile fields that IsConfigured
            ' checks.
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ServicesOptimizer.FrmMain
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = New Global.ServicesOptimizer.FrmSplash()
        End Sub
    End Class
End Namespace
