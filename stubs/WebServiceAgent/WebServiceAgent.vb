' Stands in for WindowsServiceWebDefaultHotCity.WebServiceAgent, the CA certificate service's dynamic web-service
' proxy: it reads the service's target namespace from url?wsdl, posts a SOAP 1.1 call of the named operation with
' the arguments as arg0..argN, and returns the text of the result (a SOAP fault is thrown as an exception).
Namespace WindowsServiceWebDefaultHotCity
    Public Class WebServiceAgent
        Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
        Private ReadOnly mUrl As String
        Private ReadOnly mNamespace As String

        Public Sub New(ByVal url As String)
            mUrl = url
            Using wc As New WebClient With {.Encoding = Encoding.UTF8}
                Dim wsdl As New XmlDocument
                wsdl.LoadXml(wc.DownloadString(url & "?wsdl"))
                mNamespace = wsdl.DocumentElement.GetAttribute("targetNamespace")
            End Using
        End Sub

        Public Function Invoke(ByVal methodName As String, ByVal args() As Object) As Object
            Dim request As New XmlDocument
            Dim envelope = request.AppendChild(request.CreateElement("soapenv", "Envelope", SoapNs))
            Dim body = envelope.AppendChild(request.CreateElement("soapenv", "Body", SoapNs))
            Dim operation = body.AppendChild(request.CreateElement("ns", methodName, mNamespace))
            For i = 0 To If(args Is Nothing, -1, args.Length - 1)
                operation.AppendChild(request.CreateElement("arg" & i)).InnerText = If(args(i) Is Nothing, "", args(i).ToString())
            Next

            Dim http = CType(WebRequest.Create(mUrl), HttpWebRequest)
            http.Method = "POST"
            http.ContentType = "text/xml; charset=utf-8"
            http.Headers.Add("SOAPAction", """""")
            Dim bytes = New UTF8Encoding(False).GetBytes(request.OuterXml)
            Using s = http.GetRequestStream()
                s.Write(bytes, 0, bytes.Length)
            End Using
            Dim answer As String
            Try
                Using r = http.GetResponse(), rd As New StreamReader(r.GetResponseStream(), Encoding.UTF8)
                    answer = rd.ReadToEnd()
                End Using
            Catch ex As WebException When ex.Response IsNot Nothing
                Using rd As New StreamReader(ex.Response.GetResponseStream(), Encoding.UTF8)
                    answer = rd.ReadToEnd()
                End Using
                If Not answer.Contains("Fault") Then Throw
            End Try

            Dim response As New XmlDocument
            response.LoadXml(answer)
            Dim ns As New XmlNamespaceManager(response.NameTable)
            ns.AddNamespace("s", SoapNs)
            Dim fault = response.SelectSingleNode("/s:Envelope/s:Body/s:Fault", ns)
            If fault IsNot Nothing Then Throw New Exception(fault.SelectSingleNode("faultstring")?.InnerText)
            Dim result = response.SelectSingleNode("/s:Envelope/s:Body/*/*", ns)
            Return If(result Is Nothing, Nothing, result.InnerText)
        End Function
    End Class
End Namespace
