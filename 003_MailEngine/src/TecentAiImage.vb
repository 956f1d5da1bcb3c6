Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
''' <summary>
''' Reads ID cards and documents by the OCR service's HTTP API (form POST with app id, time stamp,
''' nonce, base64 image and an MD5 sign) at the address My.Settings.OcrUrl gives.
''' </summary>
Public Class TecentAiImage
    ''' <summary>
    ''' OCR of an ID card image (iSide 0 = front, 1 = back). Returns JSON with "errormsg" (the service's
    ''' message, "ok" when read), "name", "sex", "birth", "address" and "id" (empty when not read).
    ''' </summary>
    Public Function getIDAiInfo(ByVal sFile As String, ByVal iSide As Integer) As String
        Dim jr As New JObject
        jr("errormsg") = ""
        For Each k As String In {"name", "sex", "birth", "address", "id"}
            jr(k) = ""
        Next
        Try
            Dim p As New SortedDictionary(Of String, String)(StringComparer.Ordinal)
            p("card_type") = iSide.ToString
            Dim jo As JObject = JObject.Parse(postApi("fcgi-bin/ocr/ocr_idcardocr", sFile, p))
            jr("errormsg") = If(jo("msg"), "").ToString
            If jo("data") IsNot Nothing AndAlso jo("data").Type = JTokenType.Object Then
                For Each k As String In {"name", "sex", "birth", "address", "id"}
                    If jo("data")(k) IsNot Nothing Then jr(k) = jo("data")(k).ToString
                Next
            End If
        Catch ex As Exception
            jr("errormsg") = ex.Message
        End Try
        Return jr.ToString(Formatting.None)
    End Function

    ''' <summary>
    ''' OCR of a document image (e.g. a business licence). Returns the service's JSON answer: the read
    ''' lines are in data.item_list[].itemstring (see LoadJosnToView.LoadJsonToText).
    ''' </summary>
    Public Function getImageAiInfo(ByVal sFile As String) As String
        Try
            Return postApi("fcgi-bin/ocr/ocr_generalocr", sFile, New SortedDictionary(Of String, String)(StringComparer.Ordinal))
        Catch ex As Exception
            Dim jr As New JObject
            jr("ret") = -1
            jr("msg") = ex.Message
            Return jr.ToString(Formatting.None)
        End Try
    End Function

    Private Function postApi(ByVal sPath As String, ByVal sFile As String, ByVal p As SortedDictionary(Of String, String)) As String
        p("app_id") = My.Settings.OcrAppId
        p("time_stamp") = CLng((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalSeconds).ToString
        p("nonce_str") = Guid.NewGuid.ToString("N")
        p("image") = Convert.ToBase64String(System.IO.File.ReadAllBytes(sFile))
        Dim sBody As String = String.Join("&", p.Select(Function(kv) kv.Key & "=" & encode(kv.Value)))
        Dim sSign As String
        Using md5 As MD5 = MD5.Create()
            sSign = BitConverter.ToString(md5.ComputeHash(Encoding.UTF8.GetBytes(sBody & "&app_key=" & encode(My.Settings.OcrAppKey)))).Replace("-", "").ToUpper
        End Using
        sBody &= "&sign=" & sSign
        Dim sUrl As String = My.Settings.OcrUrl
        If Not sUrl.EndsWith("/") Then sUrl &= "/"
        Using wc As New WebClient
            wc.Encoding = Encoding.UTF8
            wc.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
            Return wc.UploadString(sUrl & sPath, "POST", sBody)
        End Using
    End Function

    ' URL encoding with upper-case hex, space as "+".
    Private Function encode(ByVal s As String) As String
        Return Uri.EscapeDataString(s).Replace("%20", "+")
    End Function
End Class
