Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Xunit

' MailEngine's jobs run against the loopback stand-ins (mail server, SMS and OCR services), each started
' here on a free port. One class, so that the shared My.Settings are never used by two tests at once.
Public Class MailEngineTests
    Implements IDisposable

    ''' <summary>
    ''' The GUID in "N" format is 32 hex digits with no hyphens, so each instance's folder name is
    ''' unique and safe to use as a path.
    ''' </summary>
    Private ReadOnly mTmp As String = Path.Combine(Path.GetTempPath(), "mailengine_tests_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly mSysParams() As String = {"S0001", "admin", "", "", "GB", "velmeria", "1", "", "1", ""}

    Public Sub New()
        Directory.CreateDirectory(mTmp)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' The folder is deleted recursively, and any failure is swallowed so that a leftover
            ' file cannot fail a test after its assertions have passed.
            Directory.Delete(mTmp, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim p As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Return p
    End Function

    Private Function StartMail() As MailServer.MailServer
        Dim m As New MailServer.MailServer(Path.Combine(mTmp, "mailboxes"))
        m.AddAccount("sender@mail.test", "s3cret")
        m.AddAccount("reader@mail.test", "r3ader")
        ' The real POP3 port is read back later through Pop3Port, so nothing here depends on a
        ' fixed number.
        m.Start(IPAddress.Loopback, 0, 0)
        Return m
    End Function

    Private Function WatchFile() As String
        Dim f As String = Path.Combine(mTmp, "send.txt")
        ' The watch file starts empty, so any text read from it later was written by getMailList
        ' alone.
        File.WriteAllText(f, "")
        Return f
    End Function

    <Fact>
    Public Sub SmsCodeReachesTheSmsService()
        Dim port As Integer = FreePort()
        Dim sms As New Sms.SmsServer("http://127.0.0.1:" & port & "/", Path.Combine(mTmp, "sms.txt"))
        sms.AddKey("test-key-id", "test-key-secret")
        sms.Start()
        Try
            MailEngine.Settings.Default.SmsUrl = "http://127.0.0.1:" & port & "/"
            MailEngine.Settings.Default.SmsAccessKeyId = "test-key-id"
            MailEngine.Settings.Default.SmsAccessKeySecret = "test-key-secret"
            ' as frmUserReg sends it through DatabaseBackDo "send_smsali_"
            Dim v() As String = "示例平台|SMS_126970307|code|482913|||13800000000".Split("|"c)
            Dim r As String = New MailEngine.AliSmsSend().sendSmsAli(mSysParams, v(0), v(1), v(2), v(3), v(4), v(5), v(6))
            Assert.Equal("OK", r)
            Dim line As String = File.ReadAllText(sms.LogFile)
            Assert.Contains("13800000000", line)
            ' The log line must hold the code as a JSON pair, which shows the parameter name and
            ' value reached the service together.
            Assert.Contains("""code"":""482913""", line)

            ' a wrong key secret: the service refuses the call and nothing is recorded
            MailEngine.Settings.Default.SmsAccessKeySecret = "wrong"
            r = New MailEngine.AliSmsSend().sendSms(mSysParams, "13800000001", "短信验证码为:111111", "智能合同", "SMS_114390895", "")
            Assert.StartsWith("SignatureDoesNotMatch", r)
            Assert.DoesNotContain("13800000001", File.ReadAllText(sms.LogFile))
        Finally
            sms.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub WrongMailPasswordIsReportedInTheWatchFile()
        Dim mail As MailServer.MailServer = StartMail()
        Try
            Dim rb As New MailEngine.RecevieBody
            rb.mPop3Server = "127.0.0.1"
            rb.mPop3ServerPort = mail.Pop3Port
            rb.mPop3User = "reader@mail.test"
            rb.mPop3Password = "not-the-password"
            Dim watch As String = WatchFile()
            ' A refused login makes getMailList return an empty string, and the reason appears
            ' only in the watch file.
            Assert.Equal("", rb.getMailList(mSysParams, mTmp & Path.DirectorySeparatorChar, watch))
            Dim s As String = File.ReadAllText(watch)
            Assert.Contains("Login failed", s)
            Assert.DoesNotContain("邮箱登录成功", s)
        Finally
            mail.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub IdCardOcrReportsNothingRecognised()
        Dim port As Integer = FreePort()
        Dim ocr As New Ocr.OcrServer("http://127.0.0.1:" & port & "/")
        ocr.AddApp("10001", "app-key")
        ocr.Start()
        Try
            MailEngine.Settings.Default.OcrUrl = "http://127.0.0.1:" & port & "/"
            MailEngine.Settings.Default.OcrAppId = "10001"
            MailEngine.Settings.Default.OcrAppKey = "app-key"
            Dim img As String = Path.Combine(mTmp, "card.png")
            ' A blank 64 by 40 bitmap has no text, so both OCR calls below must come back empty.
            Using bm As New Drawing.Bitmap(64, 40)
                bm.Save(img, Drawing.Imaging.ImageFormat.Png)
            End Using
            Dim jr As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(New MailEngine.TecentAiImage().getIDAiInfo(img, 0))
            Assert.Contains("no id card recognised", jr("errormsg").ToString)
            Assert.Equal("", jr("id").ToString)
            ' the licence path: no line read, so no company name for frmCompanyCheck to match
            Dim sJson As String = New MailEngine.TecentAiImage().getImageAiInfo(img)
            ' "ret":0 shows the call itself succeeded, so the empty text that follows comes from
            ' the image having no content, not from a service error.
            Assert.Contains("""ret"":0", sJson)
            Assert.Equal("", New MailEngine.LoadJosnToView().LoadJsonToText(sJson))
        Finally
            ocr.Stop()
        End Try
    End Sub
End Class
