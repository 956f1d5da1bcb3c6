' Starts the data service stand-in: settings from WebService.exe.config, each one overridable by an
' argument Name=value (Url, DataFolder, FilesFolder, DatabaseFolder, Sites, SiteServer, SiteKey).
Imports System.Configuration

Module Program

    Private Function Setting(ByVal args() As String, ByVal sName As String, ByVal sDefault As String) As String
        For Each a As String In args
            If a.StartsWith(sName & "=", StringComparison.OrdinalIgnoreCase) Then Return a.Substring(sName.Length + 1)
        Next
        Return If(ConfigurationManager.AppSettings(sName), sDefault)
    End Function

    Private Function Folder(ByVal s As String) As String
        Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, s))
    End Function

    Sub Main(ByVal args() As String)
        SqlStore.DataFolder = Folder(Setting(args, "DataFolder", "Data"))
        SqlStore.DatabaseFolder = Folder(Setting(args, "DatabaseFolder", "Database"))
        ServiceHost.FilesFolder = Folder(Setting(args, "FilesFolder", "Files"))
        ServiceHost.Sites = Setting(args, "Sites", "")
        ServiceHost.SiteServer = Setting(args, "SiteServer", ServiceHost.SiteServer)
        ServiceHost.SiteKey = Setting(args, "SiteKey", "")
        Dim host As New ServiceHost(Setting(args, "Url", "http://127.0.0.1:8082/"))
        host.Start()
        Console.WriteLine("WebService stand-in listening on " & host.Url & " (data " & SqlStore.DataFolder & ", files " & ServiceHost.FilesFolder & ")")
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub
End Module
