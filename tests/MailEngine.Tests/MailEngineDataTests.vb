' Runs MailEngine's sending, fetching, reminder and signing jobs end to end against three things:
' a local mail server with SMTP and POP3 ports, an HTTP SMS server that logs each message to a
' file, and the data service fixture. xUnit builds a new instance per test, so each test gets its
' own temp folder, mail server and SMS server; Dispose stops both and deletes the folder. A test
' takes database parameters from mWs.SysParams() and seeds rows through AddRow. It then runs one
' job, passing a watch file the job writes its status into, and checks database rows, server
' mailboxes and the SMS log.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' MailEngine's jobs that read and write data, through the data service stand-in (one fresh database per
' test), the mail server stand-in and the SMS stand-in on loopback.
Public Class MailEngineDataTests
    Implements IClassFixture(Of ServiceFixture), IDisposable

    Private ReadOnly mWs As ServiceFixture
    ''' <summary>
    ''' A GUID-named folder per test instance holds the mailboxes, SMS log, watch files and fetched
    ''' mail, so runs never see each other's files.
    ''' </summary>
    Private ReadOnly mTmp As String = Path.Combine(Path.GetTempPath(), "mailengine_data_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly mMail As MailServer.MailServer
    Private ReadOnly mSms As Sms.SmsServer

    Public Sub New(ByVal ws As ServiceFixture)
        mWs = ws
        Directory.CreateDirectory(mTmp)
        mMail = New MailServer.MailServer(Path.Combine(mTmp, "mailboxes"))
        mMail.AddAccount("sender@mail.test", "s3cret")
        mMail.AddAccount("reader@mail.test", "r3ader")
        ' Port 0 lets the OS choose the ports; the tests read them back from SmtpPort and
        ' Pop3Port.
        mMail.Start(IPAddress.Loopback, 0, 0)
        ' The SMS server is given a URL rather than a listener, so a free port is found by binding
        ' a TcpListener to port 0, reading its port and releasing it.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        mSms = New Sms.SmsServer("http://127.0.0.1:" & port & "/", Path.Combine(mTmp, "sms.txt"))
        mSms.Start()
        ' MailEngine reads the SMS endpoint from its settings, so this must be the same URL the
        ' SMS server listens on.
        MailEngine.Settings.Default.SmsUrl = "http://127.0.0.1:" & port & "/"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mMail.Stop()
        mSms.Stop()
        ' Cleanup errors are swallowed so a file still held open does not fail the test.
        Try
            Directory.Delete(mTmp, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a sender logged in to the local SMTP port as the sender account; ReplyAndFetch
    ''' overrides the user fields to send as the reader instead.
    ''' </summary>
    Private Function NewSender() As MailEngine.MailSendOne
        Dim m As New MailEngine.MailSendOne
        m.mSmtpServer = "127.0.0.1:" & mMail.SmtpPort
        m.mSmtpUser = "sender@mail.test"
        m.mSmtpPassword = "s3cret"
        m.mSmtpFrom = "sender@mail.test"
        m.mSmtpFromName = "Sender"
        Return m
    End Function

    ' Inserts one row (column, value, column, value, ...) through DBBase, as the code does.
    Private Sub AddRow(ByVal sp() As String, ByVal sTable As String, ByVal ParamArray values() As Object)
        ' GetStruct gives an empty table with the target table's columns, and each (column, value)
        ' pair is set by name. Values must come in pairs; a trailing column with no value fails on
        ' the missing index.
        Dim ds As DataSet = DBBase.AppDB.GetStruct(sp, sTable, "", Nothing)
        Dim dr As DataRow = ds.Tables(0).NewRow
        For i As Integer = 0 To values.Length - 1 Step 2
            dr(CStr(values(i))) = values(i + 1)
        Next
        ds.Tables(0).Rows.Add(dr)
        DBBase.AppDB.AddNew(sp, ds, Nothing)
    End Sub

    ' The signer (reader) answers the signing mail of DOC3 with the given code; the sender's mailbox is
    ' then fetched by getMailList, which returns the number of mails stored.
    Private Function ReplyAndFetch(ByVal sp() As String, ByVal sCode As String) As String
        ' The watch file is emptied first, because jobs write their status into it and tests
        ' compare its whole content.
        Dim watch As String = Path.Combine(mTmp, "reply.txt")
        File.WriteAllText(watch, "")
        Dim reply As MailEngine.MailSendOne = NewSender()
        reply.mSmtpUser = "reader@mail.test"
        reply.mSmtpPassword = "r3ader"
        reply.mSmtpFrom = "reader@mail.test"
        ' The reply body uses the bracketed fields the signing check reads: a key field whose text
        ' contains DOC3, the code passed in, and the signer's name. The tests find the stored
        ' reply linked to DOC3.
        Assert.Equal("ok", reply.sendMail(sp, watch, "sender@mail.test", "Sender", "", "", "回复：签署", "", "<p>安全密钥[=ASsdjnsu21DOC3JasdjwGFSAS] " & sCode & " 签名名字:[张三]</p>", "", ""))
        Dim rb As New MailEngine.RecevieBody
        rb.mPop3Server = "127.0.0.1"
        rb.mPop3ServerPort = mMail.Pop3Port
        rb.mPop3User = "sender@mail.test"
        rb.mPop3Password = "s3cret"
        ' The fetch runs as the sender, whose mailbox now holds the reply; getMailList is where
        ' the reply is matched against TNB_SAFE_CODE.
        Return rb.getMailList(sp, mTmp & Path.DirectorySeparatorChar, watch)
    End Function

    Private Function SmsLog() As String
        Return If(File.Exists(mSms.LogFile), File.ReadAllText(mSms.LogFile), "")
    End Function

    <Fact>
    Public Sub SignMailWithSmsCodeArrivesAndGetMailListStoresIt()
        Dim sp() As String = mWs.SysParams()
        ' The recipient's user row, found by email, supplies the mobile number the SMS code goes
        ' to.
        AddRow(sp, "TNB_USER", "USER_ID", "U1", "USER_NAME", "reader", "USER_EMAIL", "reader@mail.test", "USER_MOBIL", "13800000002")
        Dim watch As String = Path.Combine(mTmp, "send.txt")
        File.WriteAllText(watch, "")

        ' The trailing True, with DOC1 as document id, makes this a signing mail. A code is sent
        ' by SMS to the recipient's mobile and stored in TNB_SAFE_CODE; the next test shows a
        ' failed SMS stops the mail.
        Dim r As String = NewSender().sendMail(sp, watch, "reader@mail.test", "Reader", "", "", "合同签署测试", "", "<p>请签署</p>", "", "DOC1", True)
        Assert.Equal("ok", r)
        ' sendMail writes its outcome to the watch file as well as returning it.
        Assert.Equal("邮件发送:ok", File.ReadAllText(watch))
        ' the SMS code reached the SMS service and is the code kept for the signing reply
        Dim sc As DataTable = DBBase.AppDB.getDataSet(sp, "select SC_CODE,SC_FLAG,SC_MOBILE,SC_SIGN_NAME from TNB_SAFE_CODE where SC_DOC_ID='DOC1'").Tables(0)
        ' Exactly one code row for DOC1: SC_FLAG 1 and SC_SIGN_NAME taken from the recipient name
        ' given to sendMail.
        Assert.Equal(1, sc.Rows.Count)
        Assert.Equal("1", sc.Rows(0)("SC_FLAG").ToString)
        Assert.Equal("Reader", sc.Rows(0)("SC_SIGN_NAME").ToString)
        Assert.Contains("13800000002", SmsLog())
        Assert.Contains("短信验证码为:" & sc.Rows(0)("SC_CODE").ToString, SmsLog())
        Assert.Single(mMail.MailboxFiles("reader@mail.test"))
        ' The delivered mail is also logged in TNB_MAIL_S with MS_FLAG 1.
        Assert.Equal(1, DBBase.AppDB.getDataSet(sp, "select MS_ID from TNB_MAIL_S where MS_TO='reader@mail.test' and MS_FLAG=1").Tables(0).Rows.Count)

        ' the reader's mailbox is fetched by POP3 into TNB_MAIL_R and emptied on the server
        Dim rb As New MailEngine.RecevieBody
        rb.mPop3Server = "127.0.0.1"
        rb.mPop3ServerPort = mMail.Pop3Port
        rb.mPop3User = "reader@mail.test"
        rb.mPop3Password = "r3ader"
        ' As the reader, one message is listed; it is stored in TNB_MAIL_R with MR_FLAG 1 and its
        ' HTML body, MR_USER_ID is admin, and the server mailbox ends empty.
        Assert.Equal("1", rb.getMailList(sp, mTmp & Path.DirectorySeparatorChar, watch))
        Dim mr As DataTable = DBBase.AppDB.getDataSet(sp, "select MR_FROM,MR_TO,MR_FLAG,MR_CONTENT_HTML,MR_USER_ID from TNB_MAIL_R where MR_SUBJECT='合同签署测试'").Tables(0)
        Assert.Equal(1, mr.Rows.Count)
        Assert.Equal("sender@mail.test", mr.Rows(0)("MR_FROM").ToString)
        Assert.Equal("1", mr.Rows(0)("MR_FLAG").ToString)
        Assert.Contains("请签署", mr.Rows(0)("MR_CONTENT_HTML").ToString)
        Assert.Equal("admin", mr.Rows(0)("MR_USER_ID").ToString)
        Assert.Empty(mMail.MailboxFiles("reader@mail.test"))
    End Sub

    <Fact>
    Public Sub FailedSmsBlocksTheMailForThatAddress()
        Dim sp() As String = mWs.SysParams()
        ' A mobile that is not a number makes the SMS server answer with its illegal-number error
        ' code.
        AddRow(sp, "TNB_USER", "USER_ID", "U1", "USER_NAME", "reader", "USER_EMAIL", "reader@mail.test", "USER_MOBIL", "not-a-number")
        Dim watch As String = Path.Combine(mTmp, "send.txt")
        File.WriteAllText(watch, "")

        Dim r As String = NewSender().sendMail(sp, watch, "reader@mail.test", "Reader", "", "", "合同签署测试", "", "<p>请签署</p>", "", "DOC2", True)
        ' The SMS error comes back as the result and nothing else happens: no mail delivered, no
        ' code row and no TNB_MAIL_S row.
        Assert.StartsWith("短信发送失败：isv.MOBILE_NUMBER_ILLEGAL", r)
        Assert.Empty(mMail.MailboxFiles("reader@mail.test"))
        Assert.Equal(0, DBBase.AppDB.getDataSet(sp, "select SC_ID from TNB_SAFE_CODE where SC_DOC_ID='DOC2'").Tables(0).Rows.Count)
        Assert.Equal(0, DBBase.AppDB.getDataSet(sp, "select MS_ID from TNB_MAIL_S").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub DueSmsReminderIsSentOnceAndStopped()
        Dim sp() As String = mWs.SysParams()
        ' NR_DATE one day back makes the reminder due. With NR_FLAG 0, NR_TIPS_TYPE 0 and
        ' NR_REPEAT 0, the job sends it by SMS and sets NR_FLAG to -1 so it is not sent again.
        AddRow(sp, "TNB_REMIND", "NR_ID", "R1", "NR_CREATER", "admin", "NR_NAME", "续约提醒", "NR_CONTENT", "合同将于明天到期",
               "NR_MOBILE", "13800000003", "NR_DATE", DateTime.Now.AddDays(-1), "NR_FLAG", 0, "NR_TIPS_TYPE", 0, "NR_REPEAT", 0)
        Dim watch As String = Path.Combine(mTmp, "msg.txt")
        File.WriteAllText(watch, "")

        Call New MailEngine.MsgEngine().dowithMsgService(sp, watch)
        Assert.Equal("发送短信：OK", File.ReadAllText(watch))
        Assert.Contains("合同将于明天到期", SmsLog())
        Assert.Equal("-1", DBBase.AppDB.getDataSet(sp, "select NR_FLAG from TNB_REMIND where NR_ID='R1'").Tables(0).Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub GetMailContentFillsThePendingRecordAndSavesAttachments()
        Dim sp() As String = mWs.SysParams()
        Dim att As String = Path.Combine(mTmp, "note.txt")
        File.WriteAllText(att, "附件内容")
        Dim watch As String = Path.Combine(mTmp, "send.txt")
        File.WriteAllText(watch, "")
        ' The attachment list is a semicolon-terminated path list; this mail becomes message 1 in
        ' the reader's mailbox, which MR_INDEX_SERVER refers to.
        Assert.Equal("ok", NewSender().sendMail(sp, watch, "reader@mail.test", "Reader", "", "", "附件邮件", "", "<p>见附件</p>", att & ";", ""))
        ' a record listed earlier whose body is still to be fetched (message 1 on the server)
        AddRow(sp, "TNB_MAIL_R", "MR_ID", "M1", "MR_SUBJECT", "附件邮件", "MR_INDEX_SERVER", 1, "MR_FLAG", 0)

        Dim rc As New MailEngine.RecevieContent
        rc.mPop3Server = "127.0.0.1"
        rc.mPop3ServerPort = mMail.Pop3Port
        rc.mPop3User = "reader@mail.test"
        rc.mPop3Password = "r3ader"
        ' getMailContent returns an empty string here. It writes the body and attachment names
        ' into M1, sets MR_FLAG to 1, saves the attachment under a Mail folder in the given
        ' directory and removes the message from the server.
        Assert.Equal("", rc.getMailContent(sp, mTmp & Path.DirectorySeparatorChar, "M1"))
        Dim mr As DataRow = DBBase.AppDB.getDataSet(sp, "select MR_FLAG,MR_CONTENT_HTML,MR_ATT_NAME from TNB_MAIL_R where MR_ID='M1'").Tables(0).Rows(0)
        Assert.Equal("1", mr("MR_FLAG").ToString)
        Assert.Contains("见附件", mr("MR_CONTENT_HTML").ToString)
        ' Each attachment name is followed by "; ", so one file gives its name plus a trailing
        ' separator.
        Assert.Equal("note.txt; ", mr("MR_ATT_NAME").ToString)
        Dim saved() As String = Directory.GetFiles(Path.Combine(mTmp, "Mail"), "note.txt", SearchOption.AllDirectories)
        Assert.Equal("附件内容", File.ReadAllText(Assert.Single(saved)))
        Assert.Empty(mMail.MailboxFiles("reader@mail.test"))
    End Sub

    <Fact>
    Public Sub SigningReplyWithWrongCodeIsNotSignedAndTheSignerIsWarnedBySms()
        Dim sp() As String = mWs.SysParams()
        ' C1 is an active code (SC_FLAG 1) for DOC3 tied to the reader's address and mobile.
        AddRow(sp, "TNB_SAFE_CODE", "SC_ID", "C1", "SC_DOC_ID", "DOC3", "SC_CODE", "123456", "SC_FLAG", 1, "SC_EMAIL", "reader@mail.test", "SC_MOBILE", "13800000004")
        ' A wrong code still stores the reply linked to DOC3, but SC_FLAG stays 1 and a warning
        ' SMS goes to the mobile in the code row.
        Assert.Equal("1", ReplyAndFetch(sp, "安全码:[999999]"))
        Assert.Equal("DOC3", DBBase.AppDB.getDataSet(sp, "select MR_DOC_ID from TNB_MAIL_R where MR_SUBJECT='回复：签署'").Tables(0).Rows(0)(0).ToString)
        Assert.Equal("1", DBBase.AppDB.getDataSet(sp, "select SC_FLAG from TNB_SAFE_CODE where SC_ID='C1'").Tables(0).Rows(0)(0).ToString)
        Assert.Contains("13800000004", SmsLog())
        Assert.Contains("短信安全码验证不正确", SmsLog())
    End Sub

    <Fact>
    Public Sub SigningReplyWithRightCodeSignsThePdf()
        Dim sp() As String = mWs.SysParams()
        ' sp(5) gets a unique value for this test; the finally block deletes the folder of that
        ' name under the user's Documents folder.
        sp(5) = "mailengine_test_" & DBBase.basFunction.GetNewGUID()
        Try
            Dim pdf As String = Path.Combine(mTmp, "doc.pdf")
            Using doc As New PdfSharp.Pdf.PdfDocument
                doc.AddPage()
                doc.Save(pdf)
            End Using
            Dim png As String = Path.Combine(mTmp, "sign.png")
            Using bm As New Drawing.Bitmap(80, 40)
                bm.Save(png, Drawing.Imaging.ImageFormat.Png)
            End Using
            ' The blank one-page PDF and the seal image are uploaded to the file service under the
            ' paths SC_FILE and AU_IMAGE name.
            Assert.True(DBBase.FileServer.uploadFileFromWS(sp, "root", "Contract\doc3.pdf", pdf, Nothing, ""))
            Assert.True(DBBase.FileServer.uploadFileFromWS(sp, "root", "Contract\sign.png", png, Nothing, ""))
            ' the signer has a seal image (real-name check); a second signer has not signed yet
            AddRow(sp, "TNB_USER", "USER_ID", "U1", "USER_TYPE", "KS", "USER_EMAIL", "reader@mail.test", "USER_MOBIL", "13800000004")
            ' SU_USER_ID links the seal image to user U1, whose email matches the signer's.
            AddRow(sp, "TNB_AUTH_USER", "AU_ID", "A1", "SU_USER_ID", "U1", "AU_IMAGE", "Contract\sign.png")
            AddRow(sp, "TNB_SAFE_CODE", "SC_ID", "C1", "SC_DOC_ID", "DOC3", "SC_CODE", "123456", "SC_FLAG", 1, "SC_MERGE", 0,
                   "SC_FILE", "Contract\doc3.pdf", "SC_EMAIL", "reader@mail.test", "SC_MOBILE", "13800000004")
            ' C2 is a second signer on the same DOC3 and file who never replies, so DOC3 still has
            ' an unsigned signer after C1 signs.
            AddRow(sp, "TNB_SAFE_CODE", "SC_ID", "C2", "SC_DOC_ID", "DOC3", "SC_CODE", "654321", "SC_FLAG", 1, "SC_MERGE", 0,
                   "SC_FILE", "Contract\doc3.pdf", "SC_EMAIL", "other@mail.test", "SC_MOBILE", "13800000005")

            ' The right code 123456 matches C1, so the reply is signed.
            Assert.Equal("1", ReplyAndFetch(sp, "安全码:[123456]"))
            Dim sc As DataRow = DBBase.AppDB.getDataSet(sp, "select SC_FLAG,SC_FILE_SIGNED,SC_SIGNED_NAME,SC_RETURN from TNB_SAFE_CODE where SC_ID='C1'").Tables(0).Rows(0)
            ' SC_FLAG 2 marks C1 signed; if it is not, SC_RETURN is shown as the failure message.
            Assert.True(sc("SC_FLAG").ToString = "2", sc("SC_RETURN").ToString)
            Assert.Equal("张三", sc("SC_SIGNED_NAME").ToString)
            Dim signed As String = Path.Combine(mTmp, "signed.pdf")
            DBBase.FileServer.getFileFromWS(sp, "root", sc("SC_FILE_SIGNED").ToString, signed, Nothing)
            ' The signed copy is fetched from SC_FILE_SIGNED; being larger than the blank PDF
            ' shows content such as the seal was added.
            Assert.True(New FileInfo(signed).Length > New FileInfo(pdf).Length)
            ' The reply row linked to DOC3 ends with MR_FLAG 2, and the SMS log shows the sign-OK
            ' template was sent.
            Assert.Equal("2", DBBase.AppDB.getDataSet(sp, "select MR_FLAG from TNB_MAIL_R where MR_DOC_ID='DOC3'").Tables(0).Rows(0)(0).ToString)
            Assert.Contains("SMS_TEMPLATE_SIGN_OK", SmsLog())
        Finally
            Try
                Directory.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), sp(5)), True)
            Catch ex As Exception
            End Try
        End Try
    End Sub
End Class
