''' <summary>
''' Checks for new mail in the background and reports progress and results in a status-bar edit item
''' with a marquee bar. startMails shows the item, creates a fresh temp folder, points
''' FileSystemWatcher1 at it and queues a "do_getMailList" job on DatabaseBackDo, passing the path
''' of send.txt in that folder and the object held in mComMailRecevie. getMails decrypts the stored
''' account and asks MailEngine for the mail list, passing the watch-file path it receives; while
''' the file is being written, each change to send.txt is copied into the bar item. showMailsResult
''' shows the final text, stops the marquee and starts Timer1, which hides the item on its first
''' tick. mBarEditItem, mRepositoryItemMarqueeProgressBar and mComMailRecevie must be assigned
''' before startMails is called.
''' </summary>
Public Class ComMailRecevie

    Public mBarEditItem As DevExpress.XtraBars.BarEditItem = Nothing
    Public mRepositoryItemMarqueeProgressBar As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar = Nothing
    Public mComMailRecevie As ComMailRecevie = Nothing

    Private mPath As String = ""
    Private mFileName As String = ""
    Public Sub startMails()

        mBarEditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        mBarEditItem.EditValue = "检测新邮件..."
        mRepositoryItemMarqueeProgressBar.Stopped = False
        ' Lets the status text and the running marquee paint before the folder setup and the job
        ' start.
        System.Windows.Forms.Application.DoEvents()

        ' A new GUID folder for each check keeps this run's send.txt apart from files left by
        ' earlier runs.
        Dim sVTempPath As String = G_PathUserDocument + "Temp\" + GetNewGUID() + "\"
        If IO.Directory.Exists(sVTempPath) = False Then
            IO.Directory.CreateDirectory(sVTempPath)
        End If
        mPath = sVTempPath
        mFileName = "send.txt"

        ' The watcher is pointed at the folder before the job is queued, so writes to send.txt
        ' that happen early are still seen.
        startWatch()

        Dim dBBackDo As New DatabaseBackDo()
        dBBackDo.mType = "do_getMailList"
        dBBackDo.mKeyValue = mPath + mFileName
        ' The job receives the object in mComMailRecevie, not Me, so that field must be set first.
        dBBackDo.mObject = mComMailRecevie
        dBBackDo.startRunBGSearch()

    End Sub
    Public Function getMails(ByVal sWatchFile As String) As String

        Dim sR As String = ""
        ' Any exception, such as a failed decrypt or a stored string with fewer than three parts,
        ' is swallowed and "" is returned.
        Try
            ' The stored account string has the form name|domain|password|...|, as written by
            ' frmMailConfig, and is decrypted with the key kept in G_Main.BarCheckItem1.Tag.
            Dim sMailString As String = modFunction.DecryptContent(modFunction.getConfigValue("mail", "ali", modBas.sysParams(1)), G_Main.BarCheckItem1.Tag.ToString())
            If sMailString.IndexOf("|") > -1 Then
                Dim sLecidencekey As String = modFunction.DecryptContent(modFunction.getConfigValue("mail", "licence", ""), G_Main.BarCheckItem1.Tag.ToString())
                Dim ss() As String = sMailString.Split("|")
                Dim mRecevieBody As New MailEngine.RecevieBody
                ' Server settings are filled only for this domain; for any other domain
                ' getMailList still runs, with none of these fields set here.
                If ss(1).ToLower = "@aliyun.com" Then
                    mRecevieBody.mPop3Server = "pop3.aliyun.com"
                    mRecevieBody.mPop3ServerPort = 110
                    mRecevieBody.mPop3SecureAuth = True
                    mRecevieBody.mPop3User = ss(0) + ss(1)
                    mRecevieBody.mPop3Password = ss(2)
                    mRecevieBody.mLicenseKey = sLecidencekey
                End If
                sR = mRecevieBody.getMailList(modBas.sysParams, G_PathUserDocument, sWatchFile)
            End If

        Catch ex As Exception

        End Try
        Return sR
    End Function

    Public Sub showMailsResult(ByVal sR As String)

        ' An empty result means nothing new was found; otherwise sR is appended to the message.
        If sR <> "" Then
            mBarEditItem.EditValue = "收到新邮件：" + sR
        Else
            mBarEditItem.EditValue = "没有发现新邮件"
        End If
        mRepositoryItemMarqueeProgressBar.Stopped = True
        ' Starts the countdown after which Timer1_Tick hides the bar item.
        Timer1.Enabled = True

        G_Main.Timer2.Enabled = True

    End Sub

    Private Sub FileSystemWatcher1_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Changed
        ' Only send.txt is handled; other .txt files in the folder do not change the bar text.
        If e.FullPath.Contains(mFileName) = True Then
            Try
                System.Windows.Forms.Application.DoEvents()
                ' The read can fail while the writer still holds the file; that error is ignored
                ' and the bar keeps its last text.
                mBarEditItem.EditValue = My.Computer.FileSystem.ReadAllText(e.FullPath, System.Text.Encoding.UTF8)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Public Sub startWatch()
        Me.FileSystemWatcher1.Filter = "*.txt"
        Me.FileSystemWatcher1.Path = mPath

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer turns itself off, so the item is hidden once per check.
        Timer1.Enabled = False
        mBarEditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub
End Class
