' A form that builds a list of role entries for one UI item and saves them. DataGrid1.Tag holds
' the working DataTable, shared by every handler. The add button reads the editors into a row
' through DataTableDowith.getTableSingle. Clicking a grid row copies that row back into the
' editors. Double-clicking a cell edits it in place. The save button passes the table to
' DataTableDowith.addTableSingle, tied to mUIID, so mUIID must be set before saving.
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class ConfigRole
    Public mUIID As String = ""
    Public mConfigRole As ConfigRole = Nothing
    ''' <summary>
    ''' mFields and mValues are parallel arrays: position i pairs a grid column with a
    ''' "Control.Property" string. dataview1_Click uses only the first two dot-separated parts, so
    ''' "ButtonEdit1.Tag.ToString" targets ButtonEdit1's Tag and "TextEdit1.Text.Trim" targets
    ''' TextEdit1's Text. Both arrays must keep the same order and length.
    ''' </summary>
    Dim mFields() As String = New String() {"角色名称", "序号", "角色ID", "直接启动", "应用名称", "我的应用", "图标", "新增", "删除", "修改", "导出", "图表", "按钮1", "按钮2", "按钮3", "部门对象", "项目对象", "科目对象", "模板", "公司", "配置", "Sql", "新建单据"}
    Dim mValues() As String = New String() {"ButtonEdit1.Text", "TextEditIndex.Text", "ButtonEdit1.Tag.ToString", _
                                            "CheckEdit17.Checked", "TextEdit1.Text.Trim", "CheckEdit1.Checked", "ButtonEdit2.Text", "CheckEdit2.Checked", "CheckEdit3.Checked", "CheckEdit4.Checked", "CheckEdit5.Checked", "CheckEdit6.Checked", "CheckEdit7.Checked", "CheckEdit8.Checked", "CheckEdit9.Checked", "CheckEdit10.Checked", "CheckEdit11.Checked", "CheckEdit12.Checked", "CheckEdit1Model.Checked", "CheckEdit1Site.Checked", "CheckEditConfig.Checked", "CheckEditSql.Checked", "CheckEdit13.Checked"}
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' The role name is always required. When CheckEdit1 (我的应用) is checked, the application
        ' name and icon are required too. The first failed check stops the add.
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) = False Then
            Exit Sub
        End If
        If CheckEdit1.Checked Then
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then
                Exit Sub
            End If
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit2, ButtonEdit2.Text, True) = False Then
                Exit Sub
            End If

        End If
        Try
            ' Tag is Nothing when a role name was typed rather than picked. Setting it to "" keeps
            ' Tag.ToString below from throwing.
            If ButtonEdit1.Tag Is Nothing Then
                ButtonEdit1.Tag = ""
            End If
            ' These locals shadow the class fields. mValues here holds the actual editor values,
            ' in the same column order as the class-level mFields.
            Dim mFields() As String = New String() {"角色名称", "序号", "角色ID", "直接启动", "应用名称", "我的应用", "图标", "新增", "删除", "修改", "导出", "图表", "按钮1", "按钮2", "按钮3", "部门对象", "项目对象", "科目对象", "模板", "公司", "配置", "Sql", "新建单据"}

            ' Each checkbox goes through getBooleanToYN with a second flag. For 新增 through 按钮3
            ' that flag is the paired checkbox (CheckEdit14 to CheckEdit22); for the rest it is
            ' False.
            Dim mValues() As String = New String() {ButtonEdit1.Text, TextEditIndex.Text.Trim, ButtonEdit1.Tag.ToString, _
                                                    getBooleanToYN(CheckEdit17.Checked, False), TextEdit1.Text.Trim, getBooleanToYN(CheckEdit1.Checked, False), ButtonEdit2.Text, _
                                                    getBooleanToYN(CheckEdit2.Checked, CheckEdit14.Checked), getBooleanToYN(CheckEdit3.Checked, CheckEdit18.Checked), getBooleanToYN(CheckEdit4.Checked, CheckEdit15.Checked), getBooleanToYN(CheckEdit5.Checked, CheckEdit19.Checked), getBooleanToYN(CheckEdit6.Checked, CheckEdit16.Checked), getBooleanToYN(CheckEdit7.Checked, CheckEdit20.Checked), getBooleanToYN(CheckEdit8.Checked, CheckEdit21.Checked), getBooleanToYN(CheckEdit9.Checked, CheckEdit22.Checked), getBooleanToYN(CheckEdit10.Checked, False), getBooleanToYN(CheckEdit11.Checked, False), getBooleanToYN(CheckEdit12.Checked, False), getBooleanToYN(CheckEdit1Model.Checked, False), getBooleanToYN(CheckEdit1Site.Checked, False), getBooleanToYN(CheckEditConfig.Checked, False), getBooleanToYN(CheckEditSql.Checked, False), getBooleanToYN(CheckEdit13.Checked, False)}
            ' The current table, which is Nothing on the first add, is passed in. The returned
            ' table becomes both the stored Tag and the grid's DataSource, so later handlers see
            ' the new row.
            DataGrid1.Tag = DataTableDowith.getTableSingle(DataGrid1.Tag, mFields, mValues)
            DataGrid1.DataSource = DataGrid1.Tag
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Try
            If DataGrid1.Tag Is Nothing Then
                Exit Sub
            End If
            ' The two trailing empty field names line up with the UR_UIID and UR_CUSER keys. In
            ' mVALUES the first 23 entries are Nothing, and only these last two get fixed values:
            ' mUIID and sysParams(1).
            Dim mFields() As String = New String() {"角色名称", "序号", "角色ID", "直接启动", "应用名称", "我的应用", "图标", "新增", "删除", "修改", "导出", "图表", "按钮1", "按钮2", "按钮3", "部门对象", "项目对象", "科目对象", "模板", "公司", "配置", "Sql", "新建单据", "", ""}
            Dim mKeys() As String = New String() {"UR_ROLE_NAME", "UR_INDEX", "UR_ROLE_ID", "UR_START", "UR_APPLY_NAME", "UR_APPLY", "UR_ICON", "UR_ADD", "UR_DEL", "UR_MODIFY", "UR_SAVE", "UR_CHART", "UR_BUTTON1", "UR_BUTTON2", "UR_BUTTON3", "UR_OBJECT_DEPT", "UR_OBJECT_PRJ", "UR_OBJECT_FEE", "UR_OBJECT_MODEL", "UR_OBJECT_SITE", "UR_CONFIG", "UR_SQL", "UR_NEW_BILL", "UR_UIID", "UR_CUSER"}
            Dim mVALUES() As String = New String() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, mUIID, sysParams(1)}
            ' Limits the save to rows whose UR_UIID equals mUIID.
            Dim wheres() As String = New String() {"UR_UIID", mUIID, ""}
            ' Saves into TNB_UI_ROLE with UR_ID as the key column. A Nothing result shows the
            ' generic completion message instead of a row count.
            Dim mDs As DataSet = DataTableDowith.addTableSingle(DataGrid1.Tag, "TNB_UI_ROLE", "UR_ID", mFields, mKeys, mVALUES, wheres)
            If mDs IsNot Nothing Then
                MsgBox("增加成功 " & mDs.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        Try
            Dim mDt As DataTable = DataGrid1.Tag
            ' Removes the first table row whose 角色ID matches the focused grid row. Errors are
            ' swallowed with no message, so a missing table, no focused row or no match does
            ' nothing visible.
            mDt.Rows.Remove(mDt.Select("角色ID='" & dataview1.GetFocusedRowCellValue("角色ID").ToString & "'")(0))
            DataGrid1.Tag = mDt
            DataGrid1.DataSource = mDt
            ' A cleared role name also clears the stored role ID, so a stale ID is not reused by
            ' the next add.
            If ButtonEdit1.Text = "" Then
                ButtonEdit1.Tag = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonEdit1_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            Dim mForm As New frmMainData
            mForm.Text = "角色选择"
            ' This fixed UIID opens the role list in frmMainData as a dialog. On OK, the role ID
            ' and name are read from its focused row, using the column names getLangName resolves
            ' from mDsData_01.Tables(1).
            mForm.mUIID = "2d4cafc276be41d59963d69de851f557"
            mForm.mOpenType = "new_value"
            mForm.Width = 960
            mForm.Height = 580
            mForm.mBooDialog = True
            mForm.ShowDialog()
            If mForm.mBooOK = True Then
                ButtonEdit1.Tag = mForm.dataview1.GetFocusedRowCellValue(mForm.getLangName(mForm.mDsData_01.Tables(1), "ROLE_ID")).ToString
                ButtonEdit1.Text = mForm.dataview1.GetFocusedRowCellValue(mForm.getLangName(mForm.mDsData_01.Tables(1), "ROLE_NAME")).ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub dataview1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataview1.Click
        Try
            Dim mIndex As Integer = 0
            ' For each mValues entry, the code finds the LayoutControl1 child named by the part
            ' before the first dot and sets the property named by the second part. The value comes
            ' from the column at the same index in mFields. mIndex advances for every entry so
            ' columns stay aligned, and Exit For stops at the first matching control.
            For Each field As String In mValues
                If field.IndexOf(".") > -1 Then
                    Dim mSplits() As String = field.Split(".".ToCharArray)
                    For Each myControl As Control In LayoutControl1.Controls
                        If myControl.Name = mSplits(0) Then
                            Select Case mSplits(1)
                                Case "Text"
                                    myControl.Text = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case "ItemIndex"
                                    CType(myControl, DevExpress.XtraEditors.LookUpEdit).ItemIndex = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case "SelectedIndex"
                                    CType(myControl, DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                                Case "Checked"
                                    ' Stored column values are turned back into checkbox states by
                                    ' getBooleanFromYN, the reverse of how they were written on
                                    ' add.
                                    CType(myControl, DevExpress.XtraEditors.CheckEdit).Checked = getBooleanFromYN(dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString)
                                Case "Tag"
                                    myControl.Tag = dataview1.GetFocusedRowCellValue(mFields(mIndex)).ToString
                            End Select
                            Exit For
                        End If
                    Next
                End If
                mIndex += 1
            Next
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub dataview1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataview1.DoubleClick
        Try
            Dim mView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' The mouse position is converted to grid coordinates and hit-tested. Only a
            ' double-click on a row or cell with a known column opens the editor.
            Dim controlPointFromScreenPoint As Point = mView.GridControl.PointToClient(Control.MousePosition)

            Dim mInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = mView.CalcHitInfo(controlPointFromScreenPoint)
            If (mInfo.InRow OrElse mInfo.InRowCell) Then
                Dim colCap As String
                If (mInfo.Column Is Nothing) Then
                    colCap = "N/A"
                Else
                    colCap = mInfo.Column.GetCaption
                    ' The column caption is passed where a column name is expected, so this relies
                    ' on captions matching the table's column names. frmInput is prefilled with
                    ' the current value, which is written back only when the user confirms.
                    Dim mForm As New frmInput(dataview1.GetFocusedRowCellValue(colCap).ToString, "请输入" & colCap & "：", False, False)
                    mForm.ShowDialog()
                    If mForm.booOK = True Then
                        dataview1.SetFocusedRowCellValue(colCap, mForm.mValue)
                    End If
                End If

            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit2_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Try
            Dim mOpen As OpenFileDialog = New OpenFileDialog

            ' Browsing starts in Apply\Icon under G_StartPath.
            mOpen.InitialDirectory = G_StartPath & "Apply\Icon\"
            mOpen.Filter = "All files (*.*)|*.*"
            mOpen.FilterIndex = 2
            mOpen.RestoreDirectory = True

            If mOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Keeps only the text after the last backslash, so "C:\app\Apply\Icon\home.png"
                ' stores "home.png".
                ButtonEdit2.Text = Microsoft.VisualBasic.Right(mOpen.FileName, mOpen.FileName.Length - mOpen.FileName.LastIndexOf("\") - 1)

            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEdit2.EditValueChanged
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub
End Class
