Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property phone_ip() As String
            Get
                Return CType(Me("phone_ip"), String)
            End Get
            Set(value As String)
                Me("phone_ip") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property phone_username() As String
            Get
                Return CType(Me("phone_username"), String)
            End Get
            Set(value As String)
                Me("phone_username") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property phone_password() As String
            Get
                Return CType(Me("phone_password"), String)
            End Get
            Set(value As String)
                Me("phone_password") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sip_extension() As String
            Get
                Return CType(Me("sip_extension"), String)
            End Get
            Set(value As String)
                Me("sip_extension") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sip_server() As String
            Get
                Return CType(Me("sip_server"), String)
            End Get
            Set(value As String)
                Me("sip_server") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Click_2_call.My.MySettings
            Get
                Return Global.Click_2_call.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
