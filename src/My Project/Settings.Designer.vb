Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Public Shared ReadOnly [Default] As MySettings = CType(Synchronized(New MySettings()), MySettings)

        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("Spotify")>
        Public Property ProcessName() As String
            Get
                Return CType(Me("ProcessName"), String)
            End Get
            Set(value As String)
                Me("ProcessName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue(" - ")>
        Public Property Conditional() As String
            Get
                Return CType(Me("Conditional"), String)
            End Get
            Set(value As String)
                Me("Conditional") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("{1} - {0}")>
        Public Property StatusFormat() As String
            Get
                Return CType(Me("StatusFormat"), String)
            End Get
            Set(value As String)
                Me("StatusFormat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("-")>
        Public Property TitleSeparator() As String
            Get
                Return CType(Me("TitleSeparator"), String)
            End Get
            Set(value As String)
                Me("TitleSeparator") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("Music")>
        Public Property ActivityType() As Global.MessengerDotNet.MessengerActivityType
            Get
                Return CType(Me("ActivityType"), Global.MessengerDotNet.MessengerActivityType)
            End Get
            Set(value As Global.MessengerDotNet.MessengerActivityType)
                Me("ActivityType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("True")>
        Public Property Enabled() As Boolean
            Get
                Return CType(Me("Enabled"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Enabled") = value
            End Set
        End Property
    End Class

    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
