' Stand-in for MailBee.NET: the process-wide settings, the enums and the exceptions that MailEngine uses.
' The licence key is only stored: nothing here makes or checks a key.
Namespace MailBee

    Public NotInheritable Class [Global]
        Private Sub New()
        End Sub
        ''' <summary>Stored as given.</summary>
        Public Shared Property LicenseKey As String = ""
        ''' <summary>Socket buffer size (bytes) used by the connections made after it is set.</summary>
        Public Shared Property TcpBufSize As Integer = 0

        ''' <summary>Opens a TCP connection with the buffer size above (when set).</summary>
        Friend Shared Function OpenSocket(ByVal host As String, ByVal port As Integer) As System.Net.Sockets.Socket
            Dim sock As New System.Net.Sockets.Socket(System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
            If TcpBufSize > 0 Then sock.SendBufferSize = TcpBufSize : sock.ReceiveBufferSize = TcpBufSize
            Try
                sock.Connect(host, port)
            Catch ex As Exception
                sock.Dispose()
                Throw New MailBeeConnectionException("Cannot connect to " & host & ":" & port & ": " & ex.Message, ex)
            End Try
            Return sock
        End Function
    End Class

    <Flags>
    Public Enum AuthenticationMethods
        None = 0
        Regular = 1
        NormalLogin = 1
        SaslPlain = 2
        SmtpCramMd5 = 4
        SmtpCramSha1 = 8
        Auto = 16
        TryAllSupported = 16
        All = 16
    End Enum

    Public Enum LogFormatOptions
        Text = 0
    End Enum

    Public Class MailBeeException
        Inherits Exception
        Public Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    ''' <summary>The server could not be reached or the connection broke.</summary>
    Public Class MailBeeConnectionException
        Inherits MailBeeException
        Public Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    ''' <summary>The server refused the user name or password.</summary>
    Public Class MailBeeLoginException
        Inherits MailBeeException
        Public Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    ''' <summary>The server answered a command with an error.</summary>
    Public Class MailBeeProtocolException
        Inherits MailBeeException
        Public Sub New(ByVal message As String, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Friend Module ErrorMap
        ''' <summary>Turns a MailKit/socket error into the MailBee exception kind the callers catch.</summary>
        Friend Function Wrap(ByVal ex As Exception) As MailBeeException
            If TypeOf ex Is MailBeeException Then Return ex
            If TypeOf ex Is MailKit.Security.AuthenticationException Then Return New MailBeeLoginException("Login failed: " & ex.Message, ex)
            If TypeOf ex Is System.Net.Sockets.SocketException OrElse TypeOf ex Is System.IO.IOException _
                OrElse TypeOf ex Is MailKit.ServiceNotConnectedException OrElse TypeOf ex Is MailKit.ProtocolException Then
                Return New MailBeeConnectionException("Connection error: " & ex.Message, ex)
            End If
            Return New MailBeeProtocolException(ex.Message, ex)
        End Function
    End Module

End Namespace
