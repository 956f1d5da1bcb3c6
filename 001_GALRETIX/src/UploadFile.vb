' Uploads a list of local files to the file server one at a time on a BackgroundWorker and records
' each upload in a table chosen by mType. iniBackGroundSearch must attach the handlers first.
' After that, startRunBGSearch uploads the file at index mCount, and the completion handler
' records it, advances mCount and starts the next one, so the uploads form a chain rather than
' running in parallel. Start5 and MsgFiles rows collect in mDs and are handed to DatabaseBackDo
' after the last file, while BillFiles rows are saved one by one. Timer1 hides the uploader and
' refreshes the calling list after a failed upload or when nothing was collected.
Imports System.Data.SqlClient
Imports System.IO
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class UploadFile
    Public mUploadFile As UploadFile = Nothing
    Private m_AsyncWorkerSearch As New BackgroundWorker
    ''' <summary>
    ''' Files to upload, in order. mCount is the index of the next one and also the number uploaded
    ''' so far.
    ''' </summary>
    Public mLocalFiles() As String = New String() {}
    Public mRemotePath As String = ""
    Public Property mType As String = ""
    ''' <summary>
    ''' Owner id written on each record. For BillFiles it is a ';'-separated list with one
    ''' 'groupId|groupOt' entry per file.
    ''' </summary>
    Public mNameID As String = ""
    ''' <summary>
    ''' Object whose list Timer1 refreshes. It must be a UiFiles for Start5 or a MsgFiles for
    ''' MsgFiles.
    ''' </summary>
    Public mObject As Object = Nothing
    Public mCount As Integer = 0
    ''' <summary>
    ''' Local and remote paths of the file in flight. DoWork writes them, and the completion handler
    ''' reads them on the UI thread.
    ''' </summary>
    Private mLF As String = ""
    Private mRF As String = ""
    ''' <summary>
    ''' Records collected across all files for Start5 and MsgFiles. It is created on the first
    ''' successful upload and kept for later ones.
    ''' </summary>
    Public mDs As DataSet = Nothing
    Public mGroup As String = ""
    Private mBooFinish As Boolean = False
    ''' <summary>
    ''' Call this once before startRunBGSearch. Without it the worker has no DoWork handler, and
    ''' calling it twice attaches each handler twice.
    ''' </summary>
    Public Sub iniBackGroundSearch()
        m_AsyncWorkerSearch.WorkerReportsProgress = True
        m_AsyncWorkerSearch.WorkerSupportsCancellation = True
        AddHandler m_AsyncWorkerSearch.RunWorkerCompleted, AddressOf bwAsyncSearch_RunWorkerCompleted
        AddHandler m_AsyncWorkerSearch.DoWork, AddressOf bwAsyncSearch_DoWork

    End Sub
    Private Sub bwAsyncSearch_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim worker As BackgroundWorker = TryCast(sender, BackgroundWorker)
            mLF = mLocalFiles(mCount)
            Dim asr As New System.IO.FileInfo(mLF)
            ' Each file gets a new GUID folder, so two files with the same name do not share a
            ' remote path.
            mRF = My.Settings.SiteNo & "\" & mRemotePath & "\" & GetNewGUID() & "\" & asr.Name
            ' Any exception is shown by the catch, so both e.Error and e.Result stay Nothing, and
            ' the completion handler treats that as a failed upload.
            e.Result = DBBase.FileServer.uploadFileFromWS(sysParams, "root", mRF, mLF, G_WS, "")
        Catch ex As Exception
            ShowError(ex, "bwAsyncSearch_DoWork AutoUpdate")
        End Try
    End Sub
    Public Sub startRunBGSearch()
        Try
            Dim asr As New System.IO.FileInfo(mLocalFiles(mCount))
            ' The label shows position, total, name and size in MB. For example, file 2 of 3 with
            ' 5,242,880 bytes gives "2\3 ... (5.00M)".
            marqueeProgressBarControl1.Text = (mCount + 1).ToString() & "\" & (mLocalFiles.Length()).ToString() & "  正在上传... " & asr.Name & "  (文件大小：" + Format(asr.Length / (1024 * 1024), "0.00").ToString & "M) "
            ' If the worker is still busy, this call only requests cancellation and no upload
            ' starts.
            If m_AsyncWorkerSearch.IsBusy Then
                m_AsyncWorkerSearch.CancelAsync()
            Else
                m_AsyncWorkerSearch.RunWorkerAsync()
            End If
        Catch ex As Exception
            ShowError(ex, "startRunBGSearch")
        End Try
    End Sub
    Private Sub bwAsyncSearch_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            ' A worker error shows a message and returns without advancing mCount or enabling
            ' Timer1, which ends the chain.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message)
                Return
            End If

            If e.Cancelled Then
            Else
                ' A failed upload leaves mCount unchanged and lets Timer1 close the uploader.
                If e.Result Is Nothing Then
                    marqueeProgressBarControl1.Text = "上传失败，请确定文件是否已经打开，检查文件后再次尝试！"
                    Timer1.Enabled = True
                Else
                    ' mCount is incremented before the record is built, so mCount - 1 below is the
                    ' index of the file just uploaded.
                    mCount += 1
                    Select Case mType
                        Case "Start5"
                            If mDs Is Nothing Then mDs = DBBase.AppDB.GetStruct(sysParams, "TNB_FILE_LIST")
                            Dim dr As DataRow = mDs.Tables(0).NewRow
                            Dim fi As New System.IO.FileInfo(mLF)
                            dr("FL_ID") = GetNewGUID()
                            dr("FL_NAME_ID") = mNameID
                            dr("FL_NAME") = fi.Name
                            dr("FL_EXT") = fi.Extension
                            dr("FL_PATH") = mRF
                            dr("FL_SIZE") = Format(fi.Length / (1024 * 1024), "0.00").ToString & "M"
                            mDs.Tables(0).Rows.Add(dr)
                        Case "MsgFiles"
                            If mDs Is Nothing Then mDs = DBBase.AppDB.GetStruct(sysParams, "TNB_MSG_FILES")
                            Dim dr As DataRow = mDs.Tables(0).NewRow
                            Dim fi As New System.IO.FileInfo(mLF)
                            dr("MF_ID") = GetNewGUID()
                            dr("MF_MSG_ID") = mNameID
                            dr("MF_NAME") = fi.Name
                            dr("MF_EXT") = fi.Extension
                            dr("MF_PATH") = mRF
                            dr("MF_SIZE") = Format(fi.Length / (1024 * 1024), "0.00").ToString & "M"
                            mDs.Tables(0).Rows.Add(dr)
                        Case "BillFiles"
                            Dim ds As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_AI_FILE")
                            Dim dr As DataRow = ds.Tables(0).NewRow
                            Dim fi As New System.IO.FileInfo(mLF)
                            dr("AF_ID") = GetNewGUID()
                            dr("AF_NAME") = fi.Name
                            ' Example: with mNameID "G1|A;G2|B" and the second file (mCount 2),
                            ' the entry is "G2|B", giving group id G2 and OT B. Too few entries or
                            ' a missing '|' throws, and ShowError reports it.
                            dr("AF_GROUP_ID") = mNameID.Split(";".ToCharArray)(mCount - 1).Split("|".ToCharArray)(0)
                            dr("AF_GROUP_OT") = mNameID.Split(";".ToCharArray)(mCount - 1).Split("|".ToCharArray)(1)
                            dr("AF_TYPE") = mGroup
                            dr("AF_EXT") = fi.Extension
                            dr("AF_PATH") = mRF
                            dr("AF_USER") = sysParams(1)
                            ds.Tables(0).Rows.Add(dr)
                            ' BillFiles rows are saved at once, one AddNew per file, so mDs stays
                            ' unused for them.
                            DBBase.AppDB.AddNew(sysParams, ds)
                    End Select

                    ' If files remain, the next upload starts from inside this completion handler.
                    If mCount < mLocalFiles.Length Then
                        startRunBGSearch()
                    Else
                        If mType = "BillFiles" Then
                            ' BillFiles has nothing left to save, so only the progress bar is
                            ' hidden and Timer1 is not started.
                            marqueeProgressBarControl1.Visible = False
                        Else
                            marqueeProgressBarControl1.Text = "文件全部上传完成,正在保存数据！"
                            If mDs.Tables(0).Rows.Count > 0 Then
                                mBooFinish = True
                                ' DatabaseBackDo receives the collected rows and this uploader,
                                ' with a type string of "addnewds_UploadFile_" plus mType, such as
                                ' addnewds_UploadFile_Start5.
                                Dim dobk As New DatabaseBackDo
                                dobk.mType = "addnewds_UploadFile_" & mType
                                dobk.mDs = mDs
                                dobk.mObject = mUploadFile
                                dobk.startRunBGSearch()
                            Else
                                Timer1.Enabled = True
                            End If
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            ShowError(ex, "bwAsync1_RunWorkerCompleted")
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled first, so each enabling produces a single tick.
        Timer1.Enabled = False
        mUploadFile.Visible = False
        marqueeProgressBarControl1.Properties.MarqueeWidth = 100
        marqueeProgressBarControl1.Properties.Paused = False
        Select Case mType
            Case "Start5"
                ' mObject must be of the matching type or CType throws. GC is then re-enabled and
                ' getData_01 is called.
                Dim fi As UiFiles = CType(mObject, UiFiles)
                fi.GC.Enabled = True
                fi.getData_01()
            Case "MsgFiles"
                Dim fi As MsgFiles = CType(mObject, MsgFiles)
                fi.GC.Enabled = True
                fi.getData_01()
        End Select
    End Sub
End Class
