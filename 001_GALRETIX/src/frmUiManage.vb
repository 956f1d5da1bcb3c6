''' <summary>
''' Maintains the page records (TNB_UI) of each active, non-System module and shows them as a tree.
''' Both queries go through DatabaseBackDo, each with its own mType tag, and the public show methods
''' bind the DataSet that comes back. Picking a module loads that module's pages. Clicking a node
''' picks it as the parent for a new page. Adding or deleting a page refreshes the shared
''' mMainTreeList and then reloads this form's tree, so mMainTreeList must be assigned before either
''' button is used.
''' </summary>
Public Class frmUiManage
    Public mFID As String = ""
    Public mMainTreeList As MainTreeList = Nothing
    Private Sub getDataTNB_MI()
        Dim mSql As String = "select MI_ID as 模块ID,MI_NAME as 模块名称 from TNB_MI where MI_TYPE<>'System' and MI_ACTIVE='Y' order by MI_INDEX"
        Dim mDB As New DatabaseBackDo
        ' The "_01" tag separates this module query's result from the page query's "_02".
        mDB.mType = "single_sql_frmUiManage_01"
        mDB.mForm = Me
        mDB.mSql = mSql
        mDB.startRunBGSearch()
    End Sub

    Public Sub showDataTNB_MI(ByVal ds As DataSet)
        Try
            LookUpEdit1.EditValue = "模块ID"
            LookUpEdit1.Properties.ValueMember = "模块ID"
            LookUpEdit1.Properties.DisplayMember = "模块名称"
            LookUpEdit1.Properties.DataSource = ds.Tables(0)
            LookUpEdit1.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("模块名称"))

            ' Selecting the first row changes EditValue, which raises EditValueChanged and loads
            ' that module's pages.
            LookUpEdit1.ItemIndex = 0
        Catch ex As Exception
            ShowError(ex, "showDataTNB_MI", Me, False)
        End Try
    End Sub

    Private Sub getDataTNB_UI(ByVal sUI_MID As String)
        ' Single quotes are doubled so the module ID cannot end the SQL literal. The Chinese
        ' aliases become the column names that the tree and GetDisplayText("页面名称") read.
        Dim mSql As String = "select UI_ID, UI_PARENT_ID,  UI_NAME as 页面名称, UI_REMARK as 页面说明, UI_TYPE 页面类型, UI_TREE_TYPE as 目录类型, UI_PUBLIC_TYPE as 权限类别, UI_ICON 图标, UI_INDEX as 排序, UI_ACTIVE as 启用 from TNB_UI where UI_MID='" & sUI_MID.Replace("'", "''") & "' order by UI_INDEX"
        Dim mDB As New DatabaseBackDo
        mDB.mType = "single_sql_frmUiManage_02"
        mDB.mForm = Me
        mDB.mSql = mSql
        mDB.startRunBGSearch()
    End Sub
    Public Sub showDataTNB_UI(ByVal ds As DataSet)
        Try
            TreeList1.DataSource = ds.Tables(0)
            ' Together with ParentFieldName this builds the hierarchy: a row whose UI_PARENT_ID
            ' equals another row's UI_ID is nested under that row.
            TreeList1.KeyFieldName = "UI_ID"
            TreeList1.ParentFieldName = "UI_PARENT_ID"
            TreeList1.IndicatorWidth = 0

            TreeList1.ExpandAll()
        Catch ex As Exception
            ShowError(ex, "showDataTNB_MI", Me, False)
        End Try
    End Sub
    Private Sub frmUiManage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The module query runs in the background, so the combo defaults below are set before the
        ' module list arrives.
        getDataTNB_MI()

        ' The selected indexes of these combos are saved as text into UI_TYPE, UI_TREE_TYPE and
        ' UI_PUBLIC_TYPE.
        ComboBoxEdit3.SelectedIndex = 0
        ComboBoxEdit1.SelectedIndex = 1
        ComboBoxEdit2.SelectedIndex = 0
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If (ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, LookUpEdit1, LookUpEdit1.EditValue.ToString(), True) = False) Then Exit Sub
            If (ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) = False) Then Exit Sub
            ' An empty Tag means there is no parent, so the new page is stored with an empty
            ' UI_PARENT_ID.
            If TextEdit3.Tag Is Nothing Then TextEdit3.Tag = ""
            ' Field names and values are matched by position, so adding a field means adding its
            ' value at the same index. UI_NAME and UI_LANG_GB both take the trimmed name.
            Dim mFieldName() As String = {"UI_PARENT_ID", "UI_MID", "UI_NAME", "UI_REMARK", "UI_TYPE",
                                                    "UI_TREE_TYPE", "UI_PUBLIC_TYPE", "UI_ICON", "UI_INDEX",
                                                    "UI_LANG_GB", "UI_LANG_EN",
                                                    "UI_CUSER"}

            Dim mFieldValue() As String = {TextEdit3.Tag.ToString(), LookUpEdit1.EditValue.ToString, TextEdit2.Text.Trim, MemoEdit1.Text,
                                           ComboBoxEdit3.SelectedIndex.ToString, ComboBoxEdit1.SelectedIndex.ToString, ComboBoxEdit2.SelectedIndex.ToString, TextEdit4.Text.Trim, TextEdit5.Text,
                                           TextEdit2.Text.Trim, TextEdit1.Text.Trim,
                                           sysParams(1)}
            Dim tb As DataSet
            tb = DataTableDowith.addTableSingle(Nothing, "TNB_UI", "UI_ID", Nothing, mFieldName, mFieldValue, Nothing)
            If Not tb Is Nothing Then
                MsgBox("增加成功 " & tb.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
            End If
            ' Refreshes the main tree with active pages only. Calling the handler directly then
            ' reloads this form's tree for the current module.
            mMainTreeList.getData(" and UI_ACTIVE='Y' ")
            LookUpEdit1_EditValueChanged(Nothing, Nothing)
            ' Only the name is cleared and the parent is kept, so several children can be added
            ' under one parent in a row.
            TextEdit2.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        Try
            ' With no module selected there is nothing to load.
            If LookUpEdit1.EditValue.ToString = "" Then
                Exit Sub
            Else
                getDataTNB_UI(LookUpEdit1.EditValue.ToString)
            End If

        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        If CheckEdit1.Checked = True Then
            ' Clearing both Text and Tag makes the next added page a top-level page.
            TextEdit3.Text = ""
            TextEdit3.Tag = ""
        End If
    End Sub

    Private Sub TreeList1_FocusedNodeChanged(sender As Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles TreeList1.FocusedNodeChanged

    End Sub

    Private Sub TreeList1_MouseClick(sender As Object, e As MouseEventArgs) Handles TreeList1.MouseClick
        Try
            If TreeList1.FocusedNode Is Nothing Then
                Exit Sub
            Else
                ' The page name is shown to the user, while the Tag holds the UI_ID that the add
                ' button stores as the parent.
                TextEdit3.Text = TreeList1.FocusedNode.GetDisplayText("页面名称").ToString
                TextEdit3.Tag = TreeList1.FocusedNode.GetValue("UI_ID").ToString
            End If

        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            If MessageBox.Show("你确定要删除所选的数据吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

            ' Any row whose UI_PARENT_ID equals the focused UI_ID blocks the delete, so removing a
            ' parent never leaves its children orphaned.
            Dim sql As String = "select UI_PARENT_ID from TNB_UI where UI_PARENT_ID='" & TreeList1.FocusedNode.GetValue("UI_ID").ToString.Replace("'", "''") & "'"
            Dim ds As DataSet = DBBase.AppDB.getDataSet(sysParams, sql, Nothing)
            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("下面有子项，不能直接删除，需要先删除子项！", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            sql = "delete from TNB_UI where UI_ID='" & TreeList1.FocusedNode.GetValue("UI_ID").ToString.Replace("'", "''") & "'"
            ' getDataSet is used here to run the DELETE statement. The two refreshes that follow
            ' match the ones in the add handler.
            DBBase.AppDB.getDataSet(sysParams, sql, Nothing)
            mMainTreeList.getData(" and UI_ACTIVE='Y' ")
            LookUpEdit1_EditValueChanged(Nothing, Nothing)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
