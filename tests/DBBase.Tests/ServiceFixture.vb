' The data service stand-in, started in this process on a free loopback port with its own data and
' file folders (DBBase's, MailEngine's and the client's tests).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Public Class ServiceFixture
    Implements IDisposable

    Public ReadOnly Host As WebService.ServiceHost
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "dbbase-ws-" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        WebService.SqlStore.DataFolder = Path.Combine(Folder, "Data")
        WebService.SqlStore.DatabaseFolder = Path.Combine(Path.GetDirectoryName(GetType(ServiceFixture).Assembly.Location), "Database")
        WebService.ServiceHost.FilesFolder = Path.Combine(Folder, "Files")
        WebService.ServiceHost.Sites = "GALRETIX|27.001|Demo Co;Demo Company Ltd;S0001;velmeria"
        WebService.ServiceHost.SiteKey = "YOUR_DECRYPT_KEY"
        Host = New WebService.ServiceHost("http://127.0.0.1:" & port & "/")
        Host.Start()
    End Sub

    ''' <summary>sysParams as the client builds them after login: remote mode, a database of this run.</summary>
    Public Function SysParams() As String()
        Return {"S0001", "admin", "server=127.0.0.1;Enlist=False;uid=sa;pwd=sa;database=TEST" & Guid.NewGuid.ToString("N"), "", "GB", "HS_PUBLIC", "1", Host.Url, "1", "N"}
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Host.Stop()
        Try
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class
