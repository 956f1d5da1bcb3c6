' Stand-in for the SMS provider's HTTP API (action SendSms). Listens on a loopback address, checks the
' call (required fields, phone numbers, and the HMAC-SHA1 signature when it is told the access key),
' appends each message to a text file (one line: time, numbers, sign name, template, parameters) where
' a tester can read the code, and answers in JSON with Code "OK" or an error code.
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Public Class SmsServer
    Inherits HttpServer
    Private ReadOnly mLogFile As String
    Private ReadOnly mKeys As New Dictionary(Of String, String)
    Private ReadOnly mLock As New Object

    ''' <summary>prefix: e.g. "http://127.0.0.1:8084/"; logFile: where the messages are recorded.</summary>
    Public Sub New(ByVal prefix As String, ByVal logFile As String)
        MyBase.New(prefix)
        mLogFile = Path.GetFullPath(logFile)
        Dim dir As String = Path.GetDirectoryName(mLogFile)
        If dir <> "" Then Directory.CreateDirectory(dir)
    End Sub

    ''' <summary>Tells the server of an access key: calls must then be signed with it.</summary>
    Public Sub AddKey(ByVal keyId As String, ByVal secret As String)
        mKeys(keyId) = secret
    End Sub

    Public ReadOnly Property LogFile As String
        Get
            Return mLogFile
        End Get
    End Property

    Protected Overrides Sub Handle(ByVal ctx As HttpListenerContext)
        Dim answer As String
        Try
            Dim q As Specialized.NameValueCollection = Web.HttpUtility.ParseQueryString(ctx.Request.Url.Query, Encoding.UTF8)
            If ctx.Request.HttpMethod = "POST" Then
                Using rd As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                    q.Add(Web.HttpUtility.ParseQueryString(rd.ReadToEnd(), Encoding.UTF8))
                End Using
            End If
            answer = SendSms(q, ctx.Request.HttpMethod)
        Catch ex As Exception
            answer = Reply("InternalError", ex.Message)
        End Try
        Dim buf() As Byte = Encoding.UTF8.GetBytes(answer)
        ctx.Response.ContentType = "application/json;charset=utf-8"
        ctx.Response.ContentLength64 = buf.Length
        ctx.Response.OutputStream.Write(buf, 0, buf.Length)
        ctx.Response.Close()
    End Sub

    Private Function SendSms(ByVal q As Specialized.NameValueCollection, ByVal method As String) As String
        ' Only PhoneNumbers, SignName and TemplateCode are required here. The common parameters
        ' (Timestamp, SignatureNonce, Version, SignatureMethod, Format) are neither required nor
        ' checked, so stale or repeated calls pass, whereas the real service rejects them.
        If q("Action") <> "SendSms" Then Return Reply("InvalidAction.NotFound", "Specified action is not valid: " & q("Action"))
        For Each k As String In {"PhoneNumbers", "SignName", "TemplateCode"}
            If String.IsNullOrEmpty(q(k)) Then Return Reply("MissingParameter", "The input parameter """ & k & """ that is mandatory for processing this request is not supplied.")
        Next
        ' With no key added, AccessKeyId and Signature are not checked at all and unsigned calls
        ' succeed, whereas the real service always needs a known key and a matching signature. The
        ' signature here is always HMAC-SHA1, whatever SignatureMethod says.
        If mKeys.Count > 0 Then
            Dim secret As String = Nothing
            If q("AccessKeyId") Is Nothing OrElse Not mKeys.TryGetValue(q("AccessKeyId"), secret) Then Return Reply("InvalidAccessKeyId.NotFound", "Specified access key is not found.")
            If q("Signature") <> Sign(q, method, secret) Then Return Reply("SignatureDoesNotMatch", "Specified signature is not matched with our calculation.")
        End If
        Dim phones() As String = q("PhoneNumbers").Split(","c)
        For Each p As String In phones
            If Not RegularExpressions.Regex.IsMatch(p.Trim, "^\+?\d{5,15}$") Then Return Reply("isv.MOBILE_NUMBER_ILLEGAL", "invalid mobile number: " & p)
        Next
        Dim line As String = String.Join(vbTab, {DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), q("PhoneNumbers"), q("SignName"), q("TemplateCode"), If(q("TemplateParam"), "").Replace(vbCr, " ").Replace(vbLf, " ")})
        SyncLock mLock
            File.AppendAllText(mLogFile, line & Environment.NewLine, New UTF8Encoding(False))
        End SyncLock
        Console.WriteLine("SMS " & line)
        Return "{""Code"":""OK"",""Message"":""OK"",""BizId"":""" & DateTime.Now.Ticks & """,""RequestId"":""" & Guid.NewGuid.ToString & """}"
    End Function

    Private Shared Function Sign(ByVal q As Specialized.NameValueCollection, ByVal method As String, ByVal secret As String) As String
        Dim keys As List(Of String) = q.AllKeys.Where(Function(k) k IsNot Nothing AndAlso k <> "Signature").ToList()
        keys.Sort(StringComparer.Ordinal)
        Dim query As String = String.Join("&", keys.Select(Function(k) Enc(k) & "=" & Enc(q(k))))
        Dim toSign As String = method & "&" & Enc("/") & "&" & Enc(query)
        Using h As New HMACSHA1(Encoding.UTF8.GetBytes(secret & "&"))
            Return Convert.ToBase64String(h.ComputeHash(Encoding.UTF8.GetBytes(toSign)))
        End Using
    End Function

    Private Shared Function Enc(ByVal s As String) As String
        Return Uri.EscapeDataString(s).Replace("+", "%20").Replace("*", "%2A").Replace("%7E", "~").Replace("!", "%21").Replace("'", "%27").Replace("(", "%28").Replace(")", "%29")
    End Function

    Private Shared Function Reply(ByVal code As String, ByVal message As String) As String
        Return "{""Code"":""" & code & """,""Message"":""" & message.Replace("\", "\\").Replace("""", "\""") & """,""RequestId"":""" & Guid.NewGuid.ToString & """}"
    End Function
End Class

''' <summary>Sms.exe [--prefix http://127.0.0.1:8084/] [--log sms.txt] [--key id=secret ...]</summary>
Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim prefix As String = "http://127.0.0.1:8084/"
        Dim log As String = "sms.txt"
        Dim keys As New List(Of String)
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--prefix" : prefix = args(i + 1)
                Case "--log" : log = args(i + 1)
                Case "--key" : keys.Add(args(i + 1))
            End Select
        Next
        Dim server As New SmsServer(prefix, log)
        For Each k As String In keys
            Dim j As Integer = k.IndexOf("="c)
            If j > 0 Then server.AddKey(k.Substring(0, j), k.Substring(j + 1))
        Next
        server.Start()
        Console.WriteLine("SMS stand-in on " & prefix & ", messages recorded in " & server.LogFile)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
