' Stands in for the product's remote data and file service (an ASMX web service): answers SOAP 1.1
' document/literal at its base address for the operations the client calls, with errors as SOAP
' faults, and serves the stored files by plain HTTP GET at base + relative path.
Imports System.Net

Public Class ServiceHost
    Inherits HttpServer

    Public Shared FilesFolder As String = "Files"
    Public Shared Sites As String = ""
    Public Shared SiteServer As String = "server=127.0.0.1;uid=sa;pwd=sa"
    Public Shared SiteKey As String = ""

    Private ReadOnly mRequests As New Dictionary(Of String, Type) From {
        {"ExecuteSql", GetType(ExecuteSqlRequest)}, {"ExecuteScalar", GetType(ExecuteScalarRequest)},
        {"GetDataSetTable", GetType(GetDataSetTableRequest)}, {"GetDataSetSql", GetType(GetDataSetSqlRequest)},
        {"GetDataSetMulSql", GetType(GetDataSetMulSqlRequest)}, {"CommonManipulate", GetType(CommonManipulateRequest)},
        {"GetDatabaseConnect", GetType(GetDatabaseConnectRequest)}, {"UploadFile", GetType(UploadFileRequest)},
        {"GetFile", GetType(GetFileRequest)}}

    Public Sub New(ByVal sUrl As String)
        MyBase.New(If(sUrl.EndsWith("/"), sUrl, sUrl & "/"))
    End Sub

    Protected Overrides Sub Handle(ByVal ctx As HttpListenerContext)
        Try
            If ctx.Request.HttpMethod = "POST" Then
                HandleSoap(ctx)
            Else
                HandleGet(ctx)
            End If
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString)
        Finally
            Try
                ctx.Response.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>The file under the files folder that a client's relative path ("\" or "/") names.</summary>
    Public Shared Function LocalPath(ByVal sRelative As String) As String
        Dim sRoot As String = Path.GetFullPath(FilesFolder)
        Dim s As String = Uri.UnescapeDataString(If(sRelative, "")).Replace("\"c, "/"c).TrimStart("/"c)
        Dim sFull As String = Path.GetFullPath(Path.Combine(sRoot, s))
        If Not sFull.StartsWith(sRoot.TrimEnd("/"c) & "/") Then Throw New Exception("Path outside the file store: " & sRelative)
        Return sFull
    End Function

    Private Sub HandleGet(ByVal ctx As HttpListenerContext)
        Dim sBase As String = New Uri(Url).AbsolutePath
        Dim sRel As String = ctx.Request.Url.AbsolutePath
        If sRel.StartsWith(sBase) Then sRel = sRel.Substring(sBase.Length)
        Dim sFile As String = Nothing
        Try
            sFile = LocalPath(sRel)
        Catch
        End Try
        ' A GET of the base address itself ends here as a 404, with or without a query such as
        ' ?wsdl, because the query is not part of AbsolutePath; an ASMX service answers such a GET
        ' with its help page or its WSDL.
        If sRel = "" OrElse sFile Is Nothing OrElse Not File.Exists(sFile) Then
            ctx.Response.StatusCode = 404
            Return
        End If
        Dim b() As Byte = File.ReadAllBytes(sFile)
        ctx.Response.ContentType = "application/octet-stream"
        ctx.Response.ContentLength64 = b.Length
        ctx.Response.OutputStream.Write(b, 0, b.Length)
    End Sub

    Private Sub HandleSoap(ByVal ctx As HttpListenerContext)
        Dim sResponse As String
        Try
            Dim doc As New XmlDocument
            doc.Load(ctx.Request.InputStream)
            Dim body As XmlNode = doc.DocumentElement.SelectSingleNode("*[local-name()='Body']")
            Dim op As XmlElement = body.SelectSingleNode("*")
            ' The operation is chosen only by the local name of the Body's first element, and the
            ' SOAPAction header is never read, whereas an ASMX service by default routes a request
            ' by its SOAPAction header.
            If Not mRequests.ContainsKey(op.LocalName) Then Throw New Exception("Operation not supported: " & op.LocalName)
            Dim req As Object = New XmlSerializer(mRequests(op.LocalName)).Deserialize(New XmlNodeReader(op))
            sResponse = Envelope(Serialize(Run(req)))
            ctx.Response.StatusCode = 200
        Catch ex As Exception
            Dim e As Exception = ex
            While TypeOf e Is InvalidOperationException AndAlso e.InnerException IsNot Nothing
                e = e.InnerException
            End While
            ' The fault text is the bare message of the innermost exception, once the
            ' InvalidOperationException layers are unwrapped. For an exception thrown inside its
            ' web method, an ASMX service instead puts "Server was unable to process request.
            ' --->" before that message.
            sResponse = Envelope("<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" & SecurityElement(e.Message) & "</faultstring><detail /></soap:Fault>")
            ctx.Response.StatusCode = 500
        End Try
        Dim b() As Byte = Encoding.UTF8.GetBytes(sResponse)
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = b.Length
        ctx.Response.OutputStream.Write(b, 0, b.Length)
    End Sub

    Private Shared Function SecurityElement(ByVal s As String) As String
        Return System.Security.SecurityElement.Escape(If(s, ""))
    End Function

    Private Shared Function Envelope(ByVal sBody As String) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""><soap:Body>" & sBody & "</soap:Body></soap:Envelope>"
    End Function

    Private Shared Function Serialize(ByVal o As Object) As String
        Dim sb As New StringBuilder
        Using w As XmlWriter = XmlWriter.Create(sb, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            Dim xs As New XmlSerializer(o.GetType)
            xs.Serialize(w, o)
        End Using
        Return sb.ToString
    End Function

    ''' <summary>Runs one operation on the database that sysParams(2) names.</summary>
    Private Function Run(ByVal req As Object) As Object
        Select Case True
            Case TypeOf req Is GetDataSetSqlRequest
                Dim r As GetDataSetSqlRequest = req
                Return New GetDataSetSqlResponse With {.GetDataSetSqlResult = New SqlStore(r.sysParams).GetDataSetSql(r.sql)}
            Case TypeOf req Is GetDataSetTableRequest
                Dim r As GetDataSetTableRequest = req
                Return New GetDataSetTableResponse With {.GetDataSetTableResult = New SqlStore(r.sysParams).GetDataSetTable(r.sql, r.tName)}
            Case TypeOf req Is GetDataSetMulSqlRequest
                Dim r As GetDataSetMulSqlRequest = req
                Return New GetDataSetMulSqlResponse With {.GetDataSetMulSqlResult = New SqlStore(r.sysParams).GetDataSetMulSql(r.sql, r.table)}
            Case TypeOf req Is CommonManipulateRequest
                Dim r As CommonManipulateRequest = req
                Return New CommonManipulateResponse With {.CommonManipulateResult = New SqlStore(r.sysParams).CommonManipulate(r.ds)}
            Case TypeOf req Is ExecuteSqlRequest
                Dim r As ExecuteSqlRequest = req
                Return New ExecuteSqlResponse With {.ExecuteSqlResult = New SqlStore(r.sysParams).ExecuteSql(r.sql)}
            Case TypeOf req Is ExecuteScalarRequest
                Dim r As ExecuteScalarRequest = req
                Return New ExecuteScalarResponse With {.ExecuteScalarResult = New SqlStore(r.sysParams).ExecuteScalar(r.sql)}
            Case TypeOf req Is GetDatabaseConnectRequest
                Return New GetDatabaseConnectResponse With {.GetDatabaseConnectResult = GetDatabaseConnect()}
            Case TypeOf req Is UploadFileRequest
                Dim r As UploadFileRequest = req
                Dim sFile As String = LocalPath(r.path)
                Directory.CreateDirectory(Path.GetDirectoryName(sFile))
                File.WriteAllBytes(sFile, If(r.content, New Byte() {}))
                Return New UploadFileResponse With {.UploadFileResult = True}
            Case Else
                Dim r As GetFileRequest = req
                Dim sFile As String = LocalPath(r.path)
                If Not File.Exists(sFile) Then Throw New FileNotFoundException("File not found: " & r.path)
                Return New GetFileResponse With {.GetFileResult = File.ReadAllBytes(sFile)}
        End Select
    End Function

    ''' <summary>The site list: conn|version|SiteName;SiteAll;SiteNo;SiteProduct entries joined by ★,
    ''' built from the Sites setting and encrypted as the client's login form decrypts it.</summary>
    Public Shared Function GetDatabaseConnect() As String
        Dim sb As New StringBuilder
        For Each sEntry As String In Sites.Split("★"c)
            If sEntry.Trim = "" Then Continue For
            Dim parts() As String = sEntry.Split("|"c)
            sb.Append(SiteServer & ";database=" & parts(0).Trim & "|" & parts(1).Trim & "|" & parts(2).Trim & "★")
        Next
        Return DBBase.basFunction.EncryptContent(sb.ToString, SiteKey)
    End Function
End Class
