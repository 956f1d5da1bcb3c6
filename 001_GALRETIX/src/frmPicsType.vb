''' <summary>
''' 图片整理器 (UI_TYPE 9): the checked slices that have no entry type yet (TNB_IMAGE_LIST_SPLIT,
''' LS_RESULT=1, LS_TYPE=''); "设置类型" gives the chosen slice a type from frmPicsSelType, after
''' which frmPics can take it for entry. The right list counts the slices of each type.
''' </summary>
Public Class frmPicsType
    Private Sub frmPicsType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        getData_01()
    End Sub
    Private Sub getData_01()
        Dim backDo As New DatabaseBackDo
        backDo.mType = "single_sql_frmPicsType_01"
        backDo.mForm = Me
        backDo.mSql = "SELECT LS_ID, LS_IL_ID, LS_PATH, LS_DATE FROM TNB_IMAGE_LIST_SPLIT where LS_RESULT=1 and LS_TYPE='' order by LS_PRI desc, LS_DATE"
        backDo.startRunBGSearch()
        Dim backDo2 As New DatabaseBackDo
        backDo2.mType = "single_sql_frmPicsType_02"
        backDo2.mForm = Me
        backDo2.mSql = "SELECT LS_TYPE, count(*) AS LS_COUNT FROM TNB_IMAGE_LIST_SPLIT where LS_TYPE<>'' group by LS_TYPE"
        backDo2.startRunBGSearch()
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            GridControl1.DataSource = ds.Tables(0)
            LabelControl1.Text = "待整理：" & ds.Tables(0).Rows.Count.ToString & " 张"
            SimpleButton2.Enabled = ds.Tables(0).Rows.Count > 0
            If ds.Tables(0).Rows.Count > 0 Then showSlice(ds.Tables(0).Rows(0)("LS_PATH").ToString)
        Catch ex As Exception
            ShowError(ex, "single_sql_frmPicsType_01 showData_01", Me, False)
        End Try
    End Sub
    Public Sub showData_02(ByVal ds As DataSet)
        Try
            GridControl2.DataSource = ds.Tables(0)
        Catch ex As Exception
            ShowError(ex, "single_sql_frmPicsType_02 showData_02", Me, False)
        End Try
    End Sub
    Private Sub dataview1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles dataview1.FocusedRowChanged
        If dataview1.FocusedRowHandle >= 0 Then showSlice(dataview1.GetFocusedRowCellValue("LS_PATH").ToString)
    End Sub
    ''' <summary>A slice is fetched once into Temp\ under its LS_PATH.</summary>
    Private Sub showSlice(ByVal sRemote As String)
        Dim sLocal As String = G_PathUserDocument & "Temp\" & sRemote
        If IO.File.Exists(sLocal) Then
            showData_03(sLocal)
        Else
            Dim sDir As String = Microsoft.VisualBasic.Left(sLocal, sLocal.LastIndexOf("\") + 1)
            If Not IO.Directory.Exists(sDir) Then IO.Directory.CreateDirectory(sDir)
            Dim backDo As New DatabaseBackDo
            backDo.mType = "downloadfile_frmPicsType_03"
            backDo.mForm = Me
            backDo.mSql = sLocal
            backDo.mTable = sRemote
            backDo.startRunBGSearch()
        End If
    End Sub
    Public Sub showData_03(ByVal sFile As String)
        Try
            If sFile = "" Then
                PictureEdit1.Image = Nothing
                PictureEdit1.Properties.NullText = "文件下载失败！"
            Else
                PictureEdit1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(sFile)))
            End If
        Catch ex As Exception
            ShowError(ex, "downloadfile_frmPicsType_03 showData_03", Me, False)
        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        getData_01()
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If dataview1.FocusedRowHandle < 0 Then Exit Sub
        Dim mF As New frmPicsSelType
        mF.ShowDialog()
        If Not mF.mBooOK Then Exit Sub
        Try
            AppDB.UpdateData(sysParams, "TNB_IMAGE_LIST_SPLIT", "LS_ID", dataview1.GetFocusedRowCellValue("LS_ID").ToString, False, New String() {"LS_TYPE〓" & mF.mType})
        Catch ex As Exception
            ShowError(ex, "frmPicsType SimpleButton2_Click", Me, False)
        End Try
        getData_01()
    End Sub
End Class
