' Edits the list of load rules tied to the items of a diagram and saves that list for the page
' identified by mUIID. Each rule has 25 settings: sequence, item mark, data source, return fields,
' display mode, filters, colour and lock rules, role and page to open. Adding a rule reads the
' editor controls into the DataTable kept in DataGrid1.Tag and rebinds the grid to it. Clicking a
' grid row copies its values back into the controls through the parallel mFields/mValues arrays.
' Saving writes the table to TNB_DIAGRAM_LOAD. The caller must set mUIID and mfrmMainDiagramDesign
' before the save, reload and mark buttons are used.
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Diagram.Core
Imports System.Drawing.Imaging
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DBBase
Imports DBBase.DataTableDowith

Public Class DiagramLoad
    Public mfrmMainDiagramDesign As frmMainDiagramDesign = Nothing
    Public mDiagramLoad As DiagramLoad = Nothing
    Public mUIID As String = ""
    ''' <summary>
    ''' Grid column names, paired by index with mValues. The locals in SimpleButton2_Click and
    ''' SimpleButton3_Click must keep this same order, or values end up in the wrong columns.
    ''' </summary>
    Dim mFields() As String = {"执行序列", "当前选项名称", "标记", "数据源", "返回值字段", "返回名称字段", "数据显示", "筛选或者公式", "点击打开页面", "点击筛选条件", "文字颜色数据源", _
                               "文字颜色筛选", "为空文字颜色", "不为空文字颜色", "背景颜色数据源", "背景颜色筛选", "为空背景颜色", "不为空背景颜色", "锁定数据源", "锁定筛选", "为空锁定", "不为空锁定", "角色名称", "角色ID", "页面名称"}
    ''' <summary>
    ''' Each entry is "control.property" text that dataview1_Click splits on "." to find a control
    ''' and the property to fill. For example "TextEdit5.Text.Trim" gives control TextEdit5 and
    ''' property Text, and any third part is ignored.
    ''' </summary>
    Dim mValues() As String = {"TextEdit5.Text.Trim", "TextEditSheet.Text.Trim", "TextEditCell.Text.Trim", "ComboBoxEditSource.ItemIndex.ToString", "TextEdit2.Text.Trim", "TextEdit1.Text.Trim", "ComboBoxEdit2.SelectedIndex.ToString", "TextEdit3.Text", "ButtonEdit1.Tag.ToString", "TextEdit4.Text", "LookUpEdit1.ItemIndex.ToString", "TextEdit7.Text", "ColorEdit3.Text", "ColorEdit4.Text", "LookUpEdit2.ItemIndex.ToString", "TextEdit6.Text", "ColorEdit1.Text", "ColorEdit2.Text", "ComboBoxEdit1.ItemIndex.ToString", "TextEdit8.Text", "ComboBoxEdit3.SelectedIndex.ToString", "ComboBoxEdit4.SelectedIndex.ToString", "ButtonEdit3.Text", "ButtonEdit3.Tag.ToString", "ButtonEdit1.Text"}
    ''' <summary>
    ''' Adds the current editor values to the grid table as one rule row.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' The item mark is required; the validator flags the empty control on DxErrorProvider1 and
        ' nothing is added.
        If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEditCell, TextEditCell.Text, True) Then Exit Sub
        Try

            ' TextEditCell.Tag holds the diagram item being edited. Copying the mark into that
            ' item's own Tag links the shape or container to this rule; other item types are left
            ' unchanged.
            If TextEditCell.Tag IsNot Nothing Then
                Dim obj As Object = TextEditCell.Tag
                If TypeOf obj Is DiagramShape Then
                    Dim diagshape As DiagramShape = CType(obj, DiagramShape)
                    diagshape.Tag = TextEditCell.Text.Trim
                ElseIf TypeOf obj Is DiagramContainer Then
                    Dim diagshape As DiagramContainer = CType(obj, DiagramContainer)
                    diagshape.Tag = TextEditCell.Text.Trim
                End If

            End If

            ' A non-numeric sequence falls back to the next row number, e.g. with 3 rows in the
            ' grid it becomes "4".
            If IsNumeric(TextEdit5.Text) = False Then
                TextEdit5.Text = (dataview1.RowCount + 1).ToString
            End If
            ' Empty tags are replaced by "" so the ToString calls on these tags in the value list
            ' below do not fail on Nothing.
            If ButtonEdit1.Tag Is Nothing Then ButtonEdit1.Tag = ""
            If ButtonEdit3.Tag Is Nothing Then ButtonEdit3.Tag = ""
            ' These locals hide the class fields; here mValues holds the actual control values, in
            ' the same column order as mFields.
            Dim mFields() As String = {"执行序列", "当前选项名称", "标记", "数据源", "返回值字段", "返回名称字段", "数据显示", "筛选或者公式", "点击打开页面", "点击筛选条件", "文字颜色数据源", _
                                       "文字颜色筛选", "为空文字颜色", "不为空文字颜色", "背景颜色数据源", "背景颜色筛选", "为空背景颜色", "不为空背景颜色", "锁定数据源", "锁定筛选", "为空锁定", "不为空锁定", "角色名称", "角色ID", "页面名称"}
            Dim mValues() As String = {TextEdit5.Text.Trim, TextEditSheet.Text.Trim, TextEditCell.Text.Trim, ComboBoxEditSource.ItemIndex.ToString, TextEdit2.Text.Trim, TextEdit1.Text.Trim, ComboBoxEdit2.SelectedIndex.ToString, TextEdit3.Text, ButtonEdit1.Tag.ToString, TextEdit4.Text, LookUpEdit1.ItemIndex.ToString, TextEdit7.Text, ColorEdit3.Text, ColorEdit4.Text, LookUpEdit2.ItemIndex.ToString, TextEdit6.Text, ColorEdit1.Text, ColorEdit2.Text, ComboBoxEdit1.ItemIndex.ToString, TextEdit8.Text, ComboBoxEdit3.SelectedIndex.ToString, ComboBoxEdit4.SelectedIndex.ToString, ButtonEdit3.Text, ButtonEdit3.Tag.ToString, ButtonEdit1.Text}
            ' The table currently in the Tag (Nothing before the first add) is passed with the
            ' names and values, and the table returned becomes both the stored table and the grid
            ' source.
            DataGrid1.Tag = getTableSingle(DataGrid1.Tag, mFields, mValues)
            DataGrid1.DataSource = DataGrid1.Tag

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick the return-value field from the columns of the chosen data source.
    ''' </summary>
    Private Sub TextEdit2_Click(sender As Object, e As EventArgs) Handles TextEdit2.ButtonClick
        Try
            Dim mSource As String = ComboBoxEditSource.EditValue.ToString.ToLower
            If mSource.Trim = "" Then
                MsgBox("请先增加数据源！", vbInformation, "系统提示")
                Exit Sub
            Else
                ' Unless the source is an "exec " call, everything from the first "where " onward
                ' is cut off and " where 1<>1" appended. The query then returns no rows, only its
                ' columns: "select a,b from t where x=1" becomes "select a,b from t  where 1<>1".
                If mSource.IndexOf("exec ") = -1 Then
                    If mSource.IndexOf("where ") > -1 Then
                        mSource = Microsoft.VisualBasic.Left(mSource, mSource.IndexOf("where ")) & " where 1<>1"
                    Else
                        mSource = mSource & " where 1<>1"
                    End If

                End If
            End If
            ' The "$g_year" placeholder becomes the current four-digit year. The text was
            ' lowercased first, so the placeholder matches in any case, and the whole query is
            ' then uppercased, literals included.
            mSource = mSource.Replace("$g_year", Format(Now(), "yyyy"))
            mSource = mSource.ToUpper()
            Dim myDialog As New frmDataGridDialog
            myDialog.mType = ""
            myDialog.mQuery = ""
            myDialog.Text = "当前数据源字段"
            myDialog.Bar3.Visible = False
            ' mType is set twice; the last value, "frmManage", is the one in effect when getData
            ' runs.
            myDialog.mType = "frmManage"
            myDialog.getData(mSource)
            myDialog.ShowDialog()
            ' Only a confirmed dialog changes the field, taking the "字段名" cell of the row focused
            ' in the dialog.
            If myDialog.mOK = True Then
                TextEdit2.Text = myDialog.dataview1.GetFocusedRowCellValue("字段名").ToString()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the return-name field the same way and also copies it into the return-value field, so
    ''' both end up naming the same column.
    ''' </summary>
    Private Sub TextEdit1_Click(sender As Object, e As EventArgs) Handles TextEdit1.ButtonClick
        Try
            ' An empty source exits silently here, so the message below is shown only for a source
            ' made of blanks.
            If ComboBoxEditSource.EditValue.ToString = "" Then Exit Sub
            Dim mSource As String = ComboBoxEditSource.EditValue.ToString.ToLower
            If mSource.Trim = "" Then
                MsgBox("请先增加数据源！", vbInformation, "系统提示")
                Exit Sub
            Else
                If mSource.IndexOf("exec ") = -1 Then
                    If mSource.IndexOf("where ") > -1 Then
                        mSource = Microsoft.VisualBasic.Left(mSource, mSource.IndexOf("where ")) & " where 1<>1"
                    Else
                        mSource = mSource & " where 1<>1"
                    End If
                End If
            End If
            mSource = mSource.Replace("$g_year", Format(Now(), "yyyy"))
            mSource = mSource.ToUpper()
            Dim myDialog As New frmDataGridDialog
            myDialog.mType = ""
            myDialog.mQuery = ""
            myDialog.Text = "当前数据源字段"
            myDialog.Bar3.Visible = False
            myDialog.mType = "frmManage"
            myDialog.getData(mSource)
            myDialog.ShowDialog()
            If myDialog.mOK = True Then
                TextEdit1.Text = myDialog.dataview1.GetFocusedRowCellValue("字段名").ToString()
                TextEdit2.Text = TextEdit1.Text
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Saves the grid table to TNB_DIAGRAM_LOAD, keyed by EDR_ID and restricted to rows whose
    ''' EDR_UIID equals mUIID.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            If DataGrid1.Tag IsNot Nothing Then

                ' A 26th empty name is added so the arrays line up with the extra EDR_UIID column,
                ' which has no grid column of its own.
                Dim mFields() As String = {"执行序列", "当前选项名称", "标记", "数据源", "返回值字段", "返回名称字段", "数据显示", "筛选或者公式", "点击打开页面", "点击筛选条件", "文字颜色数据源", _
                                           "文字颜色筛选", "为空文字颜色", "不为空文字颜色", "背景颜色数据源", "背景颜色筛选", "为空背景颜色", "不为空背景颜色", "锁定数据源", "锁定筛选", "为空锁定", "不为空锁定", "角色名称", "角色ID", "页面名称", ""}
                Dim mValues() As String = {"EDR_INDEX", "EDR_NODE", "EDR_NODE_TAG", "EDR_SOURCE_01", "EDR_RETURN_FIELD", "EDR_RETURN_FIELD_NAME", "EDR_DATA_DOWITH", "EDR_SELECT_01", "EDR_OPEN_UIID", "EDR_OPEN_SELECT", "EDR_SOURCE_02", _
                                           "EDR_SELECT_02", "EDR_EMPTY_COLOR_02", "EDR_NOEMPTY_COLOR_02", "EDR_SOURCE_03", "EDR_SELECT_03", "EDR_EMPTY_COLOR_03", "EDR_NOEMPTY_COLOR_03", "EDR_LOCK_SOURCE", "EDR_LOCK_SELECT", "EDR_LOCK_EMPTY", "EDR_LOCK_NOEMPTY", "EDR_ROLE_NAME", "EDR_ROLE_ID", "EDR_OPEN_NAME", "EDR_UIID"}
                ' Every slot is Nothing except the last, which supplies mUIID for EDR_UIID.
                Dim mMainValues() As String = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mUIID}
                Dim mCriteriaValues() As String = {"EDR_UIID", mUIID, ""}
                Dim mDataset As System.Data.DataSet = addTableSingle(DataGrid1.Tag, "TNB_DIAGRAM_LOAD", "EDR_ID", mFields, mValues, mMainValues, mCriteriaValues)
                ' A returned dataset reports the row count of its first table; Nothing still ends
                ' with a completion message.
                If mDataset IsNot Nothing Then
                    MsgBox("增加成功 " & mDataset.Tables(0).Rows.Count.ToString, vbInformation, "系统提示")
                Else
                    MsgBox("操作完成！", vbInformation, "系统提示")
                End If
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the grid row whose sequence value matches the focused row; if several rows share
    ''' that value, the first match found is the one removed.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            Dim mDataTable As System.Data.DataTable = DataGrid1.Tag
            mDataTable.Rows.Remove(mDataTable.Select("执行序列='" & dataview1.GetFocusedRowCellValue("执行序列").ToString & "'")(0))
            DataGrid1.Tag = mDataTable
            DataGrid1.DataSource = mDataTable
            ' Keeps the page id in step with an empty page name.
            If ButtonEdit1.Text = "" Then ButtonEdit1.Tag = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the page manager as a dialog and, on confirmation, takes the focused node's UI_ID as
    ''' ButtonEdit1.Tag and its page name as the text. Both are saved later, as the page to open and
    ''' the page name.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            Dim mClass As New frmMainData
            mClass.Text = "页面管理"
            mClass.mUIID = "af9717a4d4a24039b864fcf503247274"
            mClass.mOpenType = "new_value"
            mClass.Width = 960
            mClass.Height = 580
            mClass.mBooDialog = True
            mClass.ShowDialog()
            If mClass.mBooOK = True Then
                ButtonEdit1.Tag = mClass.TreeList1.FocusedNode.GetValue("UI_ID").ToString
                ButtonEdit1.Text = mClass.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the editor controls from the focused row by walking mValues and reading the mFields
    ''' column at the same index.
    ''' </summary>
    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            Dim MIndex As Integer = 0
            For Each mText As String In mValues
                If mText.IndexOf(".") > -1 Then
                    Dim mArray() As String = mText.Split(".".ToCharArray)
                    ' The first control in LayoutControl1 whose name matches is filled; Exit For
                    ' stops the search there.
                    For Each cnt As Control In LayoutControl1.Controls
                        If cnt.Name = mArray(0) Then
                            Select Case mArray(1)
                                Case "Text"
                                    cnt.Text = dataview1.GetFocusedRowCellValue(mFields(MIndex)).ToString()
                                Case "ItemIndex"
                                    ' The cell text is assigned straight to the integer index and
                                    ' relies on implicit conversion, e.g. "2" selects the third
                                    ' item.
                                    CType(cnt, LookUpEdit).ItemIndex = dataview1.GetFocusedRowCellValue(mFields(MIndex)).ToString()
                                Case "SelectedIndex"
                                    CType(cnt, ComboBoxEdit).SelectedIndex = dataview1.GetFocusedRowCellValue(mFields(MIndex)).ToString()
                                Case "Checked"

                                    CType(cnt, CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(MIndex)).ToString())
                                Case "Tag"
                                    ' ButtonEdit1's Tag is filled before its Text, which comes
                                    ' later in mValues. An empty page name then clears the Tag
                                    ' again through ButtonEdit1_TextChanged.
                                    cnt.Tag = dataview1.GetFocusedRowCellValue(mFields(MIndex)).ToString()
                            End Select
                            Exit For
                        End If
                    Next
                End If
                MIndex += 1
            Next
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same field picker as above, but the chosen column name only goes into ButtonEdit2.Text.
    ''' </summary>
    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Try
            Dim mSource As String = ComboBoxEditSource.EditValue.ToString.ToLower
            If mSource.Trim = "" Then
                MsgBox("请先增加数据源！", vbInformation, "系统提示")
                Exit Sub
            Else
                If mSource.IndexOf("exec ") = -1 Then
                    If mSource.IndexOf("where ") > -1 Then
                        mSource = Microsoft.VisualBasic.Left(mSource, mSource.IndexOf("where ")) & " where 1<>1"
                    Else
                        mSource = mSource & " where 1<>1"
                    End If

                End If
            End If
            mSource = mSource.Replace("$g_year", Format(Now(), "yyyy"))
            mSource = mSource.ToUpper()
            Dim myDialog As New frmDataGridDialog
            myDialog.mType = ""
            myDialog.mQuery = ""
            myDialog.Text = "当前数据源字段"
            myDialog.Bar3.Visible = False
            myDialog.mType = "frmManage"
            myDialog.getData(mSource)
            myDialog.ShowDialog()
            If myDialog.mOK = True Then
                ButtonEdit2.Text = myDialog.dataview1.GetFocusedRowCellValue("字段名").ToString()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub


    ''' <summary>
    ''' Clearing the page name also clears the stored page id, so a stale id is not saved with an
    ''' empty name.
    ''' </summary>
    Private Sub ButtonEdit1_TextChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.TextChanged
        Try
            If ButtonEdit1.Text = "" Then ButtonEdit1.Tag = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Asks the designer form to rebuild its source data; needs mfrmMainDiagramDesign to be set.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        mfrmMainDiagramDesign.iniSourceData()
    End Sub

    ''' <summary>
    ''' Edits one cell in place. The hit test at the mouse position finds the column, and its
    ''' caption is used as the field name for reading and writing, so the caption must match the
    ''' table column name.
    ''' </summary>
    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim view As GridView = CType(sender, GridView)
            Dim pt As Point = view.GridControl.PointToClient(Control.MousePosition)
            Dim info As GridHitInfo = view.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                Dim strColumn As String
                ' A hit outside any column does nothing further.
                If info.Column Is Nothing Then

                    strColumn = "N/A"
                Else
                    strColumn = info.Column.GetCaption()
                    Dim frmEdit As New frmInput(dataview1.GetFocusedRowCellValue(strColumn).ToString, "请输入" & strColumn & "：", False, False)
                    frmEdit.ShowDialog()
                    If frmEdit.booOK = True Then
                        dataview1.SetFocusedRowCellValue(strColumn, frmEdit.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub


    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    Private Sub DataGrid1_Click(sender As Object, e As EventArgs) Handles DataGrid1.Click
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit3.EditValueChanged

    End Sub

    ''' <summary>
    ''' Opens the role list as a dialog. getLangName turns ROLE_ID and ROLE_NAME into the grid's
    ''' column names taken from the list's second table, and the id goes to the Tag, the name to the
    ''' text.
    ''' </summary>
    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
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
                ButtonEdit3.Tag = mRole.dataview1.GetFocusedRowCellValue(mRole.getLangName(mRole.mDsData_01.Tables(1), "ROLE_ID")).ToString()
                ButtonEdit3.Text = mRole.dataview1.GetFocusedRowCellValue(mRole.getLangName(mRole.mDsData_01.Tables(1), "ROLE_NAME")).ToString()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the item selected in the designer a new GUID as its Tag and shows it as the mark. An
    ''' error, such as having no selection, is ignored and leaves the mark unchanged.
    ''' </summary>
    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Try
            Dim diagshape As DiagramItem = mfrmMainDiagramDesign.DiagramControl1.PrimarySelection

            diagshape.Tag = GetNewGUID()
            TextEditCell.Text = diagshape.Tag.ToString
        Catch ex As Exception

        End Try
    End Sub
End Class
