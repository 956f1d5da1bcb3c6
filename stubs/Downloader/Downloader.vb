' Stands in for the Downloader.Core component: written from its callers (AutoUpdate frmMain/frmTest,
' GALRETIX DownLoadFile). Downloads FileURL to DownloadPath on a worker thread over the framework's
' WebClient, optionally through a proxy and with a login, and raises its events from that thread.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Threading

Namespace Core

    Public Class Downloader
        Inherits Component

        Public Event DownloadProgressChanged As EventHandler(Of DownloadProgressEventArgs)
        Public Event DownloadError As EventHandler(Of DownloadErrorEventArgs)
        Public Event DownloadCompleted As EventHandler(Of DownloadCompleteEventArgs)

        Public Property FileURL As String
        Public Property DownloadPath As String
        Public Property ProxyEnabled As Boolean
        Public Property ProxyURL As String
        Public Property LoginUsername As String
        Public Property LoginPassword As String

        Private _running As Boolean
        Private _abort As Boolean
        Private _input As Stream
        Private _disposed As Boolean

        Public ReadOnly Property IsRunning As Boolean
            Get
                Return _running
            End Get
        End Property

        ' Starts the download in the background; a call while one is running is ignored.
        Public Sub TryDownload()
            If _running Then Return
            _abort = False
            _running = True
            Dim worker As New Thread(AddressOf Download)
            worker.IsBackground = True
            worker.Start()
        End Sub

        ' Closing the response ends a pending read at once; the download is reported as aborted.
        Public Sub AbortDownload()
            _abort = True
            Try
                If _input IsNot Nothing Then _input.Close()
            Catch ex As Exception
            End Try
        End Sub

        Private Sub Download()
            Dim successfull As Boolean = False
            Try
                Using client As New WebClient()
                    If Not String.IsNullOrEmpty(LoginUsername) Then
                        client.Credentials = New NetworkCredential(LoginUsername, LoginPassword)
                    End If
                    If ProxyEnabled AndAlso Not String.IsNullOrEmpty(ProxyURL) Then
                        Dim proxy As New WebProxy(ProxyURL)
                        proxy.Credentials = client.Credentials
                        client.Proxy = proxy
                    End If
                    Using input As Stream = client.OpenRead(FileURL)
                        _input = input
                        Dim totalBytes As Long = 0
                        Long.TryParse(client.ResponseHeaders(HttpResponseHeader.ContentLength), totalBytes)
                        ' FileShare.Delete lets a caller remove the file of an aborted download at once.
                        Using output As New FileStream(DownloadPath, FileMode.Create, FileAccess.Write, FileShare.Read Or FileShare.Delete)
                            Dim buffer(8191) As Byte
                            Dim bytesRead As Long = 0
                            Dim n As Integer = input.Read(buffer, 0, buffer.Length)
                            While n > 0 AndAlso Not _abort
                                output.Write(buffer, 0, n)
                                bytesRead += n
                                RaiseEvent DownloadProgressChanged(Me, New DownloadProgressEventArgs(bytesRead, totalBytes, "Downloading " & FileURL))
                                n = input.Read(buffer, 0, buffer.Length)
                            End While
                        End Using
                    End Using
                End Using
                successfull = Not _abort
            Catch ex As ThreadAbortException
                ' The program is ending: nothing is left to report to.
                _running = False
                Return
            Catch ex As Exception
                _running = False
                If Not _abort AndAlso Not _disposed Then RaiseEvent DownloadError(Me, New DownloadErrorEventArgs(ex.Message, ex))
            End Try
            _input = Nothing
            _running = False
            ' A disposed component (its form is closing) reports nothing more.
            If Not _disposed Then RaiseEvent DownloadCompleted(Me, New DownloadCompleteEventArgs(successfull, _abort))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            _disposed = True
            AbortDownload()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    Public Class DownloadProgressEventArgs
        Inherits EventArgs

        Public Sub New(bytesRead As Long, totalBytes As Long, message As String)
            Me.BytesRead = bytesRead
            Me.TotalBytes = totalBytes
            Me.Message = message
        End Sub

        Public ReadOnly Property BytesRead As Long
        ' 0 when the server sends no length.
        Public ReadOnly Property TotalBytes As Long
        Public ReadOnly Property Message As String
    End Class

    Public Class DownloadErrorEventArgs
        Inherits EventArgs

        Public Sub New(message As String, exception As Exception)
            Me.Message = message
            Me.Exception = exception
        End Sub

        Public ReadOnly Property Message As String
        Public ReadOnly Property Exception As Exception
    End Class

    Public Class DownloadCompleteEventArgs
        Inherits EventArgs

        Public Sub New(isSuccessfull As Boolean, isAborted As Boolean)
            Me.IsSuccessfull = isSuccessfull
            Me.IsAborted = isAborted
        End Sub

        Public ReadOnly Property IsSuccessfull As Boolean
        Public ReadOnly Property IsAborted As Boolean
    End Class

End Namespace
