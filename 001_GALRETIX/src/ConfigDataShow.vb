' Edits the column definitions of a UI entry that belongs to frmManage. Each row holds a field's
' name, type, width, grouping, totals, visibility, format, captions, sort order and modify
' settings. The working DataTable lives in DataGrid1.Tag and is also the grid's DataSource, and
' the add, remove, edit and save handlers all read it or replace it there. Field names are picked
' from the SQL in the owner's richEditControlSql, and roles are picked through a frmMainData
' dialog. Saving hands the table to DataTableDowith.addTableSingle for TNB_FIELD and then runs the
' owner's SimpleButton5_Click.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports GALRETIX.ValidationData
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base


Public Class ConfigDataShow
    ''' <summary>
    ''' Owner form, read by the save handler, the field pickers and the SQL source, so it must be
    ''' set before any of those handlers run.
    ''' </summary>
    Public mfrmManage As frmManage = Nothing
    ''' <summary>
    ''' Grid column captions, which also name the table columns; entry i pairs with mValues(i), so
    ''' both arrays must keep the same length and order.
    ''' </summary>
    Dim mFields() As String = {"字段名", "字段类型", "宽度", "是否分组", "是否合计", "是否可见", "格式化", "中文语言", "英文语言", "排序", "是否修改", "修改SQL", "修改角色ID", "修改角色名称", "是否柱状数据"}
    ''' <summary>
    ''' Holds control paths, not values: dataview1_Click splits each entry on "." and takes part 0
    ''' as the control name and part 1 as the property, so "TextEdit1.Text.Trim" fills TextEdit1's
    ''' Text and the trailing Trim is ignored.
    ''' </summary>
    Dim mValues() As String = {"TextEdit1.Text.Trim", "ComboBoxEdit1.Text", "TextEdit2.Text.Trim", "ComboBoxEdit3.Text", "ComboBoxEdit4.Text", "ComboBoxEdit2.Text", "TextEdit3.Text", "TextEdit4.Text.Trim", "TextEdit5.Text.Trim", "TextEdit10.Text.Trim", "CheckEdit3.Checked", "MemoEdit1.Text", "ButtonEdit1.Tag.ToString", "ButtonEdit1.Text", "ComboBoxEdit5.Text"}
    ''' <summary>
    ''' Builds one field entry from the editors and passes it with the current table to
    ''' getTableSingle; the table it returns replaces both DataGrid1.Tag and the grid source.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try

            If Not ValidationData.ValidateEmpty(DxErrorProvider1, EnumCheckType.IsNotEmpty, Me.TextEdit1, TextEdit1.Text, True) Then Exit Sub
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, EnumCheckType.IsNotEmpty, Me.TextEdit4, TextEdit4.Text, True) Then Exit Sub
            ' A role is optional, and an empty Tag keeps the ToString below from failing when none
            ' was picked.
            If ButtonEdit1.Tag Is Nothing Then ButtonEdit1.Tag = ""
            ' Shadows the class-level arrays: the captions are the same, but here the second array
            ' holds live editor values instead of control paths.
            Dim mFields() As String = {"字段名", "字段类型", "宽度", "是否分组", "是否合计", "是否可见", "格式化", "中文语言", "英文语言", "排序", "是否修改", "修改SQL", "修改角色ID", "修改角色名称", "是否柱状数据"}
            ' CheckEdit3 is stored as a Y/N string through getBooleanToYN, which dataview1_Click
            ' turns back with getBooleanFromYN.
            Dim mValues() As String = {TextEdit1.Text.Trim, ComboBoxEdit1.Text, TextEdit2.Text.Trim, ComboBoxEdit3.Text, ComboBoxEdit4.Text, ComboBoxEdit2.Text, TextEdit3.Text, TextEdit4.Text.Trim, TextEdit5.Text.Trim, TextEdit10.Text.Trim, modFunction.getBooleanToYN(CheckEdit3.Checked, False), MemoEdit1.Text, ButtonEdit1.Tag.ToString, ButtonEdit1.Text, ComboBoxEdit5.Text}
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, mFields, mValues)
            DataGrid1.DataSource = DataGrid1.Tag
            ' Only name, type, format, both captions, group and sum are reset; width, visibility,
            ' bar flag, modify flag, SQL and role carry over to the next entry.
            TextEdit1.Text = ""
            ComboBoxEdit1.Text = ""
            TextEdit3.Text = ""
            TextEdit4.Text = ""
            TextEdit5.Text = ""
            ComboBoxEdit3.EditValue = 0
            ComboBoxEdit4.EditValue = ""
            ' Suggests the next sort value in steps of ten from the row count, so 4 rows give
            ' "40".
            TextEdit10.Text = (dataview1.RowCount * 10).ToString()
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try


            ' Nothing is written until a table has been built by adding at least one field.
            If DataGrid1.Tag IsNot Nothing Then
                Dim mFields() As String = {"字段名", "字段类型", "宽度", "是否分组", "是否合计", "是否可见", "格式化", "中文语言", "英文语言", "排序", "是否修改", "修改SQL", "修改角色ID", "修改角色名称", "是否柱状数据", ""}
                Dim mNewAddFields() As String = {"BF_NAME", "BF_TYPE", "BF_WIDTH", "BF_GROUP_INDEX", "BF_SUM_TYPE", "BF_VISUAL", "BF_FORMAT", "BF_LANG_GB", "BF_LANG_EN", "BF_INDEX", "BF_ISMODIFY", "BF_SQL_MODIFY", "BF_MODIFY_ROLE", "BF_MODIFY_ROLE_NAME", "BF_ISBAR_DATA", "BF_UIID"}
                ' Arrays are positional: the caption at index i goes to the BF_ column at the same
                ' index. The trailing empty caption has no grid column and pairs with BF_UIID,
                ' whose value is the last entry here, the owner's mUIID; every other entry is
                ' Nothing.
                Dim mNewValueFields() As String = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mfrmManage.mUIID}
                Dim mNowFields() As String = {"BF_UIID", mfrmManage.mUIID, ""}
                Dim mnewData As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_FIELD", "BF_ID", mFields, mNewAddFields, mNewValueFields, mNowFields)

                ' Calls the owner's button handler directly with Nothing for sender and args, so
                ' that handler must accept both.
                mfrmManage.SimpleButton5_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the name, type and Chinese caption from a field chosen out of the owner's SQL through
    ''' getSqlTableFields.
    ''' </summary>
    Private Sub TextEdit1_Click(sender As Object, e As EventArgs) Handles TextEdit1.ButtonClick
        Try

            Dim mSqlAllText As String = ""
            ' With a "|" present, full-width colons in the owner's editor are rewritten to ":",
            ' which changes the owner's text. The part before the first "|" is then split on ":"
            ' and segment 2 is taken, so "A:B:SELECT X FROM T|C" gives "SELECT X FROM T". Fewer
            ' than two colons there raise an error that ShowError reports.
            If mfrmManage.richEditControlSql.Text.IndexOf("|") > -1 Then
                mfrmManage.richEditControlSql.Text = mfrmManage.richEditControlSql.Text.Replace("：", ":")
                mSqlAllText = mfrmManage.richEditControlSql.Text.ToUpper().Split("|")(0).Split(":")(2)
            Else
                mSqlAllText = mfrmManage.richEditControlSql.Text.ToUpper()
            End If
            Dim mFieldDefault As String = DataTableDowith.getSqlTableFields(mSqlAllText, "请选择", mfrmManage, "sql", "字段名", "字段类别")
            ' A chosen field comes back as "name|type"; without a "|" the editors stay unchanged.
            If mFieldDefault.IndexOf("|") > -1 Then
                TextEdit1.Text = mFieldDefault.Split("|")(0)
                ComboBoxEdit1.Text = mFieldDefault.Split("|")(1)
                ' The Chinese caption defaults to the field name, and SimpleButton1 requires both.
                TextEdit4.Text = TextEdit1.Text
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused field by matching its name, not its position. With duplicate names only
    ''' the first match goes; with no focused row or no match, the exception is swallowed and the
    ''' table stays as it was.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try


            Dim mDt As DataTable = DataGrid1.Tag
            mDt.Rows.Remove(mDt.Select("字段名='" + dataview1.GetFocusedRowCellValue("字段名").ToString() + "'")(0))


            DataGrid1.Tag = mDt
            DataGrid1.DataSource = mDt
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Tree and tile modes stay opposite because each CheckedChanged handler sets the other box to
    ''' the inverse; leaving tree mode clears the tree field editors TextEdit8 and TextEdit9.
    ''' </summary>
    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditTree.CheckedChanged
        Try
            CheckEditTile.Checked = Not CheckEditTree.Checked
            If Not CheckEditTree.Checked Then
                TextEdit8.Text = ""
                TextEdit9.Text = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Uses the same SQL extraction as TextEdit1_Click but asks for no type column and keeps only
    ''' the field name.
    ''' </summary>
    Private Sub TextEdit8_Click(sender As Object, e As EventArgs) Handles TextEdit8.ButtonClick
        Try
            Dim mSqlAllText As String = ""
            If mfrmManage.richEditControlSql.Text.IndexOf("|") > -1 Then
                mfrmManage.richEditControlSql.Text = mfrmManage.richEditControlSql.Text.Replace("：", ":")
                mSqlAllText = mfrmManage.richEditControlSql.Text.ToUpper().Split("|")(0).Split(":")(2)
            Else
                mSqlAllText = mfrmManage.richEditControlSql.Text.ToUpper()
            End If
            Dim mFieldDefault As String = DataTableDowith.getSqlTableFields(mSqlAllText, "请选择", mfrmManage, "sql", "字段名", "")
            If mFieldDefault.IndexOf("|") > -1 Then
                TextEdit8.Text = mFieldDefault.Split("|")(0)
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub TextEdit8_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit8.EditValueChanged

    End Sub
    ''' <summary>
    ''' Picks the second tree field the same way as TextEdit8.
    ''' </summary>
    Private Sub TextEdit9_Click(sender As Object, e As EventArgs) Handles TextEdit9.ButtonClick
        Try
            Dim mSqlAllText As String = ""
            If mfrmManage.richEditControlSql.Text.IndexOf("|") > -1 Then
                mfrmManage.richEditControlSql.Text = mfrmManage.richEditControlSql.Text.Replace("：", ":")
                mSqlAllText = mfrmManage.richEditControlSql.Text.ToUpper().Split("|")(0).Split(":")(2)
            Else
                mSqlAllText = mfrmManage.richEditControlSql.Text.ToUpper()
            End If
            Dim mFieldDefault As String = DataTableDowith.getSqlTableFields(mSqlAllText, "请选择", mfrmManage, "sql", "字段名", "")
            If mFieldDefault.IndexOf("|") > -1 Then
                TextEdit9.Text = mFieldDefault.Split("|")(0)
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub TextEdit9_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit9.EditValueChanged

    End Sub

    Private Sub DataGrid1_Click(sender As Object, e As EventArgs) Handles DataGrid1.Click

    End Sub

    ''' <summary>
    ''' Edits one cell through frmInput, but only when the hit test at the mouse lands in a row and
    ''' the column is known.
    ''' </summary>
    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim view As GridView = sender
            Dim pt As Point = view.GridControl.PointToClient(MousePosition)
            Dim info As GridHitInfo = view.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                Dim mInput As String = ""
                Dim colCaption As String
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    colCaption = info.Column.GetCaption()
                    ' Reads the cell by the column caption, which relies on the captions matching
                    ' the table's field names.
                    mInput = (dataview1.GetFocusedRowCellValue(colCaption)).ToString
                    '新建窗口
                    Dim mfrm As New frmInput(mInput, "请输入" + colCaption + "：", False, False)
                    mfrm.ShowDialog()
                    ' Only a confirmed dialog writes back; a cancelled one leaves the cell
                    ' untouched.
                    If mfrm.booOK Then
                        dataview1.SetFocusedRowCellValue(colCaption, mfrm.mValue)
                    End If
                End If

            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused row back into the editors named by the class-level mValues paths.
    ''' </summary>
    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try

            Dim mControl As Control
            Dim i As Integer = 0
            ' i advances in step with mValues, so mFields(i) names the matching column. Controls
            ' are searched among LayoutControl1's direct children, and the first name match ends
            ' the inner loop; any error stops the fill partway with no message.
            For Each v As String In mValues
                Dim mControlaAdd() As String = v.Split(".")
                For Each mControl In LayoutControl1.Controls
                    If mControl.Name = mControlaAdd(0) Then
                        Select Case mControlaAdd(1)
                            Case "Text"
                                mControl.Text = dataview1.GetFocusedRowCellValue(mFields(i)).ToString
                            Case "ItemIndex"
                                Dim con1 As LookUpEdit = mControl
                                con1.ItemIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(i)).ToString)
                            Case "SelectedIndex"
                                Dim con1 As ComboBoxEdit = mControl
                                con1.SelectedIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(i)).ToString)
                            Case "Checked"
                                Dim con1 As CheckEdit = mControl
                                con1.Checked = modFunction.getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(i)).ToString)
                            ' Restores the role id to ButtonEdit1.Tag, while its Text entry
                            ' restores the role name.
                            Case "Tag"
                                mControl.Tag = dataview1.GetFocusedRowCellValue(mFields(i)).ToString
                        End Select
                        Exit For
                    End If
                Next
                i = i + 1
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Opens frmMainData as a modal role picker for a fixed mUIID; on confirmation the focused
    ''' role's id goes to Tag and its name to Text, and SimpleButton1 saves these as the modify
    ''' role.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            Dim mRole As New frmMainData
            mRole.Text = "角色选择"
            mRole.mUIID = "2d4cafc276be41d59963d69de851f557"
            mRole.mOpenType = "new_value"
            mRole.Width = 960
            mRole.Height = 580
            mRole.mBooDialog = True
            mRole.ShowDialog()
            If mRole.mBooOK = True Then
                ' Column names are resolved with getLangName against Tables(1) of the dialog's
                ' data before the focused row is read.
                ButtonEdit1.Tag = mRole.dataview1.GetFocusedRowCellValue(mRole.getLangName(mRole.mDsData_01.Tables(1), "ROLE_ID")).ToString
                ButtonEdit1.Text = mRole.dataview1.GetFocusedRowCellValue(mRole.getLangName(mRole.mDsData_01.Tables(1), "ROLE_NAME")).ToString

            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors CheckEdit2_CheckedChanged, though only the tree handler clears the tree fields.
    ''' </summary>
    Private Sub CheckEditTile_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditTile.CheckedChanged
        CheckEditTree.Checked = Not CheckEditTile.Checked
    End Sub
End Class
