' Edits a list of multi-chart settings held as a DataTable in DataGrid1.Tag. The add button pushes
' the editor values into that table, the delete button removes the focused row, clicking a row
' copies its cells back into the editors, and double-clicking a cell edits it through an input
' dialog. Save hands the whole table to DataTableDowith.addTableSingle for TNB_CHART_MUL under
' mUIID. Tag is the state every handler reads, and the grid is rebound to it after each add or
' delete.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class ConfigChartMul
    ''' <summary>
    ''' Written into CM_UIID on save and also passed as the value of the CM_UIID parameter pair to
    ''' addTableSingle.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Must be assigned before SimpleButton4 is clicked, because that handler has no Try block.
    ''' </summary>
    Public mfrmMainChartMul As frmMainChartMul = Nothing

    ''' <summary>
    ''' Grid column names. Position i pairs with mValues(i), so both arrays must keep the same ten
    ''' entries in the same order.
    ''' </summary>
    Dim mFields() As String = {"序号", "标题", "筛选字段1", "筛选字段2", "系列名称", "图表类别", "特殊图表", "开始列", "数值行", "排序"}
    ''' <summary>
    ''' dataview1_Click splits each entry on '.'. The first part names a control in LayoutControl1,
    ''' the second picks the property, and the rest is ignored. For example,
    ''' "ComboBoxEdit6.SelectedIndex.ToString" sets ComboBoxEdit6.SelectedIndex from the 排序 column.
    ''' </summary>
    Dim mValues() As String = {"TextEdit2.Text.Trim", "TextEdit3.Text.Trim", "ComboBoxEdit5.Text", "TextEdit1.Text", "ComboBoxEdit1.Text.Trim", "ComboBoxEdit4.Text", "TextEdit5.Text.Trim", "TextEdit4.Text.Trim", "ComboBoxEdit3.Text.Trim", "ComboBoxEdit6.SelectedIndex.ToString"}
    '增加
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            ' The title is the only required field. If it is empty, DxErrorProvider1 flags
            ' TextEdit3 and the add stops.
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit3, TextEdit3.Text, True) = False Then Exit Sub

            '修改
            Dim mOldValue() As String = {"序号", "标题", "筛选字段1", "筛选字段2", "系列名称", "图表类别", "特殊图表", "开始列", "数值行", "排序"}
            Dim mValuedo() As String = {TextEdit2.Text.Trim, TextEdit3.Text.Trim, ComboBoxEdit5.Text, TextEdit1.Text, ComboBoxEdit1.Text.Trim, ComboBoxEdit4.Text, TextEdit5.Text.Trim, TextEdit4.Text.Trim, ComboBoxEdit3.Text.Trim, ComboBoxEdit6.SelectedIndex.ToString}
            ' Column names and values are matched by position. The returned table replaces Tag so
            ' that delete and save see the new row.
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, mOldValue, mValuedo)

            DataGrid1.DataSource = CType(DataGrid1.Tag, DataTable)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    '删除
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim mtable As DataTable = DataGrid1.Tag
            ' Finds the row by its 序号 text and removes the first match. If no row is focused or
            ' none matches, the exception is caught silently and the table is left unchanged.
            mtable.Rows.Remove(mtable.Select("序号='" & dataview1.GetFocusedRowCellValue("序号").ToString & "'")(0))
            DataGrid1.Tag = mtable
            DataGrid1.DataSource = mtable
        Catch ex As Exception
        End Try
    End Sub
    '保存
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Try
            If DataGrid1.Tag Is Nothing = False Then
                '修改
                Dim mOldValue() As String = {"序号", "标题", "筛选字段1", "筛选字段2", "系列名称", "图表类别", "特殊图表", "开始列", "数值行", "排序", "", ""}
                Dim mField() As String = {"CM_INDEX", "CM_TITLE", "CM_SELECT1", "CM_SELECT2", "CM_SERIES_NAME", "CM_CHART", "CM_CHART_SP", "CM_STRAT_COL", "CM_VALUE_ROW", "CM_SORT", "CM_CUSER", "CM_UIID"}
                Dim mdefValue() As String = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, sysParams(1), mUIID}
                Dim mParams() As String = {"CM_UIID", mUIID, ""}
                Dim mReturnDs As System.Data.DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_CHART_MUL", "CM_ID", mOldValue, mField, mdefValue, mParams)
                ' When a DataSet comes back, the message reports the row count of its first table.
                ' When it is Nothing, a plain completion message is shown.
                If mReturnDs Is Nothing = False Then
                    MsgBox("增加成功 " & mReturnDs.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
                Else
                    MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub dataview1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataview1.Click
        Try
            Dim mIndex As Integer = 0
            For Each mcell As String In mValues
                If mcell.IndexOf(".") > -1 Then
                    Dim mcells() As String = mcell.Split(".".ToCharArray)
                    ' Only direct children of LayoutControl1 are searched, and the first control
                    ' whose name matches is used.
                    For Each GridAndEvent As Control In LayoutControl1.Controls
                        If GridAndEvent.Name = mcells(0) Then
                            Select Case mcells(1)
                                Case "Text"
                                    '对文本框赋值
                                    GridAndEvent.Text = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case "ItemIndex"
                                    CType(GridAndEvent, DevExpress.XtraEditors.LookUpEdit).ItemIndex = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case "SelectedIndex"
                                    ' The cell text is converted implicitly to an integer index,
                                    ' so a stored 排序 of "2" selects the third item.
                                    CType(GridAndEvent, DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case "Checked"
                                    CType(GridAndEvent, DevExpress.XtraEditors.CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString)
                                Case "Tag"
                                    '对文本框赋值
                                    GridAndEvent.Tag = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case Else
                            End Select
                            Exit For
                        End If
                    Next
                End If
                ' Advanced for every entry, including ones without a dot, so the index stays
                ' aligned with mFields.
                mIndex = mIndex + 1
            Next
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub dataview1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataview1.DoubleClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim pt As Point = view.GridControl.PointToClient(Control.MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                Dim colCaption As String
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    colCaption = info.Column.GetCaption()
                    ' The column caption is used as the field name, so this only works while
                    ' captions equal the table's column names.
                    Dim mfrmInput As New frmInput(dataview1.GetFocusedRowCellValue(colCaption).ToString, "请输入" & colCaption & "：", False, False)
                    mfrmInput.ShowDialog()
                    If mfrmInput.booOK = True Then
                        ' The edited value is written back only when the dialog reports OK. A
                        ' cancel leaves the cell unchanged.
                        dataview1.SetFocusedRowCellValue(colCaption, mfrmInput.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        ' Passes the 序号 from the editor to the main form's chart control and reloads its data.
        mfrmMainChartMul.UiChartMul1.mIndex = TextEdit2.Text.Trim
        mfrmMainChartMul.UiChartMul1.getData_01()
    End Sub
End Class
