Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
''' <summary>
''' Sends SMS through the SMS provider's HTTP API (action SendSms, signed with the access key) at the
''' address My.Settings.SmsUrl gives. Each function returns the API's Code, "OK" when the message was
''' taken, otherwise the error text.
''' </summary>
Public Class AliSmsSend
    ''' <summary>
    ''' Sends sText to sMobile with the template sTemplateCode. sParam is the template's parameters as
    ''' JSON; when it is "" the text goes as the parameter "content".
    ''' </summary>
    Public Function sendSms(ByVal sysParams() As String, ByVal sMobile As String, ByVal sText As String, ByVal sSignName As String, ByVal sTemplateCode As String, ByVal sParam As String) As String
        If sParam = "" Then sParam = "{""content"":" & JsonConvert.ToString(sText) & "}"
        Return sendSmsApi(sMobile, sSignName, sTemplateCode, sParam)
    End Function

    ''' <summary>
    ''' As sendSms, to several numbers separated by "," or ";".
    ''' </summary>
    Public Function sendSmsMul(ByVal sysParams() As String, ByVal sMobiles As String, ByVal sText As String, ByVal sSignName As String, ByVal sTemplateCode As String, ByVal sParam As String) As String
        Return sendSms(sysParams, sMobiles, sText, sSignName, sTemplateCode, sParam)
    End Function

    ''' <summary>
    ''' Sends the template sTemplateCode with up to two parameters (sKey1=sValue1, sKey2=sValue2; an
    ''' empty key is left out) to the numbers in sMobiles, e.g. "链签|SMS_1|code|123456|||13800000000".
    ''' </summary>
    Public Function sendSmsAli(ByVal sysParams() As String, ByVal sSignName As String, ByVal sTemplateCode As String, ByVal sKey1 As String, ByVal sValue1 As String, ByVal sKey2 As String, ByVal sValue2 As String, ByVal sMobiles As String) As String
        Dim jo As New JObject
        If sKey1 <> "" Then jo(sKey1) = sValue1
        If sKey2 <> "" Then jo(sKey2) = sValue2
        Return sendSmsApi(sMobiles, sSignName, sTemplateCode, jo.ToString(Formatting.None))
    End Function

    Private Function sendSmsApi(ByVal sMobiles As String, ByVal sSignName As String, ByVal sTemplateCode As String, ByVal sParam As String) As String
        Dim sR As String = ""
        Try
            Dim sPhones As String = String.Join(",", sMobiles.Replace(";", ",").Split(",".ToCharArray).Where(Function(x) x.Trim <> "").Select(Function(x) x.Trim))
            If sPhones = "" Then Return "no mobile number"
            Dim p As New SortedDictionary(Of String, String)(StringComparer.Ordinal)
            p("AccessKeyId") = My.Settings.SmsAccessKeyId
            p("Action") = "SendSms"
            p("Format") = "JSON"
            p("PhoneNumbers") = sPhones
            p("RegionId") = "cn-hangzhou"
            p("SignName") = sSignName
            p("SignatureMethod") = "HMAC-SHA1"
            p("SignatureNonce") = Guid.NewGuid.ToString
            p("SignatureVersion") = "1.0"
            p("TemplateCode") = sTemplateCode
            p("TemplateParam") = sParam
            p("Timestamp") = DateTime.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss'Z'")
            p("Version") = "2017-05-25"
            Dim sQuery As String = String.Join("&", p.Select(Function(kv) encode(kv.Key) & "=" & encode(kv.Value)))
            Dim sToSign As String = "GET&" & encode("/") & "&" & encode(sQuery)
            Dim sSign As String
            Using h As New HMACSHA1(Encoding.UTF8.GetBytes(My.Settings.SmsAccessKeySecret & "&"))
                sSign = Convert.ToBase64String(h.ComputeHash(Encoding.UTF8.GetBytes(sToSign)))
            End Using
            Dim sUrl As String = My.Settings.SmsUrl
            If Not sUrl.EndsWith("/") Then sUrl &= "/"
            Using wc As New WebClient
                wc.Encoding = Encoding.UTF8
                Dim sJson As String = wc.DownloadString(sUrl & "?Signature=" & encode(sSign) & "&" & sQuery)
                Dim jr As JObject = JObject.Parse(sJson)
                If jr("Code") IsNot Nothing AndAlso jr("Code").ToString = "OK" Then
                    sR = "OK"
                Else
                    sR = If(jr("Code"), "").ToString & ":" & If(jr("Message"), "").ToString
                End If
            End Using
        Catch ex As Exception
            sR = ex.Message
        End Try
        Return sR
    End Function

    ' Percent-encoding as the API signs it: RFC 3986, space as %20, "~" kept.
    Private Function encode(ByVal s As String) As String
        Return Uri.EscapeDataString(s).Replace("+", "%20").Replace("*", "%2A").Replace("%7E", "~").Replace("!", "%21").Replace("'", "%27").Replace("(", "%28").Replace(")", "%29")
    End Function
End Class
