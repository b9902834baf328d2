Namespace My
    Partial Friend Class MyApplication

        ''' <summary>
        ''' SplashScreen1 is shown at startup while SFrm_PBMain is created as the main form.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Manifest_PBIn.SFrm_PBMain
        End Sub

        Protected Overrides Sub OnCreateSplashScreen()
            Me.SplashScreen = Global.Manifest_PBIn.SplashScreen1
        End Sub
    End Class
End Namespace
