' Stand-in for the OCR service's HTTP API: fcgi-bin/ocr/ocr_idcardocr and fcgi-bin/ocr/ocr_generalocr
' (form POST: app_id, time_stamp, nonce_str, image in base64, sign). It checks the call (fields, and the
' MD5 sign when it is told the app key), decodes the image, and answers in the service's JSON shape with
' what it can read: this stand-in recognises no text, so an ID card comes back "not recognised" with
' empty fields and a document with an empty item_list. A file that is no image is refused.
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading

Public Class OcrServer
    Inherits HttpServer
    Private ReadOnly mKeys As New Dictionary(Of String, String)

    ''' <summary>prefix: e.g. "http://127.0.0.1:8085/".</summary>
    Public Sub New(ByVal prefix As String)
        MyBase.New(prefix)
    End Sub

    ''' <summary>Tells the server of an app (id and key): calls must then be signed with it.</summary>
    Public Sub AddApp(ByVal appId As String, ByVal appKey As String)
        mKeys(appId) = appKey
    End Sub

    Protected Overrides Sub Handle(ByVal ctx As HttpListenerContext)
        Dim sOut As String
        Try
            Dim body As String
            Using rd As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                body = rd.ReadToEnd()
            End Using
            sOut = Answer(ctx.Request.Url.AbsolutePath.TrimEnd("/"c), body)
        Catch ex As Exception
            sOut = Reply(-1, ex.Message, "{}")
        End Try
        Dim buf() As Byte = Encoding.UTF8.GetBytes(sOut)
        ctx.Response.ContentType = "application/json;charset=utf-8"
        ctx.Response.ContentLength64 = buf.Length
        ctx.Response.OutputStream.Write(buf, 0, buf.Length)
        ctx.Response.Close()
    End Sub

    Private Function Answer(ByVal path As String, ByVal body As String) As String
        Dim isId As Boolean = path.EndsWith("/ocr_idcardocr")
        If Not isId AndAlso Not path.EndsWith("/ocr_generalocr") Then Return Reply(4096, "unknown api: " & path, "{}")
        Dim pairs As New List(Of KeyValuePair(Of String, String))
        For Each kv As String In body.Split("&"c)
            Dim i As Integer = kv.IndexOf("="c)
            If i > 0 Then pairs.Add(New KeyValuePair(Of String, String)(kv.Substring(0, i), Web.HttpUtility.UrlDecode(kv.Substring(i + 1), Encoding.UTF8)))
        Next
        Dim f As Func(Of String, String) = Function(k) pairs.Where(Function(p) p.Key = k).Select(Function(p) p.Value).FirstOrDefault()
        For Each k As String In {"app_id", "time_stamp", "nonce_str", "image", "sign"}
            If String.IsNullOrEmpty(f(k)) AndAlso Not (k = "app_id" AndAlso mKeys.Count = 0) Then Return Reply(16385, "missing parameter: " & k, "{}")
        Next
        If mKeys.Count > 0 Then
            Dim key As String = Nothing
            If Not mKeys.TryGetValue(f("app_id"), key) Then Return Reply(16388, "unknown app_id", "{}")
            Dim signed As String = body.Substring(0, body.LastIndexOf("&sign=")) & "&app_key=" & Uri.EscapeDataString(key).Replace("%20", "+")
            Using md5 As MD5 = MD5.Create()
                If BitConverter.ToString(md5.ComputeHash(Encoding.UTF8.GetBytes(signed))).Replace("-", "") <> f("sign").ToUpper Then Return Reply(16389, "sign does not match", "{}")
            End Using
        End If
        Dim w As Integer, h As Integer
        Try
            Using ms As New MemoryStream(Convert.FromBase64String(f("image")))
                Using img As Drawing.Image = Drawing.Image.FromStream(ms)
                    w = img.Width : h = img.Height
                End Using
            End Using
        Catch ex As Exception
            Return Reply(16402, "image is not a picture that can be read", "{}")
        End Try
        Console.WriteLine("OCR " & path & ": image " & w & "x" & h & ", nothing recognised")
        If isId Then
            Return Reply(16430, "no id card recognised in the " & w & "x" & h & " image",
                         "{""name"":"""",""sex"":"""",""nation"":"""",""birth"":"""",""address"":"""",""id"":"""",""authority"":"""",""valid_date"":""""}")
        End If
        Return Reply(0, "ok", "{""item_list"":[]}")
    End Function

    Private Shared Function Reply(ByVal ret As Integer, ByVal msg As String, ByVal data As String) As String
        Return "{""ret"":" & ret & ",""msg"":""" & msg.Replace("\", "\\").Replace("""", "\""") & """,""data"":" & data & "}"
    End Function
End Class

''' <summary>Ocr.exe [--prefix http://127.0.0.1:8085/] [--app id=key ...]</summary>
Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim prefix As String = "http://127.0.0.1:8085/"
        Dim apps As New List(Of String)
        For i As Integer = 0 To args.Length - 2
            Select Case args(i)
                Case "--prefix" : prefix = args(i + 1)
                Case "--app" : apps.Add(args(i + 1))
            End Select
        Next
        Dim server As New OcrServer(prefix)
        For Each a As String In apps
            Dim j As Integer = a.IndexOf("="c)
            If j > 0 Then server.AddApp(a.Substring(0, j), a.Substring(j + 1))
        Next
        server.Start()
        Console.WriteLine("OCR stand-in on " & prefix)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
