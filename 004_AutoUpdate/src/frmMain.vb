' Runs a self-update as a staged process driven by the pipe-separated record in updatelog.txt,
' which Form1_Load reads to pick the stage. Stage 0 downloads the package whose URL is in field 1,
' and a successful download rewrites the record as stage 1 and restarts the application. Stage 1
' kills the running main process, unzips the package into update\tmp, copies it over the install
' folder, writes stage 2 and launches the executable named in field 3. The form mostly lives in
' the tray: closing only hides it until AllowClose is set.
Imports System.IO
Imports System.Threading
Imports Downloader.Core


Partial Public Class frmMain
    ''' <summary>
    ''' While False, FormClosing cancels the close and hides the form; each real exit path sets it
    ''' to True first.
    ''' </summary>
    Dim AllowClose As Boolean = False
    Dim _IsPaused As Boolean = False
    Dim [error] As ErrorProvider
    ''' <summary>
    ''' Local path of the update package, set by startDownload from the URL and by updateMainFile
    ''' from field 1 of the record.
    ''' </summary>
    Dim mUpdateFile As String = ""
    ''' <summary>
    ''' Raw updatelog.txt text with "|||||" appended; its pipe fields drive every stage.
    ''' </summary>
    Dim fileContents As String = ""

#Region " Button Handlers "
    ''' <summary>
    ''' Zips a fixed folder into a fixed archive path.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim czip1 As New CZip
        czip1.ZipDir("c:\xmlTemp", "c:\test.zip")
    End Sub


    ''' <summary>
    ''' Unzips a fixed archive into a fixed folder.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim czip1 As New CZip
        czip1.UnZipFile("d:\1.zip", "d:\1\")
    End Sub

    Private Sub downloader_DownloadCompleted(ByVal sender As Object, ByVal e As DownloadCompleteEventArgs) Handles downloader.DownloadCompleted
        DownloadFinished(e.IsSuccessfull, e.IsAborted)
    End Sub

    Private Sub downloader_DownloadError(ByVal sender As Object, ByVal e As DownloadErrorEventArgs) Handles downloader.DownloadError
        MessageBox.Show(String.Format("{0}{1}{2}", e.Message, Environment.NewLine, e.Exception))
    End Sub

    Private Sub downloader_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressEventArgs) Handles downloader.DownloadProgressChanged
        ' Invoke runs UpdateProgress on the form's UI thread; the arguments go in order as bytes
        ' read, total bytes, message.
        Me.Invoke(New ParamMethodInvoker(AddressOf UpdateProgress), e.BytesRead, e.TotalBytes, e.Message)
    End Sub

    Private Sub cbUserProxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUserProxy.CheckedChanged
        grpProxy.Enabled = cbUserProxy.Checked
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        _IsPaused = False


        ' All three fields are validated first, and nothing starts while a download is already
        ' running.
        If Not HasErrors() Then
            If Not downloader.IsRunning Then

                downloader.FileURL = txtURL.Text
                downloader.DownloadPath = txtSaveTo.Text

                ' Proxy settings are only assigned when the box is checked; unchecking it later
                ' does not reset ProxyEnabled on the downloader.
                If cbUserProxy.Checked Then
                    downloader.ProxyEnabled = True
                    downloader.ProxyURL = txtProxyAddress.Text
                    downloader.LoginUsername = txtUsername.Text
                    downloader.LoginPassword = txtPassword.Text
                End If


                downloader.TryDownload()

                UpdateButtons(downloader.IsRunning)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause; Label5_Click reaches it by a direct call.
    ''' </summary>
    Private Sub btnAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Each step continues even if the one before it fails, so the partial package is still
        ' deleted and the application still exits.
        On Error Resume Next

        _IsPaused = False


        If downloader.IsRunning Then
            downloader.AbortDownload()
        End If

        Call downloader.Dispose()
        If File.Exists(mUpdateFile) Then
            Call File.Delete(mUpdateFile)
        End If

        AllowClose = True
        Application.Exit()

    End Sub

#End Region

    ''' <summary>
    ''' Each UI step is marshalled separately: reset the bar, re-enable Start, then show the
    ''' outcome.
    ''' </summary>
    Private Sub DownloadFinished(ByVal successfull As Boolean, ByVal aborted As Boolean)
        Invoke(New MethodInvoker(AddressOf ClearProgress))
        Invoke(New BooleanMethodInvoker(AddressOf UpdateButtons), False)
        Invoke(New UpdateStatusInvoker(AddressOf UpdateStatus), successfull, aborted)
    End Sub

    Private Sub UpdateStatus(ByVal successfull As Boolean, ByVal aborted As Boolean)
        Dim msg As String = String.Empty

        ' On success the stage-1 record is written with the package path in field 1, an empty
        ' field 2, the executable in field 3 and the process name in field 4, matching the indexes
        ' updateMainFile and killMainProgram read. The restart makes Form1_Load run stage 1.
        If successfull Then
            msg = "下载完成!"
            Try
                '写出，下次执行升级文件
                My.Computer.FileSystem.WriteAllText(G_STARTPATH & "updatelog.txt", "1|" & mUpdateFile & "||GALRETIX.exe|GALRETIX", False, System.Text.Encoding.UTF8)
            Catch ex As Exception
                MsgBox(fileContents & ex.Message & vbCrLf & "系统自动升级出错，请检查当前用户是否有写入文件的权限，可以说尝试点击右键选择 ‘以管理员身份运行’即可完成自动升级 ", MsgBoxStyle.Information, "系统提示")
            End Try

            AllowClose = True
            Application.Restart()
            Return
        End If

        ' Not successful and not aborted means the download failed; the Status setting records
        ' this.
        If Not aborted Then
            msg = "下载完成但有错误!"
            My.Settings.Status = "2"
        Else
            ' A pause also arrives as an abort; only a real cancel deletes the partial file.
            If _IsPaused Then
                msg = "下载暂停...."
            Else

                Application.DoEvents()
                If File.Exists(downloader.DownloadPath) Then
                    File.Delete(downloader.DownloadPath)
                End If

                msg = "下载被取消!"

                lblDownloadMessage.Text = String.Empty
                UpdateButtons(downloader.IsRunning)
                ClearProgress()
            End If
        End If

        lblStatusMessage.Text = msg

        Me.NotifyIcon1.Text = msg
    End Sub

    ''' <summary>
    ''' Called for stage 1. tmpcmd collects the names of completed steps so the error box shows how
    ''' far the update got.
    ''' </summary>
    Private Sub updateMainFile()

        Dim tmpcmd As String = ""
        Try
            Me.Hide()
            killMainProgram()
            tmpcmd = "killMainProgram"

            ' Pumps messages 66000 times as a delay between killing the main program and
            ' overwriting its files.
            Dim i As Integer = 0
            While i < 66000
                i += 1
                Application.DoEvents()
            End While
            mUpdateFile = fileContents.Split("|")(1)

            '开始解压覆盖目录
            Dim strApp As String = G_STARTPATH & "update\tmp"
            ' update\tmp is always recreated empty, so files from an earlier extraction are not
            ' copied with the new ones.
            If Not Directory.Exists(strApp) Then
                Call Directory.CreateDirectory(strApp)
            Else
                Call Directory.Delete(strApp, True)
                Call Directory.CreateDirectory(strApp)
            End If
            tmpcmd += "创建目录"
            Dim ret As Boolean = UnZip(mUpdateFile, strApp)

            ' If unzipping fails, nothing is copied or launched, but the application still exits.
            If ret = True Then
                '拷贝整个目录到上一级目录
                CopyDirectory(strApp, G_STARTPATH)

                '删除解压目录
                Call Directory.Delete(strApp, True)

                Thread.Sleep(200)

                '写出，下次执行升级文件
                Try
                    ' The stage-2 record makes a later launch fall through Select Case without
                    ' acting.
                    My.Computer.FileSystem.WriteAllText(G_STARTPATH & "updatelog.txt", "2|" & mUpdateFile & "|" & strApp, False, System.Text.Encoding.UTF8)
                Catch ex As Exception
                    MsgBox(fileContents & ex.Message & vbCrLf & "系统自动升级出错，请检查当前用户是否有写入文件的权限，可以说尝试点击右键选择 ‘以管理员身份运行’即可完成自动升级 ", MsgBoxStyle.Information, "系统提示")
                End Try

                ' Starts the executable named in field 3, resolved against the install folder.
                Shell(G_STARTPATH & fileContents.Split("|")(3))

            End If

            tmpcmd += "解压拷贝"
            AllowClose = True
            Application.Exit()
        Catch ex As Exception
            MsgBox(fileContents & vbCrLf & tmpcmd & vbCrLf & ex.Message & vbCrLf & fileContents, MsgBoxStyle.Information, "系统提示")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when UnZipFile completes without throwing.
    ''' </summary>
    Private Function UnZip(ByVal Source As String, ByVal ObjectFold As String) As Boolean
        UnZip = False
        Try
            Dim czip1 As New CZip
            Call czip1.UnZipFile(Source, ObjectFold)
            UnZip = True
        Catch ex As Exception
            ' This is a non-recursive delete, so it throws if extraction left any files; that
            ' exception reaches the caller's Catch.
            Call Directory.Delete(ObjectFold)
        End Try
    End Function

    Private Sub ClearProgress()
        progress.Value = 0
    End Sub

    ''' <summary>
    ''' Sizes are shown in megabytes. For example, 5242880 of 10485760 bytes gives "5.00 of 10.00 M
    ''' (50.00%)" and sets the bar to 50. A zero total leaves the bar at 0, which avoids a division
    ''' by zero.
    ''' </summary>
    Private Sub UpdateProgress(ByVal bytesRead As Long, ByVal totalBytes As Long, ByVal message As String)
        If bytesRead > 0 AndAlso totalBytes > 0 Then
            Dim bytesInK As Double = bytesRead / 1048576
            Dim totalBytesInK As Double = totalBytes / 1048576
            Dim value As Double = bytesRead * 100 / totalBytes
            progress.Value = value
            lblDownloadMessage.Text = String.Format("{0:0.00} of {1:0.00} M ({2:0.00}%)", bytesInK, totalBytesInK, value)
        Else
            progress.Value = 0
        End If

        lblStatusMessage.Text = message
    End Sub

    Private Delegate Sub BooleanMethodInvoker(ByVal value As Boolean)
    Private Delegate Sub ParamMethodInvoker(ByVal fileSize As Long, ByVal progressValue As Long, ByVal message As String)
    Private Delegate Sub UpdateStatusInvoker(ByVal successfull As Boolean, ByVal aborted As Boolean)

    Private Sub UpdateButtons(ByVal isRunning As Boolean)
        btnStart.Enabled = Not isRunning
    End Sub

    Private Function HasErrors() As Boolean
        ' Old error icons are cleared first, and every check runs, so all empty fields are flagged
        ' at once.
        myerror.Clear()

        Dim result As Boolean = False

        If String.IsNullOrEmpty(txtURL.Text) Then
            myerror.SetError(txtURL, "Please enter a URL address to download from.")
            result = True
        End If
        If String.IsNullOrEmpty(txtSaveTo.Text) Then
            myerror.SetError(txtSaveTo, "Please specify a path to save the downloaded file.")
            result = True
        End If
        If cbUserProxy.Checked AndAlso String.IsNullOrEmpty(txtProxyAddress.Text) Then
            myerror.SetError(txtProxyAddress, "Please enter the address of your proxy server e.g. http://myproxy:8080/")
            result = True
        End If

        Return result
    End Function

    ''' <summary>
    ''' Called for stage 0. It takes the URL from field 1 and saves the file under the update folder
    ''' using the URL's last path segment as its name.
    ''' </summary>
    Private Sub startDownload()
        Try
            _IsPaused = False
            Dim s As String = ""

            If Not downloader.IsRunning Then
                If fileContents <> "" Then
                    s = fileContents.Split("|")(1)
                    downloader.FileURL = s
                Else
                    Exit Sub
                End If

                If Not Directory.Exists(G_STARTPATH & "update") Then
                    Directory.CreateDirectory(G_STARTPATH & "update")
                End If
                ' Keeps the text after the last slash. For "a/b/pkg.zip" (length 11, last slash at
                ' 3), Right takes 7 characters, giving "pkg.zip". A URL with no slash keeps the
                ' whole string.
                mUpdateFile = G_STARTPATH & "update\" & Strings.Right(s, s.Length - s.LastIndexOf("/") - 1)
                My.Settings.UpdateFile = mUpdateFile
                ' A leftover package and its extraction folder are removed so the download starts
                ' clean.
                If File.Exists(mUpdateFile) Then
                    File.Delete(mUpdateFile)
                    If Directory.Exists(G_STARTPATH & "update\tmp") Then
                        Directory.Delete(G_STARTPATH & "update\tmp", True)
                    End If

                End If

                downloader.DownloadPath = mUpdateFile
                downloader.TryDownload()

                UpdateButtons(downloader.IsRunning)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "系统自动升级出错，请检查当前用户是否有写入文件的权限，如果是windows 7系统，请找到安装目录下的 GALRETIX.exe 文件，点击右键选择 ‘以管理员身份运行’即可完成自动升级! ", MsgBoxStyle.Information, "系统提示")
        End Try
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not AllowClose Then
            Me.Hide()
            e.Cancel = True
        Else
            ' The tray icon is disposed on a real exit so it does not stay in the notification
            ' area.
            NotifyIcon1.Dispose()
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Every path below is built by concatenation onto this base directory, so it is
            ' expected to end in a separator.
            G_STARTPATH = AppDomain.CurrentDomain.BaseDirectory.Replace("/", "\")
            If File.Exists(G_STARTPATH & "Json\updateDetail.txt") Then
                Label1.Text = My.Computer.FileSystem.ReadAllText(G_STARTPATH & "Json\updateDetail.txt", System.Text.Encoding.UTF8)
            End If

            ' With no update record there is nothing to do, and the updater exits at once.
            If Not File.Exists(G_STARTPATH & "updatelog.txt") Then
                AllowClose = True
                Application.Exit()
                Return
            End If

            ' The padding makes Split return at least six fields, so indexes 1 to 4 stay in range
            ' for a short record. For example, "2|x" becomes "2|x|||||", which has seven fields.
            fileContents = My.Computer.FileSystem.ReadAllText(G_STARTPATH & "updatelog.txt", System.Text.Encoding.UTF8) & "|||||"

            Select Case fileContents.Split("|")(0)
                Case "0"
                    ' Field 2 holds semicolon-separated options. Entry 3 is used as the title and
                    ' tooltip, and entry 0 set to "1" disables the cancel label. Fewer than four
                    ' entries throws, and the Catch below reports it.
                    Dim dd() As String = fileContents.Split("|")(2).Split(";")

                    Me.Text = dd(3)
                    ToolTip1.SetToolTip(Label1, dd(3))
                    If dd(0) = "1" Then
                        Label5.Enabled = False
                    End If

                    startDownload()
                Case "1"
                    updateMainFile()

                Case "2"
            End Select

        Catch ex As Exception
            MsgBox(fileContents & ex.Message & vbCrLf & "系统自动升级出错，请检查当前用户是否有写入文件的权限，如果是windows 7系统，请找到安装目录下的 GALRETIX.exe 文件，点击右键选择 ‘以管理员身份运行’即可完成自动升级 ", MsgBoxStyle.Information, "系统提示")
        End Try
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Me.Show()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs)
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Opens the file with its shell association, and only when the file exists.
    ''' </summary>
    Private Sub OpenFile(ByVal strFile As String)
        Dim psi As New System.Diagnostics.ProcessStartInfo()
        psi.UseShellExecute = True
        If File.Exists(strFile) Then
            psi.FileName = strFile
            Dim pp As System.Diagnostics.Process = System.Diagnostics.Process.Start(psi)
        End If
    End Sub

    Private Sub killMainProgram()
        Try
            ' Field 4 is a process name without extension. Kill failures are swallowed so the
            ' update continues.
            Dim mPro As Process() = Process.GetProcessesByName(fileContents.Split("|")(4))
            Dim i As Integer
            For i = 0 To mPro.Length - 1
                mPro(i).Kill()
            Next
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Label5_Click(sender As System.Object, e As System.EventArgs) Handles Label5.Click
        ' Label5 is the cancel control. It aborts, deletes the partial package and exits.
        btnAbort_Click(Nothing, Nothing)
    End Sub

    Private Sub Label6_Click(sender As System.Object, e As System.EventArgs) Handles Label6.Click
        Me.Hide()
    End Sub
End Class
