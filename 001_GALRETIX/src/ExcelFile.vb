' Attaches files to the record identified by mUIID. Depending on mType, it saves the owning form's
' diagram or report to a temporary file, or uses an already chosen Excel path, then passes the
' local path and a remote path under the site number to a background upload worker. show_Data_01
' receives the upload outcome and, on success, appends a row to the in-memory table kept in
' DataGrid1.Tag. Rows can be removed or edited in the grid, and SimpleButton3 writes the whole
' table to TNB_EXCEL_FILE keyed by mUIID.
Imports System.IO

Public Class ExcelFile
    ''' <summary>
    ''' Handed to the upload worker as its object.
    ''' </summary>
    Public mExcelFile As ExcelFile = Nothing
    Public mUIID As String = ""
    Public mType As String = ""
    ''' <summary>
    ''' Must be the form type named by mType, because the save branches DirectCast it; a mismatch
    ''' throws and is reported by the Catch.
    ''' </summary>
    Public mForm As Form = Nothing

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim tGuid As String = ""
            Select Case mType
                Case "frmMainDiagramDesign"
                    ' Tag holds the local file path. When it is empty, a new GUID-named .xml file
                    ' in the Temp folder is chosen, so later clicks reuse and overwrite that same
                    ' file.
                    If TextEditFile.Tag Is Nothing Then
                        If Not Directory.Exists(G_PathUserDocument + "Temp\") Then
                            Directory.CreateDirectory(G_PathUserDocument + "Temp\")
                        End If
                        Dim tExt As String = ".xml"
                        Dim vPathSave As String = G_PathUserDocument + "Temp\" + GetNewGUID() + tExt
                        TextEditFile.Tag = vPathSave
                    End If
                    Dim form = DirectCast(mForm, frmMainDiagramDesign)
                    form.DiagramControl1.SaveDocument(TextEditFile.Tag.ToString)
                    Dim info As New FileInfo(TextEditFile.Tag.ToString)
                    ' CInt rounds half to even, so 1536 bytes gives 1.5, which becomes "2KB", and
                    ' 2560 bytes gives 2.5, which also becomes "2KB".
                    TextEditSize.Text = CInt(info.Length / 1024).ToString + "KB"
                    tGuid = My.Settings.SiteNo + "\upload\Maps\" + Path.GetFileName(TextEditFile.Tag.ToString)


                Case "frmMainExcelDesign"
                    ' Only the text is checked here; the path that is uploaded is read from
                    ' TextEditFile.Tag.
                    If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEditFile, TextEditFile.Text, True) Then Exit Sub


                    tGuid = My.Settings.SiteNo + "\upload\Excels\" + Path.GetFileName(TextEditFile.Tag.ToString)


                Case "frmReport"
                    If TextEditFile.Tag Is Nothing Then
                        If Not Directory.Exists(G_PathUserDocument + "Temp\") Then
                            Directory.CreateDirectory(G_PathUserDocument + "Temp\")
                        End If
                        Dim tExt As String = ".snx"
                        Dim vPathSave As String = G_PathUserDocument + "Temp\" + GetNewGUID() + tExt
                        TextEditFile.Tag = vPathSave
                    End If
                    Dim form = DirectCast(mForm, frmReport)
                    form.SnapControl1.SaveDocument(TextEditFile.Tag.ToString)
                    Dim info As New FileInfo(TextEditFile.Tag.ToString)
                    TextEditSize.Text = CInt(info.Length / 1024).ToString + "KB"
                    ' Reports go to the same Maps folder as diagrams, differing only by the .snx
                    ' extension.
                    tGuid = My.Settings.SiteNo + "\upload\Maps\" + Path.GetFileName(TextEditFile.Tag.ToString)

                ' For any other mType, tGuid stays empty, yet the upload below still starts.
                Case Else

            End Select
            ' The remote path is stored on the button so that show_Data_01 can record it as the
            ' cloud file value.
            SimpleButton1.Tag = tGuid
            ' Stays disabled until show_Data_01 re-enables it, which keeps uploads from
            ' overlapping.
            SimpleButton1.Enabled = False
            '上传
            Dim mDatabaseBackDo As New DatabaseBackDo
            ' mSql and mTable carry the local source path and the remote target path, not SQL.
            mDatabaseBackDo.mType = "uploadfile_ExcelFile_01"
            mDatabaseBackDo.mSql = TextEditFile.Tag.ToString
            mDatabaseBackDo.mTable = tGuid
            mDatabaseBackDo.mObject = mExcelFile
            mDatabaseBackDo.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "", Nothing, True)
        End Try

    End Sub

    Public Sub show_Data_01(booR As Boolean)
        Try
            If booR Then
                '增加一条数据
                Dim tWhere As String = ""
                If CheckEdit3.Checked Then
                    ' The first pipe-separated field is the CheckEdit3 flag; the remaining fields
                    ' are empty.
                    tWhere = "1|||||||||||||||||||"
                Else
                    tWhere = "0|||||||||||||||||||"
                End If
                CheckEdit3.Tag = tWhere
                Dim arrFild = {"文件名", "大小", "版本", "是否外部打开", "启用附件", "云端文件", "其他配置"}
                ' Values line up with arrFild by position. Version is the row count plus one, so
                ' with 2 rows the new row gets version 3.
                Dim arrValue = {TextEditFile.Text, TextEditSize.Text, (dataview1.RowCount + 1).ToString, getBooleanToYN(CheckEdit1.Checked, False), getBooleanToYN(CheckEdit2.Checked, False), SimpleButton1.Tag.ToString, CheckEdit3.Tag.ToString}
                DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, arrFild, arrValue)
                DataGrid1.DataSource = DataGrid1.Tag
            Else
                MsgBox("上传失败！", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "系统提示")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, True)
        End Try
        ' Runs after success, failure and exceptions alike, so the button is always re-enabled.
        SimpleButton1.Enabled = True
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            Dim tDatatable As DataTable = DataGrid1.Tag
            ' Removes the first row whose file name matches the focused row, with quotes doubled
            ' for the Select filter. Any error, such as no focused row or no match, is silently
            ' ignored.
            tDatatable.Rows.Remove(tDatatable.Select("文件名='" + dataview1.GetFocusedRowCellValue("文件名").ToString.Replace("'", "''") + "'")(0))
            DataGrid1.Tag = tDatatable
            DataGrid1.DataSource = tDatatable
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try

            If DataGrid1.Tag Is Nothing Then Exit Sub

            Dim tWhere As String = ""
            If CheckEdit3.Checked Then
                tWhere = "1|||||||||||||||||||"
            Else
                tWhere = "0|||||||||||||||||||"
            End If
            CheckEdit3.Tag = tWhere


            ' The eighth, empty caption pairs with EF_UIID, whose value comes from arrFildSqlValue
            ' rather than from the grid.
            Dim arrFild = {"文件名", "大小", "版本", "是否外部打开", "启用附件", "云端文件", "其他配置", ""}
            Dim arrFildSql = {"EF_NAME", "EF_SIZE", "EF_VERSION", "EF_IS_INPUT", "EF_IS_ATT", "EF_URL", "EF_STRING_01", "EF_UIID"}
            Dim arrFildSqlValue As String() = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mUIID}
            ' Scopes the write to rows where EF_UIID equals mUIID.
            Dim arrWhere = {"EF_UIID", mUIID, ""}
            Dim dataSet As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_EXCEL_FILE", "EF_ID", arrFild, arrFildSql, arrFildSqlValue, arrWhere)
            If dataSet IsNot Nothing Then
                MsgBox("增加成功 " + dataSet.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "系统提示")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub


    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' 鼠标相对 GridControl 的坐标
            Dim pt As Point = View.GridControl.PointToClient(Control.MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(pt)
            ' Only clicks that land on a row or cell open the editor.
            If info.InRow OrElse info.InRowCell Then
                '点击记录单元才有处理
                Dim tCaption As String
                If info.Column Is Nothing Then
                    tCaption = "N/A"
                Else
                    tCaption = info.Column.GetCaption()
                    ' The column caption is used as the field name and prefills the current value,
                    ' so this relies on captions matching field names.
                    Dim mfrmInpWH As New frmInput(dataview1.GetFocusedRowCellValue(tCaption).ToString, "请输入" + tCaption + "：", False, False)
                    mfrmInpWH.ShowDialog()
                    ' The value is written back only when confirmed, and the change goes into the
                    ' bound table that SimpleButton3 saves.
                    If mfrmInpWH.booOK Then dataview1.SetFocusedRowCellValue(tCaption, mfrmInpWH.mValue)
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
