Option Strict On
Option Explicit On


Namespace My

    ' The WindowsForms application model: the VB compiler makes My.MyApplication and its Main;
    ' this part names the main form. frmRconMax shows the splash itself from its Load, so no
    ' SplashScreen is set here.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RconMaxMW.frmRconMax
        End Sub
    End Class

End Namespace
