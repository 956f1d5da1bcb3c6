''' <summary>
''' Downloads POP3 messages through MailBee whose server index is recorded in the TNB_MAIL_R table,
''' then fills in each message's plain and HTML body and its attachment names. getMailContent works
''' through rows with MR_FLAG=0, writes the results back through DBBase.AppDB and then deletes the
''' processed messages from the server. getMailContentSingle does the same for one message but
''' writes into a DataRow the caller passes in. Both methods call InitializeMailBee first, which
''' creates the shared Pop3 object once. Attachments go into a per-message folder that
''' getMailAttFolder keeps inside the user's Mail folder.
''' </summary>
Public Class RecevieContent
    ' POP3 server properties
    Public mPop3Server As String = "mail.contoso.example"
    Public mPop3ServerPort As Integer = 110
    Public mPop3SecureAuth As Boolean = True
    Public mPop3User As String = "user@contoso.example"
    Public mPop3Password As String = ""

    ' 授权码
    Public mLicenseKey As String = ""

    ''' <summary>
    ''' Created lazily and reused across calls; each fetch connects and disconnects it again.
    ''' </summary>
    Private pop As MailBee.Pop3Mail.Pop3 = Nothing
    Private msgs As MailBee.Mime.MailMessageCollection = Nothing

    Private aborted As Boolean = False
    Private currentMsgIndex As Integer
    Private msgCountTotal As Integer
    Private msgCountDownloaded As Integer

    ''' <summary>
    ''' Returns "" on success, on an empty inbox and on handled MailBee errors. It returns "nomail"
    ''' only when the inbox holds mail but no unflagged row matches. sPathUserDocument must end with
    ''' a path separator, because "Mail\" is appended to it directly.
    ''' </summary>
    Function getMailContent(ByVal sysParams As String(), sPathUserDocument As String, Optional ByVal sMR_ID As String = "") As String
        getMailContent = ""

        If InitializeMailBee() Then
            If mPop3Server.Length = 0 Then
                mPop3Server = "localhost"
            End If

            Try
                pop.Connect(mPop3Server, mPop3ServerPort)

                Dim authMethod As MailBee.AuthenticationMethods

                ' All lets MailBee choose any supported authentication method, while NormalLogin
                ' restricts it to the plain login.
                If (mPop3SecureAuth = True) Then
                    authMethod = MailBee.AuthenticationMethods.All
                Else
                    authMethod = MailBee.AuthenticationMethods.NormalLogin
                End If

                pop.Login(mPop3User, mPop3Password, authMethod)

                ' With an empty inbox the database is never queried.
                If pop.InboxMessageCount > 0 Then

                    Dim sSql As String
                    sSql = ""
                    ' Without an MR_ID, the 30 newest unflagged rows by MR_DATE are taken. With
                    ' one, single quotes are doubled so the id stays inside the SQL literal, so
                    ' O'Neil becomes O''Neil.
                    If sMR_ID = "" Then
                        sSql = "select top 30 MR_ID,MR_INDEX_SERVER,MR_CONTENT,MR_UNION_ID,MR_CONTENT_HTML,MR_CONTENT_TYPE,MR_ATT_NAME,MR_FLAG from TNB_MAIL_R where MR_FLAG=0 order by MR_DATE desc"
                    Else
                        sSql = "select MR_ID,MR_INDEX_SERVER,MR_CONTENT,MR_UNION_ID,MR_CONTENT_HTML,MR_CONTENT_TYPE,MR_ATT_NAME,MR_FLAG from TNB_MAIL_R where MR_FLAG=0 and MR_ID='" + sMR_ID.Replace("'", "''") + "'"
                    End If
                    Dim dsMR As DataSet = DBBase.AppDB.getDataSet(sysParams, sSql, Nothing)

                    If dsMR.Tables(0).Rows.Count > 0 Then
                        For Each drMR As DataRow In dsMR.Tables(0).Rows
                            ' The stored MR_INDEX_SERVER must still match this session's server
                            ' numbering. Deletions happen only after this loop, so the indices do
                            ' not shift while downloading.
                            Dim mMsg As MailBee.Mime.MailMessage = pop.DownloadEntireMessage(drMR("MR_INDEX_SERVER").ToString())

                            ' Auto conversion fills BodyHtmlText for plain-text mail, with spacing
                            ' preserved. Apply makes these settings take effect on the already
                            ' downloaded message.
                            mMsg.Parser.PlainToHtmlMode = MailBee.Mime.PlainToHtmlAutoConvert.Auto
                            mMsg.Parser.PlainToHtmlOptions = MailBee.Mime.PlainToHtmlConvertOptions.PreserveSpacing
                            mMsg.Parser.Apply()

                            Dim sAttName As String = ""
                            If mMsg.Attachments.Count > 0 Then
                                ' Nothing here means the MessageID-derived path would leave the
                                ' Mail folder, so attachments are skipped and MR_ATT_NAME is
                                ' stored empty.
                                Dim sMailAttFile As String = getMailAttFolder(sPathUserDocument, mMsg.MessageID)
                                If sMailAttFile IsNot Nothing Then
                                    If Not System.IO.Directory.Exists(sMailAttFile) Then
                                        System.IO.Directory.CreateDirectory(sMailAttFile)
                                    End If
                                    For Each mAtt As MailBee.Mime.Attachment In mMsg.Attachments
                                        mAtt.SaveToFolder(sMailAttFile, True)
                                        ' Names are joined with a trailing separator, for example
                                        ' "a.pdf; b.doc; ".
                                        sAttName += mAtt.Filename + "; "
                                    Next
                                    ' The list is cut to its first 1000 characters.
                                    If sAttName.Length > 1000 Then
                                        sAttName = Left(sAttName, 1000)
                                    End If
                                End If
                            End If

                            drMR("MR_ATT_NAME") = sAttName
                            Dim dsMRS As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_MAIL_R", "", Nothing)
                            ' The fresh row carries only the six values below. UpdateData receives
                            ' it together with the MR_ID filter and the matching column list.
                            Dim drMRS As DataRow = dsMRS.Tables(0).NewRow
                            '6个要修改的字段
                            '1:MR_CONTENT
                            '2:MR_CONTENT_HTML
                            '3:MR_CONTENT_TYPE
                            '4:MR_UNION_ID
                            '5:MR_ATT_NAME
                            '6:MR_FLAG
                            drMRS("MR_CONTENT") = mMsg.BodyPlainText
                            drMRS("MR_CONTENT_HTML") = mMsg.BodyHtmlText
                            drMRS("MR_CONTENT_TYPE") = ""
                            drMRS("MR_UNION_ID") = ""
                            drMRS("MR_ATT_NAME") = sAttName
                            ' Setting the flag to 1 keeps the row out of the next MR_FLAG=0 query.
                            drMRS("MR_FLAG") = 1
                            dsMRS.Tables(0).Rows.Add(drMRS)
                            DBBase.AppDB.UpdateData(sysParams, "TNB_MAIL_R", "MR_ID='" + drMR("MR_ID").ToString().Replace("'", "''") + "'", "MR_CONTENT,MR_CONTENT_HTML,MR_CONTENT_TYPE,MR_UNION_ID,MR_ATT_NAME,MR_FLAG,", dsMRS, Nothing)
                        Next
                        ' A second loop deletes the messages only after every row has been
                        ' updated. Under POP3, a deleted message is only marked, and its removal
                        ' becomes final at Disconnect.
                        For Each drMR As DataRow In dsMR.Tables(0).Rows
                            pop.DeleteMessage(drMR("MR_INDEX_SERVER").ToString())
                        Next

                    Else
                        getMailContent = "nomail"
                    End If

                End If
                pop.Disconnect()

            Catch Ex As MailBee.MailBeeException
                ' The user sees the error in a message box, and the connection is then closed if
                ' it is still open.
                MsgBox(Ex.Message, MsgBoxStyle.Information, "系统提示")
                If pop.IsConnected Then
                    Try
                        pop.Disconnect()
                    Catch ex2 As MailBee.MailBeeException
                        MsgBox(ex2.Message, MsgBoxStyle.Information, "系统提示")
                    End Try
                End If

            End Try


        End If
    End Function
    ''' <summary>
    ''' mMsg supplies only IndexOnServer from the current mailbox, and the full message is
    ''' downloaded again by that index. The results are written into drU, and saving that row is
    ''' left to the caller. Returns "nomail" only when the inbox is empty.
    ''' </summary>
    Public Function getMailContentSingle(ByVal sysParams As String(), sPathUserDocument As String, mMsg As MailBee.Mime.MailMessage, ByRef drU As DataRow) As String
        getMailContentSingle = ""
        If InitializeMailBee() Then
            If mPop3Server.Length = 0 Then
                mPop3Server = "localhost"
            End If

            Try
                pop.Connect(mPop3Server, mPop3ServerPort)

                Dim authMethod As MailBee.AuthenticationMethods

                If (mPop3SecureAuth = True) Then
                    authMethod = MailBee.AuthenticationMethods.All
                Else
                    authMethod = MailBee.AuthenticationMethods.NormalLogin
                End If

                pop.Login(mPop3User, mPop3Password, authMethod)

                If pop.InboxMessageCount > 0 Then

                    ' This whole message is the one parsed and stored, not the mMsg passed in.
                    Dim m2Msg As MailBee.Mime.MailMessage = pop.DownloadEntireMessage(mMsg.IndexOnServer)

                    m2Msg.Parser.PlainToHtmlMode = MailBee.Mime.PlainToHtmlAutoConvert.Auto
                    m2Msg.Parser.PlainToHtmlOptions = MailBee.Mime.PlainToHtmlConvertOptions.PreserveSpacing
                    m2Msg.Parser.Apply()

                    Dim sAttName As String = ""
                    If m2Msg.Attachments.Count > 0 Then
                        Dim sMailAttFile As String = getMailAttFolder(sPathUserDocument, m2Msg.MessageID)
                        If sMailAttFile IsNot Nothing Then
                            If Not System.IO.Directory.Exists(sMailAttFile) Then
                                System.IO.Directory.CreateDirectory(sMailAttFile)
                            End If
                            For Each mAtt As MailBee.Mime.Attachment In m2Msg.Attachments
                                mAtt.SaveToFolder(sMailAttFile, True)
                                sAttName += mAtt.Filename + "; "
                            Next
                            If sAttName.Length > 1000 Then
                                sAttName = Left(sAttName, 1000)
                            End If
                        End If
                    End If
                    '修改user用户文件
                    '6个要修改的字段
                    '1:MR_CONTENT
                    '2:MR_CONTENT_HTML
                    '3:MR_CONTENT_TYPE
                    '4:MR_UNION_ID
                    '5:MR_ATT_NAME
                    '6:MR_FLAG
                    drU("MR_CONTENT") = m2Msg.BodyPlainText
                    drU("MR_CONTENT_HTML") = m2Msg.BodyHtmlText
                    drU("MR_CONTENT_TYPE") = ""
                    drU("MR_UNION_ID") = ""
                    drU("MR_ATT_NAME") = sAttName
                    drU("MR_FLAG") = 1
                Else
                    getMailContentSingle = "nomail"

                End If
                ' The deletion runs even when the inbox count was zero, after drU has been filled.
                pop.DeleteMessage(mMsg.IndexOnServer)
                pop.Disconnect()
            Catch Ex As MailBee.MailBeeException
                MsgBox(Ex.Message, MsgBoxStyle.Information, "系统提示")
                If pop.IsConnected Then
                    Try
                        pop.Disconnect()
                    Catch ex2 As MailBee.MailBeeException
                        MsgBox(ex2.Message, MsgBoxStyle.Information, "系统提示")
                    End Try
                End If
            End Try
        End If
    End Function


    ' Builds the attachment folder for a message; returns Nothing if it would lie outside the Mail folder
    Private Function getMailAttFolder(ByVal sPathUserDocument As String, ByVal sMessageID As String) As String
        ' For example, "C:\Docs\" gives the base "C:\Docs\Mail\" and a folder named from
        ' getPathValue's result under it. GetFullPath resolves any ".." segments before the
        ' comparison.
        Dim sBase As String = sPathUserDocument + "Mail\"
        Dim sFolder As String = sBase + getPathValue(sMessageID) + "\"
        Dim sFullBase As String = System.IO.Path.GetFullPath(sBase)
        Dim sFullFolder As String = System.IO.Path.GetFullPath(sFolder)
        ' The prefix test ignores case, so a folder that resolves outside the base is rejected.
        If sFullFolder.StartsWith(sFullBase, StringComparison.OrdinalIgnoreCase) Then
            Return sFolder
        End If
        Return Nothing
    End Function

    ' Checks that MailBee.NET is present and licensed
    Private Function InitializeMailBee() As Boolean
        ' The license is checked only once, when the object does not yet exist.
        If pop Is Nothing Then
            ' First check that license key has been set 
            Try
                MailBee.Global.LicenseKey = mLicenseKey ' This line of code checks the validity of the key

                ' Create class object
                pop = New MailBee.Pop3Mail.Pop3
            Catch ex As MailBee.MailBeeException
                MsgBox(ex.Message, MsgBoxStyle.Information, "系统提示")
                ' On False, both fetch methods return "" without connecting.
                Return False
            End Try
        End If

        Return True
    End Function
End Class
