' Downloads every message from a POP3 mailbox, saves its details as a TNB_MAIL_R row, saves its
' attachments, and deletes it from the server. getMailList logs in, fetches only the headers into
' the shared msgs collection and reverses them. FillMessageList then walks msgs, downloads each
' full message, and reads the signing markers from the body. When the document id and code in the
' body match a stored row, it stamps a signature image onto the stored PDF, uploads it, updates
' TNB_SAFE_CODE and notifies by mail or SMS. Progress and errors are written to the watch file,
' and each write replaces the file, so it holds only the latest status.
Imports MailBee.Pop3Mail
Imports MailBee.Mime
Imports MailBee
Imports System.IO
Imports DevExpress.Pdf
Imports System.Drawing
Imports DBBase

Public Class RecevieBody
    Public mPop3Server As String = "pop.mailhost.example"
    ' Server which we should query.
    Public mPop3ServerPort As Integer = 110
    ' Server TCP port number.
    Public mPop3SecureAuth As Boolean = True
    ' Check it to use both secure and plain-text authorization.
    Public mPop3User As String = "user@mailhost.example"
    ' Username.
    Public mPop3Password As String = ""
    ' User password (or the master password if the username is an
    ' administrators account).
    Public mLicenseKey As String = ""
    ' Use Pop3 object from namespace MailBee.Pop3Mail to communicate with
    ' the server.
    Dim pop As Pop3 = Nothing
    ' Used to store downloaded messages from server.
    Dim msgs As MailMessageCollection = Nothing
    ' True if the download procedure was interrupted by user.
    Dim aborted As Boolean = False
    Private currentMsgIndex As Integer
    ' Total number of messages on the server.
    Private msgCountTotal As Integer
    ' Number of messages that were downloaded so far.
    Private msgCountDownloaded As Integer
    ''' <summary>
    ''' Creates the Pop3 object once and keeps it in the shared pop field for later calls. It
    ''' returns False only when setting the license key or building the object raises a
    ''' MailBeeException; the message is shown in a box and getMailList then skips all mail work.
    ''' </summary>
    Private Function InitializeMailBee() As Boolean
        If pop Is Nothing Then
            Try
                ' Setting trial/registered license key.
                MailBee.Global.LicenseKey = mLicenseKey
                ' Creating Pop3 object.
                pop = New Pop3()
            Catch ex As MailBeeException
                MsgBox(ex.Message, MsgBoxStyle.Information, "系统提示")
                Return False
            End Try
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns what FillMessageList returns, or "" when the inbox is empty or anything fails. No
    ''' exception leaves this method: each one is written to the watch file. For example, with 35
    ''' messages, 30 rows are flushed inside the loop and the final batch of 5 gives "5"; with
    ''' exactly 30 messages the final batch is empty and the result is "".
    ''' </summary>
    Public Function getMailList(sysParams() As String, sPathUserDocument As String, sWatchFile As String) As String
        Dim iNow As String = ""
        Try
            ' Clearing message collection container.
            msgs = Nothing
            ' Initializing MailBee.NET and creating Pop3 object.
            If InitializeMailBee() Then
                If (mPop3Server.Length = 0) Then
                    ' If server address is empty, let it be localhost.
                    mPop3Server = "localhost"
                End If
                Dim sec As AuthenticationMethods
                ' Connecting to server and logging in.
                Try
                    pop.Connect(mPop3Server, mPop3ServerPort, True)
                    If mPop3SecureAuth Then
                        sec = AuthenticationMethods.Auto
                    Else
                        sec = AuthenticationMethods.Regular
                    End If
                    pop.Login(mPop3User, mPop3Password, sec)

                    ' The append flag is False, so the watch file is overwritten here and at every
                    ' later status write.
                    My.Computer.FileSystem.WriteAllText(sWatchFile, "邮箱登录成功！", False, System.Text.Encoding.UTF8)

                    ' msgs was set to Nothing at the start, so with an empty inbox it stays
                    ' Nothing and FillMessageList is never called.
                    If pop.InboxMessageCount > 0 Then
                        msgCountTotal = pop.InboxMessageCount
                        ' Initializing message counters.
                        msgCountDownloaded = 0
                        Try
                            ' Only headers are fetched here; each full message is downloaded one
                            ' at a time inside FillMessageList. The Finally block is empty, so a
                            ' failure here still reaches the MailBeeException handler below.
                            msgs = pop.DownloadMessageHeaders

                            My.Computer.FileSystem.WriteAllText(sWatchFile, (msgs.Count).ToString & " 发现邮件！", False, System.Text.Encoding.UTF8)
                        Finally
                        End Try

                        ' Reversing makes the loop walk the messages from the highest server index
                        ' down.
                        msgs.Reverse()
                    Else
                        ' There are no messages on the server.
                    End If
                    If Not msgs Is Nothing Then
                        iNow = FillMessageList(sysParams, sPathUserDocument, sWatchFile)
                    End If
                    ' Dropping the connection with server.
                    pop.Disconnect()
                Catch ex As MailBeeException
                    If aborted Then
                    ElseIf pop.IsConnected Then
                        Try
                            pop.Disconnect()
                        Catch ex2 As MailBeeException
                            My.Computer.FileSystem.WriteAllText(sWatchFile, ex2.Message, False, System.Text.Encoding.UTF8)
                        End Try
                    End If

                    My.Computer.FileSystem.WriteAllText(sWatchFile, ex.Message, False, System.Text.Encoding.UTF8)
                Finally
                    If Not aborted Then
                    End If
                End Try
            End If
        Catch ex As Exception

            ' Catches exceptions that are not MailBee ones, such as a failed write to the watch
            ' file or a database error.
            My.Computer.FileSystem.WriteAllText(sWatchFile, ex.Message, False, System.Text.Encoding.UTF8)
        End Try
        Return iNow
    End Function
    ''' <summary>
    ''' For each header in msgs this builds one TNB_MAIL_R row, downloads the full message, saves
    ''' its attachments, deletes it from the server and runs the signing steps. Rows are written in
    ''' batches of 30. The result is the row count of the final batch; if that batch is empty, it is
    ''' whatever stamping or upload error text collected in iNow. The Try covers the whole loop, so
    ''' an exception stops the remaining messages, and rows still held in ds are not written.
    ''' </summary>
    Private Function FillMessageList(sysParams() As String, sPathUserDocument As String, sWatchFile As String) As String
        Dim iNow As String = ""
        Try
            Dim mail As MailMessage
            Dim ds As DataSet
            ' The returned DataSet serves only as a row template for TNB_MAIL_R and as the batch
            ' that AddNew writes.
            ds = AppDB.GetStruct(sysParams, "TNB_MAIL_R", "", Nothing)
            For Each mail In msgs
                My.Computer.FileSystem.WriteAllText(sWatchFile, (mail.IndexOnServer).ToString & " 下载邮件内容！", False, System.Text.Encoding.UTF8)
                Dim dr As DataRow = ds.Tables(0).NewRow
                ' Sender name order: the USER_NAME registered for the sender address, then the
                ' header display name, then the bare address.
                Dim myName As String = getEmailName(sysParams, mail.From.Email)
                If myName = "" Then
                    If mail.From.DisplayName = "" Then
                        myName = mail.From.Email
                    Else
                        myName = mail.From.DisplayName
                    End If
                End If

                dr("MR_ID") = GetNewGUID()
                dr("MR_FROM") = mail.From.Email
                dr("MR_TO") = mail.To.AsString
                dr("MR_CC") = ""
                dr("MR_FROM_NAME") = myName
                dr("MR_SUBJECT") = mail.Subject
                dr("MR_DATE") = mail.Date.ToString
                dr("MR_INDEX_SERVER") = mail.IndexOnServer
                dr("MR_MESSAGE_ID") = mail.MessageID
                dr("MR_CONTENT") = ""
                dr("MR_CONTENT_HTML") = ""
                If mail.HasAttachments = False Then
                    dr("MR_ATT") = "0"
                Else
                    dr("MR_ATT") = mail.Attachments.Count.ToString
                End If
                dr("MR_SIZE") = mail.SizeOnServer.ToString
                ' The same sysParams(1) value is stored as FN_CUSER for attachment records and
                ' used as CV_USER when the mail settings are read.
                dr("MR_USER_ID") = sysParams(1)

                ' Logs in again with the same settings used by getMailList if the connection
                ' dropped while earlier messages were processed.
                If pop.IsConnected = False Then
                    pop.Connect(mPop3Server, mPop3ServerPort, True)
                    Dim sec As AuthenticationMethods
                    If mPop3SecureAuth Then
                        sec = AuthenticationMethods.Auto
                    Else
                        sec = AuthenticationMethods.Regular
                    End If
                    pop.Login(mPop3User, mPop3Password, sec)
                End If

                Dim msgRegular As MailMessage = pop.DownloadEntireMessage(mail.IndexOnServer)

                ' With Never, a plain-text-only message keeps an empty HTML body rather than a
                ' generated one. Apply puts these settings into effect before the bodies are read
                ' below.
                msgRegular.Parser.PlainToHtmlMode = PlainToHtmlAutoConvert.Never
                msgRegular.Parser.PlainToHtmlOptions = PlainToHtmlConvertOptions.UriToLink
                msgRegular.Parser.Apply()
                Dim sAttsName As String = ""

                Dim sPathMailAtt As String = ""
                If msgRegular.Attachments.Count > 0 Then
                    ' The folder name comes from the Message-ID. If the resolved folder would land
                    ' outside the Mail folder or be the Mail folder itself, a fresh GUID folder is
                    ' used instead.
                    sPathMailAtt = getPathValue(msgRegular.MessageID)
                    Dim sPathMail As String = sPathUserDocument + "Mail\" + sPathMailAtt + "\"
                    If Not IsInsideFolder(sPathUserDocument + "Mail\", sPathMail) Then
                        sPathMailAtt = GetNewGUID()
                        sPathMail = sPathUserDocument + "Mail\" + sPathMailAtt + "\"
                    End If
                    If Not Directory.Exists(sPathMail) Then
                        Directory.CreateDirectory(sPathMail)
                    End If
                    For Each attachment As Attachment In msgRegular.Attachments
                        attachment.SaveToFolder(sPathMail, True)
                        ' Names are joined with "; ". The upload step later splits this list on
                        ' ";" and trims each piece, so these separators must stay in step.
                        sAttsName = sAttsName + attachment.Filename + "; "
                    Next
                    If sAttsName.Length > 1000 Then
                        sAttsName = Left(sAttsName, 1000)
                    End If
                End If

                Try
                    ' Deletion comes before the body is stored. A failed delete is only logged and
                    ' processing goes on. Under POP3, deletions take effect when the session ends,
                    ' so server indexes stay stable through the loop.
                    My.Computer.FileSystem.WriteAllText(sWatchFile, (mail.IndexOnServer).ToString & "下载完成删除服务器上邮件！", False, System.Text.Encoding.UTF8)
                    pop.DeleteMessage(msgRegular.IndexOnServer)
                Catch ex As Exception
                    My.Computer.FileSystem.WriteAllText(sWatchFile, ex.Message, False, System.Text.Encoding.UTF8)
                End Try

                dr("MR_CONTENT") = msgRegular.BodyPlainText
                dr("MR_CONTENT_HTML") = msgRegular.BodyHtmlText
                dr("MR_CONTENT_TYPE") = ""
                dr("MR_UNION_ID") = ""
                dr("MR_ATT_NAME") = sAttsName
                ' MR_FLAG 1 marks a plain received mail. It becomes 2 below once a matching code
                ' row has been processed, whether stamping succeeded or not.
                dr("MR_FLAG") = 1

                Dim sDocID As String = ""
                ' The plain body is checked for the marker first and the HTML body second. The
                ' text getMidStringTrue returns for the two marker strings becomes the document
                ' id. If neither body holds the marker, sDocID stays "" and every signing and
                ' attachment-record step below is skipped.
                If msgRegular.BodyPlainText.Contains("安全密钥[=ASsdjnsu21") Then
                    sDocID = getMidStringTrue(msgRegular.BodyPlainText, "[=ASsdjnsu21", "JasdjwGFSAS]", False)
                    dr("MR_DOC_ID") = sDocID
                ElseIf msgRegular.BodyHtmlText.Contains("安全密钥[=ASsdjnsu21") Then
                    sDocID = getMidStringTrue(msgRegular.BodyHtmlText, "[=ASsdjnsu21", "JasdjwGFSAS]", False)
                    dr("MR_DOC_ID") = sDocID
                End If

                Dim sSafeCode As String = ""
                Dim sSignName As String = ""
                ' The code and the sign name are each looked for in the plain body before the HTML
                ' body, and each is trimmed. Without a code, no TNB_SAFE_CODE work happens.
                If sDocID <> "" Then
                    If msgRegular.BodyPlainText.Contains("安全码:[") Then
                        sSafeCode = getMidStringTrue(msgRegular.BodyPlainText, "安全码:[", "]", False).Trim
                    ElseIf msgRegular.BodyHtmlText.Contains("安全码:[") Then
                        sSafeCode = getMidStringTrue(msgRegular.BodyHtmlText, "安全码:[", "]", False).Trim
                    End If
                    If msgRegular.BodyPlainText.Contains("签名名字:[") Then
                        sSignName = getMidStringTrue(msgRegular.BodyPlainText, "签名名字:[", "]", False).Trim
                    ElseIf msgRegular.BodyHtmlText.Contains("签名名字:[") Then
                        sSignName = getMidStringTrue(msgRegular.BodyHtmlText, "签名名字:[", "]", False).Trim
                    End If

                    If sSafeCode <> "" Then
                        Dim sSql As String = ""
                        ' Loads every code row for the document, newest SC_OK_DATE first. The
                        ' checks below filter this one snapshot in memory with DataTable.Select,
                        ' so they do not see the update made later in this block.
                        sSql = "select SC_ID,SC_FILE,SC_MERGE,SC_FLAG,SC_CODE,SC_FILE_SIGNED,SC_OK_DATE,SC_MOBILE,SC_EMAIL from TNB_SAFE_CODE where SC_DOC_ID='" + Replace(sDocID, "'", "''") + "'  order by SC_OK_DATE desc"
                        Dim qsCode As DataSet = AppDB.getDataSet(sysParams, sSql, Nothing)
                        Dim rowCode As DataRow
                        ' A row matches on the same code with SC_FLAG below 2. Flag 2 is written
                        ' on success and -2 on failure, so a row that failed before can still
                        ' match a later reply.
                        If qsCode.Tables(0).Select("SC_CODE='" + Replace(sSafeCode, "'", "''") + "' and SC_FLAG<2").Length > 0 Then
                            rowCode = qsCode.Tables(0).Select("SC_CODE='" + Replace(sSafeCode, "'", "''") + "' and SC_FLAG<2")(0)

                            Dim booMerge As Boolean = False
                            ' With SC_MERGE "1", the newest PDF that was already signed is stamped
                            ' again, so signatures build up on one file. iMergeCount counts those
                            ' signed rows and moves the new image down the page. With two signed
                            ' rows, for example, the image top is 95 + 2 × 55 = 205.
                            If rowCode("SC_MERGE").ToString = "1" Then
                                booMerge = True
                            End If

                            Dim sPdf As String = ""
                            Dim iMergeCount As Integer = 0
                            If booMerge = True Then
                                If qsCode.Tables(0).Select("SC_FLAG=2 and SC_FILE_SIGNED<>''", "SC_OK_DATE desc").Length > 0 Then
                                    iMergeCount = qsCode.Tables(0).Select("SC_FLAG=2 and SC_FILE_SIGNED<>''").Length
                                    sPdf = qsCode.Tables(0).Select("SC_FLAG=2 and SC_FILE_SIGNED<>''", "SC_OK_DATE desc")(0)("SC_FILE_SIGNED").ToString
                                Else
                                    sPdf = rowCode("SC_FILE").ToString
                                End If
                            Else
                                sPdf = rowCode("SC_FILE").ToString
                            End If

                            ' This is the same temp folder AddTextToImg writes to, built from the
                            ' Documents folder and sysParams(5).
                            Dim sPathTemp As String = Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) + "\" + sysParams(5) + "\Temp"
                            If Not Directory.Exists(sPathTemp) Then
                                Directory.CreateDirectory(sPathTemp)
                            End If
                            Dim sFileTemp As String = sPathTemp + "\" + GetNewGUID() + ".pdf"
                            DBBase.FileServer.getFileFromWS(sysParams, "root", sPdf, sFileTemp, Nothing)

                            Dim sSignedHash As String = ""
                            Dim sPngSigned As String = ""
                            ' If a verified user with this row's email and mobile has a stored
                            ' AU_IMAGE, that image is downloaded and sSignedHash stays "".
                            ' Otherwise an image is drawn from the sign name, the SHA-1 of the
                            ' downloaded PDF and the current time.
                            Dim sqlSign As String = "SELECT top 1 AU_IMAGE FROM  VNB_USER_AUTHED   WHERE  USER_TYPE='KS' and USER_EMAIL='" + Replace(rowCode("SC_EMAIL").ToString, "'", "''") + "' and USER_MOBIL='" + Replace(rowCode("SC_MOBILE").ToString, "'", "''") + "' and AU_IMAGE<>''"
                            Dim qsSign As DataSet = AppDB.getDataSet(sysParams, sqlSign, Nothing)
                            If qsSign.Tables(0).Rows.Count > 0 Then
                                Dim rowSign As DataRow = qsSign.Tables(0).Rows(0)
                                sPngSigned = sPathTemp + "\" + GetNewGUID() + ".png"
                                DBBase.FileServer.getFileFromWS(sysParams, "root", rowSign("AU_IMAGE").ToString, sPngSigned, Nothing)
                            Else
                                sSignedHash = computeMD5andSHA1.SHA1File(sFileTemp)
                                sPngSigned = AddTextToImg(sysParams, sSignName, sSignedHash, Format(Now, "yyyyMMddhhmmss"))
                            End If


                            ' bPdfOK turns False if either stamping or the PDF upload throws. The
                            ' error texts are collected in iNow for the SC_RETURN column.
                            Dim bPdfOK As Boolean = True
                            Dim sFileOK As String = sPathTemp + "\" + GetNewGUID() + ".pdf"
                            Try
                                AddWatermark(sFileTemp, sFileOK, sPngSigned, iMergeCount)
                            Catch ex As Exception
                                iNow = ex.Message
                                bPdfOK = False
                            End Try

                            Dim sPdfSigned As String = "Contract\FormalVersion\" + GetNewGUID() + ".pdf"
                            Try
                                DBBase.FileServer.uploadFileFromWS(sysParams, "root", sPdfSigned, sFileOK, Nothing, "")
                            Catch ex As Exception
                                iNow += ex.Message

                                bPdfOK = False
                            End Try
                            Dim sPngSignedName As String = "Contract\FormalVersion\" + GetNewGUID() + ".png"
                            DBBase.FileServer.uploadFileFromWS(sysParams, "root", sPngSignedName, sPngSigned, Nothing, "")

                            Dim sSqlSign As String = ""
                            ' On failure, SC_FLAG is set to -2 and the error text goes in
                            ' SC_RETURN. That text is cut to 499 characters, and its single quotes
                            ' are swapped for another quote character so it can sit inside the
                            ' literal. On success, SC_FLAG is set to 2 and the uploaded PDF and
                            ' PNG paths are stored.
                            If bPdfOK = False Then
                                Dim sTestError As String = Left(iNow.Replace("'", "‘"), 499)
                                sSqlSign = "update TNB_SAFE_CODE set SC_RETURN='" + sTestError + "', SC_FLAG=-2,SC_FILE_SIGNED='" + sPdfSigned + "',SC_SIGNED_PNG='',SC_HASH_02='" + sSignedHash + "',SC_SIGNED_NAME='签署失败',SC_OK_DATE=getdate() where SC_ID='" + rowCode("SC_ID").ToString + "'"
                            Else
                                sSqlSign = "update TNB_SAFE_CODE set SC_FLAG=2,SC_FILE_SIGNED='" + sPdfSigned + "',SC_SIGNED_PNG='" + sPngSignedName + "',SC_HASH_02='" + sSignedHash + "',SC_SIGNED_NAME='" + Replace(sSignName, "'", "''") + "',SC_OK_DATE=getdate() where SC_ID='" + rowCode("SC_ID").ToString + "'"
                            End If
                            ' getDataSet is used here to run the UPDATE statement.
                            AppDB.getDataSet(sysParams, sSqlSign, Nothing)

                            dr("MR_FLAG") = 2
                            ' 发送邮件
                            If bPdfOK = True Then
                                ' Counts SC_FLAG=1 rows in the snapshot taken before the update.
                                ' With exactly one, every address on the document gets the stamped
                                ' PDF, and the contract's CT_SIGN_TYPE moves from 2 to 3. With any
                                ' other count, only this row's mobile gets an SMS. For example,
                                ' with three signers of whom two are already at 2, the third reply
                                ' mails all three addresses.
                                If qsCode.Tables(0).Select("SC_FLAG=1").Length = 1 Then
                                    Dim sTo As String = ""
                                    ' Every row's address is added, whatever its flag, each
                                    ' followed by ";".
                                    For Each row As DataRow In qsCode.Tables(0).Rows
                                        sTo += row("SC_EMAIL").ToString + ";"
                                    Next

                                    ' The text from Json\MailOk.txt is passed as the HTML body and
                                    ' the plain text is left empty. The attachment is the local
                                    ' stamped file, not the uploaded copy.
                                    Dim sText As String = My.Computer.FileSystem.ReadAllText(AppDomain.CurrentDomain.BaseDirectory + "Json\MailOk.txt", System.Text.Encoding.UTF8)
                                    sendMailOne(sysParams, sWatchFile, sFileOK, sTo, msgRegular.From.DisplayName, "自动回复：恭喜您！签署成功！ --" + msgRegular.Subject, "", sText, "", False, True)


                                    Dim sSqlType As String = ""
                                    sSqlType = "update TNB_CONTRACT set CT_SIGN_TYPE=3 where CT_ID='" + Replace(sDocID, "'", "''") + "' and CT_SIGN_TYPE=2"
                                    AppDB.getDataSet(sysParams, sSqlType, Nothing)
                                Else
                                    Dim ali As New AliSmsSend
                                    Dim sReturn As String = ali.sendSms(sysParams, rowCode("SC_MOBILE").ToString, "", "智能合同", "SMS_TEMPLATE_SIGN_OK", "")
                                End If

                            End If

                        ElseIf qsCode.Tables(0).Select("SC_EMAIL='" + Replace(msgRegular.From.Email, "'", "''") + "' and SC_FLAG=1").Length > 0 Then
                            rowCode = qsCode.Tables(0).Select("SC_EMAIL='" + Replace(msgRegular.From.Email, "'", "''") + "' and SC_FLAG=1")(0)
                            Dim ali As New AliSmsSend
                            Dim sReturn As String = ali.sendSms(sysParams, rowCode("SC_MOBILE").ToString, "短信安全码验证不正确，签署不成功，请在回复邮件时输入正确的短信安全码再试！", "智能合同", "SMS_TEMPLATE_CODE_ERROR", "")
                        End If
                    End If

                    ' Attachment records are made only inside this document-id branch. Each
                    ' message gets one TNB_FILE_NAME row and each saved attachment gets one
                    ' TNB_FILE_LIST row under it. Mails without a document id keep the plain name
                    ' list in MR_ATT_NAME.
                    Dim sAttsGUID As String = ""
                    If sAttsName <> "" Then
                        Try
                            Dim qsFile As DataSet = AppDB.GetStruct(sysParams, "TNB_FILE_NAME", "", Nothing)
                            Dim drFile As DataRow = qsFile.Tables(0).NewRow
                            Dim gGUID As String = GetNewGUID()
                            drFile("FN_ID") = gGUID
                            drFile("FN_DOC_ID") = sDocID
                            drFile("FN_NAME") = "来自邮件：" + myName + " (" + mail.Date.ToString + ")"
                            drFile("FN_REMARK") = mail.MessageID
                            drFile("FN_TYPE") = 0
                            drFile("FN_CUSER") = sysParams(1)
                            qsFile.Tables(0).Rows.Add(drFile)
                            AppDB.AddNew(sysParams, qsFile, Nothing)

                            Dim myPhyName As DataSet = AppDB.GetStruct(sysParams, "TNB_FILE_LIST", "", Nothing)
                            Dim sAtts() As String = sAttsName.Split(";".ToCharArray)
                            For Each sAtt As String In sAtts
                                ' Splitting "a.pdf; b.doc; " on ";" gives "a.pdf", " b.doc" and "
                                ' ", hence the Trim and the skipped blank entry.
                                If sAtt.Trim <> "" Then

                                    ' The local path is rebuilt from the same folder the
                                    ' attachments were saved to, and the file is uploaded to the
                                    ' same relative path under the server root.
                                    Dim sFileAtt As String = sPathUserDocument + "Mail\" + sPathMailAtt + "\" + sAtt.Trim
                                    Dim fileAtt As FileInfo = New FileInfo(sFileAtt)
                                    Dim sFileName As String = "Mail\" + sPathMailAtt + "\" + fileAtt.Name
                                    Dim bUpload As Boolean = DBBase.FileServer.uploadFileFromWS(sysParams, "root", sFileName, sFileAtt, Nothing, "")

                                    Dim drFileList As DataRow = myPhyName.Tables(0).NewRow
                                    drFileList("FL_ID") = GetNewGUID()
                                    drFileList("FL_NAME_ID") = gGUID
                                    drFileList("FL_NAME") = fileAtt.Name
                                    drFileList("FL_EXT") = fileAtt.Extension
                                    drFileList("FL_PATH") = sFileName
                                    ' Size is shown in megabytes with two decimals; for example,
                                    ' 1572864 bytes gives 1.5, shown as "1.50M".
                                    drFileList("FL_SIZE") = (Format((fileAtt.Length / 1048576), "0.00")).ToString + "M"
                                    myPhyName.Tables(0).Rows.Add(drFileList)

                                    sAttsGUID = sAttsGUID + sFileName + ";"
                                End If

                            Next
                            If myPhyName.Tables(0).Rows.Count > 0 Then
                                AppDB.AddNew(sysParams, myPhyName, Nothing)
                            End If

                        Catch ex As Exception
                            My.Computer.FileSystem.WriteAllText(sWatchFile, ex.Message, False, System.Text.Encoding.UTF8)
                        End Try
                    End If
                    ' For mails with a document id, MR_ATT_NAME is replaced by the uploaded server
                    ' paths. It becomes "" when no attachment was saved or the record step threw
                    ' before any path was added.
                    dr("MR_ATT_NAME") = sAttsGUID
                End If

                ds.Tables(0).Rows.Add(dr)

                ' Writes the batch and clears it once it reaches 30 rows, so each AddNew call
                ' carries at most 30 rows.
                If ds.Tables(0).Rows.Count > 29 Then
                    AppDB.AddNew(sysParams, ds, Nothing)
                    ds.Tables(0).Rows.Clear()
                End If

                ' Checking for interruption request.
                If aborted Then
                    ' Returning here leaves rows since the last flush unwritten.
                    Return ""
                End If


            Next
            ' Only this last batch's count becomes the result, replacing any error text held in
            ' iNow.
            If ds.Tables(0).Rows.Count > 0 Then
                iNow = ds.Tables(0).Rows.Count.ToString
                AppDB.AddNew(sysParams, ds, Nothing)
            End If

        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(sWatchFile, ex.Message, False, System.Text.Encoding.UTF8)
        End Try
        Return iNow
    End Function

    Public Function sendMailOne(sysParams() As String,
                       sWatchFile As String,
                       sAtts As String,
                       sTo As String,
                       sToName As String,
                       sSubject As String,
                       sText As String,
                       sHtml As String,
                       sDocID As String,
                       booMerge As Boolean,
                       booBCC As Boolean) As String

        Dim iReturn As String = ""
        ' booBCC is reset to False before use, so sendMail always gets False for it whatever the
        ' caller passes.
        booBCC = False
        Try
            Dim qsConfig As DataSet
            Dim rowConfig As DataRow
            ' 配置发件人信息
            Dim sSqlConfig As String = "select CV_VALUE,CV_KEY from TNB_CONFIG where CV_TYPE='mail' and ((CV_KEY='ali' and CV_USER='" + sysParams(1) + "') or (CV_KEY='licence' and CV_USER=''))"
            qsConfig = AppDB.getDataSet(sysParams, sSqlConfig, Nothing)
            If qsConfig.Tables(0).Select("CV_KEY='ali'").Length > 0 Then

                rowConfig = qsConfig.Tables(0).Select("CV_KEY='ali'")(0)
                Dim sMail As String = DecryptContent(rowConfig("CV_VALUE").ToString, "DECRYPT_KEY_PLACEHOLDER")
                If sMail.IndexOf("|") > -1 Then
                    ' If no licence row exists, indexing the empty Select result throws; the
                    ' exception is swallowed and "" is returned.
                    Dim sLicence As String = DecryptContent(qsConfig.Tables(0).Select("CV_KEY='licence'")(0)("CV_VALUE").ToString, "DECRYPT_KEY_PLACEHOLDER")
                    Dim sMailBee() As String = sMail.Split("|".ToCharArray)
                    Dim mailSet As New MailSendOne

                    Select Case sMailBee(1).ToLower
                        Case "@aliyun.com"
                            mailSet.mSmtpServer = "smtp.aliyun.com"
                            mailSet.mSmtpServerPort = 25
                            mailSet.mSmtpSecureAuth = 2
                            mailSet.mSmtpFrom = sMailBee(0) + sMailBee(1)
                            mailSet.mSmtpFromName = sMailBee(3)
                            mailSet.mSmtpUser = sMailBee(0) + sMailBee(1)
                            mailSet.mSmtpPassword = sMailBee(2)
                            mailSet.mLicenseKey = sLicence
                            mailSet.mSmtpHtml = True
                    End Select

                    iReturn = mailSet.sendMail(sysParams,
                                                sWatchFile,
                                                sTo,
                                                sToName,
                                                "",
                                                "",
                                                sSubject,
                                                sText,
                                                sHtml,
                                                sAtts,
                                                sDocID,
                                                False,
                                                booMerge,
                                                booBCC)
                End If
            End If

        Catch ex As Exception

        End Try
        Return iReturn
    End Function

    ''' <summary>
    ''' Loads the source PDF and draws the same signature image onto the foreground of every page,
    ''' then writes the result to resultFileName. The source file is left as it is. Passing 72 as
    ''' both resolutions makes drawing units match PDF points.
    ''' </summary>
    Private Sub AddWatermark(ByVal fileName As String, ByVal resultFileName As String, ByVal sSignPng As String, ByVal iMergeCount As Integer)
        Using documentProcessor As PdfDocumentProcessor = New PdfDocumentProcessor()
            documentProcessor.LoadDocument(fileName)
            For Each page As PdfPage In documentProcessor.Document.Pages
                Dim size As Double = page.CropBox.Width * 0.75
                Using pageGraphics As PdfGraphics = documentProcessor.CreateGraphics()
                    DrawGraphics(pageGraphics, sSignPng, iMergeCount)
                    pageGraphics.AddToPageForeground(page, 72, 72)
                End Using
            Next

            documentProcessor.SaveDocument(resultFileName)
        End Using
    End Sub
    ''' <summary>
    ''' Draws the image at half its pixel size, 2 units from the left edge, with its top at 95 + 55
    ''' × iMergeCount. For example, a 200×100 image with iMergeCount 1 fills the rectangle (2, 150,
    ''' 100, 50).
    ''' </summary>
    Private Sub DrawGraphics(ByVal graph As PdfGraphics, ByVal sSignPng As String, iMergeCount As Integer)
        Using bm As System.Drawing.Bitmap = New System.Drawing.Bitmap(sSignPng.Replace("\", System.IO.Path.DirectorySeparatorChar))
            Dim x As Single = bm.Width
            Dim y As Single = bm.Height
            Dim iLeft As Single = (95 + (iMergeCount * 55))
            Dim imageSize As System.Drawing.RectangleF = New System.Drawing.RectangleF(2, iLeft, x / 2, y / 2)
            graph.DrawImage(bm, imageSize)
        End Using
    End Sub
    ''' <summary>
    ''' Draws three lines onto a copy of Json\kefosign.png and saves the copy as a new PNG in the
    ''' temp folder, returning its path. The lines are the sign name in size 11 colored text, the
    ''' first 15 hash characters plus "...", and the date, the last two in size 9 gray. On any error
    ''' a message box is shown and "" is returned.
    ''' </summary>
    Private Function AddTextToImg(ByVal sysParams() As String, text As String, ByVal sHash As String, ByVal sDate As String) As String
        Dim sImg As String = ""
        Try
            Dim img As Image = Image.FromFile((AppDomain.CurrentDomain.BaseDirectory + "Json\kefosign.png").Replace("\", System.IO.Path.DirectorySeparatorChar))
            Dim bmp As New Bitmap(img, img.Width, img.Height)
            Dim g As Graphics = Graphics.FromImage(bmp)
            Dim fontsize As Single, wordlength, tempX, tempY, rwidth, rheigth As Single
            fontsize = 11
            wordlength = text.Length * fontsize
            tempX = 36
            tempY = 26
            ' Each box is as wide as the text length times (font size + 40). A 4-character name,
            ' for example, gets a box 4 × 51 = 204 wide and 51 tall at (36, 26).
            rwidth = text.Length * (fontsize + 40)
            rheigth = (fontsize + 40)
            Dim rect As RectangleF = New RectangleF(tempX, tempY, rwidth, rheigth)
            '文字显示区域
            Dim font As Font = New Font("楷体", fontsize, FontStyle.Regular)
            '定义字体
            Dim fontBrush As Brush = New SolidBrush(Color.FromArgb(51, 98, 156))
            '字体颜色
            g.DrawString(text, font, fontBrush, rect)

            text = Left(sHash, 15) + "..."
            fontsize = 9
            wordlength = text.Length * fontsize
            tempX = 36
            tempY = 53
            rwidth = text.Length * (fontsize + 40)
            rheigth = (fontsize + 40)
            rect = New RectangleF(tempX, tempY, rwidth, rheigth)
            '文字显示区域
            font = New Font("楷体", fontsize, FontStyle.Regular)
            '定义字体
            fontBrush = New SolidBrush(Color.DimGray)
            '字体颜色
            g.DrawString(text, font, fontBrush, rect)

            text = sDate
            fontsize = 9
            wordlength = text.Length * fontsize
            tempX = 36
            tempY = 66
            rwidth = text.Length * (fontsize + 40)
            rheigth = (fontsize + 40)
            rect = New RectangleF(tempX, tempY, rwidth, rheigth)
            '文字显示区域
            font = New Font("楷体", fontsize, FontStyle.Regular)
            '定义字体
            fontBrush = New SolidBrush(Color.DimGray)
            '字体颜色
            g.DrawString(text, font, fontBrush, rect)

            Dim sPath As String = Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments) + "\" + sysParams(5) + "\Temp"
            If Not Directory.Exists(sPath) Then
                Directory.CreateDirectory(sPath)
            End If
            sPath = sPath + "\" + GetNewGUID() + ".png"

            bmp.Save(sPath, System.Drawing.Imaging.ImageFormat.Png)

            sImg = sPath
            '释放对象

            g.Dispose()
            bmp.Dispose()
            img.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return sImg
    End Function

    ''' <summary>
    ''' Both paths are resolved with GetFullPath, and the base gets exactly one trailing backslash,
    ''' so a sibling such as "Mail2" does not pass as inside "Mail". The length check rejects the
    ''' base folder itself, and the comparison ignores case. For example, base C:\D\Mail\ with path
    ''' C:\D\Mail\..\x\ resolves to C:\D\x\ and gives False. A path GetFullPath cannot resolve also
    ''' gives False.
    ''' </summary>
    Private Function IsInsideFolder(ByVal sBase As String, ByVal sPath As String) As Boolean
        Try
            Dim sFullBase As String = System.IO.Path.GetFullPath(sBase).TrimEnd("\"c) + "\"
            Dim sFull As String = System.IO.Path.GetFullPath(sPath)
            Return sFull.StartsWith(sFullBase, StringComparison.OrdinalIgnoreCase) AndAlso sFull.Length > sFullBase.Length
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the first USER_NAME registered for the address. It returns "" when there is no match
    ''' or the query fails, and FillMessageList then falls back to the header fields.
    ''' </summary>
    Private Function getEmailName(sysParams() As String, sEmail As String) As String
        Dim sBack As String = ""
        Try
            Dim sString As String = "select USER_NAME from TNB_USER where USER_EMAIL='" + Replace(sEmail, "'", "''") + "'"
            Dim ds As DataSet
            ds = AppDB.getDataSet(sysParams, sString, Nothing)
            If ds.Tables(0).Rows.Count > 0 Then
                sBack = ds.Tables(0).Rows(0)("USER_NAME").ToString
            End If
        Catch ex As Exception

        End Try
        Return sBack
    End Function
End Class
