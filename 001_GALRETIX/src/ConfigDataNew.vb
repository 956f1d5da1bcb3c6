' Builds one page's list of field definitions in a grid and then writes the list to the database.
' Each definition is typed into editors, checked, and added as a row to a DataTable that is kept
' in DataGrid1.Tag and bound to DataGrid1. Grid rows can be removed, edited by double-click, or
' clicked to load their values back into the editors through the parallel arrays mFields and
' mValues. SimpleButton2 saves the rows to TNB_NEW under mfrmManage.mUIID, so mfrmManage must be
' set first. Choosing a page starts a background SQL query and clears LayoutControlItem10.Tag. The
' return-field pickers refuse to run while that Tag is Nothing.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public Class ConfigDataNew
    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub
    ''' <summary>
    ''' Owning manager form. Its mUIID keys every saved row and the TNB_SQL update, and it is read
    ''' without a Nothing check, so it must be assigned before SimpleButton2 is clicked.
    ''' </summary>
    Public mfrmManage As frmManage = Nothing
    ''' <summary>
    ''' Passed to the background page query as its target object. Nothing in this class assigns it.
    ''' </summary>
    Public mConfigDataNew As ConfigDataNew = Nothing
    ''' <summary>
    ''' Grid column captions, one for each field attribute. The index lines up with mValues: entry i
    ''' of each array describes the same attribute, across all 26 entries.
    ''' </summary>
    Dim mFields() As String = {"字段名", "字段类型", "排序",
                               "中文语言", "英文语言",
                               "是否为空", "是否重复", "是否可修改",
                               "新增前校验", "修改前校验", "删除前校验",
                               "控件类型", "从页面获得", "数据筛选", "是否多选",
                               "返回值字段", "返回名称字段",
                               "弹出窗宽高", "控件最宽",
                               "目标表", "主键", "字段描述",
                               "固定值", "固定值类别", "页面名称", "多选保存"}
    ''' <summary>
    ''' Text descriptors in the form "Control.Property[.Suffix]" that dataview1_Click uses to push a
    ''' grid row back into editors. Only the first two dot-separated parts are used, so
    ''' "TextEdit1.Text.Trim" means control TextEdit1, property Text. ComboBoxEdit4 appears twice,
    ''' once for its Tag (the page id) and once for its Text (the page name).
    ''' </summary>
    Dim mValues() As String = {"TextEdit1.Text.Trim", "ComboBoxEdit1.Text", "ComboBoxEdit5.Text",
                               "TextEdit4.Text.Trim", "TextEdit5.Text.Trim",
                               "CheckEdit2.Checked", "CheckEdit1.Checked", "CheckEdit4.Checked",
                               "TextEdit11.Text", "TextEdit12.Text", "TextEdit13.Text",
                               "ComboBoxEdit3.Text.Trim", "ComboBoxEdit4.Tag.ToString", "TextEdit8.Text.Trim", "CheckEdit3.Checked",
                               "ComboBoxEdit2.Text", "TextEdit9.Text",
                               "TextEdit3.Text.Trim", "CheckEdit5.Checked",
                               "TextEdit2.Text.Trim", "TextEdit10.Text", "TextEdit14.Text.Trim",
                               "MemoEdit1.Text.Trim", "ComboBoxEdit6.SelectedIndex.ToString", "ComboBoxEdit4.Text", "ComboBoxEdit7.SelectedIndex.ToString"}
    ''' <summary>
    ''' Adds the field described by the editors as one new grid row. The checks run in order and the
    ''' first failure exits, so only one error marker shows at a time.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) Then
                Exit Sub
            End If
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit4, TextEdit4.Text, True) Then
                Exit Sub
            End If
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) Then
                Exit Sub
            End If
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit3, ComboBoxEdit3.Text, True) Then
                Exit Sub  '控件类别未选择
            End If
            ' A popup-window control also needs a page to open and a return-value field. Other
            ' control types skip these checks.
            If ComboBoxEdit3.Text = "OpenWindow" Then
                If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit4, ComboBoxEdit4.Text, True) Then
                    Exit Sub  '页面及窗口为空
                End If
                If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit2, ComboBoxEdit2.Text, True) Then
                    Exit Sub  '返回值字段为空
                End If
            End If
            ' mValues below calls ComboBoxEdit4.Tag.ToString, which would throw on Nothing when no
            ' page was ever picked.
            If ComboBoxEdit4.Tag Is Nothing Then ComboBoxEdit4.Tag = ""
            ' These local arrays hide the class fields of the same names but keep the same order,
            ' because dataview1_Click reads rows back by position using the class fields.
            Dim mFields() As String = {"字段名", "字段类型", "排序",
                              "中文语言", "英文语言",
                              "是否为空", "是否重复", "是否可修改",
                              "新增前校验", "修改前校验", "删除前校验",
                              "控件类型", "从页面获得", "数据筛选", "是否多选",
                              "返回值字段", "返回名称字段",
                              "弹出窗宽高", "控件最宽",
                              "目标表", "主键", "字段描述",
                              "固定值", "固定值类别", "页面名称", "多选保存"}
            ' Check boxes become Y/N text through getBooleanToYN, and the two fixed combos store
            ' their SelectedIndex as text. Index 2 becomes "2", and no selection gives "-1", which
            ' dataview1_Click later turns back into an index with CInt.
            Dim mValues() As String = {TextEdit1.Text.Trim, ComboBoxEdit1.Text, ComboBoxEdit5.Text,
                               TextEdit4.Text.Trim, TextEdit5.Text.Trim,
                               getBooleanToYN(CheckEdit2.Checked, False), getBooleanToYN(CheckEdit1.Checked, False), getBooleanToYN(CheckEdit4.Checked, False),
                               TextEdit11.Text, TextEdit12.Text, TextEdit13.Text,
                               ComboBoxEdit3.Text.Trim, ComboBoxEdit4.Tag.ToString, TextEdit8.Text.Trim, getBooleanToYN(CheckEdit3.Checked, False),
                               ComboBoxEdit2.Text, TextEdit9.Text,
                               TextEdit3.Text.Trim, getBooleanToYN(CheckEdit5.Checked, False),
                               TextEdit2.Text.Trim, TextEdit10.Text, TextEdit14.Text.Trim,
                               MemoEdit1.Text.Trim, ComboBoxEdit6.SelectedIndex.ToString, ComboBoxEdit4.Text, ComboBoxEdit7.SelectedIndex.ToString}
            ' DataGrid1.Tag is the working table. It is Nothing before the first add, and whatever
            ' getTableSingle returns replaces it and is then bound to the grid.
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, mFields, mValues)
            DataGrid1.DataSource = DataGrid1.Tag
            ' Only the per-field editors are cleared. The target table (TextEdit2), the key
            ' (TextEdit10) and the check boxes keep their values, so the next field of the same
            ' table needs less typing.
            TextEdit1.Text = ""
            ComboBoxEdit1.Text = ""
            TextEdit3.Text = ""
            TextEdit4.Text = ""
            TextEdit5.Text = ""
            ComboBoxEdit3.EditValue = ""
            ComboBoxEdit4.Text = ""
            ' Suggests the next sort value as ten times the current row count. After 3 rows it
            ' shows "30".
            ComboBoxEdit5.Text = (dataview1.RowCount * 10).ToString
            TextEdit8.Text = ""
            ComboBoxEdit2.Text = ""
            TextEdit9.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the grid rows. Nothing happens until at least one field has been added, because the
    ''' table lives only in DataGrid1.Tag.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            If DataGrid1.Tag IsNot Nothing Then

                ' Grid captions. The trailing empty caption pairs with BN_UIID, a column that has
                ' no grid equivalent.
                Dim aList() As String = {"字段名", "字段类型", "排序",
                              "中文语言", "英文语言",
                              "是否为空", "是否重复", "是否可修改",
                              "新增前校验", "修改前校验", "删除前校验",
                              "控件类型", "从页面获得", "数据筛选", "是否多选",
                              "返回值字段", "返回名称字段",
                              "弹出窗宽高", "控件最宽",
                              "目标表", "主键", "字段描述",
                              "固定值", "固定值类别", "页面名称", "多选保存", ""}
                ' Database column for each caption, in the same positions as aList.
                Dim bList() As String = {"BN_FIELD", "BN_FIELD_TYPE", "BN_INDEX",
                                    "BN_LANG_GB", "BN_LANG_EN",
                                    "BN_EMPTY", "BN_DUPLICATE", "BN_MODIFY",
                                    "BN_CONTROL_ADD", "BN_CONTROL_MOD", "BN_CONTROL_DEL",
                                    "BN_CONTROL_TYPE", "BN_OPEN_UIID", "BN_OPEN_QUERY", "BN_OPEN_MUL_SELECT",
                                    "BN_OPEN_FIELD_VALUE", "BN_OPEN_FIELD_NAME",
                                    "BN_OPEN_SIZE", "BN_MAX_LENGTH",
                                    "BN_OBJECT_TABLE", "BN_OBJECT_KEY", "BN_FIELD_REMARK",
                                    "BN_FIX_VALUE", "BN_FIX_TYPE", "BN_OPEN_NAME", "BN_MUL_SAVE", "BN_UIID"}
                ' Per-column fixed values that line up with bList. Only the last slot, BN_UIID, is
                ' filled, with the current page id.
                Dim cList() As String = {Nothing, Nothing, Nothing,
                                     Nothing, Nothing,
                                     Nothing, Nothing, Nothing,
                                     Nothing, Nothing, Nothing,
                                     Nothing, Nothing, Nothing, Nothing,
                                     Nothing, Nothing,
                                     Nothing, Nothing,
                                     Nothing, Nothing, Nothing,
                                     Nothing, Nothing, Nothing,
                                     Nothing, mfrmManage.mUIID}
                ' Names BN_UIID and the same page id, with a closing empty entry.
                Dim dList() As String = {"BN_UIID", mfrmManage.mUIID, ""}

                Dim dataCheck As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_NEW", "BN_ID", aList, bList, cList, dList)
                ' A returned DataSet reports the row count of its first table. A Nothing result
                ' still shows a neutral completion message, not an error.
                If dataCheck IsNot Nothing Then
                    MsgBox("增加成功 " + dataCheck.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
                Else
                    MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
                End If

                ' The optional SQL in MemoEdit3 is written as a single new row holding only
                ' BS_NEW_SQL. Single quotes in the page id are doubled so the BS_UID literal in
                ' the filter stays closed.
                If MemoEdit3.Text.Trim <> "" Then
                    Dim dataNew As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_SQL", "", Nothing)
                    Dim mrowNew As DataRow = dataNew.Tables(0).NewRow
                    mrowNew("BS_NEW_SQL") = MemoEdit3.Text
                    dataNew.Tables(0).Rows.Add(mrowNew)
                    DBBase.AppDB.UpdateData(sysParams, "TNB_SQL", "BS_UID='" & CStr(mfrmManage.mUIID).Replace("'", "''") & "'",
                                        "BS_NEW_SQL,", dataNew, Nothing)
                End If

            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Field picker for the field name. It needs the target table in TextEdit2 because that table
    ''' name is passed to the dialog as mQuery. mType is set twice, and the later "field" value is
    ''' the one shown to the dialog.
    ''' </summary>
    Private Sub TextEdit1_Click(sender As Object, e As EventArgs) Handles TextEdit1.ButtonClick
        Try
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) Then
                Exit Sub
            End If
            Dim frmManage2 As New frmDataGridDialog
            frmManage2.mType = ""
            frmManage2.mQuery = TextEdit2.Text.Trim
            frmManage2.mForm = mfrmManage
            frmManage2.mType = "field"
            frmManage2.FormBorderStyle = FormBorderStyle.SizableToolWindow
            frmManage2.ShowInTaskbar = False
            frmManage2.getData("")
            frmManage2.ShowDialog()
            If frmManage2.mOK Then
                ' Copies the chosen field's name and its type (字段类别) into the name and type
                ' editors.
                TextEdit1.Text = frmManage2.dataview1.GetFocusedRowCellValue("字段名").ToString
                ComboBoxEdit1.Text = frmManage2.dataview1.GetFocusedRowCellValue("字段类别").ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the first table row whose 字段名 equals the focused row's value. With no focused row,
    ''' no match or no table, the exception is swallowed and the grid is left unchanged.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Dim dt As DataTable = DataGrid1.Tag
            dt.Rows.Remove(dt.Select("字段名='" & dataview1.GetFocusedRowCellValue("字段名").ToString & "'")(0))
            DataGrid1.Tag = dt
            DataGrid1.DataSource = dt
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens page management as a picker dialog. On OK, the page id goes to Tag and the page name
    ''' to Text, and that page's BS_SQL is requested from TNB_SQL in the background.
    ''' </summary>
    Private Sub ComboBoxEdit4_Click(sender As Object, e As EventArgs) Handles ComboBoxEdit4.ButtonClick
        Try
            Dim frmManage2 As New frmMainData
            frmManage2.Text = "页面管理"
            frmManage2.mUIID = "af9717a4d4a24039b864fcf503247274"
            frmManage2.mOpenType = "new_value"
            frmManage2.Width = 960
            frmManage2.Height = 580
            frmManage2.mBooDialog = True
            frmManage2.ShowDialog()
            If frmManage2.mBooOK Then
                ComboBoxEdit4.Tag = frmManage2.TreeList1.FocusedNode.GetValue("UI_ID").ToString
                ComboBoxEdit4.Text = frmManage2.TreeList1.FocusedNode.GetDisplayText("页面名称")
                ' Cleared before the query starts, so the return-field pickers show their "not yet
                ' loaded" message until the new page's data arrives.
                LayoutControlItem10.Tag = Nothing
                Dim mSql As String = ""
                mSql = "select BS_SQL from TNB_SQL where BS_UID='" & frmManage2.TreeList1.FocusedNode.GetValue("UI_ID").ToString.Replace("'", "''") & "'"
                Dim mBack As New DatabaseBackDo
                mBack.mType = "single_sql_ConfigDataNew_01"
                mBack.mObject = mConfigDataNew
                mBack.mSql = mSql
                mBack.startRunBGSearch()
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ComboBoxEdit4_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBoxEdit3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit3.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Adjusts the layout to the chosen control type. OpenWindow enables the popup settings group,
    ''' and AutoNoText only relabels the memo as a numbering rule. Any other type clears every popup
    ''' setting and disables the group, so the row saved next carries no leftover popup values.
    ''' </summary>
    Private Sub ComboBoxEdit3_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit3.SelectedValueChanged
        Try
            If ComboBoxEdit3.Text = "OpenWindow" Then
                LayoutControlGroup2.Enabled = True
                LayoutControlItem25.Text = "固定值：(每行一个)"
            ElseIf ComboBoxEdit3.Text = "AutoNoText" Then
                LayoutControlItem25.Text = "自动流水号规则"
            Else
                LayoutControlItem25.Text = "固定值：(每行一个)"
                LayoutControlItem10.Tag = Nothing
                TextEdit8.Text = ""
                ComboBoxEdit2.Text = ""
                TextEdit9.Text = ""
                CheckEdit3.Checked = False
                LayoutControlGroup2.Enabled = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Lists the columns returned by the chosen page's SQL so one can be picked as the return-value
    ''' field.
    ''' </summary>
    Private Sub ComboBoxEdit2_Click(sender As Object, e As EventArgs) Handles ComboBoxEdit2.ButtonClick
        Try
            If LayoutControlItem10.Tag Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", MsgBoxStyle.Information, "系统提示")
                Exit Sub
            End If
            ' Reads the first row of the page query result. A result with no rows throws here and
            ' is reported through ShowError.
            Dim mRow As DataRow = CType(LayoutControlItem10.Tag, DataSet).Tables(0).Rows(0)
            Dim msql As String
            msql = mRow("BS_SQL").ToString
            ' When BS_SQL contains "|", the part before the first "|" is split on ":" and the
            ' third piece is taken. For example, "A:B:SELECT X FROM T|..." gives "SELECT X FROM
            ' T". Text with fewer than two colons before the "|" throws. Both branches upper-case
            ' the SQL.
            If msql.IndexOf("|") > -1 Then
                msql = msql.ToUpper.Split("|")(0).Split(":")(2)
            Else
                msql = msql.ToUpper
            End If
            Dim field As String = DataTableDowith.getSqlTableFields(msql, "请选择", mfrmManage, "sql", "字段名", "字段类别")
            ' Only a result containing "|" is applied, and only the text before the first "|" is
            ' used, so "ID|INT" sets "ID". Any other result leaves the editor unchanged.
            If field.IndexOf("|") > -1 Then
                ComboBoxEdit2.Text = field.Split("|")(0)
            End If
        Catch ex As Exception
            ShowError(ex, "ComboBoxEdit2_Click", Nothing, False)
        End Try

    End Sub

    Private Sub ComboBoxEdit2_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same lookup as ComboBoxEdit2_Click but fills the return-name field. It has no Try block, so
    ''' a malformed BS_SQL or empty result raises out of the handler.
    ''' </summary>
    Private Sub TextEdit9_Click(sender As Object, e As EventArgs) Handles TextEdit9.ButtonClick
        If LayoutControlItem10.Tag Is Nothing Then
            MsgBox("还没有获得页面数据，请稍后再试！", MsgBoxStyle.Information, "系统提示")
            Exit Sub
        End If
        Dim mRow As DataRow = CType(LayoutControlItem10.Tag, DataSet).Tables(0).Rows(0)
        Dim msql As String
        msql = mRow("BS_SQL").ToString
        If msql.IndexOf("|") > -1 Then
            msql = msql.ToUpper.Split("|")(0).Split(":")(2)
        Else
            msql = msql.ToUpper
        End If
        Dim field As String = DataTableDowith.getSqlTableFields(msql, "请选择", mfrmManage, "sql", "字段名", "字段类别")
        If field.IndexOf("|") > -1 Then
            TextEdit9.Text = field.Split("|")(0)
        End If
    End Sub

    ''' <summary>
    ''' Lists every table whose type is not VIEW, sorted by name, and puts the chosen 表名 into the
    ''' target-table editor.
    ''' </summary>
    Private Sub TextEdit2_Click(sender As Object, e As EventArgs) Handles TextEdit2.ButtonClick
        Try

            Dim sql As String = "SELECT TABLE_NAME,TABLE_TYPE FROM INFORMATION_SCHEMA.TABLES where TABLE_TYPE<>'VIEW' order by TABLE_NAME"

            Dim mForm2 As New frmDataGridDialog
            mForm2.mType = ""
            mForm2.mQuery = ""
            mForm2.Text = "选取数据"
            mForm2.Bar3.Visible = False
            mForm2.mForm = mfrmManage
            mForm2.mType = "table"
            mForm2.FormBorderStyle = FormBorderStyle.SizableToolWindow
            mForm2.ShowInTaskbar = False
            mForm2.getData(sql)
            mForm2.ShowDialog()
            If mForm2.mOK Then
                TextEdit2.Text = mForm2.dataview1.GetFocusedRowCellValue("表名").ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try


    End Sub

    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same field picker as TextEdit1_Click but fills only the key-field editor, and it also needs
    ''' the target table first.
    ''' </summary>
    Private Sub TextEdit10_Click(sender As Object, e As EventArgs) Handles TextEdit10.ButtonClick
        Try
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) Then
                Exit Sub
            End If
            Dim frmManage2 As New frmDataGridDialog
            frmManage2.mType = ""
            frmManage2.mQuery = TextEdit2.Text.Trim
            frmManage2.mForm = mfrmManage
            frmManage2.mType = "field"
            frmManage2.FormBorderStyle = FormBorderStyle.SizableToolWindow
            frmManage2.ShowInTaskbar = False
            frmManage2.getData("")
            frmManage2.ShowDialog()
            If frmManage2.mOK Then
                TextEdit10.Text = frmManage2.dataview1.GetFocusedRowCellValue("字段名").ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try


    End Sub

    ''' <summary>
    ''' Edits a single grid cell through an input dialog.
    ''' </summary>
    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim view As GridView = sender

            ' Obtain the clicked row and column through the view.CalcHitInfo.  
            Dim pt As Point = view.GridControl.PointToClient(Control.MousePosition)
            ' Control.MousePosition is in screen coordinates, so it is converted to the grid's
            ' client coordinates before the hit test.
            Dim info As GridHitInfo = view.CalcHitInfo(pt)

            If info.InRow OrElse info.InRowCell Then
                Dim colId As String
                'Fetch value of the column field from clicked row.
                If info.Column Is Nothing Then
                    colId = "N/A"
                Else
                    ' The caption is passed to GetFocusedRowCellValue as the field name, so
                    ' editing relies on the caption matching the column's field name. A click
                    ' outside any column does nothing.
                    colId = info.Column.GetCaption
                    Dim edit As New frmInput(dataview1.GetFocusedRowCellValue(colId).ToString, "请输入" & colId & "：", False, False)
                    edit.ShowDialog()
                    If edit.booOK Then
                        ' A cancelled dialog leaves the cell unchanged. The new value is written
                        ' to the focused row, not taken from the hit-test row.
                        dataview1.SetFocusedRowCellValue(colId, edit.mValue)
                    End If
                End If

            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    Private Sub TextEdit10_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit10.EditValueChanged

    End Sub

    Private Sub TextEdit9_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBoxEdit4_EditValueChanged_1(sender As Object, e As EventArgs) Handles ComboBoxEdit4.EditValueChanged

    End Sub

    Private Sub TextEdit9_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextEdit9.ButtonClick

    End Sub

    Private Sub ComboBoxEdit2_EditValueChanged_1(sender As Object, e As EventArgs) Handles ComboBoxEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Loads the clicked row back into the editors by walking mValues and mFields in step.
    ''' </summary>
    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            Dim a As Integer = 0
            ' For each descriptor, the first part names a control inside LayoutControl1 and the
            ' second part picks how the cell is applied. For example, entry 5,
            ' "CheckEdit2.Checked", sets CheckEdit2 from the 是否为空 cell through getBooleanFromYN.
            For Each fld As String In mValues
                Dim sp() As String = fld.Split(".")
                For Each ctl As Control In LayoutControl1.Controls
                    If ctl.Name = sp(0) Then
                        Select Case sp(1)
                            Case "Text"
                                ctl.Text = dataview1.GetFocusedRowCellValue(mFields(a)).ToString()
                            Case "ItemIndex"
                                CType(ctl, LookUpEdit).ItemIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(a)).ToString())
                            Case "SelectedIndex"
                                CType(ctl, ComboBoxEdit).SelectedIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(a)).ToString())
                            Case "Checked"
                                CType(ctl, CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(a)).ToString())
                            Case "Tag"
                                ctl.Tag = dataview1.GetFocusedRowCellValue(mFields(a)).ToString()
                        End Select

                        ' Stops at the first control with the matching name. Controls not directly
                        ' in LayoutControl1.Controls are never found, and their entries are
                        ' skipped.
                        Exit For
                    End If
                Next

                ' The index advances for every descriptor, matched or not, so the captions stay
                ' aligned. Any exception stops the loop quietly and leaves the remaining editors
                ' as they were.
                a = a + 1
            Next

        Catch ex As Exception

        End Try
    End Sub

End Class
