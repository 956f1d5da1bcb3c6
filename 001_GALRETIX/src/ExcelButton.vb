' Keeps a list of toolbar button definitions for one page, with each definition held as a row of a
' DataTable that lives in DataGrid1.Tag and is shown in DataGrid1. SimpleButton2 builds a row from
' the editor controls and passes it to DataTableDowith.getTableSingle, SimpleButton4 deletes the
' focused row, and clicking a grid row copies its values back into the editors. The editors and
' the grid are paired through the parallel arrays mFields and mValues. SimpleButton3 hands the
' whole table to DataTableDowith.addTableSingle for TNB_BUTTON, keyed by mUIID. The two ButtonEdit
' pickers fill their Tag and Text from a modal frmMainData dialog.
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class ExcelButton

    Public mfrmMainExcelDesign As frmMainExcelDesign = Nothing
    Public mfrmMainDiagramDesign As frmMainDiagramDesign = Nothing
    Public mfrmReport As frmReport = Nothing
    Public mExcelButton As ExcelButton = Nothing
    ''' <summary>
    ''' Used by SimpleButton3 both as the EBT_UIID value written with every row and as the value in
    ''' the EBT_UIID filter.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Column captions of the button table, in the same order as mValues and as the Field arrays in
    ''' SimpleButton2 and SimpleButton3. Index i here names the column that holds the value of
    ''' mValues(i).
    ''' </summary>
    Private mFields() As String = {"按钮名称", "按钮图标", "显示存储过程", "点击存储过程", "执行系统函数", "点击后存储过程", "通过后执行",
                                  "执行后打开页面", "打开页面筛选", "允许双击执行", "启用", "排序", "弹窗打开", "弹窗尺寸", "页面参数", "打开页面名称", "打开提醒", "打开类别", "显示类别", "按钮对齐",
                                  "指定页面ID", "指定页面名称"}
    ''' <summary>
    ''' Each entry is read by dataview1_Click as "ControlName.Kind". Only the first two
    ''' dot-separated parts are used, so "TextEditCell.Text.Trim" splits into TextEditCell, Text and
    ''' Trim, and it sets TextEditCell.Text.
    ''' </summary>
    Private mValues() As String = {"TextEditSheet.Text", "TextEditCell.Text.Trim", "MemoEdit4.Text", "MemoEdit1.Text", "LookUpEdit1.SelectedIndex.ToString", "MemoEdit2.Text", "ComboBoxEdit1.SelectedIndex.ToString",
                                   "ButtonEdit1.Tag.ToString", "TextEdit2.Text", "CheckEdit2.Checked", "CheckEdit1.Checked", "TextEdit1.Text.Trim", "CheckEdit3.Checked", "TextEdit4.Text.Trim", "TextEdit3.Text", "ButtonEdit1.Text", "CheckEdit4.Checked", "ComboBoxEdit2.SelectedIndex.ToString", "ComboBoxEditShow.SelectedIndex.ToString", "ComboBoxEdit3.SelectedIndex.ToString",
                                   "ButtonEdit2.Tag.ToString", "ButtonEdit2.Text"}


    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, Me.TextEditSheet, TextEditSheet.Text, True) Then Return

        Try
            ' An empty Tag stands for "no page picked", so that Tag.ToString in FieldValue does
            ' not throw on Nothing.
            If ButtonEdit1.Tag Is Nothing Then ButtonEdit1.Tag = ""
            If ButtonEdit2.Tag Is Nothing Then ButtonEdit2.Tag = ""

            Dim Field() As String = {"按钮名称", "按钮图标", "显示存储过程", "点击存储过程", "执行系统函数", "点击后存储过程", "通过后执行",
                                  "执行后打开页面", "打开页面筛选", "允许双击执行", "启用", "排序", "弹窗打开", "弹窗尺寸", "页面参数", "打开页面名称", "打开提醒", "打开类别", "显示类别", "按钮对齐",
                                  "指定页面ID", "指定页面名称"}
            ' Matches Field index by index. Check boxes go through getBooleanToYN. Combo and
            ' lookup editors store their SelectedIndex as text, for example "-1" when nothing is
            ' selected. Each ButtonEdit stores its picked UI_ID from Tag and its page name from
            ' Text.
            Dim FieldValue() As String = {TextEditSheet.Text, TextEditCell.Text.Trim, MemoEdit4.Text, MemoEdit1.Text, LookUpEdit1.SelectedIndex.ToString, MemoEdit2.Text, ComboBoxEdit1.SelectedIndex.ToString,
                                  ButtonEdit1.Tag.ToString, TextEdit2.Text, getBooleanToYN(CheckEdit2.Checked, False), getBooleanToYN(CheckEdit1.Checked, False), TextEdit1.Text.Trim, getBooleanToYN(CheckEdit3.Checked, False), TextEdit4.Text.Trim, TextEdit3.Text, ButtonEdit1.Text, getBooleanToYN(CheckEdit4.Checked, False), ComboBoxEdit2.SelectedIndex.ToString, ComboBoxEditShow.SelectedIndex.ToString, ComboBoxEdit3.SelectedIndex.ToString,
                                  ButtonEdit2.Tag.ToString, ButtonEdit2.Text}

            ' The returned table is written back into Tag, which is the only store of the list,
            ' and it is then rebound for display.
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, Field, FieldValue)
            DataGrid1.DataSource = CType(DataGrid1.Tag, DataTable)
            ' Clearing the name means that a second click without a new name fails the empty check
            ' at the top.
            Me.TextEditSheet.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            If DataGrid1.Tag Is Nothing Then Return

            ' The trailing empty caption keeps this array at 23 entries, the same as FieldTo and
            ' FieldValue. The last mapping is EBT_UIID, which takes its value from mUIID rather
            ' than from a grid column.
            Dim Field() As String = {"按钮名称", "按钮图标", "显示存储过程", "点击存储过程", "执行系统函数", "点击后存储过程", "通过后执行",
                                  "执行后打开页面", "打开页面筛选", "允许双击执行", "启用", "排序", "弹窗打开", "弹窗尺寸", "页面参数", "打开页面名称", "打开提醒", "打开类别", "显示类别", "按钮对齐",
                                  "指定页面ID", "指定页面名称", ""}
            Dim FieldTo() As String = {"EBT_NAME", "EBT_ICON", "EBT_SP_SHOW", "EBT_SP01", "EBT_FUCTION", "EBT_SP02", "EBT_ENDDO",
                                       "EBT_END_UIID", "EBT_END_SELECT", "EBT_DOUBLE_CLICK", "EBT_ACTIVE", "EBT_INDEX", "EBT_END_OPEN", "EBT_END_SIZE", "EBT_PARM",
                                        "EBT_END_UIID_NAME", "EBT_DC_TIPS", "EBT_END_TYPE", "EBT_SHOW_TYPE", "EBT_ALIGN", "EBT_APPOINT_UIID", "EBT_APPOINT_UIID_NAME",
                                        "EBT_UIID"}
            Dim FieldValue() As String = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                                          Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                                          Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing,
                                          mUIID}

            Dim FieldWhere() As String = {"EBT_UIID", mUIID, ""}

            ' TNB_BUTTON is the target table, EBT_ID is passed as its key column, and FieldWhere
            ' pairs EBT_UIID with mUIID.
            Dim ds = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_BUTTON", "EBT_ID", Field, FieldTo, FieldValue, FieldWhere)
            ' A returned DataSet reports the row count of its first table; Nothing gets only a
            ' generic completion message.
            If Not ds Is Nothing Then
                MsgBox("增加成功 " & ds.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            Dim dt As DataTable = DataGrid1.Tag
            ' Single quotes in the name are doubled for the filter expression, so O'Brien becomes
            ' O''Brien. Only the first match is removed. A missing focused row or no match throws,
            ' and the empty Catch leaves the table unchanged.
            dt.Rows.Remove(dt.Select("按钮名称='" & dataview1.GetFocusedRowCellValue("按钮名称").ToString.Replace("'", "''") & "'")(0))
            DataGrid1.Tag = dt
            DataGrid1.DataSource = dt
        Catch ex As Exception

        End Try

    End Sub


    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            '打开表单
            Dim frm As New frmMainData
            frm.Text = "页面管理"
            frm.mUIID = "af9717a4d4a24039b864fcf503247274"
            frm.mOpenType = "new_value"
            frm.Width = 960
            frm.Height = 580
            frm.mBooDialog = True
            frm.ShowDialog()
            ' The dialog's focused tree node supplies the UI_ID that is kept in Tag and the page
            ' name that is shown as Text. These later become the 执行后打开页面 and 打开页面名称 values.
            If frm.mBooOK = True Then
                ButtonEdit1.Tag = frm.TreeList1.FocusedNode.GetValue("UI_ID").ToString
                ButtonEdit1.Text = frm.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick


        Try
            '打开表单
            Dim frm As New frmMainData
            frm.Text = "页面管理"
            frm.mUIID = "af9717a4d4a24039b864fcf503247274"
            frm.mOpenType = "new_value"
            frm.Width = 960
            frm.Height = 580
            frm.mBooDialog = True
            frm.ShowDialog()
            If frm.mBooOK = True Then
                ' Same as ButtonEdit1, but this fills the 指定页面ID and 指定页面名称 pair.
                ButtonEdit2.Tag = frm.TreeList1.FocusedNode.GetValue("UI_ID").ToString
                ButtonEdit2.Text = frm.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            ' n is the shared index into mFields and mValues. It advances for every entry, even
            ' when no control matches, so the pairing is kept.
            Dim n As Integer = 0
            For Each strField As String In mValues
                Dim sks() As String = strField.Split(".".ToCharArray)
                For Each c As Control In LayoutControl1.Controls
                    ' Only the first control with that name inside LayoutControl1 is set.
                    If c.Name = sks(0) Then
                        Select Case sks(1)
                            Case "Text"
                                c.Text = dataview1.GetFocusedRowCellValue(mFields(n)).ToString
                            Case "ItemIndex"
                                DirectCast(c, LookUpEdit).ItemIndex = dataview1.GetFocusedRowCellValue(mFields(n)).ToString
                            Case "SelectedIndex"
                                ' The stored index string is converted implicitly, so "2" selects
                                ' the third item.
                                DirectCast(c, ComboBoxEdit).SelectedIndex = dataview1.GetFocusedRowCellValue(mFields(n)).ToString
                            Case "Checked"
                                ' Reverses the getBooleanToYN conversion used when the row was
                                ' built.
                                DirectCast(c, CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(n)).ToString)
                            Case "Tag"
                                ' Restores the picked page ID so that saving the row again keeps
                                ' the same UI_ID.
                                c.Tag = dataview1.GetFocusedRowCellValue(mFields(n)).ToString
                        End Select
                        Exit For
                    End If
                Next
                n = n + 1
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' The mouse position is mapped into grid coordinates so that the hit test finds the
            ' cell that was double-clicked.
            Dim p As Point = view.GridControl.PointToClient(Control.MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(p)

            If info.InRow OrElse info.InRowCell Then
                Dim colCaption As String
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    colCaption = info.Column.GetCaption()
                    ' The column caption is also used as the field name for reading and writing,
                    ' which matches how captions name the columns here. frmInput opens prefilled
                    ' with the current value.
                    Dim frm As New frmInput(dataview1.GetFocusedRowCellValue(colCaption).ToString, "请输入" & colCaption & "：", False, False)
                    frm.ShowDialog()
                    If frm.booOK Then
                        ' The cell changes only when the dialog is confirmed; cancelling leaves
                        ' the row as it was.
                        dataview1.SetFocusedRowCellValue(colCaption, frm.mValue)
                    End If
                End If
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub
End Class
