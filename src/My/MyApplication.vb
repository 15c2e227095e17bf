Namespace My
    
    Partial Friend Class MyApplication
        
        ''' <summary>
        ''' Persists settings through Module_Start.SettingSave, the counterpart of the load done in
        ''' the Startup handler.
        ''' </summary>
        Private Sub MyApplication_Shutdown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            ' Runs after the main form closes, since ShutDownStyle is AfterMainFormCloses.
            Global.SlideLauncherTouch.Module_Start.SettingSave()
        End Sub

        ''' <summary>
        ''' Raised by the application framework before the startup form is created, so settings are
        ''' already loaded when that form is built.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As System.Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Global.SlideLauncherTouch.Module_Start.SettingLoad()
        End Sub
    End Class
End Namespace
