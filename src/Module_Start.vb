Module Module_Start

    ''' <summary>
    ''' The launcher's entries, one a slot: title,command,field2,field3,pattern (0 to 3).
    ''' </summary>
    Public CmdRec() As String

    ''' <summary>
    ''' Fills CmdRec from My.Settings; runs at start, before the main window is made.
    ''' </summary>
    Public Sub SettingLoad()
        CmdRec = Split(My.Settings.CmdRec, vbTab)
    End Sub

    ''' <summary>
    ''' Puts CmdRec into My.Settings, which the application saves at exit.
    ''' </summary>
    Public Sub SettingSave()
        My.Settings.CmdRec = Join(CmdRec, vbTab)
    End Sub

End Module
