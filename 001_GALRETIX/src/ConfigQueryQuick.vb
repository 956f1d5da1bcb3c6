' Maintains a list of named query shortcuts for the screen identifier held in mUIID, which is set
' from outside before use. Entries typed into the editors are collected in an in-memory table
' stored in DataGrid1.Tag and shown in the grid. Clicking a row copies its cells back into the
' editors through the paired mFields and mValues arrays, and double-clicking a cell edits it
' through an input dialog. SimpleButton2 writes the collected table to TNB_QUERY_QUICK under
' mUIID, and SimpleButton3 removes the focused entry.
Imports DBBase
Imports DevExpress.XtraEditors

Public Class ConfigQueryQuick
    Public mUIID As String = ""
    ''' <summary>
    ''' mFields and mValues are read in parallel: entry i of mValues names the "Control.Property"
    ''' that shows grid column mFields(i), so both arrays must stay the same length and order.
    ''' </summary>
    Dim mFields As String() = {"排序", "快捷名称", "查询条件", "启用", "默认条件"}
    Dim mValues As String() = {"TextEdit2.Text", "TextEdit1.Text.Trim", "MemoEdit1.Text", "CheckEdit1.Checked", "CheckEdit2.Checked"}
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        Try
            '1.取有结构
            Dim DataSet1 As DataSet = AppDB.GetStruct(sysParams, "TNB_QUERY_QUICK", "", Nothing)
            '2.增加数据
            Dim DataRow1 As DataRow = Nothing
            DataRow1 = DataSet1.Tables(0).NewRow
            '删除
            Dim Sql As String = "delete from TNB_QUERY_QUICK where BQQ_UIID='" + Replace(mUIID, "'", "''") + "'"
            AppDB.getDataSet(sysParams, Sql, Nothing)
            DataRow1.Item("BQQ_ID") = GetNewGUID()
            DataRow1.Item("BQQ_UIID") = mUIID
            DataRow1.Item("BQQ_ACTIVE") = getBooleanToYN(CheckEdit1.Checked, False)
            DataRow1.Item("BQQ_NAME") = TextEdit1.Text
            DataRow1.Item("BQQ_QUERY") = MemoEdit1.Text
            DataSet1.Tables(0).Rows.Add(DataRow1)
            '3.保存
            AppDB.AddNew(sysParams, DataSet1, Nothing)
            XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' An empty shortcut name stops here, flagged on TextEdit1 through DxErrorProvider1,
            ' before the table is touched.
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) Then
                Exit Sub
            End If
            Dim mVbInputFields() As String = {"排序", "快捷名称", "查询条件", "启用", "默认条件"}
            ' Values must follow the order of mVbInputFields; the two check boxes are stored as
            ' the strings produced by getBooleanToYN.
            Dim mVbInputValues() As String = {TextEdit2.Text.Trim, TextEdit1.Text.Trim, MemoEdit1.Text, getBooleanToYN(CheckEdit1.Checked, False), getBooleanToYN(CheckEdit2.Checked, False)}
            ' The table returned by getTableSingle replaces the Tag, which is the only place
            ' pending entries live until SimpleButton2 saves them; the grid is then rebound to it.
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, mVbInputFields, mVbInputValues)
            DataGrid1.DataSource = DataGrid1.Tag
            ' Only the name and default flag are cleared, so sort order, query text and the active
            ' flag carry over to the next entry.
            TextEdit1.Text = ""
            CheckEdit2.Checked = False
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            If DataGrid1.Tag Is Nothing Then Exit Sub
            ' cls maps grid columns to dbCls database columns by position; the last pair has no
            ' grid column, so BQQ_UIID is filled from sValue with mUIID, and sWhere limits the
            ' operation to rows whose BQQ_UIID equals mUIID.
            Dim cls As String() = {"排序", "快捷名称", "查询条件", "启用", "默认条件", ""}
            Dim dbCls As String() = {"BQQ_INDEX", "BQQ_NAME", "BQQ_QUERY", "BQQ_ACTIVE", "BQQ_DEFAULT", "BQQ_UIID"}
            Dim sValue As String() = {Nothing, Nothing, Nothing, Nothing, Nothing, mUIID}
            Dim sWhere As String() = {"BQQ_UIID", mUIID, ""}
            Dim ds As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_QUERY_QUICK", "BQQ_ID", cls, dbCls, sValue, sWhere)

            ' A returned DataSet reports its row count; Nothing gets a generic completion message
            ' instead.
            If Not ds Is Nothing Then
                MsgBox("增加成功 " + ds.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Dim mTable As DataTable = DataGrid1.Tag
            ' The entry is found by its shortcut name, with single quotes doubled for the Select
            ' expression; if several rows share the name, only the first match is removed.
            Dim drs() As DataRow = mTable.Select("快捷名称='" + dataview1.GetFocusedRowCellValue("快捷名称").ToString.Replace("'", "''") + "'")
            mTable.Rows.Remove(drs(0))
            DataGrid1.Tag = mTable
            DataGrid1.DataSource = mTable
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            Dim mIndex As Integer = 0
            For Each mValue As String In mValues
                ' Splitting "TextEdit1.Text.Trim" gives "TextEdit1" and "Text"; any further parts
                ' are ignored.
                Dim mStrings As String() = mValue.Split(".".ToCharArray)
                For Each Contr As Control In LayoutControl1.Controls
                    If Contr.Name = mStrings(0) Then
                        Select Case mStrings(1)
                            Case "Text" : Contr.Text = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString()
                            Case "ItemIndex" : CType(Contr, LookUpEdit).ItemIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString())
                            Case "SelectedIndex" : CType(Contr, ComboBoxEdit).SelectedIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString())
                            Case "Checked" : CType(Contr, CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString())
                            Case "Tag" : Contr.Tag = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                        End Select
                        ' Only the first control with a matching name is updated.
                        Exit For
                    End If
                Next
                ' mIndex advances even when no control matched, keeping it aligned with mFields.
                mIndex = mIndex + 1
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim HitPoint As Point = View.GridControl.PointToClient(Control.MousePosition)
            Dim Hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(HitPoint)
            ' Double-clicks outside a row or cell do nothing.
            If Not (Hi.InRow OrElse Hi.InRowCell) Then Exit Sub
            Dim colFocused As String
            If Hi.Column Is Nothing Then
                colFocused = "N/A"
            Else
                ' The column caption is used as the field name when reading and writing the
                ' focused cell.
                colFocused = Hi.Column.GetCaption()
                Dim input As New frmInput(dataview1.GetFocusedRowCellValue(colFocused).ToString, "请输入" + colFocused + "：", False, False)
                input.ShowDialog()
                ' The edit reaches only the grid's table, and only when the dialog is confirmed;
                ' it is stored in the database when SimpleButton2 saves.
                If input.booOK Then dataview1.SetFocusedRowCellValue(colFocused, input.mValue)
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
