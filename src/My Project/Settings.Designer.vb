Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        '初始密码：六个两位字符码,在 part.exe.config 中设定
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("656565656565")> _
        Public ReadOnly Property 初始密码() As String
            Get
                Return CType(Me("初始密码"), String)
            End Get
        End Property
    End Class

    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.字母密码.My.MySettings
            Get
                Return Global.字母密码.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
