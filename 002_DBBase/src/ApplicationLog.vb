' ApplicationLog: the error and SQL log files of DBBase (the class is not in the tree; written from
' AppDB's calls). Files go to a Log folder beside DBBase.dll (the program's folder).
Imports System.IO

Public Class ApplicationLog

    Private Shared ReadOnly mLock As New Object

    Private Shared Function getLogPath(ByVal sFile As String) As String
        Dim sPath As String = Path.Combine(Path.GetDirectoryName(GetType(ApplicationLog).Assembly.Location), "Log")
        If Not Directory.Exists(sPath) Then Directory.CreateDirectory(sPath)
        Return Path.Combine(sPath, sFile)
    End Function

    ''' <summary>写入错误日志</summary>
    Public Shared Sub WriteToFile(ByVal sysParams As String(), ByVal ex As Exception, ByVal sWhere As String, Optional ByVal obj As Object = Nothing)
        Dim sUser As String = ""
        If Not sysParams Is Nothing AndAlso sysParams.Length > 1 Then sUser = sysParams(1)
        WriteSqlToFile(sysParams, "error" & Now.ToString("yyyyMMdd") & ".txt", Now.ToString("yyyy-MM-dd HH:mm:ss") & " [" & sUser & "] " & sWhere & ControlChars.CrLf & If(ex Is Nothing, "", ex.ToString))
    End Sub

    ''' <summary>追加一段文本到日志文件</summary>
    Public Shared Sub WriteSqlToFile(ByVal sysParams As String(), ByVal sFile As String, ByVal sText As String)
        Try
            SyncLock mLock
                File.AppendAllText(getLogPath(sFile), sText & ControlChars.CrLf)
            End SyncLock
        Catch
        End Try
    End Sub
End Class
