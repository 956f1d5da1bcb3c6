Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

' Starts the data service stand-in (stubs/WebService, built beside these tests) on a free loopback port
' with its data in a temporary folder, and stops it at the end.
Public Class DataService
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly mFolder As String = Path.Combine(Path.GetTempPath(), "mailengine_ws_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly mProc As Process

    Public Sub New()
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port As Integer = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        Url = "http://127.0.0.1:" & port & "/"
        Directory.CreateDirectory(mFolder)
        Dim dir As String = Path.GetDirectoryName(GetType(DataService).Assembly.Location)
        Dim exe As String = Path.Combine(dir, "WebService.exe")
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ Url=" & Url & " DataFolder=""" & Path.Combine(mFolder, "Data") & """ FilesFolder=""" & Path.Combine(mFolder, "Files") & """")
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        psi.WorkingDirectory = dir
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        mProc = Process.Start(psi)
        mProc.BeginOutputReadLine()
        mProc.BeginErrorReadLine()
        Dim until As DateTime = DateTime.Now.AddSeconds(30)
        While DateTime.Now < until
            Try
                Using c As New TcpClient("127.0.0.1", port)
                    Return
                End Using
            Catch ex As SocketException
                If mProc.HasExited Then Exit While
                Threading.Thread.Sleep(200)
            End Try
        End While
        Throw New InvalidOperationException("the data service stand-in did not start at " & Url)
    End Sub

    ''' <summary>sysParams for a fresh database of the given name, through this service.</summary>
    Public Function SysParams(ByVal database As String) As String()
        Return {"S0001", "admin", "server=127.0.0.1;Enlist=False;uid=sa;pwd=sa;database=" & database, mFolder & Path.DirectorySeparatorChar, "GB", "velmeria", "1", Url, "1", ""}
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            If Not mProc.HasExited Then mProc.Kill()
            mProc.WaitForExit(5000)
        Catch ex As Exception
        End Try
        Try
            Directory.Delete(mFolder, True)
        Catch ex As Exception
        End Try
    End Sub
End Class
