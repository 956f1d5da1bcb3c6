' Stages and saves a single delete configuration for the UI held by mfrmManage. The user first
' picks a table, then a field from it, through frmDataGridDialog. SimpleButton1 stages that choice
' as one row in a DataTable kept in DataGrid1.Tag and shown in the grid. SimpleButton3 removes the
' focused row, a row click copies its values back into the editors, and a double-click edits one
' cell. SimpleButton2 writes the staged table to TNB_DEL. DataGrid1.Tag is the state all handlers
' share.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views

Public Class ConfigDataDel
    Public mfrmManage As frmManage = Nothing
    Public mConfigDataDel As ConfigDataDel = Nothing

    ''' <summary>
    ''' Parallel to mValues: entry i names the grid column that the row click reads into the control
    ''' described by mValues(i).
    ''' </summary>
    Dim mFields() As String = {"字段名", "字段类型", "表名", "删除前执行", "删除后执行", "是否启用"}
    '字段数组  
    Dim mValues() As String = {"ButtonEdit1.Text.Trim", "TextEdit1.Text", "ButtonEdit2.Text", "MemoEdit1.Text", "MemoEdit2.Text", "CheckEdit1.Checked"}
    '控件值数组

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            ' The table is checked before the field, and a failed check exits before anything is
            ' staged.
            If ValidateEmpty(DxErrorProvider1, EnumCheckType.IsNotEmpty, ButtonEdit2, ButtonEdit2.Text, True) = False Then Exit Sub
            If ValidateEmpty(DxErrorProvider1, EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) = False Then Exit Sub
            ' Only one configuration row is allowed, so a second add is refused while the grid
            ' already shows a row.
            If dataview1.RowCount > 0 Then
                MsgBox("只能是一条删除配置！", MsgBoxStyle.Information, "系统提示")
                Exit Sub
            End If
            Dim Fields() As String = {"字段名", "字段类型", "表名", "删除前执行", "删除后执行", "是否启用"}
            ' Values follow the order of Fields, and the checkbox is stored through
            ' getBooleanToYN.
            Dim value() As String = {ButtonEdit1.Text.Trim, TextEdit1.Text, ButtonEdit2.Text, MemoEdit1.Text, MemoEdit2.Text, getBooleanToYN(CheckEdit1.Checked, False)}
            ' The table returned from Tag is stored back into Tag and bound to the grid, so later
            ' handlers see the same table.
            DataGrid1.Tag = getTableSingle(DataGrid1.Tag, Fields, value)
            DataGrid1.DataSource = DataGrid1.Tag
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            If DataGrid1.Tag Is Nothing Then Exit Sub
            ' Fields, fValue and value are parallel. The six captions map to NBD_ columns, and the
            ' seventh, with an empty caption, supplies mfrmManage.mUIID for NBD_UIID.
            Dim Fields() As String = {"字段名", "字段类型", "表名", "删除前执行", "删除后执行", "是否启用", ""}
            Dim fValue() As String = {"NBD_FIELD", "NBD_FIELD_TYPE", "NBD_TABLE", "NBD_SQL1", "NBD_SQL2", "NBD_ACTIVE", "NBD_UIID"}
            Dim value() As String = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mfrmManage.mUIID}
            ' Ties the saved rows to the current UI id through NBD_UIID.
            Dim Relation() As String = {"NBD_UIID", mfrmManage.mUIID, ""}
            Dim dataSet As DataSet = addTableSingle(DataGrid1.Tag, "TNB_DEL", "NBD_ID", Fields, fValue, value, Relation)
            ' A non-Nothing result reports the row count of its first table, and Nothing still
            ' reports completion.
            If dataSet Is Nothing = False Then
                MsgBox("增加成功 " & dataSet.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Try
            Dim dtTable As DataTable = DataGrid1.Tag
            ' Finds the staged row by field name. If no row is focused or nothing matches, the
            ' exception is swallowed and the grid is left as it was.
            dtTable.Rows.Remove(dtTable.Select("字段名='" & dataview1.GetFocusedRowCellValue("字段名").ToString & "'")(0))
            DataGrid1.Tag = dtTable
            DataGrid1.DataSource = dtTable
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonEdit2_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Try

            Dim sqlstr As String
            ' Lists base tables only, excluding views, sorted by name.
            sqlstr = "SELECT TABLE_NAME,TABLE_TYPE FROM INFORMATION_SCHEMA.TABLES where TABLE_TYPE<>'VIEW' order by TABLE_NAME"

            Dim mfrm As New frmDataGridDialog

            mfrm.mType = ""
            mfrm.mQuery = ""

            mfrm.Text = "选取数据"
            mfrm.Bar3.Visible = False
            mfrm.mForm = mfrmManage
            ' Set after the earlier empty value, so the dialog opens in "table" mode and runs the
            ' query passed to getData.
            mfrm.mType = "table"
            mfrm.FormBorderStyle = FormBorderStyle.SizableToolWindow
            mfrm.ShowInTaskbar = False
            mfrm.getData(sqlstr)
            mfrm.ShowDialog()
            If mfrm.mOK = True Then
                ' The chosen table is taken from the dialog only when mOK is set.
                ButtonEdit2.Text = mfrm.dataview1.GetFocusedRowCellValue("表名").ToString()
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    Private Sub ButtonEdit1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            ' A field can only be picked after a table is chosen, because the table name is passed
            ' to the dialog as mQuery.
            If ValidateEmpty(DxErrorProvider1, EnumCheckType.IsNotEmpty, ButtonEdit2, ButtonEdit2.Text, True) = False Then Exit Sub
            Dim mfrm As New frmDataGridDialog
            mfrm.mType = ""
            mfrm.mQuery = ButtonEdit2.Text.Trim
            mfrm.mForm = mfrmManage
            mfrm.mType = "field"
            mfrm.FormBorderStyle = FormBorderStyle.SizableToolWindow
            mfrm.ShowInTaskbar = False
            ' In "field" mode getData receives an empty string, and the dialog works from mQuery.
            mfrm.getData("")
            mfrm.ShowDialog()
            If mfrm.mOK = True Then
                ButtonEdit1.Text = mfrm.dataview1.GetFocusedRowCellValue("字段名").ToString()
                ' The field type is filled from the dialog's "字段类别" column.
                TextEdit1.Text = mfrm.dataview1.GetFocusedRowCellValue("字段类别").ToString()
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub dataview1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataview1.Click
        Try
            Dim i As Integer = 0
            ' i counts through mValues, so mFields(i) is the matching column. For example, at i =
            ' 5 "CheckEdit1.Checked" reads "是否启用" through getBooleanFromYN.
            For Each Value As String In mValues
                Dim values() As String = Value.Split(".".ToCharArray)
                For Each c As Control In LayoutControl1.Controls
                    If c.Name = values(0) Then
                        Select Case values(1)
                            Case "Text"
                                c.Text = dataview1.GetFocusedRowCellValue(mFields(i)).ToString()
                            Case "ItemIndex"
                                DirectCast(c, DevExpress.XtraEditors.LookUpEdit).ItemIndex = CType(dataview1.GetFocusedRowCellValue(mFields(i)).ToString(), Integer)
                            Case "SelectedIndex"
                                DirectCast(c, DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = CType(dataview1.GetFocusedRowCellValue(mFields(i)).ToString(), Integer)
                            Case "Checked"
                                DirectCast(c, DevExpress.XtraEditors.CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(i)).ToString())
                            Case "Tag"
                                c.Tag = dataview1.GetFocusedRowCellValue(mFields(i)).ToString()
                        End Select
                        ' Stops at the first control with that name, and i still advances for
                        ' every mValues entry.
                        Exit For
                    End If
                Next
                i += 1
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dataview1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataview1.DoubleClick
        Try
            Dim mydataview1 As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Converts the mouse position to grid coordinates so the hit test finds the cell under
            ' the cursor.
            Dim pt As Point = mydataview1.GridControl.PointToClient(Control.MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = mydataview1.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                Dim colCaption As String
                ' When no column is hit, nothing is edited.
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    colCaption = info.Column.GetCaption()
                    ' The column caption serves as the field name both for reading the current
                    ' value and for writing it back.
                    Dim myFrm As New frmInput(dataview1.GetFocusedRowCellValue(colCaption).ToString(), "请输入" & colCaption & "：", False, False)
                    myFrm.ShowDialog()
                    If myFrm.booOK = True Then
                        ' The grid is bound to DataGrid1.Tag, so the edit changes the staged table
                        ' that SimpleButton2 saves.
                        dataview1.SetFocusedRowCellValue(colCaption, myFrm.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
