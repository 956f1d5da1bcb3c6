' Test form that starts one download with the downloader component, shows its progress on a
' progress bar and reports completion with a message box, while a second button ends every running
' process named MP_Setup. Progress events are passed to UpdateProgress through Invoke, so the bar
' is changed on the form's own thread.
Imports Downloader.Core
Public Class frmTest
    Private _IsPaused As Boolean = False
    Private [error] As ErrorProvider
    Private Delegate Sub UpdateStatusInvoker(successfull As Boolean, aborted As Boolean)
    Private Delegate Sub BooleanMethodInvoker(value As Boolean)
    Private Delegate Sub ParamMethodInvoker(fileSize As Long, progressValue As Long, message As String)

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        _IsPaused = False

        ' A new download starts only when none is running, so repeated clicks during a transfer do
        ' nothing.
        If Not downloader.IsRunning Then
            downloader.FileURL = "http://files.example/downimg/sample.gif"
            downloader.DownloadPath = "c:\" + Format(Now, "yyyyMMddhhmmss").ToString + ".gif"
            downloader.TryDownload()
        End If
    End Sub
    Private Sub UpdateProgress(ByVal bytesRead As Long, ByVal totalBytes As Long, ByVal message As String)
        ' A zero or negative count resets the bar instead of dividing by zero.
        If bytesRead > 0 AndAlso totalBytes > 0 Then
            Dim intLDownload As Integer = Convert.ToInt32(bytesRead) / 1024
            Dim intLSize As Integer = Convert.ToInt32(totalBytes) / 1024
            ' Percentage of bytes read: 512 of 2048 bytes gives 51200 / 2048 = 25.
            Dim intProgressValue As Integer = Convert.ToInt32((bytesRead * 100) / totalBytes)

            progress.Value = intProgressValue
        Else
            progress.Value = 0
        End If
    End Sub

    Private Sub downloader_DownloadCompleted(sender As Object, e As Downloader.Core.DownloadCompleteEventArgs) Handles downloader.DownloadCompleted
        MsgBox("ok")
    End Sub

    Private Sub downloader_DownloadError(sender As Object, e As Downloader.Core.DownloadErrorEventArgs) Handles downloader.DownloadError
    End Sub

    Private Sub downloader_DownloadProgressChanged(sender As Object, e As Downloader.Core.DownloadProgressEventArgs) Handles downloader.DownloadProgressChanged
        ' Invoke blocks until UpdateProgress has run on the thread that owns the form and its
        ' progress bar.
        Invoke(New ParamMethodInvoker(AddressOf UpdateProgress), e.BytesRead, e.TotalBytes, e.Message)
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Any failure to kill, such as a process that has already exited, ends the loop silently
        ' and skips the remaining processes.
        Try
            Dim ts() As Process = System.Diagnostics.Process.GetProcessesByName("MP_Setup")
            Dim i As Integer
            For i = 0 To ts.Length - 1
                ts(i).Kill()
            Next
        Catch ex As Exception

        End Try
    End Sub

End Class
