' Keeps a list of circulation items in memory and writes it to TNB_CIRCUL under the UI id in
' mUIID. The DataTable lives in DataGrid1.Tag and is shown in the grid. Add builds a row from the
' editors and Delete removes the focused row by its 标题. Clicking a row copies its cells back into
' the editors, double-clicking edits one cell through an input dialog, and Save passes the table
' to addTableSingle. The caller sets mUIID and mfrmMainCircul before Save or Test runs.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
Public Class ConfigCircul
    Public mUIID As String = "" 'r_ui_id
    Public mfrmMainCircul As frmMainCircul = Nothing
    ''' <summary>
    ''' mFields and mValues are parallel: entry i of mFields is the grid column that fills the
    ''' control named by entry i of mValues.
    ''' </summary>
    Dim mFields() As String = New String() {"标题", "样式", "序号", "当前值名称", "当前值字段", "当前值数据方式", "当前值筛选", "目标值名称", "目标值字段", "目标值数据方式", "目标值筛选"}
    ''' <summary>
    ''' These are "control.property" paths, not values. dataview1_Click splits them on dots, so
    ''' "TextEdit3.Text.Trim" gives control TextEdit3 and property Text, and the third part is
    ''' ignored.
    ''' </summary>
    Dim mValues() As String = New String() {"TextEdit3.Text.Trim", "ComboBoxEdit1.SelectedIndex.ToString", "TextEdit6.Text.Trim", "TextEdit1.Text.Trim", "ButtonEdit1.Text", "ComboBoxEdit2.SelectedIndex.ToString", "TextEdit2.Text", "TextEdit4.Text.Trim", "ButtonEdit2.Text", "ComboBoxEdit3.SelectedIndex.ToString", "TextEdit5.Text"}
    '增加
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            '判断输入
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit3, TextEdit3.Text, True) = False Then
                Exit Sub
            End If
            Dim mFields() As String = New String() {"标题", "样式", "序号", "当前值名称", "当前值字段", "当前值数据方式", "当前值筛选", "目标值名称", "目标值字段", "目标值数据方式", "目标值筛选"}

            Dim mValues() As String = New String() {TextEdit3.Text.Trim, ComboBoxEdit1.SelectedIndex.ToString, TextEdit6.Text.Trim, TextEdit1.Text.Trim, ButtonEdit1.Text, ComboBoxEdit2.SelectedIndex.ToString, TextEdit2.Text, TextEdit4.Text.Trim, ButtonEdit2.Text, ComboBoxEdit3.SelectedIndex.ToString, TextEdit5.Text}

            ' The result is stored back in Tag, so Tag stays the one table that the grid, Delete
            ' and Save all read.
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, mFields, mValues)
            DataGrid1.DataSource = CType(DataGrid1.Tag, DataTable)
            ' This suggests the next sequence number: with 3 rows shown it becomes "4".
            TextEdit6.Text = (dataview1.RowCount + 1).ToString()
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    '删除
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim mDataTable As DataTable = DataGrid1.Tag
            ' Single quotes are doubled so the filter stays valid, for example O'Neil becomes
            ' 标题='O''Neil'. Only the first match is removed when titles repeat. Errors such as no
            ' focused row are swallowed without a message.
            mDataTable.Rows.Remove(mDataTable.Select("标题='" + dataview1.GetFocusedRowCellValue("标题").ToString.Replace("'", "''") + "'")(0))
            DataGrid1.Tag = mDataTable
            DataGrid1.DataSource = mDataTable
        Catch ex As Exception

        End Try
    End Sub
    '保存
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            If DataGrid1.Tag Is Nothing Then Exit Sub
            ' The two empty names line up with CC_UIID and CC_CUSER, which take their values from
            ' mDefault instead of from grid columns.
            Dim mFields() As String = New String() {"标题", "样式", "序号", "当前值名称", "当前值字段", "当前值数据方式", "当前值筛选", "目标值名称", "目标值字段", "目标值数据方式", "目标值筛选", "", ""}
            Dim mTables() As String = New String() {"CC_TITLE", "CC_STYLE", "CC_INDEX", "CC_NOW_NAME", "CC_NOW_FIELD", "CC_NOW_DATA", "CC_NOW_SELECT", "CC_OBJECT_NAME", "CC_OBJECT_FIELD", "CC_OBJECT_DATA", "CC_OBJECT_SELECT", "CC_UIID", "CC_CUSER"}
            ' Nothing leaves the column to the grid value. The last two entries stamp each row
            ' with mUIID and sysParams(1).
            Dim mDefault() As String = New String() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mUIID, sysParams(1)}
            ' This pairs the column CC_UIID with mUIID to scope the write to this UI id.
            Dim mWhereValues() As String = New String() {"CC_UIID", mUIID, ""}
            Dim mReturdDs As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_CIRCUL", "CC_ID", mFields, mTables, mDefault, mWhereValues)
            If mReturdDs IsNot Nothing Then
                ' The count shown is the number of rows in the first table of the returned
                ' DataSet.
                MsgBox("增加成功 " + mReturdDs.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
            End If

        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    '设置数据到列
    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            Dim mIndex As Integer = 0
            ' This walks the form-level arrays; the local copies inside Add are not used here.
            For Each mValue As String In mValues
                If mValue.IndexOf(".") > -1 Then
                    Dim mFieldInfo As String() = mValue.Split(".")
                    For Each vControl As Control In LayoutControl1.Controls
                        ' The first control in LayoutControl1.Controls with a matching name is
                        ' filled, then Exit For stops the search.
                        If vControl.Name = mFieldInfo(0) Then
                            Select Case mFieldInfo(1)
                                Case "Text"
                                    vControl.Text = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case "ItemIndex"
                                    Dim mLookUpEdit As DevExpress.XtraEditors.LookUpEdit = vControl
                                    mLookUpEdit.ItemIndex = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case "SelectedIndex"
                                    Dim mComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit = vControl
                                    ' The cell string is converted implicitly to an index. Add
                                    ' saved SelectedIndex.ToString, so "2" returns to item 2.
                                    mComboBoxEdit.SelectedIndex = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case "Checked"
                                    Dim mCheckEdit As DevExpress.XtraEditors.CheckEdit = vControl
                                    mCheckEdit.Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString)
                                Case "Tag"
                                    vControl.Tag = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                            End Select
                            Exit For
                        End If
                    Next
                End If
                ' The index advances for every entry, including paths without a dot, so it stays
                ' aligned with mFields.
                mIndex += 1
            Next


        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    '管理字段
    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' MousePosition is in screen coordinates and must be made client-relative before the
            ' hit test.
            Dim pt As Point = view.GridControl.PointToClient(MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                Dim colCaption As String
                ' A hit with no column, such as on the row indicator, opens nothing.
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    colCaption = info.Column.GetCaption()
                    ' The caption is used as the field name, so this works only where a column's
                    ' caption equals its field name.
                    Dim frminput As New frmInput(dataview1.GetFocusedRowCellValue(colCaption).ToString, "请输入" + colCaption + "：", False, False)
                    frminput.ShowDialog()
                    ' The cell changes only when the dialog was confirmed.
                    If frminput.booOK Then dataview1.SetFocusedRowCellValue(colCaption, frminput.mValue)
                End If
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    '测试
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ' This asks the owning form to reload its data, so mfrmMainCircul must be set first.
        mfrmMainCircul.getData()
    End Sub
End Class
