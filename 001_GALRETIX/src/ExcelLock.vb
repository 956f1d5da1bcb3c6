' Form for editing a list of Excel cell lock entries. Each entry has a cell, a sheet, a lock flag
' and an order. The DataTable kept in DataGrid1.Tag is the shared working copy, and each change
' rebinds the grid to it. Entries are added from the editors, removed or edited in the grid, and
' loaded back into the editors on click. Saving writes them to TNB_EXCEL_LOCK under mUIID.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public Class ExcelLock
    Public mfrmMainExcelDesign As frmMainExcelDesign = Nothing
    Public mUIID As String = ""

    ''' <summary>
    ''' Parallel to mValues by index: mFields(i) is the grid column whose value dataview1_Click
    ''' copies into the control named in mValues(i).
    ''' </summary>
    Private mFields() As String = {"单元格", "工作表", "是否锁定", "排序"}
    ''' <summary>
    ''' Each entry is parsed by dataview1_Click as ControlName.Property; any further dot parts, such
    ''' as Trim, are ignored.
    ''' </summary>
    Private mValues() As String = {"TextEdit2.Text.Trim", "TextEdit1.Text.Trim", "ComboBoxEdit1.SelectedIndex.ToString", "TextEdit3.Text.Trim"}

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) Then Return
        Try
            Dim mFieldsTmp() As String = {"单元格", "工作表", "是否锁定", "排序"}
            ' The order matches mFieldsTmp. The lock flag is stored as the combo index, so picking
            ' the second item stores "1".
            Dim mValuesTmp() As String = {TextEdit2.Text.Trim, TextEdit1.Text.Trim, ComboBoxEdit1.SelectedIndex.ToString, TextEdit3.Text.Trim}
            ' The returned table replaces Tag, so later adds, removals and saves all work on the
            ' same table.
            Me.DataGrid1.Tag = getTableSingle(Me.DataGrid1.Tag, mFieldsTmp, mValuesTmp)
            DataGrid1.DataSource = CType(Me.DataGrid1.Tag, DataTable)
            ' Only the cell box is cleared, so the sheet, lock and order carry over to the next
            ' entry.
            TextEdit2.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Try
            If Me.DataGrid1.Tag Is Nothing Then Exit Sub
            Dim myFields() As String = {"单元格", "工作表", "是否锁定", "排序", ""}
            ' Arrays are positional. Index 4 pairs an empty grid field with EL_UIID and mUIID,
            ' while indexes 0 to 3 carry Nothing.
            Dim mTabFields() As String = {"EL_CELL", "EL_SHEET", "EL_LOCK", "EL_INDEX", "EL_UIID"}
            Dim mTabValues() As String = {Nothing, Nothing, Nothing, Nothing, mUIID}
            ' This local shadows the class field mValues and holds only EL_UIID and mUIID.
            Dim mValues() As String = {"EL_UIID", mUIID, ""}

            Dim mdstmp As DataSet = addTableSingle(Me.DataGrid1.Tag, "TNB_EXCEL_LOCK", "EL_ID", myFields, mTabFields, mTabValues, mValues)
            If Not mdstmp Is Nothing Then
                MsgBox("增加成功 " & mdstmp.Tables(0).Rows.Count.ToString, vbInformation, "系统提示")
            Else
                MsgBox("操作完成！", vbInformation, "系统提示")
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        Try
            Dim mDataTable As DataTable = DataGrid1.Tag
            ' Single quotes are doubled for the filter expression, so A'1 becomes 'A''1'. Only the
            ' first match is removed, and with no match the (0) index throws.
            mDataTable.Rows.Remove(mDataTable.Select("单元格='" & Me.dataview1.GetFocusedRowCellValue("单元格").ToString.Replace("'", "''") & "'")(0))
            DataGrid1.Tag = mDataTable
            DataGrid1.DataSource = mDataTable
        Catch ex As Exception

        End Try
    End Sub
    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim gridView As GridView = CType(sender, GridView)
            ' DoubleClick carries no position, so the screen mouse position is mapped into grid
            ' coordinates for the hit test.
            Dim pt As Point = gridView.GridControl.PointToClient(Control.MousePosition)
            Dim info As GridHitInfo = gridView.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                Dim colCaption As String
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    colCaption = info.Column.GetCaption()
                    ' The column caption is also used as the field name, so this depends on
                    ' captions equal to column names.
                    Dim frminput As New frmInput(Me.dataview1.GetFocusedRowCellValue(colCaption).ToString, "请输入" & colCaption & "：", False, False)
                    frminput.ShowDialog()
                    If frminput.booOK Then
                        Me.dataview1.SetFocusedRowCellValue(colCaption, frminput.mValue)
                    End If
                End If
            Else
                Return
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            Dim i As Integer = 0
            ' Split "TextEdit1.Text.Trim" gives TextEdit1 and Text, so TextEdit1.Text receives the
            ' mFields(1) value.
            For Each mvalue As String In mValues
                Dim mvalueParts() As String = mvalue.Split(".".ToCharArray)
                For Each mcontrol As Control In Me.LayoutControl1.Controls
                    If mcontrol.Name = mvalueParts(0) Then
                        Select Case mvalueParts(1)
                            Case "Text"
                                mcontrol.Text = Me.dataview1.GetFocusedRowCellValue(mFields(i)).ToString
                            Case "ItemIndex"
                                Dim c As DevExpress.XtraEditors.LookUpEdit = CType(mcontrol, DevExpress.XtraEditors.LookUpEdit)
                                c.ItemIndex = Me.dataview1.GetFocusedRowCellValue(mFields(i)).ToString
                            Case "SelectedIndex"
                                Dim c As DevExpress.XtraEditors.ComboBoxEdit = CType(mcontrol, DevExpress.XtraEditors.ComboBoxEdit)
                                c.SelectedIndex = Me.dataview1.GetFocusedRowCellValue(mFields(i)).ToString
                            Case "Checked"
                                Dim c As DevExpress.XtraEditors.CheckEdit = CType(mcontrol, DevExpress.XtraEditors.CheckEdit)
                                c.Checked = getBooleanFromYN(Me.dataview1.GetFocusedRowCellValue(mFields(i)).ToString)
                            Case "Tag"
                                mcontrol.Tag = Me.dataview1.GetFocusedRowCellValue(mFields(i)).ToString
                        End Select
                        ' Stops at the first control whose name matches.
                        Exit For
                    End If
                Next
                ' i advances even when no control matched, keeping mValues and mFields aligned.
                i += 1
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
