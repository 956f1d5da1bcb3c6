' Builds and saves a list of mapping rows for one section, identified by mUIID and mINDEX; each
' row ties a sheet and cell typed on the form to a column of a database table picked from
' INFORMATION_SCHEMA. Picker buttons open frmDataGridDialog to choose a table, its fields, or the
' fields of a SQL data source, and fill the editors with the choice. The add buttons copy the
' editors into a new row of a working DataTable kept in DataGrid1.Tag through
' DataTableDowith.getTableSingle. SimpleButton6 adds the main row (辅助数据类型 "0") and SimpleButton5
' adds auxiliary rows only once a main row exists. Clicking a grid row copies it back into the
' editors through the parallel mFields/mValues arrays, double-clicking edits one cell, and
' SimpleButton3 writes the whole table to TNB_EXCEL_DATA through DataTableDowith.addTableSingle.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.VisualBasic
Imports DevExpress.XtraLayout
Imports System.Windows.Forms
Public Class ExcelGetData
    ''' <summary>
    ''' Owning designer form. It starts as Nothing and SimpleButton1 calls into it without a check,
    ''' so the creator must assign it before that button is used.
    ''' </summary>
    Public mfrmMainExcelDesign As frmMainExcelDesign = Nothing
    ''' <summary>
    ''' Stamped into ED_UIID on save, and used together with mINDEX in the condition that selects
    ''' this section's existing rows.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Section index. It becomes the "表序列" value of each new row, is saved as ED_DATA_INDEX, and is
    ''' passed to getData_04.
    ''' </summary>
    Public mINDEX As Integer = 0
    ''' <summary>
    ''' Grid column names read back by dataview1_Click. Entry i is paired with descriptor
    ''' mValues(i), so both arrays must keep the same order. The 18th name, "表序列", has no descriptor
    ''' and is never copied back into an editor.
    ''' </summary>
    Dim mFields() As String = {"字段名", "字段类型", "工作表", "单元格", "目标表", "主键", _
                                             "主数据范围", "主数据规则", "收集规则", "辅助数据类型", "辅助数据值", _
                                             "原内容", "替换为", "转换数据源", "获取字段", "筛选条件", "公式计算", "表序列"}
    ''' <summary>
    ''' Each descriptor has the form Control.Property[.Method], and only its first two parts are
    ''' used: the control name and the property. For example, "ComboBoxEdit1.SelectedIndex.ToString"
    ''' sets SelectedIndex of ComboBoxEdit1. Names must match controls placed directly in
    ''' LayoutControl1.
    ''' </summary>
    Dim mValues() As String = {"TextEdit1.Text.Trim", "TextEdit2.Text", "TextEditSheet.Text.Trim", "TextEditCell.Text.Trim", "ButtonEdit1.Text", "ButtonEdit2.Text.Trim", _
                               "ButtonEdit3.Text", "ComboBoxEdit1.SelectedIndex.ToString", "ComboBoxEdit4.SelectedIndex.ToString", "LookUpEdit1.ItemIndex.ToString", "ComboBoxEdit2.Text", _
                               "TextEdit4.Text", "TextEdit5.Text", "TextEdit3.ItemIndex.ToString", "TextEdit6.Text", "TextEdit7.Text", "TextEdit8.Text"}
    ''' <summary>
    ''' Lets the user pick the target table from a list of base tables, with views excluded. On OK,
    ''' the focused row's "表名" cell becomes ButtonEdit1's text, which the field pickers then pass on
    ''' as their query; Cancel leaves the text unchanged.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            Dim str As String = "SELECT TABLE_NAME,TABLE_TYPE FROM INFORMATION_SCHEMA.TABLES where TABLE_TYPE<>'VIEW' order by TABLE_NAME"
            Dim frm As New frmDataGridDialog
            frm.mType = ""
            frm.mQuery = ""
            frm.Text = "选取数据"
            frm.Bar3.Visible = False
            frm.mType = "table"
            frm.getData(str)
            frm.ShowDialog()
            If frm.mOK = True Then
                ButtonEdit1.Text = frm.dataview1.GetFocusedRowCellValue("表名").ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one mapping row taken from the editors. Table, key, field and range are required;
    ''' the lookup is checked only while LayoutControlGroup6 is enabled.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs)
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit2, ButtonEdit2.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit3, ButtonEdit3.Text, True) = False Then Exit Sub
        If LayoutControlGroup6.Enabled = True Then
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, LookUpEdit1, LookUpEdit1.EditValue.ToString, True) = False Then Exit Sub
        End If
        Try
            ' An unselected lookup (-1) is stored as index 0, so the "辅助数据类型" column always
            ' receives a number.
            If LookUpEdit1.ItemIndex = -1 Then
                LookUpEdit1.ItemIndex = 0
            End If
            Dim strFiled() As String = New String() {"字段名", "字段类型", "工作表", "单元格", "目标表", "主键", _
                                             "主数据范围", "主数据规则", "收集规则", "辅助数据类型", "辅助数据值", _
                                             "原内容", "替换为", "转换数据源", "获取字段", "筛选条件", "公式计算", "表序列"}
            ' Values line up one-for-one with strFiled; the last one stamps the row with mINDEX.
            Dim strValue() As String = New String() {TextEdit1.Text.Trim, TextEdit2.Text, TextEditSheet.Text.Trim, TextEditCell.Text.Trim, ButtonEdit1.Text, ButtonEdit2.Text.Trim, _
                                                     ButtonEdit3.Text, ComboBoxEdit1.SelectedIndex.ToString, ComboBoxEdit4.SelectedIndex.ToString, LookUpEdit1.ItemIndex.ToString, ComboBoxEdit2.Text, _
                                                     TextEdit4.Text, TextEdit5.Text, TextEdit3.ItemIndex.ToString, TextEdit6.Text, TextEdit7.Text, TextEdit8.Text, mINDEX.ToString}
            ' getTableSingle receives the current table (Nothing before the first add) and returns
            ' the table to keep. Storing it back in Tag keeps it as the working copy shared by the
            ' other buttons and the grid.
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, strFiled, strValue)

            DataGrid1.DataSource = DataGrid1.Tag
            ' Clears the field type so the next field pick starts blank.
            TextEdit2.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing while no row has been added; otherwise sends the working table to
    ''' addTableSingle with ED_ID as the key column.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton3.Click
        Try
            If DataGrid1.Tag Is Nothing Then
            Else
                ' Grid column names, each matched by position to the database column in strItem.
                ' The two empty names pair with ED_UIID and ED_DATA_INDEX.
                Dim strField() As String = New String() {"字段名", "字段类型", "工作表", "单元格", "目标表", "主键", _
                                            "主数据范围", "范围类型", "主数据规则", "收集规则", "辅助数据类型", "辅助数据值", _
                                            "原内容", "替换为", "转换数据源", "获取字段", "筛选条件", "公式计算", "", ""}
                Dim strItem() As String = New String() {"ED_FIELD", "ED_FIELD_TYPE", "ED_SHEET", "ED_CELL", "ED_TABLE", "ED_KEY", _
                                                       "ED_RANGE", "ED_RANGE_TYPE", "ED_RANGE_ROLE", "ED_RANGE_SKIP", "ED_AS_DATA", "ED_AS_DATA_VALUE", _
                                                       "ED_RE_SOURCE", "ED_RE_REPLACE", "ED_CHANGE_DATA", "ED_CHANGE_FIELD", "ED_CHANGE_SELECT", "ED_FORMULA", "ED_UIID", "ED_DATA_INDEX"}
                ' Only the last two positions carry values, mUIID and mINDEX, which are the same
                ' for every row of this save.
                Dim mValue() As String = New String() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mUIID, mINDEX.ToString}
                ' The third entry is a condition on this section's rows, with single quotes in
                ' mUIID doubled. For example, mUIID "A'B" with mINDEX 2 gives ED_UIID='A''B' and
                ' ED_DATA_INDEX=2.
                Dim strRevalue() As String = New String() {"", "", "ED_UIID='" + Replace(mUIID, "'", "''") + "' and ED_DATA_INDEX=" + mINDEX.ToString}
                Dim dsx As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_EXCEL_DATA", "ED_ID", strField, strItem, mValue, strRevalue)
                ' A Nothing result shows a plain completion message; otherwise the message reports
                ' the row count of the first returned table.
                If dsx Is Nothing Then
                    MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
                Else
                    MsgBox("增加成功 " + dsx.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        ' Hands this section's index to the designer form's getData_04.
        mfrmMainExcelDesign.getData_04(mINDEX)
    End Sub

    ''' <summary>
    ''' Removes the row whose "字段名" matches the focused row. Only the first match is removed, so
    ''' with duplicate field names it may not be the focused row. Any failure, such as no table, no
    ''' focused row or no match, is silently ignored.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton4.Click
        Try
            Dim table As DataTable = DataGrid1.Tag
            ' A field name containing a single quote breaks the Select filter; the resulting
            ' exception is swallowed and nothing is removed.
            table.Rows.Remove(table.Select("字段名='" + dataview1.GetFocusedRowCellValue("字段名").ToString + "'")(0))
            DataGrid1.Tag = table
            DataGrid1.DataSource = table
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Picks the key column from the fields of the table in ButtonEdit1, which must be filled
    ''' first. The chosen "字段名" feeds the "主键" column.
    ''' </summary>
    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Try
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) = False Then Exit Sub
            Dim frm As New frmDataGridDialog
            frm.mType = ""
            frm.mQuery = ButtonEdit1.Text.Trim
            ' In "field" mode the table name travels in mQuery, and getData receives an empty
            ' query string.
            frm.mType = "field"
            frm.getData("")
            frm.ShowDialog()
            If frm.mOK = True Then
                ButtonEdit2.Text = frm.dataview1.GetFocusedRowCellValue("字段名").ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEdit2.Click

    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Picks the mapped field of the table and also copies the dialog's "字段类别" into TextEdit2,
    ''' which is stored as "字段类型".
    ''' </summary>
    Private Sub TextEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextEdit1.ButtonClick
        Try
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) = False Then Exit Sub
            Dim frm As New frmDataGridDialog
            frm.mType = ""
            frm.mQuery = ButtonEdit1.Text.Trim
            frm.mType = "field"
            frm.getData("")
            frm.ShowDialog()
            If frm.mOK = True Then
                TextEdit1.Text = frm.dataview1.GetFocusedRowCellValue("字段名").ToString
                TextEdit2.Text = frm.dataview1.GetFocusedRowCellValue("字段类别").ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub TextEdit1_Click(sender As System.Object, e As System.EventArgs) Handles TextEdit1.Click

    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles TextEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Builds the range from sheet and cell joined by a bar; for example, "Sheet1" and "B3" give
    ''' "Sheet1|B3". The tooltip repeats the full text.
    ''' </summary>
    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
        ButtonEdit3.Text = TextEditSheet.Text + "|" + TextEditCell.Text
        ButtonEdit3.ToolTip = ButtonEdit3.Text
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ButtonEdit3.EditValueChanged

    End Sub

    ''' <summary>
    ''' Choosing "主单ID" or "自增长数字" clears ComboBoxEdit2, the "辅助数据值" source; any other entry keeps
    ''' what was typed there.
    ''' </summary>
    Private Sub LookUpEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles LookUpEdit1.EditValueChanged
        Try
            If LookUpEdit1.Text = "主单ID" Or LookUpEdit1.Text = "自增长数字" Then
                ComboBoxEdit2.Text = ""
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the auxiliary value with the current cell wrapped in dollar signs; for example, cell
    ''' "C5" gives "$C5$".
    ''' </summary>
    Private Sub ComboBoxEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ComboBoxEdit2.ButtonClick
        ComboBoxEdit2.Text = "$" + TextEditCell.Text + "$"
    End Sub

    ''' <summary>
    ''' Adds the main row. A table that already holds a row with "辅助数据类型" 0 is refused, so this
    ''' button never adds a second main row; before the first add, while Tag is Nothing, the check
    ''' is skipped.
    ''' </summary>
    Private Sub SimpleButton6_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton6.Click
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit2, ButtonEdit2.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit3, ButtonEdit3.Text, True) = False Then Exit Sub
        If DataGrid1.Tag Is Nothing Then
        Else
            Dim dtj As DataTable = DataGrid1.Tag
            If dtj.Select("辅助数据类型=0").Length > 0 Then
                MsgBox("主数据已经存在，请删除后再试！", MsgBoxStyle.Information, "系统提示")
                Exit Sub
            End If

        End If
        Try
            If LookUpEdit1.ItemIndex = -1 Then
                LookUpEdit1.ItemIndex = 0
            End If
            Dim strFiled() As String = New String() {"字段名", "字段类型", "工作表", "单元格", "目标表", "主键", _
                                            "主数据范围", "范围类型", "主数据规则", "收集规则", "辅助数据类型", "辅助数据值", _
                                            "原内容", "替换为", "转换数据源", "获取字段", "筛选条件", "公式计算", "表序列"}
            ' Unlike SimpleButton2, this list has a "范围类型" entry taken from ComboBoxEdit3. It also
            ' forces "辅助数据类型" to "0", the marker that SimpleButton5 and dataview1_Click look for.
            Dim strValue() As String = New String() {TextEdit1.Text.Trim, TextEdit2.Text, TextEditSheet.Text.Trim, TextEditCell.Text.Trim, ButtonEdit1.Text, ButtonEdit2.Text.Trim, _
                                                     ButtonEdit3.Text, ComboBoxEdit3.SelectedIndex.ToString, ComboBoxEdit1.SelectedIndex.ToString, ComboBoxEdit4.SelectedIndex.ToString, "0", ComboBoxEdit2.Text, _
                                                     TextEdit4.Text, TextEdit5.Text, TextEdit3.ItemIndex.ToString, TextEdit6.Text, TextEdit7.Text, TextEdit8.Text, mINDEX.ToString}
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, strFiled, strValue)

            DataGrid1.DataSource = DataGrid1.Tag
            TextEdit2.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Adds an auxiliary row and refuses while the table has no main row; while Tag is still
    ''' Nothing the check is skipped. The field and its type come from ButtonEdit4 and TextEdit9,
    ''' and "辅助数据类型" takes the lookup's index.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton5.Click
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit2, ButtonEdit2.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit3, ButtonEdit3.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, LookUpEdit1, LookUpEdit1.EditValue.ToString, True) = False Then Exit Sub
        If DataGrid1.Tag Is Nothing Then
        Else
            Dim dtj As DataTable = DataGrid1.Tag
            If dtj.Select("辅助数据类型=0").Length = 0 Then
                MsgBox("主数据不存在，请先增加主数据！", MsgBoxStyle.Information, "系统提示")
                Exit Sub
            End If

        End If
        Try
            If LookUpEdit1.ItemIndex = -1 Then
                LookUpEdit1.ItemIndex = 0
            End If
            Dim strFiled() As String = New String() {"字段名", "字段类型", "工作表", "单元格", "目标表", "主键", _
                                            "主数据范围", "范围类型", "主数据规则", "收集规则", "辅助数据类型", "辅助数据值", _
                                            "原内容", "替换为", "转换数据源", "获取字段", "筛选条件", "公式计算", "表序列"}
            Dim strValue() As String = New String() {ButtonEdit4.Text.Trim, TextEdit9.Text, TextEditSheet.Text.Trim, TextEditCell.Text.Trim, ButtonEdit1.Text, ButtonEdit2.Text.Trim, _
                                                     ButtonEdit3.Text, ComboBoxEdit3.SelectedIndex.ToString, ComboBoxEdit4.SelectedIndex.ToString, ComboBoxEdit1.SelectedIndex.ToString, LookUpEdit1.ItemIndex.ToString, ComboBoxEdit2.Text, _
                                                     TextEdit4.Text, TextEdit5.Text, TextEdit3.ItemIndex.ToString, TextEdit6.Text, TextEdit7.Text, TextEdit8.Text, mINDEX.ToString}
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, strFiled, strValue)

            DataGrid1.DataSource = DataGrid1.Tag
            TextEdit2.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same field picker as TextEdit1, but it fills ButtonEdit4 and TextEdit9, which SimpleButton5
    ''' uses for auxiliary rows.
    ''' </summary>
    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        Try
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) = False Then Exit Sub
            Dim frm As New frmDataGridDialog
            frm.mType = ""
            frm.mQuery = ButtonEdit1.Text.Trim
            frm.mType = "field"
            frm.getData("")
            frm.ShowDialog()
            If frm.mOK = True Then
                ButtonEdit4.Text = frm.dataview1.GetFocusedRowCellValue("字段名").ToString
                TextEdit9.Text = frm.dataview1.GetFocusedRowCellValue("字段类别").ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit4_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles ButtonEdit4.EditValueChanged

    End Sub

    ''' <summary>
    ''' Lists the columns of the SQL data source held in lookup TextEdit3 so that one can be chosen
    ''' as "获取字段". An empty value exits quietly, and a whitespace-only value asks for a data source
    ''' first.
    ''' </summary>
    Private Sub TextEdit6_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextEdit6.ButtonClick
        Try
            If TextEdit3.EditValue.ToString = "" Then Exit Sub
            Dim strX As String = TextEdit3.EditValue.ToString.ToLower
            If strX.Trim = "" Then
                MsgBox("请先增加数据源！", MsgBoxStyle.Information, "系统提示")
                Exit Sub
            End If
            ' Plain queries are rewritten to return columns but no rows: everything from the first
            ' " where " is cut and " where 1<>1" is appended. For example, "select a,b from t
            ' where x=1" becomes "select a,b from t where 1<>1". Text containing "exec " runs
            ' unchanged.
            If strX.IndexOf("exec ") = -1 Then
                If strX.IndexOf(" where ") > -1 Then
                    strX = Microsoft.VisualBasic.Left(strX, strX.IndexOf(" where ")) & " where 1<>1"
                Else

                    strX = strX & " where 1<>1"
                End If
            End If
            ' Because the text was already lowercased, "$g_year" written in any case is replaced
            ' by the current four-digit year. The whole query, literals included, is then
            ' uppercased.
            strX = strX.Replace("$g_year", Format(Now, "yyyy"))
            strX = strX.ToUpper
            Dim strF As String = ""
            Dim frm As New frmDataGridDialog
            frm.mType = ""
            frm.mQuery = strF
            frm.Text = "当前数据源字段"
            frm.Bar3.Visible = False
            ' In "frmManage" mode, strX is run as given and mQuery stays empty.
            frm.mType = "frmManage"
            frm.getData(strX)
            frm.ShowDialog()
            If frm.mOK = True Then
                TextEdit6.Text = frm.dataview1.GetFocusedRowCellValue("字段名").ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused grid row into the editors. For each descriptor, the control of that name
    ''' in LayoutControl1 is found and its Text, ItemIndex, SelectedIndex, Checked or Tag is set
    ''' from column mFields(i). Only the first control with that name is set.
    ''' </summary>
    Private Sub dataview1_Click(sender As System.Object, e As System.EventArgs) Handles dataview1.Click
        Try


            Dim i As Integer = 0
            For Each str As String In mValues
                Dim x() As String = str.Split(".".ToCharArray)
                For Each ctr As Control In LayoutControl1.Controls
                    If ctr.Name = x(0) Then
                        Select Case x(1)
                            Case "Text"
                                ctr.Text = dataview1.GetFocusedRowCellValue(mFields(i)).ToString
                            Case "ItemIndex"
                                ' ItemIndex and SelectedIndex values pass through CInt, so an
                                ' empty or non-numeric cell throws. The exception is swallowed,
                                ' and the remaining editors keep their previous contents.
                                CType(ctr, DevExpress.XtraEditors.LookUpEdit).ItemIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(i)).ToString)
                            Case "SelectedIndex"
                                CType(ctr, DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(i)).ToString)
                            Case "Checked"
                                CType(ctr, DevExpress.XtraEditors.CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(i)).ToString)
                            Case "Tag"
                                ctr.Tag = dataview1.GetFocusedRowCellValue(mFields(i)).ToString

                        End Select
                        Exit For
                    End If
                Next
                ' i advances once per descriptor, whether or not a control was found, which keeps
                ' it paired with mFields.
                i = i + 1
            Next
            ' A main row ("辅助数据类型" "0") is highlighted in TextEdit1. For any other row, the
            ' main-row editors are cleared and both combos are reset to their first item.
            If dataview1.GetFocusedRowCellValue("辅助数据类型").ToString = "0" Then
                Me.TextEdit1.Properties.Appearance.BackColor = Color.LightYellow
            Else
                Me.TextEdit1.Properties.Appearance.BackColor = Color.White
                Me.TextEdit1.Text = ""
                Me.ButtonEdit3.Text = ""
                Me.ComboBoxEdit1.SelectedIndex = 0
                Me.TextEdit2.Text = ""
                Me.ComboBoxEdit4.SelectedIndex = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Edits one grid cell by double-click, using the hit point at the current mouse position. A
    ''' click outside any row, or on a row but not on a column, opens no editor.
    ''' </summary>
    Private Sub dataview1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles dataview1.DoubleClick
        Try
            Dim View As GridView = sender
            Dim pt As Point = View.GridControl.PointToClient(Control.MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                Dim colCaption As String
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    ' The caption then serves as the field name to read and write the cell, so
                    ' this works only while each column's caption equals its DataTable column
                    ' name.
                    colCaption = info.Column.GetCaption()
                    Dim x As New frmInput(dataview1.GetFocusedRowCellValue(colCaption).ToString, "请输入" + colCaption + "：", False, False)
                    x.ShowDialog()
                    If x.booOK = True Then
                        ' The value goes into the focused row of the grid bound to the DataTable
                        ' in Tag, so SimpleButton3 saves it with the rest.
                        dataview1.SetFocusedRowCellValue(colCaption, x.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Index 4 of ComboBoxEdit1 relabels LayoutControlItem3 as "指定单元格："; every other index restores
    ''' "字段类型：".
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        If ComboBoxEdit1.SelectedIndex = 4 Then
            LayoutControlItem3.Text = "指定单元格："
        Else
            LayoutControlItem3.Text = "字段类型："
        End If
    End Sub
End Class
