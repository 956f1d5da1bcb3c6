''' <summary>
''' The client's settings (My.Settings): user-scoped values that the forms write and Save(), and
''' the cloud address that frmMain_Load puts into WebService.
''' </summary>
<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
Partial Friend NotInheritable Class Settings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As Settings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings()), Settings)

    Public Shared ReadOnly Property [Default]() As Settings
        Get
            Return defaultInstance
        End Get
    End Property

    ''' <summary>Address of the CA certificate service that SZCA asks for certificates; App.config points it at this machine.</summary>
    <Global.System.Configuration.ApplicationScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("http://202.103.144.100:686/signsup/service/supCertDownManage")>
    Public ReadOnly Property SZCAService() As String
        Get
            Return CType(Me("SZCAService"), String)
        End Get
    End Property

    ''' <summary>Address of the cloud data service that frmMain_Load selects; App.config points it at this machine.</summary>
    <Global.System.Configuration.ApplicationScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("http://203.0.113.10:8082/")>
    Public ReadOnly Property WebServiceCloud() As String
        Get
            Return CType(Me("WebServiceCloud"), String)
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property WebService() As String
        Get
            Return CType(Me("WebService"), String)
        End Get
        Set(value As String)
            Me("WebService") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property SiteNo() As String
        Get
            Return CType(Me("SiteNo"), String)
        End Get
        Set(value As String)
            Me("SiteNo") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property MulLink() As String
        Get
            Return CType(Me("MulLink"), String)
        End Get
        Set(value As String)
            Me("MulLink") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property MyLnk() As String
        Get
            Return CType(Me("MyLnk"), String)
        End Get
        Set(value As String)
            Me("MyLnk") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property MuSitelLink() As String
        Get
            Return CType(Me("MuSitelLink"), String)
        End Get
        Set(value As String)
            Me("MuSitelLink") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property MySkin() As String
        Get
            Return CType(Me("MySkin"), String)
        End Get
        Set(value As String)
            Me("MySkin") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property Site() As String
        Get
            Return CType(Me("Site"), String)
        End Get
        Set(value As String)
            Me("Site") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property SiteAll() As String
        Get
            Return CType(Me("SiteAll"), String)
        End Get
        Set(value As String)
            Me("SiteAll") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property SiteProduct() As String
        Get
            Return CType(Me("SiteProduct"), String)
        End Get
        Set(value As String)
            Me("SiteProduct") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property LastUser() As String
        Get
            Return CType(Me("LastUser"), String)
        End Get
        Set(value As String)
            Me("LastUser") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property SyncWS() As String
        Get
            Return CType(Me("SyncWS"), String)
        End Get
        Set(value As String)
            Me("SyncWS") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(),
     Global.System.Configuration.DefaultSettingValueAttribute("")>
    Public Property OneDay() As String
        Get
            Return CType(Me("OneDay"), String)
        End Get
        Set(value As String)
            Me("OneDay") = value
        End Set
    End Property
End Class
