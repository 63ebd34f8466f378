Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=|DataDirectory|\Driver_data.sdf")> _
        Public ReadOnly Property Driver_dataConnectionString() As String
            Get
                Return CType(Me("Driver_dataConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=|DataDirectory|\PR_data.sdf")> _
        Public ReadOnly Property PR_dataConnectionString() As String
            Get
                Return CType(Me("PR_dataConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.PSD_Lite.My.MySettings
            Get
                Return Global.PSD_Lite.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
