' Keeps the page's tree roll-up rows in a DataTable held in DataGrid1.Tag and bound to DataGrid1,
' so edits change that table and not the database. New rows are appended through getTableSingle,
' double-click edits the focused row's cells, and delete drops the focused row. Save hands the
' whole table to addTableSingle with the caption-to-column pairs of mFields and mTabFields plus
' the page id. mUIID must be set before saving, since it fills DT_UIID and the where list.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
''' <summary>
''' frmManage tab "树形汇总": the TNB_TREE_DATA rows of page mUIID (tree roll-ups and drill-through of
''' frmMainData). frmManage loads the rows into DataGrid1; cells are edited through frmInput, the
''' drill-through page is picked from the page list, and "保存" replaces the page's rows.
''' </summary>
Public Class ConfigTreeData
    Public mUIID As String = ""
    Public mfrmManage As frmManage = Nothing
    Public mConfigTreeData As ConfigTreeData = Nothing

    ' Column captions as frmManage selects them, in the order of mTabFields.
    Private mFields() As String = {"序号", "分组名称", "一级字段", "二级字段", "三级字段", "字段名称", "数据类型", "字段语言", "筛选及公式", "数据穿透ID", "数据穿透名称", "穿透页面筛选", "数值合计", "柱状数据"}
    ''' <summary>
    ''' mTabFields(i) is the TNB_TREE_DATA column for caption mFields(i); both arrays must keep the
    ''' same length and order, because save pairs them by index and the add button sets defaults by
    ''' position (12 is 数值合计, 13 is 柱状数据).
    ''' </summary>
    Private mTabFields() As String = {"DT_INDEX", "DT_TREE_NAME", "DT_TREE_01", "DT_TREE_02", "DT_TREE_03", "DT_FIELD", "DT_DATA_TYPE", "DT_FIELD_NAME", "DT_SELECT", "DT_CLICK_UIID", "DT_CLICK_NAME", "DT_CLICK_SELECT", "DT_SUM", "DT_BARDATA"}

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            ' A new row starts with empty strings rather than Nothing. Its index is one past the
            ' row count (with 3 rows shown it gets 4), and both Y/N flags start as N.
            Dim values(mFields.Length - 1) As String
            For i As Integer = 0 To values.Length - 1
                values(i) = ""
            Next
            values(0) = (dataview1.RowCount + 1).ToString
            values(12) = "N"
            values(13) = "N"
            ' Tag may still be Nothing before the first row; the returned table is rebound and its
            ' last row focused, so the new row is ready to edit.
            Me.DataGrid1.Tag = getTableSingle(Me.DataGrid1.Tag, mFields, values)
            DataGrid1.DataSource = CType(Me.DataGrid1.Tag, DataTable)
            dataview1.FocusedRowHandle = dataview1.RowCount - 1
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            ' With nothing loaded or added there is no table to save.
            If Me.DataGrid1.Tag Is Nothing Then Exit Sub
            Dim myFields As New List(Of String)(mFields)
            Dim tabFields As New List(Of String)(mTabFields)
            ' One Nothing per grid column keeps tabValues as long as the field lists; only the two
            ' appended entries carry fixed values.
            Dim tabValues As New List(Of String)
            For i As Integer = 0 To mFields.Length - 1
                tabValues.Add(Nothing)
            Next
            ' The two columns the grid does not show take fixed values.
            myFields.Add("") : tabFields.Add("DT_UIID") : tabValues.Add(mUIID)
            myFields.Add("") : tabFields.Add("DT_CUSER") : tabValues.Add(sysParams(1))
            Dim where() As String = {"DT_UIID", mUIID, ""}
            Dim ds As DataSet = addTableSingle(Me.DataGrid1.Tag, "TNB_TREE_DATA", "DT_ID", myFields.ToArray, tabFields.ToArray, tabValues.ToArray, where)
            ' The count shown is the row count of the first table returned; a Nothing result still
            ' ends with a completion message.
            If Not ds Is Nothing Then
                MsgBox("增加成功 " & ds.Tables(0).Rows.Count.ToString, vbInformation, "系统提示")
            Else
                MsgBox("操作完成！", vbInformation, "系统提示")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            If dataview1.FocusedRowHandle < 0 Then Exit Sub
            dataview1.DeleteRow(dataview1.FocusedRowHandle)
            ' AcceptChanges makes the deletion final, so the removed row is gone from the table
            ' that save reads.
            CType(DataGrid1.Tag, DataTable).AcceptChanges()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' "数据穿透ID"/"数据穿透名称" pick a page from the page list; any other cell goes through frmInput.
    ''' </summary>
    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim gridView As GridView = CType(sender, GridView)
            ' DoubleClick carries no location, so the current mouse position is converted to grid
            ' coordinates for the hit test.
            Dim pt As Point = gridView.GridControl.PointToClient(Control.MousePosition)
            Dim info As GridHitInfo = gridView.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                ' A double-click on a part of the row with no column, such as the row indicator,
                ' is ignored.
                If info.Column Is Nothing Then Return
                Dim colCaption As String = info.Column.GetCaption()
                If colCaption = "数据穿透ID" OrElse colCaption = "数据穿透名称" Then
                    ' On OK, the focused page's UI_ID and its 页面名称 text fill both drill-through
                    ' cells of the focused row, so the two always change together.
                    Dim mFrmMain As New GALRETIX.frmMainData
                    mFrmMain.Text = "页面管理"
                    mFrmMain.mUIID = "af9717a4d4a24039b864fcf503247274"
                    mFrmMain.mOpenType = "new_value"
                    mFrmMain.Width = 960
                    mFrmMain.Height = 580
                    mFrmMain.mBooDialog = True
                    mFrmMain.ShowDialog()
                    If mFrmMain.mBooOK = True Then
                        dataview1.SetFocusedRowCellValue("数据穿透ID", mFrmMain.TreeList1.FocusedNode.GetValue("UI_ID").ToString)
                        dataview1.SetFocusedRowCellValue("数据穿透名称", mFrmMain.TreeList1.FocusedNode.GetDisplayText("页面名称"))
                    End If
                Else
                    ' The prompt starts with the current cell text, and the cell is only written
                    ' when frmInput reports OK.
                    Dim frminput As New frmInput(dataview1.GetFocusedRowCellValue(colCaption).ToString, "请输入" & colCaption & "：", False, False)
                    frminput.ShowDialog()
                    If frminput.booOK Then
                        dataview1.SetFocusedRowCellValue(colCaption, frminput.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
