' Looks up company details by keyword through a remote HTTP API and returns the raw response text.
' getCompanyData builds a GET URL with the trimmed company name as the keyword query and sends the
' app code in an Authorization header. It reads the reply as UTF-8. CheckValidationResult is
' installed as the certificate callback only when the host starts with https. Any failure is
' reported through modFunction.ShowError and produces an empty string.
Imports System
Imports System.Text
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.IO
Public Class AliApi01
    Private Const host As String = "http://cdetail.market.alicloudapi.com"  'API 请求地址
    Private Const path As String = "/lianzhuo/cdetails"  'API 后缀
    Private Const method As String = "GET"
    Private Const appcode As String = "YOUR_APPCODE"  '阿里云apicode

    Public Shared Function CheckValidationResult(ByVal sender As Object, ByVal certificate As X509Certificate, _
         ByVal chain As X509Chain, ByVal errors As System.Net.Security.SslPolicyErrors) As Boolean
        ' Accepts a server certificate only when there are no SSL policy errors of any kind.
        Return errors = System.Net.Security.SslPolicyErrors.None
    End Function


    Public Function getCompanyData(sCompanyName As String) As String
        Dim result As String = ""
        Try
            Dim querys As String = "keyword=" + sCompanyName.Trim  '通过keyword 搜索企业信息
            Dim bodys As String = ""
            Dim url As String = host & path
            Dim httpRequest As HttpWebRequest = Nothing
            Dim httpResponse As HttpWebResponse = Nothing

            If (0 < querys.Length) Then
                url = url & "?" & querys
            End If

            ' With the current http host this branch is not taken. When it is taken, the callback
            ' is set on ServicePointManager, so it applies to every later HTTPS request in the
            ' process.
            If (host.Contains("https://")) Then
                ServicePointManager.ServerCertificateValidationCallback = New System.Net.Security.RemoteCertificateValidationCallback(AddressOf CheckValidationResult)
                httpRequest = CType(WebRequest.CreateDefault(New Uri(url)), HttpWebRequest)
            Else
                httpRequest = CType(WebRequest.Create(url), HttpWebRequest)
            End If
            httpRequest.Method = method
            httpRequest.Headers.Add("Authorization", "APPCODE " + appcode)
            ' bodys is always empty here, so nothing is written to the request stream for this
            ' GET.
            If (0 < bodys.Length) Then
                Dim btBodys() As Byte = Encoding.UTF8.GetBytes(bodys)
                Using stream As Stream = httpRequest.GetRequestStream
                    stream.Write(btBodys, 0, btBodys.Length)
                End Using
            End If
            ' An HTTP error status raises WebException, and its Response is read so that the error
            ' body is returned like a normal reply. If the exception carries no response, the read
            ' below throws and the outer handler returns an empty string.
            Try
                httpResponse = CType(httpRequest.GetResponse(), HttpWebResponse)
            Catch ex As WebException
                httpResponse = CType(ex.Response, HttpWebResponse)
            End Try
            Dim st As Stream = httpResponse.GetResponseStream
            Dim reader As StreamReader = New StreamReader(st, Encoding.GetEncoding("utf-8"))
            result = reader.ReadToEnd

        Catch ex As Exception
            modFunction.ShowError(ex, "getCompanyData", Nothing, False)
            result = ""
        End Try

        Return result
    End Function

End Class
