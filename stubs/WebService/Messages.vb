' Stands in for the service's SOAP messages (document/literal, wrapped, namespace http://tempuri.org/):
' the request and response elements of each operation the client proxy DBBase.localhost.WebService calls.
' XmlSerializer reads and writes them, so a DataSet travels as schema + diffgram both ways.
Public Module Ns
    Public Const Tempuri As String = "http://tempuri.org/"
End Module

<XmlRoot("ExecuteSql", Namespace:=Ns.Tempuri)> Public Class ExecuteSqlRequest
    Public sysParams As String()
    Public sql As String
End Class
<XmlRoot("ExecuteSqlResponse", Namespace:=Ns.Tempuri)> Public Class ExecuteSqlResponse
    Public ExecuteSqlResult As Integer
End Class

<XmlRoot("ExecuteScalar", Namespace:=Ns.Tempuri)> Public Class ExecuteScalarRequest
    Public sysParams As String()
    Public sql As String
End Class
<XmlRoot("ExecuteScalarResponse", Namespace:=Ns.Tempuri)> Public Class ExecuteScalarResponse
    Public ExecuteScalarResult As Object
End Class

<XmlRoot("GetDataSetTable", Namespace:=Ns.Tempuri)> Public Class GetDataSetTableRequest
    Public sysParams As String()
    Public sql As String
    Public tName As String
End Class
<XmlRoot("GetDataSetTableResponse", Namespace:=Ns.Tempuri)> Public Class GetDataSetTableResponse
    Public GetDataSetTableResult As DataSet
End Class

<XmlRoot("GetDataSetSql", Namespace:=Ns.Tempuri)> Public Class GetDataSetSqlRequest
    Public sysParams As String()
    Public sql As String
End Class
<XmlRoot("GetDataSetSqlResponse", Namespace:=Ns.Tempuri)> Public Class GetDataSetSqlResponse
    Public GetDataSetSqlResult As DataSet
End Class

<XmlRoot("GetDataSetMulSql", Namespace:=Ns.Tempuri)> Public Class GetDataSetMulSqlRequest
    Public sysParams As String()
    Public sql As String
    Public table As String
End Class
<XmlRoot("GetDataSetMulSqlResponse", Namespace:=Ns.Tempuri)> Public Class GetDataSetMulSqlResponse
    Public GetDataSetMulSqlResult As DataSet
End Class

<XmlRoot("CommonManipulate", Namespace:=Ns.Tempuri)> Public Class CommonManipulateRequest
    Public sysParams As String()
    Public ds As DataSet
End Class
<XmlRoot("CommonManipulateResponse", Namespace:=Ns.Tempuri)> Public Class CommonManipulateResponse
    Public CommonManipulateResult As Boolean
End Class

<XmlRoot("GetDatabaseConnect", Namespace:=Ns.Tempuri)> Public Class GetDatabaseConnectRequest
    Public sysParams As String()
End Class
<XmlRoot("GetDatabaseConnectResponse", Namespace:=Ns.Tempuri)> Public Class GetDatabaseConnectResponse
    Public GetDatabaseConnectResult As String
End Class

<XmlRoot("UploadFile", Namespace:=Ns.Tempuri)> Public Class UploadFileRequest
    Public sysParams As String()
    Public root As String
    Public path As String
    <XmlElement(DataType:="base64Binary")> Public content As Byte()
End Class
<XmlRoot("UploadFileResponse", Namespace:=Ns.Tempuri)> Public Class UploadFileResponse
    Public UploadFileResult As Boolean
End Class

<XmlRoot("GetFile", Namespace:=Ns.Tempuri)> Public Class GetFileRequest
    Public sysParams As String()
    Public root As String
    Public path As String
End Class
<XmlRoot("GetFileResponse", Namespace:=Ns.Tempuri)> Public Class GetFileResponse
    <XmlElement(DataType:="base64Binary")> Public GetFileResult As Byte()
End Class
