''' <summary>
''' 图片识别机器人 (UI_TYPE 12): while running it takes the new slices one by one
''' (TNB_IMAGE_LIST_SPLIT, LS_RESULT 0 → -1 while checked), fetches each and checks that it is a
''' readable image with content: LS_RESULT 1 lets it on to typing and entry, 2 sets it aside
''' (unreadable or blank).
''' </summary>
Public Class frmPicRobot
    Private mRun As Boolean = False
    Private mLS_ID As String = ""
    Private mCount As Integer = 0

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        mRun = True
        SimpleButton1.Enabled = False
        SimpleButton2.Enabled = True
        getNext()
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' The slice in hand is still finished; no new one is taken.
        mRun = False
        SimpleButton2.Enabled = False
        SimpleButton1.Enabled = True
    End Sub
    Private Sub getNext()
        Dim backDo As New DatabaseBackDo
        backDo.mType = "get_frmPicRobot_01"
        backDo.mForm = Me
        backDo.mKey = ""
        backDo.startRunBGSearch()
    End Sub
    ''' <summary>Runs on the worker; sQuery is appended to the filter.</summary>
    Public Function get_frmPicRobot_01(ByVal sQuery As String) As DataSet
        Dim ds As DataSet = AppDB.getDataSet(sysParams, "SELECT top 1 LS_ID, LS_PATH FROM TNB_IMAGE_LIST_SPLIT where LS_RESULT=0 " & sQuery & " order by LS_PRI desc, LS_DATE")
        If ds.Tables(0).Rows.Count > 0 Then AppDB.UpdateData(sysParams, "TNB_IMAGE_LIST_SPLIT", "LS_ID", ds.Tables(0).Rows(0)("LS_ID").ToString, False, New String() {"LS_RESULT〓-1"})
        Return ds
    End Function
    Public Sub show_frmPicRobot_01(ByVal ds As DataSet)
        Try
            If ds Is Nothing OrElse ds.Tables(0).Rows.Count = 0 Then
                LabelControl1.Text = "没有待识别的切片，已识别 " & mCount.ToString & " 张"
                SimpleButton2_Click(Nothing, Nothing)
                Exit Sub
            End If
            mLS_ID = ds.Tables(0).Rows(0)("LS_ID").ToString
            Dim sRemote As String = ds.Tables(0).Rows(0)("LS_PATH").ToString
            Dim sLocal As String = G_PathUserDocument & "Temp\" & sRemote
            Dim sDir As String = Microsoft.VisualBasic.Left(sLocal, sLocal.LastIndexOf("\") + 1)
            If Not IO.Directory.Exists(sDir) Then IO.Directory.CreateDirectory(sDir)
            Dim backDo As New DatabaseBackDo
            backDo.mType = "downloadfile_frmPicRobot_02"
            backDo.mForm = Me
            backDo.mSql = sLocal
            backDo.mTable = sRemote
            backDo.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "get_frmPicRobot_01 show_frmPicRobot_01", Me, False)
        End Try
    End Sub
    ''' <summary>sFile is the local copy, or "" when the download failed.</summary>
    Public Sub show_frmPicRobot_02(ByVal sFile As String)
        Dim iResult As Integer = 2
        Dim sNote As String = "无法读取"
        Try
            If sFile <> "" Then
                Dim img As Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(sFile)))
                PictureEdit1.Image = img
                If hasContent(New Bitmap(img)) Then
                    iResult = 1
                    sNote = "通过"
                Else
                    sNote = "空白"
                End If
            End If
            AppDB.UpdateData(sysParams, "TNB_IMAGE_LIST_SPLIT", "LS_ID", mLS_ID, False, New String() {"LS_RESULT〓" & iResult.ToString})
            mCount += 1
            MemoEdit1.Text = Format(Now, "HH:mm:ss") & "  " & mLS_ID & "  " & sNote & vbCrLf & MemoEdit1.Text
            LabelControl1.Text = "已识别 " & mCount.ToString & " 张"
        Catch ex As Exception
            ShowError(ex, "downloadfile_frmPicRobot_02 show_frmPicRobot_02", Me, False)
        End Try
        If mRun Then getNext()
    End Sub
    ''' <summary>
    ''' A slice has content when the brightness of up to 64 × 64 sampled points varies with a
    ''' standard deviation of at least 8 (of 255); a blank or one-colour slice does not.
    ''' </summary>
    Public Shared Function hasContent(ByVal bmp As Bitmap) As Boolean
        Dim n As Integer = 0
        Dim sum As Double = 0, sum2 As Double = 0
        Dim stepX As Integer = Math.Max(1, bmp.Width \ 64)
        Dim stepY As Integer = Math.Max(1, bmp.Height \ 64)
        For y As Integer = 0 To bmp.Height - 1 Step stepY
            For x As Integer = 0 To bmp.Width - 1 Step stepX
                Dim c As Color = bmp.GetPixel(x, y)
                Dim v As Double = 0.299 * c.R + 0.587 * c.G + 0.114 * c.B
                sum += v
                sum2 += v * v
                n += 1
            Next
        Next
        If n = 0 Then Return False
        Dim mean As Double = sum / n
        Return Math.Sqrt(Math.Max(0, sum2 / n - mean * mean)) >= 8
    End Function
End Class
