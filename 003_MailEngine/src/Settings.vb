' My.Settings of MailEngine: the addresses and keys of the SMS and OCR services' HTTP APIs.
' A program that uses MailEngine sets them in its .exe.config (applicationSettings, section
' "MailEngine.Settings"). The defaults are the loopback stand-ins (stubs/Sms, stubs/Ocr); the providers'
' own APIs are at https://dysmsapi.aliyuncs.com/ and https://api.ai.qq.com/.
Imports System.Configuration

Public NotInheritable Class Settings
    Inherits ApplicationSettingsBase

    Private Shared defaultInstance As Settings = CType(Synchronized(New Settings()), Settings)

    Public Shared ReadOnly Property [Default]() As Settings
        Get
            Return defaultInstance
        End Get
    End Property

    ''' <summary>Base address of the SMS provider's API (SendSms).</summary>
    <ApplicationScopedSetting(), DefaultSettingValue("http://127.0.0.1:8084/")>
    Public Property SmsUrl() As String
        Get
            Return CType(Me("SmsUrl"), String)
        End Get
        Set(value As String)
            Me("SmsUrl") = value
        End Set
    End Property

    <ApplicationScopedSetting(), DefaultSettingValue("")>
    Public Property SmsAccessKeyId() As String
        Get
            Return CType(Me("SmsAccessKeyId"), String)
        End Get
        Set(value As String)
            Me("SmsAccessKeyId") = value
        End Set
    End Property

    <ApplicationScopedSetting(), DefaultSettingValue("")>
    Public Property SmsAccessKeySecret() As String
        Get
            Return CType(Me("SmsAccessKeySecret"), String)
        End Get
        Set(value As String)
            Me("SmsAccessKeySecret") = value
        End Set
    End Property

    ''' <summary>Base address of the OCR service's API.</summary>
    <ApplicationScopedSetting(), DefaultSettingValue("http://127.0.0.1:8085/")>
    Public Property OcrUrl() As String
        Get
            Return CType(Me("OcrUrl"), String)
        End Get
        Set(value As String)
            Me("OcrUrl") = value
        End Set
    End Property

    <ApplicationScopedSetting(), DefaultSettingValue("")>
    Public Property OcrAppId() As String
        Get
            Return CType(Me("OcrAppId"), String)
        End Get
        Set(value As String)
            Me("OcrAppId") = value
        End Set
    End Property

    <ApplicationScopedSetting(), DefaultSettingValue("")>
    Public Property OcrAppKey() As String
        Get
            Return CType(Me("OcrAppKey"), String)
        End Get
        Set(value As String)
            Me("OcrAppKey") = value
        End Set
    End Property
End Class

Namespace My
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.MailEngine.Settings
            Get
                Return Global.MailEngine.Settings.Default
            End Get
        End Property
    End Module
End Namespace
