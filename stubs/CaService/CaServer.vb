' Stand-in for the CA certificate service (signsup/service/supCertDownManage, SOAP 1.1): answers the WSDL at
' ?wsdl and the operation supApplyAppDownCertinfo(arg0 = the request XML filled from Certificate\szca_p.txt or
' szca_c.txt). It makes a real self-signed certificate for <subject>, valid <certValidate> days, exports it as a
' .pfx under a random password and answers <signP12> (the .pfx in Base64) and <enPwd> (the password, AES-ECB /
' PKCS7 under the protocol's key, as SZCA.Decrypt reads it). Anything else comes back as a SOAP fault.
Imports System.Security.Cryptography
Imports System.Threading
Imports Org.BouncyCastle.Asn1.X509
Imports Org.BouncyCastle.Crypto
Imports Org.BouncyCastle.Crypto.Generators
Imports Org.BouncyCastle.Crypto.Operators
Imports Org.BouncyCastle.Math
Imports Org.BouncyCastle.Pkcs
Imports Org.BouncyCastle.Security
Imports Org.BouncyCastle.X509

Public Class CaServer
    Inherits HttpServer
    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const ServiceNs As String = "http://service.signsup/"
    ' The key the protocol encrypts the .pfx password with (the literal that stands in SZCA.Decrypt).
    Private Const PwdKey As String = "AES_KEY_16_CHARS"

    ''' <summary>prefix: e.g. "http://127.0.0.1:8086/".</summary>
    Public Sub New(ByVal prefix As String)
        MyBase.New(prefix)
    End Sub

    Protected Overrides Sub Handle(ByVal ctx As HttpListenerContext)
        Dim sOut As String
        Dim status As Integer = 200
        Try
            If ctx.Request.HttpMethod = "GET" AndAlso ctx.Request.Url.Query.ToLower() = "?wsdl" Then
                sOut = Wsdl(ctx.Request.Url.GetLeftPart(UriPartial.Path))
            Else
                Dim body As String
                Using rd As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                    body = rd.ReadToEnd()
                End Using
                sOut = Answer(body)
            End If
        Catch ex As Exception
            status = 500
            sOut = "<soap:Envelope xmlns:soap=""" & SoapNs & """><soap:Body><soap:Fault><faultcode>soap:Server</faultcode><faultstring>" &
                   Global.System.Security.SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault></soap:Body></soap:Envelope>"
        End Try
        Dim buf() As Byte = New UTF8Encoding(False).GetBytes(sOut)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "text/xml;charset=utf-8"
        ctx.Response.ContentLength64 = buf.Length
        ctx.Response.OutputStream.Write(buf, 0, buf.Length)
        ctx.Response.Close()
    End Sub

    Private Function Answer(ByVal body As String) As String
        Dim request As New XmlDocument
        request.LoadXml(body)
        Dim ns As New XmlNamespaceManager(request.NameTable)
        ns.AddNamespace("s", SoapNs)
        Dim operation = request.SelectSingleNode("/s:Envelope/s:Body/*", ns)
        If operation Is Nothing Then Throw New Exception("no SOAP body")
        If operation.LocalName <> "supApplyAppDownCertinfo" OrElse operation.NamespaceURI <> ServiceNs Then Throw New Exception("unknown operation: {" & operation.NamespaceURI & "}" & operation.LocalName)
        Dim arg0 = operation.SelectSingleNode("arg0")
        If arg0 Is Nothing OrElse arg0.InnerText.Trim() = "" Then Throw New Exception("arg0 is empty")

        Dim result = ApplyCert(arg0.InnerText)
        Return "<soap:Envelope xmlns:soap=""" & SoapNs & """><soap:Body><ns2:supApplyAppDownCertinfoResponse xmlns:ns2=""" & ServiceNs & """><return>" &
               Global.System.Security.SecurityElement.Escape(result) & "</return></ns2:supApplyAppDownCertinfoResponse></soap:Body></soap:Envelope>"
    End Function

    ' The certificate request: the filled template; answers the result XML.
    Public Shared Function ApplyCert(ByVal info As String) As String
        Dim doc As New XmlDocument
        doc.LoadXml(info)
        Dim subject = doc.SelectSingleNode("//subject")?.InnerText
        Dim days As Integer
        If String.IsNullOrWhiteSpace(subject) Then Throw New Exception("subject is empty")
        If Not Integer.TryParse(doc.SelectSingleNode("//certValidate")?.InnerText, days) OrElse days <= 0 Then Throw New Exception("certValidate must be a number of days")

        Dim pwd = NewPassword()
        Dim pfx = MakePfx(subject, days, pwd)
        Return "<?xml version=""1.0"" encoding=""UTF-8""?><response><resultCode>0</resultCode><signP12>" & Convert.ToBase64String(pfx) &
               "</signP12><enPwd>" & EncryptPwd(pwd) & "</enPwd></response>"
    End Function

    ' A self-signed RSA certificate with its key, as PKCS#12 under pwd.
    Public Shared Function MakePfx(ByVal subject As String, ByVal days As Integer, ByVal pwd As String) As Byte()
        Dim random As New SecureRandom()
        Dim keys As New RsaKeyPairGenerator()
        keys.Init(New KeyGenerationParameters(random, 2048))
        Dim pair As AsymmetricCipherKeyPair = keys.GenerateKeyPair()
        Dim name As New X509Name(subject)
        Dim gen As New X509V3CertificateGenerator()
        gen.SetSerialNumber(New BigInteger(63, random).Add(BigInteger.One))
        gen.SetIssuerDN(name)
        gen.SetSubjectDN(name)
        gen.SetNotBefore(DateTime.UtcNow.AddMinutes(-5))
        gen.SetNotAfter(DateTime.UtcNow.AddDays(days))
        gen.SetPublicKey(pair.Public)
        gen.AddExtension(X509Extensions.KeyUsage, True, New KeyUsage(KeyUsage.DigitalSignature Or KeyUsage.NonRepudiation))
        Dim cert = gen.Generate(New Asn1SignatureFactory("SHA256WITHRSA", pair.Private, random))

        Dim store = New Pkcs12StoreBuilder().Build()
        store.SetKeyEntry("sign", New AsymmetricKeyEntry(pair.Private), {New X509CertificateEntry(cert)})
        Using ms As New MemoryStream
            store.Save(ms, pwd.ToCharArray(), random)
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function NewPassword() As String
        Const chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZabcdefghijkmnpqrstuvwxyz23456789"
        Dim bytes(15) As Byte
        Using rng = RandomNumberGenerator.Create()
            rng.GetBytes(bytes)
        End Using
        Return New String(bytes.Select(Function(b) chars(b Mod chars.Length)).ToArray())
    End Function

    Private Shared Function EncryptPwd(ByVal pwd As String) As String
        Using aes As New RijndaelManaged With {.Key = Encoding.UTF8.GetBytes(PwdKey), .Mode = CipherMode.ECB, .Padding = PaddingMode.PKCS7}
            Dim data = Encoding.UTF8.GetBytes(pwd)
            Return Convert.ToBase64String(aes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    Private Shared Function Wsdl(ByVal address As String) As String
        Return "<?xml version=""1.0"" encoding=""UTF-8""?>" &
            "<definitions xmlns=""http://schemas.xmlsoap.org/wsdl/"" xmlns:soap=""http://schemas.xmlsoap.org/wsdl/soap/"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:tns=""" & ServiceNs & """ targetNamespace=""" & ServiceNs & """ name=""supCertDownManage"">" &
            "<types><xsd:schema targetNamespace=""" & ServiceNs & """>" &
            "<xsd:element name=""supApplyAppDownCertinfo""><xsd:complexType><xsd:sequence><xsd:element name=""arg0"" type=""xsd:string"" minOccurs=""0""/></xsd:sequence></xsd:complexType></xsd:element>" &
            "<xsd:element name=""supApplyAppDownCertinfoResponse""><xsd:complexType><xsd:sequence><xsd:element name=""return"" type=""xsd:string"" minOccurs=""0""/></xsd:sequence></xsd:complexType></xsd:element>" &
            "</xsd:schema></types>" &
            "<message name=""supApplyAppDownCertinfo""><part name=""parameters"" element=""tns:supApplyAppDownCertinfo""/></message>" &
            "<message name=""supApplyAppDownCertinfoResponse""><part name=""parameters"" element=""tns:supApplyAppDownCertinfoResponse""/></message>" &
            "<portType name=""supCertDownManage""><operation name=""supApplyAppDownCertinfo""><input message=""tns:supApplyAppDownCertinfo""/><output message=""tns:supApplyAppDownCertinfoResponse""/></operation></portType>" &
            "<binding name=""supCertDownManageBinding"" type=""tns:supCertDownManage""><soap:binding transport=""http://schemas.xmlsoap.org/soap/http"" style=""document""/>" &
            "<operation name=""supApplyAppDownCertinfo""><soap:operation soapAction=""""/><input><soap:body use=""literal""/></input><output><soap:body use=""literal""/></output></operation></binding>" &
            "<service name=""supCertDownManage""><port name=""supCertDownManagePort"" binding=""tns:supCertDownManageBinding""><soap:address location=""" & Global.System.Security.SecurityElement.Escape(address) & """/></port></service>" &
            "</definitions>"
    End Function
End Class

Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim prefix As String = "http://127.0.0.1:8086/"
        For i As Integer = 0 To args.Length - 2
            If args(i) = "--prefix" Then prefix = args(i + 1)
        Next
        Dim server As New CaServer(prefix)
        server.Start()
        Console.WriteLine("CA stand-in on " & prefix)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
