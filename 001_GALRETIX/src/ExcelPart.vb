' A form for editing a list of workbook sections, each with a sheet, range, section name, delete
' and add button values, and an order value. The rows are kept as a DataTable in DataGrid1.Tag,
' which also serves as the grid's data source. Adding a row merges the text boxes into that table,
' and saving passes the table to DataTableDowith.addTableSingle for TNB_EXCEL_PART. Clicking a row
' copies its values back into the boxes, and double-clicking edits one cell through an input
' dialog. SimpleButton5_Click adds a defined name to the spreadsheet of mfrmMainExcelDesign.
Imports DevExpress.Spreadsheet
Public Class ExcelPart
    ''' <summary>
    ''' Must be set before SimpleButton5_Click runs, because that handler reads its
    ''' SpreadsheetControl1 document.
    ''' </summary>
    Public mfrmMainExcelDesign As frmMainExcelDesign = Nothing
    ''' <summary>
    ''' Written into EP_UIID for every saved row and also passed with EP_UIID in the save call's
    ''' last argument.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Grid column names, matched by position with mValues.
    ''' </summary>
    Private mFields() As String = {"工作表", "区域", "节名称", "删除按钮", "增加按钮", "排序"}
    ''' <summary>
    ''' Each entry names a control and a property, such as "TextEdit5.Text.Trim", rather than
    ''' holding a value; dataview1_Click reads these names to find where each column goes.
    ''' </summary>
    Private mValues() As String = {"TextEdit5.Text.Trim", "TextEdit2.Text.Trim", "TextEdit1.Text.Trim", "TextEdit3.Text.Trim", "TextEdit4.Text.Trim", "TextEdit6.Text.Trim"}
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit5, TextEdit5.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then Exit Sub
        Try
            ' These locals hide the fields of the same name, so the value array holds the current
            ' trimmed text instead of control names.
            Dim mFields() As String = {"工作表", "区域", "节名称", "删除按钮", "增加按钮", "排序"}
            Dim mValues() As String = {TextEdit5.Text.Trim, TextEdit2.Text.Trim, TextEdit1.Text.Trim, TextEdit3.Text.Trim, TextEdit4.Text.Trim, TextEdit6.Text.Trim}
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, mFields, mValues)
            DataGrid1.DataSource = DataGrid1.Tag
            ' Only the region box is cleared, so the next row can keep the same sheet and section
            ' while taking a new range.
            TextEdit2.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            If Not DataGrid1.Tag Is Nothing Then
                ' The two seven-item arrays pair grid columns with table columns; the seventh has
                ' no grid column and takes mUIID as its value.
                Dim mDataSet As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_EXCEL_PART", "EP_ID", _
                                                                {"工作表", "区域", "节名称", "删除按钮", "增加按钮", "排序", ""}, _
                                                                {"EP_SHEET", "EP_RANGE", "EP_PART_NAME", "EP_BUTTON_DEL", "EP_BUTTON_ADD", "EP_INDEX", "EP_UIID"}, {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mUIID}, {"EP_UIID", mUIID, ""}) '更新到数据库
                If Not mDataSet Is Nothing Then
                    ' Reports the row count of the first table in the returned DataSet.
                    MsgBox("增加成功 " & mDataSet.Tables(0).Rows.Count.ToString(), MsgBoxStyle.Information, "系统提示")
                Else
                    MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            Dim mDataTable As DataTable = DataGrid1.Tag
            ' Finds rows by the focused row's 排序 value and removes the first match; when no row
            ' matches or nothing is focused, the exception ends the handler without a message.
            mDataTable.Rows.Remove(mDataTable.Select("排序='" & dataview1.GetFocusedRowCellValue("排序").ToString() & "'")(0))
            DataGrid1.Tag = mDataTable
            DataGrid1.DataSource = mDataTable
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim mView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Converts the screen mouse position into grid coordinates, so the hit test finds the
            ' cell that was actually double-clicked.
            Dim p As System.Drawing.Point = mView.GridControl.PointToClient(System.Windows.Forms.Control.MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = mView.CalcHitInfo(p)
            If info.InRow OrElse info.InRowCell Then
                Dim colCaption As String
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    colCaption = info.Column.GetCaption()
                    ' The column caption is used as the field name, so the edit works only where a
                    ' column's caption equals its field name.
                    Dim mfrmInput As frmInput = New frmInput(dataview1.GetFocusedRowCellValue(colCaption).ToString, "请输入" & colCaption & "：", False, False)
                    mfrmInput.ShowDialog()
                    If mfrmInput.booOK Then
                        dataview1.SetFocusedRowCellValue(colCaption, mfrmInput.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            Dim index As Int32 = 0
            For Each mName As String In mValues
                ' For example, "TextEdit5.Text.Trim" splits into TextEdit5, Text and Trim; only
                ' the first two parts are used.
                Dim mNames As String() = mName.Split(".".ToCharArray())
                ' Only controls placed directly in LayoutControl1 are searched.
                For Each ctl As Control In Me.LayoutControl1.Controls
                    If ctl.Name = mNames(0) Then
                        Select Case mNames(1)
                            Case "Text"
                                ctl.Text = dataview1.GetFocusedRowCellValue(mFields(index)).ToString
                            Case "ItemIndex"
                                Dim cbo As DevExpress.XtraEditors.LookUpEdit = ctl
                                cbo.ItemIndex = dataview1.GetFocusedRowCellValue(mFields(index)).ToString
                            Case "SelectedIndex"
                                Dim cbo As DevExpress.XtraEditors.ComboBoxEdit = ctl
                                cbo.SelectedIndex = dataview1.GetFocusedRowCellValue(mFields(index)).ToString
                            Case "Checked"
                                Dim cbo As DevExpress.XtraEditors.CheckEdit = ctl
                                cbo.Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(index)).ToString)
                            Case "Tag"
                                ctl.Tag = dataview1.GetFocusedRowCellValue(mFields(index)).ToString
                        End Select
                        Exit For
                    End If
                Next
                ' The index advances even when no control matched, which keeps each mValues entry
                ' aligned with the mFields column at the same position.
                index += 1
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs)
        Try
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit5, TextEdit5.Text, True) = False Then Exit Sub
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) = False Then Exit Sub
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then Exit Sub
            Dim book As IWorkbook = mfrmMainExcelDesign.SpreadsheetControl1.Document
            ' The worksheet is looked up by the name typed in TextEdit5.
            Dim sheet As Worksheet = book.Worksheets(TextEdit5.Text.Trim())
            With sheet.DefinedNames
                ' The reference is built as sheet!range; for example, sheet Data and range A1:C5
                ' give Data!A1:C5, stored under the section name.
                .Add(TextEdit1.Text.Trim(), TextEdit5.Text.Trim & "!" & TextEdit2.Text.Trim)
            End With
            DevExpress.XtraEditors.XtraMessageBox.Show("节创建成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
