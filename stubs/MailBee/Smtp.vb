' Stand-in for MailBee.NET's MailBee.SmtpMail names (Smtp, its server lists, log settings and events)
' that MailEngine uses, sending through MailKit's SmtpClient.
Imports MailBee.Mime
Imports MailKit.Net.Smtp
Imports MailKit.Security
Imports MimeKit

Namespace MailBee.SmtpMail

    Public Class SmtpServer
        ''' <summary>Host name or address, optionally "host:port" (port 25 otherwise).</summary>
        Public Property Name As String = ""
        Public Property Port As Integer = 25
        Public Property AccountName As String = ""
        Public Property Password As String = ""
        Public Property AuthMethods As AuthenticationMethods = AuthenticationMethods.None
    End Class

    Public Class SmtpServerCollection
        Inherits List(Of SmtpServer)
        Public Overloads Function Add(ByVal serverName As String, ByVal accountName As String, ByVal password As String, ByVal authMethods As AuthenticationMethods) As SmtpServer
            Dim s As New SmtpServer With {.Name = serverName, .AccountName = accountName, .Password = password, .AuthMethods = authMethods}
            Dim i As Integer = serverName.LastIndexOf(":"c)
            If i > 0 AndAlso Integer.TryParse(serverName.Substring(i + 1), s.Port) Then s.Name = serverName.Substring(0, i)
            Add(s)
            Return s
        End Function
    End Class

    ''' <summary>The DNS servers used for sending straight to the recipients' MX hosts.</summary>
    Public Class DnsServerCollection
        Inherits List(Of String)
        ''' <summary>Takes the DNS servers that the system's network interfaces name.</summary>
        Public Sub Autodetect()
            For Each ni As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                Try
                    For Each a As System.Net.IPAddress In ni.GetIPProperties().DnsAddresses
                        If Not Contains(a.ToString) Then Add(a.ToString)
                    Next
                Catch ex As Exception
                End Try
            Next
        End Sub
    End Class

    Public Class LogSettings
        Public Property Enabled As Boolean
        Public Property Filename As String = ""
        Public Property Format As LogFormatOptions = LogFormatOptions.Text
    End Class

    Public Class SmtpMessageMXLookupDoneEventArgs
        Inherits EventArgs
        Public Property MailMessage As MailMessage
        Public Property SuccessfulDomains As New List(Of String)
    End Class

    Public Class SmtpMessageDataChunkSentEventArgs
        Inherits EventArgs
        Public Property BytesJustSent As Integer
        Public Property TotalBytesSent As Long
        Public Property DataTotalLength As Long
    End Class

    Public Delegate Sub SmtpMessageMXLookupDoneEventHandler(ByVal sender As Object, ByVal e As SmtpMessageMXLookupDoneEventArgs)
    Public Delegate Sub SmtpMessageDataChunkSentEventHandler(ByVal sender As Object, ByVal e As SmtpMessageDataChunkSentEventArgs)

    Public Class Smtp
        Public Property Message As New MailMessage
        Public ReadOnly Property SmtpServers As New SmtpServerCollection
        Public ReadOnly Property DnsServers As New DnsServerCollection
        Public ReadOnly Property Log As New LogSettings
        ''' <summary>Stored; sending is done on the calling thread.</summary>
        Public Property MaxThreadCount As Integer = -1
        ''' <summary>
        ''' MessageMXLookupDone is declared but never raised in this stub, because it makes no MX
        ''' lookup; MailBee.NET raises it when it sends straight to the recipients' MX hosts.
        ''' </summary>
        Public Event MessageMXLookupDone As SmtpMessageMXLookupDoneEventHandler
        Public Event MessageDataChunkSent As SmtpMessageDataChunkSentEventHandler
        Private mRefused As New EmailAddressCollection
        Private mClient As RefusingSmtpClient

        Public ReadOnly Property From As EmailAddress
            Get
                Return Message.From
            End Get
        End Property
        Public ReadOnly Property [To] As EmailAddressCollection
            Get
                Return Message.To
            End Get
        End Property
        Public ReadOnly Property Cc As EmailAddressCollection
            Get
                Return Message.Cc
            End Get
        End Property
        Public ReadOnly Property Bcc As EmailAddressCollection
            Get
                Return Message.Bcc
            End Get
        End Property
        Public Property Subject As String
            Get
                Return Message.Subject
            End Get
            Set(value As String)
                Message.Subject = value
            End Set
        End Property

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return mClient IsNot Nothing AndAlso mClient.IsConnected
            End Get
        End Property

        ''' <summary>Recipients that the server refused in the last Send.</summary>
        Public Function GetRefusedRecipients() As EmailAddressCollection
            Return mRefused
        End Function

        ''' <summary>Sends Message through the first relay server in SmtpServers (connect, log in, send,
        ''' quit). Raises MessageDataChunkSent as the data goes out. True when at least one recipient took it.</summary>
        Public Function Send() As Boolean
            mRefused = New EmailAddressCollection
            ' With an empty SmtpServers list this stub throws. MailBee.NET instead sends straight
            ' to each recipient domain's MX hosts, which it finds through DnsServers.
            If SmtpServers.Count = 0 Then
                Throw New MailBeeConnectionException("No SMTP relay server is set, and sending straight to the recipients' MX hosts is not possible from this machine.")
            End If
            Dim srv As SmtpServer = SmtpServers(0)
            Dim mime As MimeMessage = Message.ToMime()
            Try
                mClient = New RefusingSmtpClient(mRefused, If(Log.Enabled AndAlso Log.Filename <> "", New MailKit.ProtocolLogger(Log.Filename), Nothing))
                mClient.ServerCertificateValidationCallback = Function(s, c, ch, e) True
                mClient.Connect([Global].OpenSocket(srv.Name, srv.Port), srv.Name, srv.Port, SecureSocketOptions.StartTlsWhenAvailable)
                If srv.AuthMethods <> AuthenticationMethods.None AndAlso srv.AccountName <> "" Then
                    Dim cred As New System.Net.NetworkCredential(srv.AccountName, srv.Password)
                    Select Case srv.AuthMethods
                        Case AuthenticationMethods.SaslPlain
                            mClient.Authenticate(New SaslMechanismPlain(cred))
                        Case AuthenticationMethods.SmtpCramMd5
                            mClient.Authenticate(New SaslMechanismCramMd5(cred))
                        Case Else
                            mClient.Authenticate(cred)
                    End Select
                End If
                mClient.Send(mime, Threading.CancellationToken.None, New ChunkProgress(Me))
                mClient.Disconnect(True)
            Catch ex As Exception
                Throw ErrorMap.Wrap(ex)
            End Try
            Return mRefused.Count < Message.To.Count + Message.Cc.Count + Message.Bcc.Count
        End Function

        Public Sub Disconnect()
            Try
                If mClient IsNot Nothing AndAlso mClient.IsConnected Then mClient.Disconnect(True)
            Catch ex As Exception
                Throw ErrorMap.Wrap(ex)
            End Try
        End Sub

        Friend Sub OnChunk(justSent As Integer, total As Long, length As Long)
            RaiseEvent MessageDataChunkSent(Me, New SmtpMessageDataChunkSentEventArgs With {.BytesJustSent = justSent, .TotalBytesSent = total, .DataTotalLength = length})
        End Sub

        Private Class ChunkProgress
            Implements MailKit.ITransferProgress
            Private ReadOnly mOwner As Smtp
            Private mLast As Long
            Public Sub New(owner As Smtp)
                mOwner = owner
            End Sub
            Public Sub Report(bytesTransferred As Long, totalSize As Long) Implements MailKit.ITransferProgress.Report
                mOwner.OnChunk(CInt(bytesTransferred - mLast), bytesTransferred, Math.Max(totalSize, 1))
                mLast = bytesTransferred
            End Sub
            Public Sub Report(bytesTransferred As Long) Implements MailKit.ITransferProgress.Report
                mOwner.OnChunk(CInt(bytesTransferred - mLast), bytesTransferred, Math.Max(bytesTransferred, 1))
                mLast = bytesTransferred
            End Sub
        End Class

        ''' <summary>Keeps going when the server refuses some recipients, and lists them.</summary>
        Private Class RefusingSmtpClient
            Inherits SmtpClient
            Private ReadOnly mList As EmailAddressCollection
            Public Sub New(list As EmailAddressCollection, logger As MailKit.IProtocolLogger)
                MyBase.New(If(logger, New MailKit.NullProtocolLogger()))
                mList = list
            End Sub
            Protected Overrides Sub OnRecipientNotAccepted(message As MimeMessage, mailbox As MailboxAddress, response As SmtpResponse)
                mList.Add(New EmailAddress With {.Email = mailbox.Address, .DisplayName = If(mailbox.Name, "")})
            End Sub
        End Class
    End Class

End Namespace
