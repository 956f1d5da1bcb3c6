''' <summary>
''' Lets the user build, edit and save a list of chart definitions, where each row holds a name,
''' index, chart type, series, group and value fields, sort, max display, 3D flag and data filter.
''' The working DataTable lives in DataGrid1.Tag and is rebound to the grid after each add or
''' delete. Clicking a grid row copies its cells back into the editors through the parallel
''' mFields/mValues arrays. Double-clicking a cell edits it through an input dialog. The save button
''' writes the table to TNB_CHART, tied to mUIID, and the preview button asks the main chart form to
''' reload using the index in TextEdit2.
''' </summary>
Public Class ConfigChart

    ''' <summary>
    ''' Identifier written into each saved row's CH_UIID column and also passed in the Equals
    ''' criteria on save.
    ''' </summary>
    Public mUIID As String = ""
    Public mfrmMainChartMul As frmMainChartMul = Nothing
    ''' <summary>
    ''' These captions are positionally paired with mValues, so the entry at index i names the
    ''' editor that shows column mFields(i).
    ''' </summary>
    Private mFields() As String = {"名称", "序号", "图表类别", "系列字段", "分组字段", "值字段", "排序", "最大显示", "三维显示", "数据筛选"}
    ''' <summary>
    ''' Each entry is "Control.Property[...]". Only the first two dot-separated parts are read, so
    ''' "TextEdit3.Text.Trim" is treated as control TextEdit3 with property Text.
    ''' </summary>
    Private mValues() As String = {"TextEdit3.Text.Trim", "TextEdit2.Text.Trim", "ComboBoxEdit4.SelectedIndex.ToString", _
                                   "ComboBoxEdit1.Text", _
                                   "ComboBoxEdit2.Text", _
                                   "ComboBoxEdit3.Text", _
                                   "ComboBoxEdit5.SelectedIndex.ToString", _
                                   "TextEdit1.Text.Trim", _
                                   "CheckEdit1.Checked", _
                                   "TextEdit4.Text"}

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try

            ' Adding requires a non-empty name in TextEdit3.
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit3, TextEdit3.Text, True) Then
                Exit Sub
            End If

            Dim Fields() As String = {"名称", "序号", "图表类别", "系列字段", "分组字段", "值字段", "排序", "最大显示", "三维显示", "数据筛选"}

            ' Combo choices are stored as their SelectedIndex text. The check box is stored as the
            ' Y/N form returned by modFunction.getBooleanToYN.
            Dim Values() As String = {TextEdit3.Text.Trim, TextEdit2.Text.Trim, ComboBoxEdit4.SelectedIndex.ToString, _
                                        ComboBoxEdit1.Text, _
                                        ComboBoxEdit2.Text, _
                                        ComboBoxEdit3.Text, _
                                        ComboBoxEdit5.SelectedIndex.ToString, _
                                        TextEdit1.Text.Trim, _
                                        modFunction.getBooleanToYN(CheckEdit1.Checked, False), _
                                        TextEdit4.Text}

            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, Fields, Values)

            DataGrid1.DataSource = DataGrid1.Tag

            ' Suggests the next index as the grid row count plus one, so 3 rows give "4".
            TextEdit2.Text = (dataview1.RowCount + 1).ToString

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try

            Dim dt As DataTable = DataGrid1.Tag

            ' Single quotes are doubled so the name can sit inside the Select filter literal. Only
            ' the first row with a matching name is removed, so names are expected to be unique.
            dt.Rows.Remove(dt.Select("名称='" & dataview1.GetFocusedRowCellValue("名称").ToString.Replace("'", "''") & "'")(0))

            DataGrid1.Tag = dt

            DataGrid1.DataSource = dt


        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try

            If DataGrid1.Tag Is Nothing Then Exit Sub

            ' Grid captions map by position to the TNB_CHART columns in Values. The 11th entry has
            ' no grid column, and its value comes from ValuesAdd, which is mUIID.
            Dim Fields() As String = {"名称", "序号", "图表类别", "系列字段", "分组字段", "值字段", "排序", "最大显示", "三维显示", "数据筛选", ""}
            Dim Values() As String = {"CH_NAME", "CH_INDEX", "CH_TYPE", "CH_SERIES", "CH_GROUP", "CH_VALUE", "CH_SORT", "CH_MAX", "CH_3D", "CH_SELECT", "CH_UIID"}
            Dim ValuesAdd() As String = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mUIID}
            Dim Equals() As String = {"CH_UIID", mUIID, ""}

            Dim Ds As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag,
                                                               "TNB_CHART", _
                                                               "CH_ID", _
                                                               Fields, Values, _
                                                               ValuesAdd, _
                                                               Equals)

            If Not Ds Is Nothing Then
                ' A non-null result reports the row count of its first table.
                MsgBox("增加成功 " & Ds.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ' TextEdit2 must hold an integer here, because CInt on non-numeric text raises an
        ' exception that this handler does not catch.
        mfrmMainChartMul.UiChart1.mIndex = CInt(TextEdit2.Text.Trim)
        mfrmMainChartMul.UiChart1.getData_01()
    End Sub

    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            Dim intCount As Integer = 0
            For Each mValue As String In mValues
                ' intCount advances for every entry, even skipped ones, so it stays aligned with
                ' mFields.
                If mValue.IndexOf(".") > -1 Then
                    Dim AryValue() As String = mValue.Split(".")
                    For Each Control As Control In LayoutControl1.Controls
                        If Control.Name = AryValue(0) Then
                            Select Case AryValue(1)
                                Case "Text"
                                    ' "Text" also covers ComboBoxEdit1–3, whose value is their
                                    ' text rather than their index.
                                    Control.Text = dataview1.GetFocusedRowCellValue(mFields(intCount)).ToString
                                Case "ItemIndex"
                                    CType(Control, DevExpress.XtraEditors.LookUpEdit).ItemIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(intCount)).ToString)
                                Case "SelectedIndex"
                                    CType(Control, DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = CInt(dataview1.GetFocusedRowCellValue(mFields(intCount)).ToString)
                                Case "Checked"
                                    ' Turns the stored Y/N text back into the check state, the
                                    ' reverse of the conversion used when adding.
                                    CType(Control, DevExpress.XtraEditors.CheckEdit).Checked = modFunction.getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(intCount)).ToString)
                                Case "Tag"
                                    Control.Tag = dataview1.GetFocusedRowCellValue(mFields(intCount)).ToString
                            End Select
                            ' Stops scanning controls once the named editor is found, because
                            ' control names are unique within LayoutControl1.
                            Exit For
                        End If
                    Next
                End If
                intCount += 1
            Next

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Try
            Dim View As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' Converts the screen mouse position to grid coordinates, so the hit test can tell
            ' which row and column were double-clicked.
            Dim pt As Point = View.GridControl.PointToClient(Control.MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = View.CalcHitInfo(pt)
            If (info.InRow OrElse info.InRowCell) Then
                Dim colCaption As String
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    colCaption = info.Column.GetCaption()

                    ' The column caption is used as the field name, which works only while
                    ' captions match the DataTable column names.
                    Dim frmInput As frmInput = New frmInput(dataview1.GetFocusedRowCellValue(colCaption).ToString, "请输入" & colCaption & "：", False, False)
                    frmInput.ShowDialog()
                    If frmInput.booOK Then
                        ' The edited value goes into the bound row only when the dialog was
                        ' confirmed.
                        dataview1.SetFocusedRowCellValue(colCaption, frmInput.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
