Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.")> _
        Public ReadOnly Property Ip() As String
            Get
                Return CType(Me("Ip"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Private ReadOnly DefaultInstance As New MySettings()

        Friend ReadOnly Property Settings() As Global.PingAsync.My.MySettings
            Get
                Return DefaultInstance
            End Get
        End Property
    End Module
End Namespace
