' Builds exceptions whose message text is looked up through ResourceCenter.ReadErrorMessage using
' sysParams and an error code. Depending on the constructor, caller text is trimmed and joined
' before or after that text, or the looked-up text is used as a String.Format pattern. Each
' constructor except the serialization one records the machine name through
' InitializeEnvironmentInformation. Message, inner exception, machine name, creation time and
' extra information are kept in private fields and returned by the read-only properties. Those
' fields are carried across serialization by GetObjectData and the protected constructor, which
' must use the same five keys.
Imports System.Text
Imports System
Imports System.Runtime.Serialization
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports Microsoft.VisualBasic

''' <summary>
''' Summary description for ACException
''' </summary>
Public Class ACException
    Inherits ApplicationException
    Private m_message As String
    Private m_innerException As Exception
    Private m_machineName As String
    ''' <summary>
    ''' Set by the field initializer when the object is created; the serialization constructor then
    ''' replaces it with the stored value.
    ''' </summary>
    Private m_createdDateTime As DateTime = System.DateTime.Now
    ''' <summary>
    ''' Starts empty. The property returns this same instance, so callers add entries to it
    ''' directly.
    ''' </summary>
    Private m_additionalInformation As NameValueCollection = New NameValueCollection()

    ''' <summary>
    ''' The given text becomes the message as is, without a resource lookup.
    ''' </summary>
    Public Sub New(ByVal errorMessage As String)
        InitializeEnvironmentInformation()
        m_message = errorMessage
    End Sub

    Public Sub New(ByVal sysParams As String(), ByVal errorCode As String)
        InitializeEnvironmentInformation()
        m_message = ResourceCenter.ReadErrorMessage(sysParams, errorCode)
    End Sub

    ''' <summary>
    ''' Joins the caller text to the resource text with no separator. For example, " row 3 " and
    ''' "save failed" give "row 3save failed" when isPrefix is True and "save failedrow 3" when it
    ''' is False. Nothing is treated as empty, which leaves only the resource text.
    ''' </summary>
    Public Sub New(ByVal sysParams As String(), ByVal errorCode As String, ByVal errorMessage As String, ByVal isPrefix As Boolean)
        InitializeEnvironmentInformation()
        m_message = ResourceCenter.ReadErrorMessage(sysParams, errorCode)
        If errorMessage Is Nothing Then
            errorMessage = String.Empty
        End If
        If isPrefix Then
            m_message = errorMessage.Trim() + m_message
        Else : m_message = m_message + errorMessage.Trim()
        End If
    End Sub

    ''' <summary>
    ''' Wraps the resource text in both pieces after trimming them, with no separators; a null piece
    ''' adds nothing.
    ''' </summary>
    Public Sub New(ByVal sysParams As String(), ByVal errorCode As String, ByVal prefixErrorMessage As String, ByVal suffixErrorMessage As String)
        InitializeEnvironmentInformation()
        If prefixErrorMessage Is Nothing Then
            prefixErrorMessage = String.Empty
        End If
        If suffixErrorMessage Is Nothing Then
            suffixErrorMessage = String.Empty
        End If
        m_message = ResourceCenter.ReadErrorMessage(sysParams, errorCode)
        m_message = prefixErrorMessage.Trim() + m_message + suffixErrorMessage.Trim()
    End Sub

    Public Sub New(ByVal sysParams As String(), ByVal errorCode As String, ByVal innerException As Exception)
        InitializeEnvironmentInformation()
        m_message = ResourceCenter.ReadErrorMessage(sysParams, errorCode)
        ' The inner exception is kept only in this field, which the InnerException property of
        ' this class returns.
        m_innerException = innerException
    End Sub

    Public Sub New(ByVal sysParams As String(), ByVal errorCode As String, ByVal errorMessage As String, ByVal isPrefix As Boolean, ByVal innerException As Exception)
        InitializeEnvironmentInformation()
        m_message = ResourceCenter.ReadErrorMessage(sysParams, errorCode)
        If errorMessage Is Nothing Then
            errorMessage = String.Empty
        End If
        If isPrefix Then
            m_message = errorMessage.Trim() + m_message
        Else : m_message = m_message + errorMessage.Trim()
        End If
        m_innerException = innerException
    End Sub

    Public Sub New(ByVal sysParams As String(), ByVal errorCode As String, ByVal prefixErrorMessage As String, ByVal suffixErrorMessage As String, ByVal innerException As Exception)
        InitializeEnvironmentInformation()
        If prefixErrorMessage Is Nothing Then
            prefixErrorMessage = String.Empty
        End If
        If suffixErrorMessage Is Nothing Then
            suffixErrorMessage = String.Empty
        End If
        m_message = ResourceCenter.ReadErrorMessage(sysParams, errorCode)
        m_message = prefixErrorMessage.Trim() + m_message + suffixErrorMessage.Trim()
        m_innerException = innerException
    End Sub

    ''' <summary>
    ''' Restores the standard exception state through the base constructor, then reads back the five
    ''' values written by GetObjectData under the same key names.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
        m_message = info.GetString("m_message")
        m_innerException = DirectCast(info.GetValue("m_innerException", GetType(Exception)), Exception)
        m_machineName = info.GetString("m_machineName")
        m_createdDateTime = DirectCast(info.GetValue("m_createdDateTime", GetType(DateTime)), DateTime)
        m_additionalInformation = DirectCast(info.GetValue("m_additionalInformation", GetType(NameValueCollection)), NameValueCollection)
    End Sub

    ''' <summary>
    ''' The looked-up text is the format string, so its placeholders must match infoArray. A "{2}"
    ''' with only two arguments makes String.Format throw, and literal braces in the text must be
    ''' doubled.
    ''' </summary>
    <Description("传入infoArray必须严格匹配信息中置换位")> _
    Public Sub New(ByVal sysParams As String(), ByVal errorCode As String, ByVal ParamArray infoArray As Object())
        InitializeEnvironmentInformation()
        m_message = String.Format(ResourceCenter.ReadErrorMessage(sysParams, errorCode), infoArray)
    End Sub

    ''' <summary>
    ''' Single-argument form: the value fills "{0}" in the looked-up text.
    ''' </summary>
    Public Sub New(ByVal sysParams As String(), ByVal errorCode As String, ByVal info As Object)
        InitializeEnvironmentInformation()
        m_message = String.Format(ResourceCenter.ReadErrorMessage(sysParams, errorCode), info)
    End Sub

    ''' <summary>
    ''' Adds this class's fields before letting the base class add its own data. Key names here must
    ''' stay in step with the serialization constructor.
    ''' </summary>
    Public Overrides Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        info.AddValue("m_message", m_message, GetType(String))
        info.AddValue("m_innerException", m_innerException, GetType(Exception))
        info.AddValue("m_machineName", m_machineName, GetType(String))
        info.AddValue("m_createdDateTime", m_createdDateTime, GetType(DateTime))
        info.AddValue("m_additionalInformation", m_additionalInformation, GetType(NameValueCollection))
        MyBase.GetObjectData(info, context)
    End Sub

    ''' <summary>
    ''' Overridden so that callers see the composed text kept in m_message.
    ''' </summary>
    Public Overrides ReadOnly Property Message() As String
        Get
            Return Me.m_message
        End Get
    End Property

    Public ReadOnly Property InnerException() As Exception
        Get
            Return Me.m_innerException
        End Get
    End Property

    Public ReadOnly Property MachineName() As String
        Get
            Return Me.m_machineName
        End Get
    End Property

    Public ReadOnly Property CreatedDateTime() As DateTime
        Get
            Return Me.m_createdDateTime
        End Get
    End Property

    Public ReadOnly Property AdditionalInformation() As NameValueCollection
        Get
            Return m_additionalInformation
        End Get
    End Property

    ''' <summary>
    ''' Records only the machine name; the creation time comes from the field initializer.
    ''' </summary>
    Private Sub InitializeEnvironmentInformation()
        m_machineName = Environment.MachineName
    End Sub

End Class
