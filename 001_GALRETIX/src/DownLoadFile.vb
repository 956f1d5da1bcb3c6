' A user control that downloads one file from a URL to the local path in mPath, shows progress on
' a marquee bar and, on success, passes the file to whichever owning form field is set. The caller
' sets mPath, and optionally one form field, and then calls startDownload. Download events can
' arrive off the UI thread, so each one is marshalled through Invoke before it touches the bar. On
' completion, UpdateStatus either opens the file or shows an error, pause or cancel message.
Imports System.IO
Imports Downloader.Core
Imports DBBase
Imports DevExpress.XtraEditors

Public Class DownLoadFile
    Inherits XtraUserControl

    ''' <summary>
    ''' Reset to False on every startDownload. When an aborted download completes, this flag
    ''' separates a pause from a cancel.
    ''' </summary>
    Private _IsPaused As Boolean = False
    Private [error] As ErrorProvider
    Private mFileDowned As String = ""
    ''' <summary>
    ''' These delegates match the signatures of UpdateProgress, UpdateButtons and UpdateStatus so
    ''' that those methods can be passed to Control.Invoke.
    ''' </summary>
    Private Delegate Sub ParamMethodInvoker(ByVal fileSize As Long, ByVal progressValue As Long, ByVal message As String)
    Private Delegate Sub BooleanMethodInvoker(ByVal value As Boolean)
    Private Delegate Sub UpdateStatusInvoker(ByVal successfull As Boolean, ByVal aborted As Boolean)
    Dim mURL As String = ""
    ''' <summary>
    ''' Local target path. It must be set before startDownload, because an existing file there is
    ''' deleted and the same path is later handed to the opener.
    ''' </summary>
    Public mPath As String = ""

    ''' <summary>
    ''' UpdateStatus checks these fields in declaration order and uses only the first one that is
    ''' not Nothing, falling back to openFile.
    ''' </summary>
    Public mfrmDocDemo As frmDocDemo = Nothing
    Public mfrmDoc As frmDoc = Nothing
    Public mfrmExcel As frmExcel = Nothing
    Public Sub New()
        Me.InitializeComponent()


    End Sub

    Private Sub downloader_DownloadCompleted(ByVal sender As Object, ByVal e As Downloader.Core.DownloadCompleteEventArgs) Handles downloader.DownloadCompleted
        DownloadFinished(e.IsSuccessfull, e.IsAborted)
    End Sub
    Private Sub downloader_DownloadError(ByVal sender As Object, ByVal e As Downloader.Core.DownloadErrorEventArgs) Handles downloader.DownloadError
        MessageBox.Show(String.Format("{0}{1}{2}", e.Message, Environment.NewLine, e.Exception))
    End Sub
    Private Sub downloader_DownloadProgressChanged(ByVal sender As Object, ByVal e As Downloader.Core.DownloadProgressEventArgs) Handles downloader.DownloadProgressChanged
        Try
            ' Exceptions from Invoke, such as after the control is disposed, are swallowed so the
            ' download thread is not interrupted.
            Me.Invoke(New ParamMethodInvoker(AddressOf UpdateProgress), e.BytesRead, e.TotalBytes, e.Message)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub DownloadFinished(ByVal successfull As Boolean, ByVal aborted As Boolean)
        Try
            ' The bar is reset before UpdateStatus runs, so a success path that hides the control
            ' starts from a cleared bar.
            Me.Invoke(New MethodInvoker(AddressOf ClearProgress))
            Me.Invoke(New BooleanMethodInvoker(AddressOf UpdateButtons), False)
            Me.Invoke(New UpdateStatusInvoker(AddressOf UpdateStatus), successfull, aborted)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ClearProgress()
        marqueeProgressBarControl1.EditValue = 0
    End Sub
    Private Sub UpdateButtons(ByVal isRunning As Boolean)
        If isRunning = False Then
        Else
        End If
    End Sub
    Private Sub UpdateProgress(ByVal bytesRead As Long, ByVal totalBytes As Long, ByVal message As String)
        If bytesRead > 0 AndAlso totalBytes > 0 Then
            Dim current As Double = Convert.ToDouble(bytesRead) / 1024 / 1024
            Dim total As Double = Convert.ToDouble(totalBytes) / 1024 / 1024
            ' bytesRead * 100 is multiplied as a Long before conversion. For example, 5242880 of
            ' 10485760 bytes gives "5.00 / 10.00 MB (50%)".
            Dim percentage As Integer = Convert.ToInt32((CDbl(bytesRead * 100) / totalBytes))
            marqueeProgressBarControl1.EditValue = percentage
            marqueeProgressBarControl1.Text = "下载中...  " & String.Format("{0:0.00} / {1:0.00} MB ({2}%)", Format(current, "0.00"), Format(total, "0.00"), percentage)
        Else
            marqueeProgressBarControl1.EditValue = 0
        End If
    End Sub

    Private Sub UpdateStatus(ByVal successfull As Boolean, ByVal aborted As Boolean)
        Dim statusText As String = String.Empty
        If successfull Then

            Me.Visible = False
            If mfrmDocDemo IsNot Nothing Then
                mfrmDocDemo.openDoc(Me.mPath)
            ElseIf mfrmDoc IsNot Nothing Then
                mfrmDoc.DocBasic1.DocSigned1.openDoc(Me.mPath)
            ElseIf mfrmExcel IsNot Nothing Then
                mfrmExcel.openFile(Me.mPath)
            Else
                openFile(Me.mPath)
            End If
        Else
            ' A download that failed without being aborted is reported as the file possibly not
            ' existing on the server.
            If aborted = False Then
                statusText = "下载出错，服务器上可能不存在这个文件!"
                marqueeProgressBarControl1.Text = statusText
            Else
                If _IsPaused Then
                    statusText = "下载暂停...."

                Else
                    ' Pending UI messages are processed before the partial file at DownloadPath is
                    ' deleted on cancel.
                    Application.DoEvents()
                    If (File.Exists(downloader.DownloadPath)) Then
                        File.Delete(downloader.DownloadPath)
                    End If
                    statusText = "下载被取消!"

                    marqueeProgressBarControl1.Text = statusText
                    UpdateButtons(downloader.IsRunning)
                    ClearProgress()
                End If
            End If
        End If
        ' This final assignment wins over earlier ones. On success, statusText is still empty, so
        ' the bar text is cleared.
        marqueeProgressBarControl1.Text = statusText
    End Sub


    Public Sub startDownload(ByVal sFileURL As String)
        Try

            Me._IsPaused = False

            Dim fileURL As String = sFileURL
            ' A call made while a download is already running is ignored without any message.
            If (downloader.IsRunning = False) Then
                downloader.FileURL = fileURL
                Dim dPath As String = mPath
                If File.Exists(dPath) Then File.Delete(dPath)
                mFileDowned = dPath
                downloader.DownloadPath = dPath
                downloader.TryDownload()
                UpdateButtons(downloader.IsRunning)
            End If


        Catch ex As Exception
            ' Any failure while setting up the download is reported as a write-permission problem.
            MsgBox(ex.Message & vbCrLf & "系统自动升级出错，请检查当前用户是否有写入文件的权限，如果是windows 7系统，请找到安装目录下的 MP_Setup.exe 文件，点击右键选择 ‘以管理员身份运行’即可完成自动升级! ", vbInformation, "系统提示")
        End Try
    End Sub

    Private Sub marqueeProgressBarControl1_EditValueChanged(sender As Object, e As EventArgs) Handles marqueeProgressBarControl1.EditValueChanged

    End Sub
End Class
