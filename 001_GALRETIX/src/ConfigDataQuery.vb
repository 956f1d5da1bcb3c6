' Edits the query-condition fields of one UI page in a grid and saves them to the TNB_QUERY table.
' Input controls fill a row that SimpleButton1 appends to the DataTable held in DataGrid1.Tag;
' clicking a grid row copies it back into the controls, and SimpleButton2 writes the whole table
' under mUIID. Field pickers read table names from the SQL text of whichever host form reference
' is set. Choosing a popup page starts a background query for that page's SQL, and the
' return-field pickers refuse to run until LayoutControlItem10.Tag holds that result.
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSpreadsheet.Utils
Imports DevExpress.Office.Utils
Imports System.Drawing

Public Class ConfigDataQuery

    ''' <summary>
    ''' Page id whose conditions are edited; SimpleButton2 writes it into BQ_UIID and also uses it
    ''' as the filter for the save.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Host form references; TextEdit1's picker checks mfrmManage first, then mfrmReport, then
    ''' mfrmMainDiagramDesign, so the first one set wins.
    ''' </summary>
    Public mfrmManage As frmManage = Nothing
    Public mfrmReport As frmReport = Nothing
    ''' <summary>
    ''' Handed to the background query as its target object when a popup page is chosen.
    ''' </summary>
    Public mConfigDataQuery As ConfigDataQuery = Nothing
    Public mfrmMainDiagramDesign As frmMainDiagramDesign = Nothing

#Region "数据查询设置"
    ''' <summary>
    ''' Grid column captions, paired by position with mValues; both arrays hold 13 entries and must
    ''' stay aligned.
    ''' </summary>
    Dim mFields() As String = {"排序", "字段名", "字段类型", "比较符", "控件类型", "从页面获得", "数据筛选", "是否多选", "返回值字段", "返回名称字段", "弹出窗宽高", "中文语言", "英文语言"}
    ''' <summary>
    ''' Each entry is a "ControlName.Property" path that dataview1_Click splits at the dots, e.g.
    ''' "ComboBoxEdit5.Text.Trim" gives control ComboBoxEdit5 and case "Text", while
    ''' "CheckEdit3.Checked" gives "Checked". Only the first two segments are used.
    ''' </summary>
    Dim mValues() As String = {"ComboBoxEdit5.Text.Trim", "TextEdit1.Text.Trim", "ComboBoxEdit1.Text", "TextEdit2.Text.Trim", "ComboBoxEdit3.Text", "ComboBoxEdit4.Tag.ToString", "TextEdit8.Text", "CheckEdit3.Checked", "ComboBoxEdit2.Text", "TextEdit9.Text", "TextEdit3.Text.Trim", "TextEdit4.Text.Trim", "TextEdit5.Text.Trim"}
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Field name, Chinese label, comparison operator and control type are required; each
            ' failed check returns early and leaves the grid unchanged.
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then Return
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit4, TextEdit4.Text, True) = False Then Return
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) = False Then Return
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit3, ComboBoxEdit3.Text, True) = False Then Return
            ' Only a popup control needs a source page and a return value field, matching the
            ' group that ComboBoxEdit3 enables.
            If ComboBoxEdit3.Text = "OpenWindow" Then
                If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit4, ComboBoxEdit4.Text, True) = False Then Return
                If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit2, ComboBoxEdit2.Text, True) = False Then Return
            End If
            ' Without this, ComboBoxEdit4.Tag.ToString below would throw when no page was ever
            ' picked.
            If ComboBoxEdit4.Tag Is Nothing Then ComboBoxEdit4.Tag = ""
            ' These local arrays shadow the class fields and hold real values; the checkbox is
            ' stored as a Y/N-style string via getBooleanToYN.
            Dim mFields() As String = {"排序", "字段名", "字段类型", "比较符", "控件类型", "从页面获得", "数据筛选", "是否多选", "返回值字段", "返回名称字段", "弹出窗宽高", "中文语言", "英文语言"}
            Dim mValues() As String = {ComboBoxEdit5.Text.Trim, TextEdit1.Text.Trim, ComboBoxEdit1.Text, TextEdit2.Text.Trim, ComboBoxEdit3.Text, ComboBoxEdit4.Tag.ToString, TextEdit8.Text, getBooleanToYN(CheckEdit3.Checked, False), ComboBoxEdit2.Text, TextEdit9.Text, TextEdit3.Text.Trim, TextEdit4.Text.Trim, TextEdit5.Text.Trim}
            ' The table kept in Tag goes through getTableSingle with the new pair of arrays, and
            ' the returned table is both stored back in Tag and bound to the grid.
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, mFields, mValues)
            DataGrid1.DataSource = DataGrid1.Tag
            ' Only some inputs are cleared; the operator, filter, return fields, English label and
            ' checkbox keep their values for the next entry.
            TextEdit1.Text = ""
            ComboBoxEdit1.Text = ""
            TextEdit3.Text = ""
            TextEdit4.Text = ""
            ComboBoxEdit3.EditValue = ""
            ComboBoxEdit4.Text = ""
            ' Suggests the next sort value as ten times the row count, e.g. 3 rows gives "30".
            ComboBoxEdit5.Text = (dataview1.RowCount * 10).ToString
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            If DataGrid1.Tag Is Nothing = False Then
                ' The 14th entry has an empty caption and is paired with BQ_UIID, whose only
                ' non-Nothing new value is mUIID, so every saved row is tied to this page.
                Dim mFields() As String = {"排序", "字段名", "字段类型", "比较符", "控件类型", "从页面获得", "数据筛选", "是否多选", "返回值字段", "返回名称字段", "弹出窗宽高", "中文语言", "英文语言", ""}
                Dim mValues() As String = {"BQ_INDEX", "BQ_FIELD", "BQ_FIELD_TYPE", "BQ_COMPARE", "BQ_CONTROL_TYPE", "BQ_OPEN_UIID", "BQ_OPEN_QUERY", "BQ_OPEN_MUL_SELECT", "BQ_OPEN_FIELD_VALUE", "BQ_OPEN_FIELD_NAME", "BQ_OPEN_SIZE", "BQ_LANG_GB", "BQ_LANG_EN", "BQ_UIID"}
                Dim mNewValues() As String = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mUIID}
                ' Restricts the save to rows of TNB_QUERY whose BQ_UIID equals mUIID; BQ_ID is
                ' passed as the key column.
                Dim WhereField() As String = {"BQ_UIID", mUIID, ""}
                Dim ds As System.Data.DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_QUERY", "BQ_ID", mFields, mValues, mNewValues, WhereField)
                If ds Is Nothing = False Then
                    ' A non-null result reports the row count of its first table; Nothing still
                    ' counts as finished, not as an error.
                    MsgBox("增加成功 " & ds.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
                Else
                    MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub TextEdit1_Click(sender As Object, e As EventArgs) Handles TextEdit1.ButtonClick
        Dim mTableName As String = ""
        If mfrmManage Is Nothing = False Then
            ' A "|" in the SQL text means the table name is the third ":"-separated part before
            ' the first "|", e.g. "A:B:ORDERS|..." gives "ORDERS". Full-width colons are first
            ' replaced in the editor itself, so the host's SQL text is changed.
            If mfrmManage.richEditControlSql.Text.IndexOf("|") > -1 Then
                mfrmManage.richEditControlSql.Text = mfrmManage.richEditControlSql.Text.Replace("：", ":")
                mTableName = mfrmManage.richEditControlSql.Text.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
            Else
                mTableName = mfrmManage.richEditControlSql.Text.ToUpper
            End If
            ' The picker returns "name|type"; if there is no "|", for example when nothing was
            ' chosen, both fields stay as they were.
            Dim mam As String = DataTableDowith.getSqlTableFields(mTableName, "请选择", mfrmManage, "sql", "字段名", "字段类别")
            If mam.IndexOf("|") > -1 Then
                TextEdit1.Text = mam.Split("|".ToCharArray)(0)
                ComboBoxEdit1.Text = mam.Split("|".ToCharArray)(1)
            End If
        ElseIf mfrmReport Is Nothing = False Then
            If mfrmReport.ConfigSnapReport1.DataSource1.richEditControlSql.Text.IndexOf("|") > -1 Then
                mfrmReport.ConfigSnapReport1.DataSource1.richEditControlSql.Text = mfrmReport.ConfigSnapReport1.DataSource1.richEditControlSql.Text.Replace("：", ":")
                mTableName = mfrmReport.ConfigSnapReport1.DataSource1.richEditControlSql.Text.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
            Else
                mTableName = mfrmReport.ConfigSnapReport1.DataSource1.richEditControlSql.Text.ToUpper
            End If
            Dim mam As String = DataTableDowith.getSqlTableFields(mTableName, "请选择", mfrmReport, "sql", "字段名", "字段类别")
            If mam.IndexOf("|") > -1 Then
                TextEdit1.Text = mam.Split("|".ToCharArray)(0)
                ComboBoxEdit1.Text = mam.Split("|".ToCharArray)(1)
            End If
        ElseIf mfrmMainDiagramDesign Is Nothing = False Then
            ' The diagram designer has no SQL to read, so the field becomes freely editable
            ' instead.
            TextEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        End If
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Dim mDt As System.Data.DataTable = CType(DataGrid1.Tag, System.Data.DataTable)
            ' Removes the first row whose field name matches the focused row. Any error, such as
            ' having no focused row, is swallowed with no message.
            Dim rows() As DataRow = mDt.Select("字段名='" & dataview1.GetFocusedRowCellValue("字段名").ToString & "'")
            mDt.Rows.Remove(rows(0))
            DataGrid1.Tag = mDt
            DataGrid1.DataSource = mDt
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBoxEdit4_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ComboBoxEdit4.ButtonClick
        Try
            ' Opens the page list as a modal picker; the fixed mUIID selects which page list
            ' frmMainData shows.
            Dim mfrmMainData As frmMainData = New frmMainData
            mfrmMainData.Text = "页面管理"
            mfrmMainData.mUIID = "af9717a4d4a24039b864fcf503247274"
            mfrmMainData.mOpenType = "new_value"
            mfrmMainData.Width = 960
            mfrmMainData.Height = 580
            mfrmMainData.mBooDialog = True
            mfrmMainData.ShowDialog()
            If mfrmMainData.mBooOK = True Then
                ' The UI_ID goes into Tag, which SimpleButton1 saves as 从页面获得, while Text only
                ' shows the page name.
                ComboBoxEdit4.Tag = mfrmMainData.TreeList1.FocusedNode.GetValue("UI_ID").ToString
                ComboBoxEdit4.Text = mfrmMainData.TreeList1.FocusedNode.GetDisplayText("页面名称")
                ' Clears the earlier page data so the ComboBoxEdit2 and TextEdit9 pickers report
                ' "not ready" until the new result is placed in this Tag.
                LayoutControlItem10.Tag = Nothing
                '获得页面数据
                Dim tSql As String = ""
                ' Single quotes in the id are doubled so they cannot end the SQL string literal.
                tSql = "select BS_SQL from TNB_SQL where BS_UID='" & mfrmMainData.TreeList1.FocusedNode.GetValue("UI_ID").ToString.Replace("'", "''") & "'"
                Dim DatabaseBackDo As New DatabaseBackDo
                DatabaseBackDo.mType = "single_sql_ConfigDataQuery_01"
                DatabaseBackDo.mObject = mConfigDataQuery
                DatabaseBackDo.mSql = tSql
                ' The query runs in the background, so this handler returns before the page SQL is
                ' available.
                DatabaseBackDo.startRunBGSearch()
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ComboBoxEdit3_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit3.SelectedValueChanged
        Try
            If ComboBoxEdit3.Text = "OpenWindow" Then
                ' The popup settings are editable only for OpenWindow, the one control type whose
                ' extra fields SimpleButton1 checks.
                LayoutControlGroup2.Enabled = True
            Else
                LayoutControlGroup2.Enabled = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ComboBoxEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ComboBoxEdit2.ButtonClick
        Try
            If LayoutControlItem10.Tag Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", MsgBoxStyle.Information, "系统提示")
                Return
            End If
            Dim mDataSet As System.Data.DataSet = LayoutControlItem10.Tag
            ' Uses BS_SQL from the first row of the first table of the fetched page data; an empty
            ' result throws and goes to ShowError.
            Dim mDataRow As DataRow = mDataSet.Tables(0).Rows(0)
            '获得表字段
            Dim mTableName As String = mDataRow("BS_SQL").ToString
            ' Same table-name rule as TextEdit1's picker, but full-width colons are not converted
            ' here, and mfrmManage is passed even when the host is a report.
            If mTableName.IndexOf("|") > -1 Then
                mTableName = mTableName.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
            Else
                mTableName = mTableName.ToUpper
            End If
            Dim mam As String = DataTableDowith.getSqlTableFields(mTableName, "请选择", mfrmManage, "sql", "字段名", "字段类别")
            If mam.IndexOf("|") > -1 Then
                ' Only the field name before "|" is kept as the popup's return value field.
                ComboBoxEdit2.Text = mam.Split("|".ToCharArray)(0)
            End If
        Catch ex As Exception
            ShowError(ex, "ComboBoxEdit2_Click", Nothing, False)
        End Try
    End Sub

    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim CurView As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim p As Point = CurView.GridControl.PointToClient(MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = CurView.CalcHitInfo(p)
            ' Clicks outside a row or cell do nothing; a hit with no column sets "N/A" and opens
            ' no dialog.
            If info.InRow OrElse info.InRowCell Then
                Dim currentColumn As String
                If info.Column Is Nothing Then
                    currentColumn = "N/A"
                Else
                    currentColumn = info.Column.GetCaption()
                    ' The cell is read and written by the column caption, which works only while
                    ' the caption matches the column's field name.
                    Dim mfrmInput As frmInput = New frmInput(dataview1.GetFocusedRowCellValue(currentColumn).ToString, "请输入" & currentColumn & "：", False, False)
                    mfrmInput.ShowDialog()
                    If mfrmInput.booOK = True Then
                        dataview1.SetFocusedRowCellValue(currentColumn, mfrmInput.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            Dim mIntIndex As Integer = 0
            ' Uses the class-level path strings, not values, to decide which control receives each
            ' cell of the focused row.
            Dim mArrConfigField() As String = mValues
            Dim mStr As String
            For Each mStr In mArrConfigField
                Dim mArr() As String = mStr.Split(".".ToCharArray)
                ' Searches only the direct children of LayoutControl1 and stops at the first
                ' control with the matching name.
                For Each ctrl As Control In LayoutControl1.Controls
                    If ctrl.Name = mArr(0) Then
                        Select Case mArr(1)
                            Case "Text" '控件的文字
                                ctrl.Text = dataview1.GetFocusedRowCellValue(mFields(mIntIndex)).ToString
                            Case "ItemIndex" '只读型LookUpEdit控件
                                CType(ctrl, DevExpress.XtraEditors.LookUpEdit).ItemIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(mIntIndex)).ToString)
                            Case "SelectedIndex"
                                CType(ctrl, DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(mIntIndex)).ToString)
                            Case "Checked"
                                ' Turns the stored Y/N text back into a checkbox state, the
                                ' reverse of getBooleanToYN in SimpleButton1.
                                CType(ctrl, DevExpress.XtraEditors.CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(mIntIndex)).ToString)
                            Case "Tag"
                                ' Restores only ComboBoxEdit4's page id, not its displayed page
                                ' name.
                                ctrl.Tag = dataview1.GetFocusedRowCellValue(mFields(mIntIndex)).ToString
                            Case Else
                        End Select
                        Exit For
                    End If
                Next
                ' The index advances even when no control matched, so captions stay aligned with
                ' their paths; any error stops the copy silently.
                mIntIndex = mIntIndex + 1
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextEdit9_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextEdit9.ButtonClick

        Try
            ' Same steps as ComboBoxEdit2's picker, but the chosen field fills the return-name
            ' field.
            If LayoutControlItem10.Tag Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", MsgBoxStyle.Information, "系统提示")
                Return
            End If
            Dim mDataSet As System.Data.DataSet = LayoutControlItem10.Tag
            Dim mDataRow As DataRow = mDataSet.Tables(0).Rows(0)
            '获得表字段
            Dim mTableName As String = mDataRow("BS_SQL").ToString
            If mTableName.IndexOf("|") > -1 Then
                mTableName = mTableName.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
            Else
                mTableName = mTableName.ToUpper
            End If
            Dim mam As String = DataTableDowith.getSqlTableFields(mTableName, "请选择", mfrmManage, "sql", "字段名", "字段类别")
            If mam.IndexOf("|") > -1 Then
                TextEdit9.Text = mam.Split("|".ToCharArray)(0)
            End If
        Catch ex As Exception
            ShowError(ex, "TextEdit9_ButtonClick", Nothing, False)
        End Try
    End Sub

    Private Sub TextEdit9_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit9.EditValueChanged

    End Sub

    Private Sub ComboBoxEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit4.EditValueChanged

    End Sub

    Private Sub ComboBoxEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit2.EditValueChanged

    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged

    End Sub
#End Region

End Class
