Namespace My

    <Global.System.Configuration.SettingsProvider(GetType(Global.System.Configuration.LocalFileSettingsProvider))>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' "1" shows the destinations of a pressed pawn, "0" does not.
        ''' </summary>
        <Global.System.Configuration.UserScopedSetting(),
         Global.System.Configuration.DefaultSettingValue("0")>
        Public Property Hint() As String
            Get
                Return CType(Me("Hint"), String)
            End Get
            Set(ByVal value As String)
                Me("Hint") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Surakarta.My.MySettings
            Get
                Return Global.Surakarta.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
