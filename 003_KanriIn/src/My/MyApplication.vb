' Sets up the Visual Basic application framework so the program runs as one Windows-authenticated
' instance, shows SplashScreen1 while starting and then SFrm_Main, and keeps running until
' SFrm_Main closes.
Option Strict On
Option Explicit On

Namespace My
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            ' A second launch passes its command line to the running instance instead of starting
            ' another copy.
            Me.IsSingleInstance = True
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            ' Closing other forms leaves the program running; only closing the main form ends it.
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.KanriIn.SFrm_Main
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.KanriIn.SplashScreen1
        End Sub
    End Class
End Namespace
