Namespace My

    ' The start: the keeper list is the first screen, and closing it ends the program.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.UserListForm
        End Sub
    End Class

    ''' <summary>
    ''' The program's own settings: the keepers' names, joined by ",".
    ''' </summary>
    Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared Function GetInstance() As MySettings
            Return defaultInstance
        End Function

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property userNames() As String
            Get
                Return CType(Me("userNames"), String)
            End Get
            Set
                Me("userNames") = value
            End Set
        End Property
    End Class
End Namespace
