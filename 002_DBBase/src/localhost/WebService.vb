' Stands in for the proxy class that the web reference "localhost" generated (its data classes and
' event args are in Reference.vb): the SOAP 1.1 client of the data and file service.
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace localhost

    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class WebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        '''<remarks/>
        Public Sub New()
            ' The base SoapHttpClientProtocol sets up the HTTP transport; Url still has to be
            ' filled before any call.
            MyBase.New
            ' The setting is read only once, when the instance is built. Changing My.Settings
            ' afterwards does not move an existing proxy; set Url on that instance instead.
            Me.Url = Global.DBBase.My.MySettings.Default.DBBase_localhost_WebService
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExecuteSql", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExecuteSql(ByVal sysParams() As String, ByVal sql As String) As Integer
            ' Invoke serializes the array in the declared parameter order as wrapped, literal
            ' elements named after the parameters, posts synchronously and waits. It returns the
            ' response's out values, the return value first. A SOAP fault surfaces as a
            ' SoapException.
            Dim results() As Object = Me.Invoke("ExecuteSql", New Object() {sysParams, sql})
            ' The count the service reports; this method does not interpret it.
            Return CType(results(0), Integer)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ExecuteScalar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExecuteScalar(ByVal sysParams() As String, ByVal sql As String) As Object
            ' The wire type decides what object comes back, so callers convert it themselves.
            Dim results() As Object = Me.Invoke("ExecuteScalar", New Object() {sysParams, sql})
            Return CType(results(0), Object)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataSetTable", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataSetTable(ByVal sysParams() As String, ByVal sql As String, ByVal tName As String) As System.Data.DataSet
            ' tName is sent as the third element; reordering the array would swap values on the
            ' wire.
            Dim results() As Object = Me.Invoke("GetDataSetTable", New Object() {sysParams, sql, tName})
            ' For a reference type, CType of Nothing gives Nothing, so an empty response reaches
            ' the caller as Nothing rather than an error.
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataSetSql", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataSetSql(ByVal sysParams() As String, ByVal sql As String) As System.Data.DataSet
            ' Same call shape as ExecuteSql, but it returns rows instead of a count.
            Dim results() As Object = Me.Invoke("GetDataSetSql", New Object() {sysParams, sql})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDataSetMulSql", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDataSetMulSql(ByVal sysParams() As String, ByVal sql As String, ByVal table As String) As System.Data.DataSet
            ' The parameter name "table" becomes the element name in the wrapped request, so
            ' renaming it breaks the contract with the service.
            Dim results() As Object = Me.Invoke("GetDataSetMulSql", New Object() {sysParams, sql, table})
            Return CType(results(0), System.Data.DataSet)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CommonManipulate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CommonManipulate(ByVal sysParams() As String, ByVal ds As System.Data.DataSet) As Boolean
            ' The whole DataSet, with its row changes, goes in one request. The service's answer
            ' is a flag, and False does not raise.
            Dim results() As Object = Me.Invoke("CommonManipulate", New Object() {sysParams, ds})
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetDatabaseConnect", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatabaseConnect(ByVal sysParams() As String) As String
            ' Only sysParams is sent; what the returned string holds is set by the service.
            Dim results() As Object = Me.Invoke("GetDatabaseConnect", New Object() {sysParams})
            Return CType(results(0), String)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFile(ByVal sysParams() As String, ByVal root As String, ByVal path As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal content() As Byte) As Boolean
            ' content travels as base64Binary, so the entire file is held in memory and posted in
            ' one request.
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {sysParams, root, path, content})
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFile(ByVal sysParams() As String, ByVal root As String, ByVal path As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The response bytes are decoded from base64 back into the file's content.
            Dim results() As Object = Me.Invoke("GetFile", New Object() {sysParams, root, path})
            Return CType(results(0), Byte())
        End Function
    End Class
End Namespace
