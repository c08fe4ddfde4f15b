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
         Global.System.Configuration.DefaultSettingValueAttribute("Dark")> _
        Public Property Theme() As String
            Get
                Return CType(Me("Theme"), String)
            End Get
            Set(value As String)
                Me("Theme") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ImageChecksum() As String
            Get
                Return CType(Me("ImageChecksum"), String)
            End Get
            Set(value As String)
                Me("ImageChecksum") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastPlayed() As String
            Get
                Return CType(Me("LastPlayed"), String)
            End Get
            Set(value As String)
                Me("LastPlayed") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.BelvaNo.My.MySettings
            Get
                Return Global.BelvaNo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
