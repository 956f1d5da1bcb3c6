' Edits the list of cell-binding rows for one page: each row ties a worksheet cell to a page to
' open, the fields to return, a control type and a filter. The add button turns the editors into a
' row in the DataTable held in DataGrid1.Tag, and a click on a grid row copies that row back into
' the editors through the parallel mFields/mValues arrays. The save button writes the table to
' TNB_EXCEL_CHOOSE under mUIID. Picking a page starts a background query for its BS_SQL, and the
' three field pickers refuse to run until mDsOpen holds a result.
Imports DevExpress.Spreadsheet
Public Class ExcelChooseData
    ''' <summary>
    ''' Owning designer form; SimpleButton5 reads its spreadsheet control, so this must be set
    ''' before that button is used.
    ''' </summary>
    Public mfrmMainExcelDesign As frmMainExcelDesign = Nothing
    ''' <summary>
    ''' Passed as the target object of the background query started when a page is picked, so it
    ''' must point at this form instance before then.
    ''' </summary>
    Public mExcelChooseData As ExcelChooseData = Nothing
    ''' <summary>
    ''' Page id written into NBC_UIID of every saved row and also used as the where key that scopes
    ''' the save.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Only the BS_SQL value of the first row of the first table is read; Nothing means no page
    ''' data has arrived yet.
    ''' </summary>
    Public mDsOpen As DataSet = Nothing
    ''' <summary>
    ''' Grid column captions, paired by index with mValues; the order must match the fields array
    ''' built in SimpleButton2_Click.
    ''' </summary>
    Dim mFields() As String = {"单元格", "工作表", "多单元格校验", "打开页面", "页面名称", "弹出窗宽高", "返回名称字段", "返回值字段", "返回其他", "是否刷新", "只能选叶子", "控件类别", "数据筛选"}
    ''' <summary>
    ''' These strings are never evaluated: dataview1_Click splits each at "." and uses the first
    ''' part as a control name and the second as the property to set, so
    ''' "ComboBoxEdit1.SelectedIndex.ToString" selects the SelectedIndex case for ComboBoxEdit1.
    ''' </summary>
    Dim mValues() As String = {"TextEditCell.Text.Trim", "TextEditSheet.Text.Trim", "TextEdit2.Text.Trim", "ButtonEdit1.Tag.ToString", "ButtonEdit1.Text", "TextEdit1.Text", "ButtonEdit2.Text", "ButtonEdit3.Text", "MemoEdit1.Text", "CheckEdit1.Checked", "CheckEdit2.Checked", "ComboBoxEdit1.SelectedIndex.ToString", "TextEditSel.Text"}

    ''' <summary>
    ''' Adds the editor values as a row of the grid table.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' Only control type 0 requires a page to be chosen; the other types may be added with
        ' ButtonEdit1 empty.
        If ComboBoxEdit1.SelectedIndex = 0 Then
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) Then Exit Sub
        End If
        Try
            ' Tag.ToString is called below, so a missing page id becomes an empty string instead
            ' of throwing.
            If ButtonEdit1.Tag Is Nothing Then
                ButtonEdit1.Tag = ""
            End If
            Dim fields() As String = {"单元格", "工作表", "多单元格校验", "打开页面", "页面名称", "弹出窗宽高", "返回名称字段", "返回值字段", "返回其他", "是否刷新", "只能选叶子", "控件类别", "数据筛选"}
            ' Checkboxes are stored in Y/N form through getBooleanToYN and the combo index as
            ' text, so type 2 is stored as "2"; dataview1_Click converts both back.
            Dim values() As String = {TextEditCell.Text.Trim, TextEditSheet.Text.Trim, TextEdit2.Text.Trim, ButtonEdit1.Tag.ToString, ButtonEdit1.Text, TextEdit1.Text, ButtonEdit2.Text, ButtonEdit3.Text, MemoEdit1.Text, getBooleanToYN(CheckEdit1.Checked, False), getBooleanToYN(CheckEdit2.Checked, False), ComboBoxEdit1.SelectedIndex.ToString, TextEditSel.Text}
            ' The table returned by getTableSingle (the Tag is Nothing on the first add) goes back
            ' into the Tag, which delete and save also read.
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, fields, values)
            DataGrid1.DataSource = CType(DataGrid1.Tag, DataTable)
            ' Only the page name is cleared; the page id stays in ButtonEdit1.Tag.
            ButtonEdit1.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the grid table for this page to the database.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Try
            If DataGrid1.Tag IsNot Nothing Then
                ' fields, reFields and values are parallel: the thirteen captions map to NBC_
                ' columns with Nothing values, and the fourteenth, with an empty caption, carries
                ' mUIID for NBC_UIID.
                Dim fields() As String = {"单元格", "工作表", "多单元格校验", "打开页面", "页面名称", "弹出窗宽高", "返回名称字段", "返回值字段", "返回其他", "是否刷新", "只能选叶子", "控件类别", "数据筛选", ""}
                Dim reFields() As String = {"NBC_CELL", "NBC_SHEET", "NBC_CELL_CHECK", "NBC_OPEN_UIID", "NBC_OPEN_NAME", "NBC_OPEN_SIZE", "NBC_RE_NAME", "NBC_RE_ID", "NBC_RE_OTHER", "NBC_REFRESH", "NBC_LEAF", "NBC_TYPE", "NBC_OPEN_QUERY", "NBC_UIID"}
                Dim values() As String = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mUIID}
                Dim whereKey() As String = {"NBC_UIID", mUIID, ""}
                Dim DsAdd As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_EXCEL_CHOOSE", "NBC_ID", fields, reFields, values, whereKey)
                ' When a DataSet comes back its first table's row count is shown; otherwise only a
                ' completion message appears.
                If Not DsAdd Is Nothing Then
                    MsgBox("增加成功 " & DsAdd.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
                Else
                    MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick the name field from the columns of the chosen page's query.
    ''' </summary>
    Private Sub ButtonEdit2_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Try
            If mDsOpen Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", MsgBoxStyle.Information, "系统提示")
            Else
                ' Reads the first row only; an empty table throws and ends in ShowError.
                Dim dr As DataRow = mDsOpen.Tables(0).Rows(0)
                Dim sql As String = dr("BS_SQL").ToString
                ' With a "|" the query is the third ":"-separated part of the text before the
                ' first "|", so "A:B:select x from t|rest" yields "SELECT X FROM T"; both branches
                ' uppercase the text.
                If sql.IndexOf("|") > -1 Then
                    sql = sql.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
                Else
                    sql = sql.ToUpper
                End If
                Dim strResult As String = DataTableDowith.getSqlTableFields(sql, "请选择", Nothing, "sql", "字段名", "字段类别")
                ' Only the part before the first "|" of the picker result is kept; a result
                ' without "|" leaves the editor unchanged.
                If strResult.IndexOf("|") > -1 Then
                    ButtonEdit2.Text = strResult.Split("|".ToCharArray)(0)
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub ButtonEdit2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit2.EditValueChanged
    End Sub
    ''' <summary>
    ''' Opens the page manager as a dialog so a page can be chosen.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            Dim txtForm As frmMainData = New frmMainData
            txtForm.Text = "页面管理"
            txtForm.mUIID = "af9717a4d4a24039b864fcf503247274"
            txtForm.mOpenType = "new_value"
            txtForm.Width = 960
            txtForm.Height = 580
            txtForm.mBooDialog = True
            txtForm.ShowDialog()
            If txtForm.mBooOK = True Then
                ' The id goes into Tag, which is stored as the page to open; the display name only
                ' goes into Text.
                ButtonEdit1.Tag = txtForm.TreeList1.FocusedNode.GetValue("UI_ID").ToString
                ButtonEdit1.Text = txtForm.TreeList1.FocusedNode.GetDisplayText("页面名称")
                LayoutControlItem10.Tag = Nothing
                Dim sqlValue As String = ""
                ' Single quotes in the id are doubled before being placed in the SQL literal.
                sqlValue = "select BS_SQL from TNB_SQL where BS_UID='" & txtForm.TreeList1.FocusedNode.GetValue("UI_ID").ToString.Replace("'", "''") & "'"
                Dim dbB As DatabaseBackDo = New DatabaseBackDo
                dbB.mType = "single_sql_ExcelChooseData_01"
                dbB.mObject = mExcelChooseData
                dbB.mSql = sqlValue
                ' The query runs in the background; its result is handled through the object
                ' passed as mObject.
                dbB.startRunBGSearch()
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub ButtonEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit1.EditValueChanged
    End Sub
    ''' <summary>
    ''' Same as ButtonEdit2, but fills the value field.
    ''' </summary>
    Private Sub ButtonEdit3_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
        Try
            If mDsOpen Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", MsgBoxStyle.Information, "系统提示")
            Else
                Dim dr As DataRow = mDsOpen.Tables(0).Rows(0)
                Dim sql As String = dr("BS_SQL").ToString
                If sql.IndexOf("|") > -1 Then
                    sql = sql.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
                Else
                    sql = sql.ToUpper
                End If
                Dim strResult As String = DataTableDowith.getSqlTableFields(sql, "请选择", Nothing, "sql", "字段名", "字段类别")
                If strResult.IndexOf("|") > -1 Then
                    ButtonEdit3.Text = strResult.Split("|".ToCharArray)(0)
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub ButtonEdit3_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit3.EditValueChanged
    End Sub
    Private Sub MemoEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoEdit1.EditValueChanged
    End Sub
    ''' <summary>
    ''' Double-click appends the chosen field with no separator, so repeated picks pile up in
    ''' MemoEdit1.
    ''' </summary>
    Private Sub MemoEdit1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoEdit1.MouseDoubleClick
        Try
            If mDsOpen Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", MsgBoxStyle.Information, "系统提示")
            Else
                Dim dr As DataRow = mDsOpen.Tables(0).Rows(0)
                Dim sql As String = dr("BS_SQL").ToString
                If sql.IndexOf("|") > -1 Then
                    sql = sql.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
                Else
                    sql = sql.ToUpper
                End If
                Dim strResult As String = DataTableDowith.getSqlTableFields(sql, "请选择", Nothing, "sql", "字段名", "字段类别")
                If strResult.IndexOf("|") > -1 Then
                    MemoEdit1.Text &= strResult.Split("|".ToCharArray)(0)
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Removes the first table row whose 单元格 matches the focused row; any failure, such as no table
    ''' yet, is swallowed.
    ''' </summary>
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        Try
            Dim dt As DataTable = DataGrid1.Tag
            dt.Rows.Remove(dt.Select("单元格='" & dataview1.GetFocusedRowCellValue("单元格").ToString & "'")(0))
            DataGrid1.Tag = dt
            DataGrid1.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Double-clicking a cell edits its value through an input dialog, using the column caption as
    ''' the field name.
    ''' </summary>
    Private Sub dataview1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim dxMousePt As Point = view.GridControl.PointToClient(MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(dxMousePt)
            If info.InRow OrElse info.InRowCell Then
                Dim fieldName As String
                ' A hit without a column gets "N/A" and no dialog opens.
                If info.Column Is Nothing Then
                    fieldName = "N/A"
                Else
                    fieldName = info.Column.GetCaption
                    Dim inputBox As frmInput = New frmInput(dataview1.GetFocusedRowCellValue(fieldName).ToString, "请输入" & fieldName & "：", False, False)
                    inputBox.ShowDialog()
                    If inputBox.booOK = True Then
                        dataview1.SetFocusedRowCellValue(fieldName, inputBox.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused grid row back into the editors.
    ''' </summary>
    Private Sub dataview1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles dataview1.Click
        Try
            Dim ints As Integer = 0
            For Each str As String In mValues
                Dim strs() As String = str.Split(".".ToCharArray)
                ' Only controls directly inside LayoutControl1 are searched, and the first name
                ' match ends the search.
                For Each ctrl As Control In LayoutControl1.Controls
                    If ctrl.Name = strs(0) Then
                        Select Case strs(1)
                            Case "Text"
                                ctrl.Text = dataview1.GetFocusedRowCellValue(mFields(ints)).ToString
                            Case "ItemIndex"
                                CType(ctrl, DevExpress.XtraEditors.LookUpEdit).ItemIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(ints)).ToString)
                            Case "SelectedIndex"
                                CType(ctrl, DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(ints)).ToString)
                            Case "Checked"
                                CType(ctrl, DevExpress.XtraEditors.CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(ints)).ToString)
                            Case "Tag"
                                ctrl.Tag = dataview1.GetFocusedRowCellValue(mFields(ints)).ToString
                        End Select

                        Exit For
                    End If
                Next
                ' The index advances for every mValues entry, found or not, so it stays aligned
                ' with mFields.
                ints += 1
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Relabels the editors to suit the chosen control type.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        If ComboBoxEdit1.SelectedIndex = 2 Then
            LayoutControlItem10.Text = "单据号前缀："
            LayoutControlItem1.Text = "其他返回："
            ' Type 2 prefills ButtonEdit1 with a template string.
            ButtonEdit1.Text = "B$yy$$MM$|6|"
        ElseIf ComboBoxEdit1.SelectedIndex = 3 Then
            LayoutControlItem10.Text = "下拉数据区域："
            LayoutControlItem1.Text = "其他返回："
        ElseIf ComboBoxEdit1.SelectedIndex = 4 Then
            ' Type 4 changes only this label and leaves LayoutControlItem10 as it was.
            LayoutControlItem1.Text = "返回数据页面ID (Sql)："
        Else
            LayoutControlItem10.Text = "打开页面："
            LayoutControlItem1.Text = "其他返回："
        End If
    End Sub
    ''' <summary>
    ''' Removes every custom in-place cell editor from the designer's active worksheet; the change
    ''' has to be saved and uploaded again to take effect.
    ''' </summary>
    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
        Try
            Dim activeSheet As Worksheet = mfrmMainExcelDesign.SpreadsheetControl1.ActiveWorksheet
            activeSheet.CustomCellInplaceEditors.Clear()
            MsgBox("清除成功，请另存后重新上传！", MsgBoxStyle.Information, "系统提示")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "系统提示")
        End Try
    End Sub
End Class
