''' <summary>
''' Fetches mail in the background and shows progress and results on this form. startMails creates a
''' unique temp folder, points the file watcher at it and queues a "do_getMails" job carrying the
''' path of send.txt. getMails decrypts the account setting and passes that path to the mail engine,
''' and the watcher copies any text written there into the progress bar. The result handlers hide
''' the form and either refresh the owning window's list or open one message. startMailsContent
''' queues a "do_getMailContent" job, and getMailContent fetches a body through the engine.
''' </summary>
Public Class MialRecevie
    ''' <summary>
    ''' Passed as mObject to every background job queued here.
    ''' </summary>
    Public mMialRecevie As MialRecevie = Nothing
    Public mfrmMainMail As frmMainMail = Nothing
    Public mTileViewItem As DevExpress.XtraGrid.Views.Tile.TileViewItem = Nothing

#Region "文件监视"
    ' PATH:监控目录
    Dim mPath As String = ""
    Dim mFileName As String = ""

#End Region
    Public Sub startMails()
        ' A new GUID folder per run keeps runs from sharing one send.txt; it must exist before
        ' startWatch, because the watcher rejects a missing directory.
        Dim sPath As String = G_PathUserDocument & "Temp\" & GetNewGUID() & "\"
        If Not IO.Directory.Exists(sPath) Then
            IO.Directory.CreateDirectory(sPath)
        End If
        mPath = sPath
        mFileName = "send.txt"
        startWatch()
        Dim mDatabaseBackDo As New DatabaseBackDo()
        mDatabaseBackDo.mType = "do_getMails"
        mDatabaseBackDo.mKeyValue = mPath & mFileName
        mDatabaseBackDo.mObject = mMialRecevie
        mDatabaseBackDo.startRunBGSearch()
    End Sub
    Public Function getMails(ByVal sWatchFile As String) As String
        Dim sR As String = ""

        ' Any failure, including a bad setting, is swallowed and returns "", which showMailsResult
        ' treats as nothing to refresh.
        Try
            ' After decryption with the key in BarCheckItem1's Tag, the setting is split on "|" as
            ' user, domain and password.
            Dim sMail As String = DecryptContent(getConfigValue("mail", "ali", sysParams(1)), G_Main.BarCheckItem1.Tag.ToString())
            If sMail.IndexOf("|") > -1 Then
                Dim sLicense As String = DecryptContent(getConfigValue("mail", "licence", ""), G_Main.BarCheckItem1.Tag.ToString())
                Dim iMail() As String = sMail.Split("|")
                Dim oMailEngine As New MailEngine.RecevieBody
                ' Only the aliyun.com domain gets POP3 server settings; other domains leave the
                ' engine's own values.
                If iMail(1).ToLower = "@aliyun.com" Then
                    oMailEngine.mPop3Server = "pop3.aliyun.com"
                    oMailEngine.mPop3ServerPort = 110
                    oMailEngine.mPop3SecureAuth = True
                    oMailEngine.mPop3User = iMail(0) & iMail(1)
                    oMailEngine.mPop3Password = iMail(2)
                    oMailEngine.mLicenseKey = sLicense

                End If
                sR = oMailEngine.getMailList(sysParams, G_PathUserDocument, sWatchFile)
            End If
        Catch ex As Exception
        End Try
        Return sR
    End Function
    Public Sub showMailsResult(ByVal sR As String)
        Me.Visible = False
        If sR <> "" Then
            mfrmMainMail.MailList1.mMailList = mfrmMainMail.MailList1
            mfrmMainMail.MailList1.mMailContent = mfrmMainMail.MailContent1
            mfrmMainMail.MailList1.getData_01()
        End If

    End Sub
    Public Sub showMailsContetResult(ByVal sR As String, ByVal sMR_ID As String)
        Try
            If mfrmMainMail IsNot Nothing Then
                If mTileViewItem IsNot Nothing Then
                    ' The chosen tile's first element is restyled to regular black text and its
                    ' row's sFlag set to "2" before the content is loaded.
                    Dim f As New System.Drawing.Font(mTileViewItem.Elements(0).Appearance.Normal.Font, FontStyle.Regular)

                    mTileViewItem.Elements(0).Appearance.Normal.Font = f
                    mTileViewItem.Elements(0).Appearance.Normal.ForeColor = Color.Black

                    mfrmMainMail.MailList1.tileView1.SetRowCellValue(mTileViewItem.RowHandle, "sFlag", "2")

                    mfrmMainMail.MailContent1.mMailContent = mfrmMainMail.MailContent1
                    mfrmMainMail.MailContent1.getMailContent(sMR_ID)
                Else
                    mfrmMainMail.MailList1.mMailList = mfrmMainMail.MailList1
                    mfrmMainMail.MailList1.mMailContent = mfrmMainMail.MailContent1
                    mfrmMainMail.MailList1.getData_01()
                End If

            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        ' Runs after success or after a reported error, so the form is hidden either way.
        Me.Visible = False

    End Sub
    Public Sub startMailsContent(Optional ByVal sMR_ID As String = "")
        ' With no message ID the job is queued without setting mKey.
        If sMR_ID = "" Then
            Dim mDatabaseBackDo As New DatabaseBackDo()
            mDatabaseBackDo.mType = "do_getMailContent"
            mDatabaseBackDo.mObject = mMialRecevie
            mDatabaseBackDo.startRunBGSearch()
        Else
            Dim mDatabaseBackDo As New DatabaseBackDo()
            mDatabaseBackDo.mType = "do_getMailContent"
            mDatabaseBackDo.mKey = sMR_ID
            mDatabaseBackDo.mObject = mMialRecevie
            mDatabaseBackDo.startRunBGSearch()
        End If

    End Sub
    Public Function getMailContent(Optional ByVal sMR_ID As String = "") As String
        Dim oMailEngine As New MailEngine.RecevieContent
        Dim sR As String
        sR = oMailEngine.getMailContent(sysParams, G_PathUserDocument, sMR_ID)
        Return sR
    End Function
    Private Sub FileSystemWatcher1_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Changed

        Dim changedPath As String = e.FullPath
        ' Contains checks the full path, so any changed .txt file whose path includes the name is
        ' read.
        If e.FullPath.Contains(mFileName) = True Then
            Try
                ' DoEvents lets the UI repaint; read errors, such as the writer still holding the
                ' file, are ignored until the next change.
                Application.DoEvents()
                MarqueeProgressBarControl1.Text = My.Computer.FileSystem.ReadAllText(changedPath, System.Text.Encoding.UTF8)
            Catch ex As Exception

            End Try
        End If
    End Sub
    Public Sub startWatch()
        FileSystemWatcher1.Filter = "*.txt"
        FileSystemWatcher1.Path = mPath
    End Sub
End Class
