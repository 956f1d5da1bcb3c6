' Sends one email per address in a semicolon-separated list through a single Smtp object that is
' created lazily. It can first text each recipient a six-digit code, and it records each send in
' the database. sendMail calls InitializeMailBee, then sets up either an authenticated relay from
' the public fields or delivery by DNS MX lookup. It reuses the same message for every address, so
' To, body and attachments are reassigned on each pass. The two event handlers share msgsToSend,
' totalBytesToSend and totalBytesSent to compute a send percentage. mLicenseKey and mFolder must
' be set before the first sendMail call, because they are read only when the Smtp object is
' created.
Imports DBBase.FileServer
Imports DBBase.AppDB
Imports MailBee.SmtpMail
Imports MailBee
Imports MailBee.Mime
Imports System.IO
Public Class MailSendOne
    Public mSmtpServer As String = "mail.sample.example"
    Public mSmtpServerPort As Integer = 25
    ''' <summary>
    ''' Index into authMethodArray, so it must be 0 to 4; the default 2 selects SaslPlain.
    ''' </summary>
    Public mSmtpSecureAuth As Integer = 2
    Public mSmtpFrom As String = "sender@sample.example"
    Public mSmtpFromName As String = "sender@sample.example"

    Public mSmtpUser As String = "sender@sample.example"
    Public mSmtpPassword As String = "YOUR_SMTP_PASSWORD"

    Public mSmtpHtml As Boolean = True
    ''' <summary>
    ''' Folder that receives log.txt; it is read only when the Smtp object is first created.
    ''' </summary>
    Public mFolder As String = ""
    Public mLicenseKey As String = ""

    ''' <summary>
    ''' Created on the first sendMail call and kept for the life of this instance, so server lists
    ''' and message fields carry over between calls unless they are reset.
    ''' </summary>
    Private mailer As MailBee.SmtpMail.Smtp = Nothing
    Private aborted As Boolean = False
    ''' <summary>
    ''' Set to 1 for relay delivery, or to the number of resolved domains after an MX lookup; the
    ''' chunk handler uses it to choose how progress is computed.
    ''' </summary>
    Private msgsToSend As Integer
    Private totalBytesToSend As Integer
    Private totalBytesSent As Integer
    ''' <summary>
    ''' The order matters, because mSmtpSecureAuth indexes this array directly.
    ''' </summary>
    Private authMethodArray() As AuthenticationMethods = _
    {AuthenticationMethods.None, _
    AuthenticationMethods.TryAllSupported, _
    AuthenticationMethods.SaslPlain, _
    AuthenticationMethods.SmtpCramMd5, _
    AuthenticationMethods.SmtpCramSha1}

    ''' <summary>
    ''' Returns one of: "ok" after the last successful send, a notice text, an SMS or MailBee error,
    ''' or a message appended by the outer catch. It returns an empty string if the Smtp object
    ''' could not be set up. sToName holds comma-separated names matched by position to the
    ''' non-empty addresses in sTo, so it needs at least as many names as addresses.
    ''' </summary>
    Function sendMail(ByVal sysParams() As String, ByVal sWatchFile As String, ByVal sTo As String, ByVal sToName As String, ByVal sCC As String, ByVal sBcc As String, ByVal sSubject As String, ByVal sCText As String, ByVal sCHtml As String, ByVal sAtts As String, ByVal sDocID As String, Optional ByVal booSms As Boolean = False, Optional ByVal booMerge As Boolean = False, Optional ByVal booBCC As Boolean = False) As String
        Dim SendMsg As String = ""

        ' Overrides the caller's flag, so each address goes out in its own send as the sole To
        ' recipient.
        booBCC = False
        Try
            ' Sets MailBee's global TCP buffer to 1 MB (1048576 bytes) on every call.
            MailBee.Global.TcpBufSize = 1048576

            If (InitializeMailBee() = True) Then

                ' Both lists are cleared because the Smtp object persists between calls, and Add
                ' below would otherwise pile up servers.
                mailer.DnsServers.Clear()
                mailer.SmtpServers.Clear()

                ' With an empty server name, mail goes straight to the recipient domains through
                ' MX records. The notice stays in SendMsg unless a later result replaces it.
                If (mSmtpServer.Length = 0) Then
                    SendMsg = "No SMTP relay server specified, will attempt to send via DNS MX lookup." + ControlChars.CrLf _
                    + "If your host does not have all the DNS records set, anti-spam software on the" _
                    + " receipient e-mail server may reject your e-mail."
                    mailer.DnsServers.Autodetect()
                Else

                    ' If mSmtpSecureAuth is outside 0 to 4, this lookup throws, and the outer
                    ' catch turns the error into the returned message.
                    If (authMethodArray(mSmtpSecureAuth) = AuthenticationMethods.None) Then
                        SendMsg = "SMTP authentication is not used. In this mode," + ControlChars.CrLf _
                            + "most mail servers will allow sending to local recipients only."
                    End If

                    mailer.SmtpServers.Add(mSmtpServer, mSmtpUser, mSmtpPassword, authMethodArray(mSmtpSecureAuth))
                    ' Relay delivery sends a single message, which lets the chunk handler report
                    ' progress for one message.
                    msgsToSend = 1

                End If

                Try
                    Dim sErr As String = ""
                    Dim nCount As Integer = 0
                    Dim sAgrs As Boolean = False
                    ' Blank entries, such as the one after a trailing semicolon, are skipped and
                    ' do not advance nCount.
                    Dim ss() As String = sTo.Split(";".ToCharArray)
                    For Each s As String In ss
                        If s.Trim <> "" Then
                            mailer.From.AsString = mSmtpFrom
                            If booBCC = False Then
                                mailer.To.AsString = s
                                mailer.Bcc.AsString = sBcc
                            Else
                                mailer.To.AsString = ""
                                mailer.Bcc.AsString = sTo
                            End If

                            mailer.Cc.AsString = sCC
                            mailer.Subject = sSubject
                            ' Only one body part is filled; the other is cleared so text left from
                            ' a previous address is not sent.
                            If mSmtpHtml = True Then
                                mailer.Message.BodyPlainText = String.Empty
                                mailer.Message.BodyHtmlText = sCHtml

                            Else
                                mailer.Message.BodyPlainText = sCText
                                mailer.Message.BodyHtmlText = String.Empty

                            End If
                            If sAtts <> "" Then
                                ' important to clear attachments otherwise they are preserved
                                ' and sent with every message
                                mailer.Message.Attachments.Clear()
                                Dim sAtt() As String = sAtts.Split(";".ToCharArray)
                                For Each sX As String In sAtt
                                    If sX <> "" Then
                                        mailer.Message.Attachments.Add(sX)
                                    End If
                                Next
                            End If

                            Dim sMSGok As Boolean = True
                            ' SMS step: finds the recipient's mobile number by email, texts a code
                            ' and stores a TNB_SAFE_CODE row. If any text fails, no mail is sent
                            ' to this address.
                            If booSms = True Then
                                ' Quotes in the address are doubled so it stays inside the SQL
                                ' literal. Only users with a non-empty mobile number match, and at
                                ' most one row returns.
                                Dim sSql As String = "select top 1 USER_MOBIL,USER_EMAIL from TNB_USER where USER_EMAIL in ('" & s.Replace("'", "''") & "') and USER_MOBIL<>''"
                                Dim ds As DataSet = getDataSet(sysParams, sSql)
                                If ds.Tables(0).Rows.Count > 0 Then
                                    Dim dsSC As DataSet = GetStruct(sysParams, "TNB_SAFE_CODE", "")
                                    For Each dr As DataRow In ds.Tables(0).Rows
                                        Dim s1 As String = dr("USER_MOBIL").ToString
                                        If s1 <> "" Then
                                            Dim drSC As DataRow = dsSC.Tables(0).NewRow
                                            Dim codeBytes(3) As Byte
                                            Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
                                                rng.GetBytes(codeBytes)
                                            End Using
                                            ' Four random bytes form an unsigned integer, reduced
                                            ' modulo 999999 to 0..999998 and zero-padded to six
                                            ' digits, so 42 becomes "000042".
                                            Dim nCode As String = Format(BitConverter.ToUInt32(codeBytes, 0) Mod 999999UI, "000000")
                                            Dim sMessage As String = "短信验证码为:" & nCode & "，请在回复邮件时填上验证码！示例公司"

                                            Dim aliSms As New AliSmsSend
                                            Dim sStatus As String = aliSms.sendSms(sysParams, s1, sMessage, "智能合同", "SMS_114390895", "")
                                            Dim s5 As String = ""
                                            Dim s6 As String = ""
                                            Dim s4 As String = ""
                                            If sAtts.IndexOf(";") > -1 Then
                                                ' Takes the second-to-last piece, which is the last
                                                ' path when the list ends with a semicolon:
                                                ' "a.pdf;b.pdf;" splits into three pieces, and index
                                                ' 1 gives "b.pdf".
                                                s5 = sAtts.Split(";".ToCharArray)(sAtts.Split(";".ToCharArray).Length - 2)
                                                ' The uploaded copy gets a new GUID name with the
                                                ' original extension, and its SHA-1 hash is stored
                                                ' with the code row.
                                                s4 = "Contract\FormalVersion\" & basFunction.GetNewGUID & System.IO.Path.GetExtension(s5)
                                                s6 = computeMD5andSHA1.SHA1File(s5)
                                                uploadFileFromWS(sysParams, "root", s4, s5, Nothing, "")
                                            End If
                                            drSC("SC_ID") = basFunction.GetNewGUID
                                            drSC("SC_DOC_ID") = sDocID
                                            drSC("SC_MOBILE") = s1
                                            drSC("SC_EMAIL") = dr("USER_EMAIL").ToString
                                            drSC("SC_CODE") = nCode
                                            ' sendSms reports success with the literal "OK". Any
                                            ' other status sets flag -1, records the error text
                                            ' and blocks both the row insert and the mail.
                                            If sStatus = "OK" Then
                                                drSC("SC_FLAG") = 1
                                                drSC("SC_CONTENT") = sMessage
                                            Else
                                                sMSGok = False
                                                drSC("SC_FLAG") = -1
                                                SendMsg = "短信发送失败：" & sStatus
                                                drSC("SC_CONTENT") = SendMsg
                                            End If

                                            drSC("SC_FILE") = s4
                                            drSC("SC_HASH_01") = s6
                                            ' Uses the same positional name as the mail log row
                                            ' below.
                                            drSC("SC_SIGN_NAME") = sToName.Split(",".ToCharArray)(nCount)
                                            If booMerge = True Then
                                                drSC("SC_MERGE") = 1
                                            Else
                                                drSC("SC_MERGE") = 0
                                            End If

                                            dsSC.Tables(0).Rows.Add(drSC)
                                        End If


                                    Next
                                    ' The code rows are saved only when every text for this
                                    ' address succeeded.
                                    If sMSGok = True Then
                                        AddNew(sysParams, dsSC)
                                    End If

                                End If

                            End If

                            If sMSGok = True Then
                                ' In shared-BCC mode the message goes out once for the whole list,
                                ' and sAgrs suppresses later sends.
                                If booBCC = True Then
                                    If sAgrs = False Then mailer.Send()
                                    sAgrs = True
                                Else
                                    mailer.Send()
                                End If
                                Dim n As Integer = 0
                                ' A refused recipient ends the loop at once, so later addresses
                                ' are neither sent nor logged, and the refusal text is returned.
                                If mailer.GetRefusedRecipients.Count > 0 Then
                                    SendMsg = "The message was sent successfully to at least one recipient." + ControlChars.CrLf _
                                        + "However, it could not have been delivered to the following recipients:" + ControlChars.CrLf + mailer.GetRefusedRecipients.ToString
                                    n = -1
                                    Exit For
                                Else
                                    SendMsg = "ok"
                                    n = 1
                                    ' The watch file is only overwritten, never created, so it
                                    ' holds just the latest status.
                                    If System.IO.File.Exists(sWatchFile) Then
                                        My.Computer.FileSystem.WriteAllText(sWatchFile, "邮件发送:" & SendMsg, False, System.Text.Encoding.UTF8)

                                    End If
                                End If

                                ' One TNB_MAIL_S row per address records the send. It stores flag
                                ' n, the user in sysParams(1) and the full CC, BCC and attachment
                                ' lists.
                                Dim ds1 As DataSet = GetStruct(sysParams, "TNB_MAIL_S", "")
                                Dim dr1 As DataRow = ds1.Tables(0).NewRow()
                                dr1("MS_ID") = basFunction.GetNewGUID
                                dr1("MS_SENDER") = mSmtpFrom
                                dr1("MS_TO") = s
                                dr1("MS_TO_NAME") = sToName.Split(",".ToCharArray)(nCount)
                                dr1("MS_CC") = sCC
                                dr1("MS_BCC") = sBcc
                                dr1("MS_SEND_NAME") = mSmtpFromName
                                dr1("MS_SUBJECT") = sSubject
                                dr1("MS_CONTENT") = sCText
                                dr1("MS_CONTENT_HTML") = sCHtml
                                ' Counts split pieces, so a trailing semicolon adds one:
                                ' "a.pdf;b.pdf;" gives 3.
                                dr1("MS_ATT") = sAtts.Split(";".ToCharArray).Length
                                dr1("MS_ATTS") = sAtts
                                dr1("MS_USER") = sysParams(1)
                                dr1("MS_UNION_ID") = ""
                                dr1("MS_DOC_ID") = sDocID
                                dr1("MS_FLAG") = n
                                ds1.Tables(0).Rows.Add(dr1)
                                AddNew(sysParams, ds1)
                            End If
                            ' Advances only for non-empty addresses, which keeps the name index
                            ' aligned with them.
                            nCount += 1
                        End If
                    Next
                Catch exError As MailBeeException
                    ' Only MailBee errors land here. Other exceptions, such as a database failure
                    ' or a missing name at index nCount, reach the outer catch instead.
                    If (Not Me.aborted) Then

                        ' Disconnecting leaves the persistent Smtp object ready for the next call.
                        If (mailer.IsConnected) Then
                            Try
                                ' Trying to disconnect gracefully.
                                mailer.Disconnect()
                            Catch ex As MailBee.MailBeeException
                                SendMsg = ex.Message
                            End Try
                        End If
                    End If

                    ' Replaces any disconnect error with the original failure message.
                    SendMsg = exError.Message
                    If (TypeOf exError Is MailBeeConnectionException) Then

                        SendMsg = SendMsg + "Typical reason is blocked SMTP port. The port may be blocked by" + ControlChars.CrLf _
                            + "firewall, antispam or antivirus software installed on your system or your ISP's network."
                    End If
                Finally
                    If (Not Me.aborted) Then

                    End If
                End Try
            End If
        Catch ex As Exception
            ' Appends rather than replaces, so an earlier notice such as the no-authentication
            ' warning stays in front of the error.
            SendMsg &= ex.Message

        End Try
        Return SendMsg
    End Function

    ''' <summary>
    ''' Builds the Smtp object only once per instance; later calls return True at once. It returns
    ''' False when MailBee throws during setup, and sendMail then does nothing.
    ''' </summary>
    Private Function InitializeMailBee() As Boolean
        If ((mailer Is Nothing) = True) Then
            Try
                ' The global key is set first so it is in place when the Smtp object is
                ' constructed.
                MailBee.Global.LicenseKey = mLicenseKey
                mailer = New Smtp()

                mailer.Log.Enabled = False
                ' Logging is off, but the path is prepared so that turning the flag on writes
                ' log.txt into mFolder.
                mailer.Log.Filename = mFolder & "\log.txt"
                mailer.Log.Format = LogFormatOptions.Text

                AddHandler mailer.MessageMXLookupDone, AddressOf OnMessageMXLookupDone
                AddHandler mailer.MessageDataChunkSent, AddressOf OnMessageDataChunkSent

                ' Property value of -1 means use default value.
                mailer.MaxThreadCount = -1

                Return True
            Catch exError As MailBeeException

            End Try

            Return False
        Else
            Return True

        End If
    End Function

    ''' <summary>
    ''' Raised after an MX lookup in direct delivery. The expected byte count is the message size
    ''' times the resolved domains, e.g. 3 domains of a 20,000-byte message give 60,000.
    ''' </summary>
    Private Sub OnMessageMXLookupDone(ByVal sender As Object, ByVal e As SmtpMessageMXLookupDoneEventArgs)
        msgsToSend = e.SuccessfulDomains.Count
        totalBytesSent = 0
        totalBytesToSend = msgsToSend * e.MailMessage.Size

    End Sub

    ' Handler for MailBee.SmtpMail.Smtp.MessageDataChunkSent event.
    Private Sub OnMessageDataChunkSent(ByVal sender As Object, ByVal e As SmtpMessageDataChunkSentEventArgs)
        Dim percentDone As Long

        ' With one message, progress comes from the event's own totals: 5,000 of 20,000 bytes
        ' gives 25.
        If (msgsToSend = 1) Then
            ' If only one message is being sent, e.TotalBytesSent and
            ' totalBytesToSend refer to the same message.
            If (e.BytesJustSent = e.TotalBytesSent) Then

            End If

            percentDone = CLng((e.TotalBytesSent * 100L) / e.DataTotalLength)
        Else
            ' If several messages are being sent, only the total percentage is computed.
            If (totalBytesSent = 0) Then

            End If

            ' Across several messages, chunk sizes accumulate here and are compared with the total
            ' set by the MX handler.
            totalBytesSent += e.BytesJustSent

            percentDone = CLng((totalBytesSent * 100L) / totalBytesToSend)
        End If

        ' Clamped because the estimated total can be smaller than the bytes actually sent.
        If (percentDone > 100) Then
            percentDone = 100
        End If

    End Sub

End Class
