' Stand-in for MailBee.NET's MailBee.Pop3Mail.Pop3 (connect, log in, count, download headers or whole
' messages, delete, disconnect) as MailEngine uses it, through MailKit's Pop3Client.
Imports MailBee.Mime
Imports MailKit.Net.Pop3
Imports MailKit.Security
Imports MimeKit

Namespace MailBee.Pop3Mail

    Public Class Pop3
        Private mClient As Pop3Client
        Private mSizes As IList(Of Integer)

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return mClient IsNot Nothing AndAlso mClient.IsConnected
            End Get
        End Property

        ''' <summary>Connects to the POP3 server (plain, or TLS on port 995). The third argument is kept
        ''' for the callers; the call always returns when connected.</summary>
        Public Function Connect(ByVal serverName As String, ByVal port As Integer, Optional ByVal synchronous As Boolean = True) As Boolean
            Try
                If mClient IsNot Nothing Then mClient.Dispose()
                mClient = New Pop3Client()
                mClient.ServerCertificateValidationCallback = Function(s, c, ch, e) True
                mClient.Connect([Global].OpenSocket(serverName, port), serverName, port, If(port = 995, SecureSocketOptions.SslOnConnect, SecureSocketOptions.StartTlsWhenAvailable))
                mSizes = Nothing
                Return True
            Catch ex As Exception
                Throw ErrorMap.Wrap(ex)
            End Try
        End Function

        ''' <summary>Logs in. Regular/NormalLogin uses USER/PASS only; the others let the server's
        ''' offered methods be tried too.</summary>
        Public Function Login(ByVal accountName As String, ByVal password As String, ByVal authMethods As AuthenticationMethods) As Boolean
            CheckConnected()
            Try
                If authMethods = AuthenticationMethods.Regular Then mClient.AuthenticationMechanisms.Clear()
                mClient.Authenticate(accountName, password)
                Return True
            Catch ex As Exception
                Throw ErrorMap.Wrap(ex)
            End Try
        End Function

        Public ReadOnly Property InboxMessageCount As Integer
            Get
                CheckConnected()
                Try
                    Return mClient.Count
                Catch ex As Exception
                    Throw ErrorMap.Wrap(ex)
                End Try
            End Get
        End Property

        ''' <summary>Headers of every message in the inbox, numbered 1..n.</summary>
        Public Function DownloadMessageHeaders() As MailMessageCollection
            CheckConnected()
            Dim list As New MailMessageCollection
            Try
                For i As Integer = 0 To mClient.Count - 1
                    Using st As System.IO.Stream = mClient.GetStream(i, True)
                        list.Add(MailMessage.FromMime(MimeMessage.Load(st), i + 1, SizeOf(i + 1)))
                    End Using
                Next
            Catch ex As Exception
                Throw ErrorMap.Wrap(ex)
            End Try
            Return list
        End Function

        ''' <summary>The whole message with the given 1-based number.</summary>
        Public Function DownloadEntireMessage(ByVal index As Integer) As MailMessage
            CheckConnected()
            Try
                Return MailMessage.FromMime(mClient.GetMessage(index - 1), index, SizeOf(index))
            Catch ex As Exception
                Throw ErrorMap.Wrap(ex)
            End Try
        End Function

        ''' <summary>Marks the message for deletion; the server removes it when the session ends.</summary>
        Public Function DeleteMessage(ByVal index As Integer) As Boolean
            CheckConnected()
            Try
                mClient.DeleteMessage(index - 1)
                Return True
            Catch ex As Exception
                Throw ErrorMap.Wrap(ex)
            End Try
        End Function

        ''' <summary>Ends the session (QUIT), which commits the deletions.</summary>
        Public Function Disconnect() As Boolean
            Try
                If mClient IsNot Nothing AndAlso mClient.IsConnected Then mClient.Disconnect(True)
                Return True
            Catch ex As Exception
                Throw ErrorMap.Wrap(ex)
            End Try
        End Function

        Private Function SizeOf(index As Integer) As Integer
            If mSizes Is Nothing Then mSizes = mClient.GetMessageSizes()
            Return If(index >= 1 AndAlso index <= mSizes.Count, mSizes(index - 1), 0)
        End Function

        Private Sub CheckConnected()
            If Not IsConnected Then Throw New MailBeeConnectionException("Not connected to a POP3 server.")
        End Sub
    End Class

End Namespace
