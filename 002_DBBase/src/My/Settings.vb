' DBBase's own My.Settings (the settings file of the project is not in the tree): the address of the
' data service that AppDB sets from sysParams(7) before it builds a localhost.WebService.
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
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8082/")> _
        Public Property DBBase_localhost_WebService() As String
            Get
                Return CType(Me("DBBase_localhost_WebService"), String)
            End Get
            Set(ByVal value As String)
                Me("DBBase_localhost_WebService") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.DBBase.My.MySettings
            Get
                Return Global.DBBase.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
