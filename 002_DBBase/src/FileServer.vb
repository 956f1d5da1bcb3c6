' FileServer: file transfer through the data service (the class is not in the tree; written from its
' callers in GALRETIX and MailEngine). Remote paths are relative, with "\"; sysParams(6) = "0" copies
' under the local file root sysParams(3) instead.
Imports System.IO

Public Class FileServer

    ''' <summary>上传本地文件到服务器</summary>
    Public Shared Function uploadFileFromWS(ByVal sysParams As String(), ByVal sRoot As String, ByVal sRemote As String, ByVal sLocal As String, Optional ByRef WS As localhost.WebService = Nothing, Optional ByVal sNO As String = "") As Boolean
        Try
            Select Case sysParams(6)
                Case "0" '本地处理
                    Dim sTarget As String = Path.Combine(sysParams(3), sRemote)
                    Directory.CreateDirectory(Path.GetDirectoryName(sTarget))
                    File.Copy(sLocal, sTarget, True)
                    Return True
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        WS = New localhost.WebService
                    End If
                    Return WS.UploadFile(sysParams, sRoot, sRemote, File.ReadAllBytes(sLocal))
            End Select
        Catch ex As Exception
            ApplicationLog.WriteToFile(sysParams, ex, "uploadFileFromWS " & sRemote, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>从服务器下载文件到本地，返回本地文件名</summary>
    Public Shared Function getFileFromWS(ByVal sysParams As String(), ByVal sRoot As String, ByVal sRemote As String, ByVal sLocal As String, Optional ByRef WS As localhost.WebService = Nothing) As String
        Try
            Dim sDir As String = Path.GetDirectoryName(sLocal)
            If sDir <> "" Then Directory.CreateDirectory(sDir)
            Select Case sysParams(6)
                Case "0" '本地处理
                    File.Copy(Path.Combine(sysParams(3), sRemote), sLocal, True)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        WS = New localhost.WebService
                    End If
                    File.WriteAllBytes(sLocal, WS.GetFile(sysParams, sRoot, sRemote))
            End Select
            Return sLocal
        Catch ex As Exception
            ApplicationLog.WriteToFile(sysParams, ex, "getFileFromWS " & sRemote, Nothing)
            Return ""
        End Try
    End Function

    ''' <summary>取服务器上的公司/数据库列表（加密），出错时返回 error:|信息</summary>
    Public Shared Function getDatabaseConnetString(ByVal sysParams As String(), Optional ByRef WS As localhost.WebService = Nothing) As String
        Try
            If WS Is Nothing Then
                My.Settings.DBBase_localhost_WebService = sysParams(7)
                WS = New localhost.WebService
            End If
            Return WS.GetDatabaseConnect(sysParams)
        Catch ex As Exception
            ApplicationLog.WriteToFile(sysParams, ex, "getDatabaseConnetString", Nothing)
            Return "error:|" & ex.Message
        End Try
    End Function
End Class
