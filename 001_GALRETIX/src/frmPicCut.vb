Imports DBBase
''' <summary>
''' 图片截取模块 (UI_TYPE 8): "上传图片" adds an image to TNB_IMAGE_LIST; "获取任务" takes the next
''' image nobody has cut (IL_FLAG 0 → 1), "保存切片" cuts it into 横向 × 纵向 equal slices, uploads
''' them and records them in TNB_IMAGE_LIST_SPLIT for checking (frmPicRobot), typing (frmPicsType)
''' and entry (frmPics); the image is then IL_FLAG 2.
''' </summary>
Public Class frmPicCut
    Private mIL_ID As String = ""
    Private mCutX As Integer = 1
    Private mCutY As Integer = 1

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        SimpleButton1.Enabled = False
        MarqueeProgressBarControl1.Visible = True
        Dim backDo As New DatabaseBackDo
        backDo.mType = "getImagesListTask"
        backDo.mForm = Me
        backDo.mKey = ""
        backDo.startRunBGSearch()
    End Sub
    ''' <summary>Runs on the worker; sQuery is appended to the filter.</summary>
    Public Function getImagesListTask(ByVal sQuery As String) As DataSet
        Dim ds As DataSet = AppDB.getDataSet(sysParams, "SELECT top 1 IL_ID, IL_PATH FROM TNB_IMAGE_LIST where IL_FLAG=0 " & sQuery & " order by IL_DATE")
        ' The image leaves the queue before it is shown, so no one else takes it too.
        If ds.Tables(0).Rows.Count > 0 Then AppDB.UpdateData(sysParams, "TNB_IMAGE_LIST", "IL_ID", ds.Tables(0).Rows(0)("IL_ID").ToString, False, New String() {"IL_FLAG〓1"})
        Return ds
    End Function
    Public Sub showImagesListTask(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count = 0 Then
                LabelControl1.Text = "没有待截取的图片"
                SimpleButton1.Enabled = True
                MarqueeProgressBarControl1.Visible = False
                Exit Sub
            End If
            mIL_ID = ds.Tables(0).Rows(0)("IL_ID").ToString
            Dim sRemote As String = ds.Tables(0).Rows(0)("IL_PATH").ToString
            Dim sLocal As String = G_PathUserDocument & "Temp\" & sRemote
            Dim sDir As String = Microsoft.VisualBasic.Left(sLocal, sLocal.LastIndexOf("\") + 1)
            If Not IO.Directory.Exists(sDir) Then IO.Directory.CreateDirectory(sDir)
            PictureEdit1.Properties.NullText = "正在获取文件..."
            Dim backDo As New DatabaseBackDo
            backDo.mType = "downloadfile_frmPicCut"
            backDo.mForm = Me
            backDo.mSql = sLocal
            backDo.mTable = sRemote
            backDo.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "getImagesListTask showImagesListTask", Me, False)
        End Try
    End Sub
    ''' <summary>sFile is the local copy, or "" when the download failed.</summary>
    Public Sub showTaskPic(ByVal sFile As String)
        MarqueeProgressBarControl1.Visible = False
        If sFile = "" Then
            PictureEdit1.Properties.NullText = "文件下载失败！"
            SimpleButton1.Enabled = True
            Exit Sub
        End If
        PictureEdit1.Tag = sFile
        LabelControl1.Text = IO.Path.GetFileName(sFile)
        drawGrid()
        SimpleButton3.Enabled = True
    End Sub
    ''' <summary>Shows the cut lines over a fresh copy of the file, as frmPicSplit does.</summary>
    Private Sub drawGrid()
        If PictureEdit1.Tag Is Nothing Then Exit Sub
        Dim myBitmap As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(PictureEdit1.Tag.ToString)))
        Using g As Graphics = Graphics.FromImage(myBitmap)
            Dim w As Single = myBitmap.Width / Convert.ToSingle(SpinEditX.Value)
            Dim h As Single = myBitmap.Height / Convert.ToSingle(SpinEditY.Value)
            For i As Integer = 0 To Convert.ToInt32(SpinEditX.Value) - 1
                For j As Integer = 0 To Convert.ToInt32(SpinEditY.Value) - 1
                    g.DrawRectangle(Pens.Red, i * w, j * h, w - 1, h - 1)
                Next
            Next
        End Using
        PictureEdit1.Image = myBitmap
    End Sub
    Private Sub SpinEdit_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditX.EditValueChanged, SpinEditY.EditValueChanged
        drawGrid()
    End Sub
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        SimpleButton3.Enabled = False
        MarqueeProgressBarControl1.Visible = True
        mCutX = Convert.ToInt32(SpinEditX.Value)
        mCutY = Convert.ToInt32(SpinEditY.Value)
        Dim backDo As New DatabaseBackDo
        backDo.mType = "saveImagesSplit"
        backDo.mForm = Me
        backDo.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Runs on the worker. Slices are cut from the file on disk (not the picture with its lines),
    ''' row by row, and keep the image's format. Returns the number saved.
    ''' </summary>
    Public Function saveImagesSplit() As Integer
        Dim sFile As String = PictureEdit1.Tag.ToString
        Dim sExt As String = IO.Path.GetExtension(sFile)
        Dim sPath As String = G_PathUserDocument & "Temp\" & GetNewGUID() & "\"
        IO.Directory.CreateDirectory(sPath)
        Dim iCount As Integer = 0
        Dim ds As DataSet = AppDB.GetStruct(sysParams, "TNB_IMAGE_LIST_SPLIT", "")
        Using myBitmap As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(sFile)))
            Dim w As Integer = myBitmap.Width \ mCutX
            Dim h As Integer = myBitmap.Height \ mCutY
            For j As Integer = 0 To mCutY - 1
                For i As Integer = 0 To mCutX - 1
                    Dim sLS_ID As String = GetNewGUID()
                    Dim sLocal As String = sPath & sLS_ID & sExt
                    Using part As Bitmap = myBitmap.Clone(New Rectangle(i * w, j * h, w, h), myBitmap.PixelFormat)
                        Using fs As IO.Stream = IO.File.Create(sLocal)
                            part.Save(fs, myBitmap.RawFormat)
                        End Using
                    End Using
                    Dim sRemote As String = My.Settings.SiteNo & "\Images\" & mIL_ID & "\" & sLS_ID & sExt
                    If Not FileServer.uploadFileFromWS(sysParams, "root", sRemote, sLocal, G_WS, "") Then Throw New Exception("切片上传失败：" & sRemote)
                    Dim dr As DataRow = ds.Tables(0).NewRow
                    dr("LS_ID") = sLS_ID
                    dr("LS_IL_ID") = mIL_ID
                    dr("LS_PATH") = sRemote
                    dr("LS_TYPE") = ""
                    dr("LS_FLAG") = 0
                    dr("LS_RESULT") = 0
                    dr("LS_PRI") = 0
                    dr("LS_DATE") = Now
                    ds.Tables(0).Rows.Add(dr)
                    iCount += 1
                Next
            Next
        End Using
        AppDB.AddNew(sysParams, ds)
        AppDB.UpdateData(sysParams, "TNB_IMAGE_LIST", "IL_ID", mIL_ID, False, New String() {"IL_FLAG〓2"})
        Return iCount
    End Function
    ''' <summary>The count saved, or Nothing when the worker failed (it reports the error).</summary>
    Public Sub saveFinish(ByVal oResult As Object)
        MarqueeProgressBarControl1.Visible = False
        If oResult Is Nothing Then
            SimpleButton3.Enabled = True
            Exit Sub
        End If
        LabelControl1.Text = "已保存切片 " & oResult.ToString & " 张"
        PictureEdit1.Image = Nothing
        PictureEdit1.Tag = Nothing
        PictureEdit1.Properties.NullText = "等待任务"
        mIL_ID = ""
        SimpleButton1.Enabled = True
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim sFile As String = openDialogFile("Image Files(*.jpg;*.jpeg;*.png;*.bmp;)|*.jpg;*.jpeg;*.png;*.bmp;", False)
        If sFile = "" Then Exit Sub
        Dim sIL_ID As String = GetNewGUID()
        SimpleButton2.Enabled = False
        Dim backDo As New DatabaseBackDo
        backDo.mType = "uploadfile_frmPicCut"
        backDo.mForm = Me
        backDo.mObject = sFile
        backDo.mTable = My.Settings.SiteNo & "\Images\" & sIL_ID & IO.Path.GetExtension(sFile)
        backDo.mSql = sFile
        backDo.mKeyValue = sIL_ID
        backDo.startRunBGSearch()
    End Sub
    ''' <summary>After "上传图片": the uploaded image joins the queue.</summary>
    Public Sub uploadFinish(ByVal oFile As Object, ByVal sRemote As String, ByVal sIL_ID As String)
        SimpleButton2.Enabled = True
        Try
            Dim ds As DataSet = AppDB.GetStruct(sysParams, "TNB_IMAGE_LIST", "")
            Dim dr As DataRow = ds.Tables(0).NewRow
            dr("IL_ID") = sIL_ID
            dr("IL_FROM_ID") = sysParams(1)
            dr("IL_PATH") = sRemote
            dr("IL_FLAG") = 0
            dr("IL_DATE") = Now
            ds.Tables(0).Rows.Add(dr)
            AppDB.AddNew(sysParams, ds)
            LabelControl1.Text = "已上传：" & IO.Path.GetFileName(oFile.ToString)
        Catch ex As Exception
            ShowError(ex, "uploadfile_frmPicCut uploadFinish", Me, False)
        End Try
    End Sub
End Class
