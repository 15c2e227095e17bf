Namespace My

    ' The program's settings: the entries, kept per user, saved at exit when SaveMySettingsOnExit is set.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' The entries of Module_Start.CmdRec joined by vbTab; eight blank ones at first.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute(",,,,0" & vbTab & ",,,,0" & vbTab & ",,,,0" & vbTab & ",,,,0" & vbTab & ",,,,0" & vbTab & ",,,,0" & vbTab & ",,,,0" & vbTab & ",,,,0")>
        Public Property CmdRec() As String
            Get
                Return CType(Me("CmdRec"), String)
            End Get
            Set(ByVal value As String)
                Me("CmdRec") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SlideLauncherTouch.My.MySettings
            Get
                Return Global.SlideLauncherTouch.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
