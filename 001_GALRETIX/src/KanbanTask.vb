''' <summary>
''' Drives a kanban task editor. getData_01 builds four queries (project members, project statuses,
''' the task's checklist and the task's assigned users) and hands them to a DatabaseBackDo, and
''' showData_01 fills the controls from the four resulting tables in that order. Assigned users are
''' tiles in tileGroup: they are added from a popup of project members and removed through a context
''' menu. Saving also starts a DatabaseBackDo request; getData_02 writes the task, checklist and
''' user rows, and showData_02 passes the task DataSet back to the hosting form and closes it.
''' </summary>
Public Class KanbanTask
    Public mProjectId As String = ""
    ''' <summary>
    ''' An empty value means a new task: getData_02 then creates a GUID instead of deleting and
    ''' rewriting existing rows.
    ''' </summary>
    Public mTaskId As String = ""
    ''' <summary>
    ''' Status name used to preselect the stage combo only when mDrTask is Nothing.
    ''' </summary>
    Public mStatus As String = ""
    ''' <summary>
    ''' Passed as mObject on every DatabaseBackDo request this class starts.
    ''' </summary>
    Public mKanbanTask As KanbanTask = Nothing
    ''' <summary>
    ''' Hosting form; showData_02 sets its result fields and closes it, and the cancel button only
    ''' closes it.
    ''' </summary>
    Public mfrmKanbanTask As frmKanbanTask = Nothing
    ''' <summary>
    ''' Existing task row read for caption, description, label and status; Nothing when creating a
    ''' task.
    ''' </summary>
    Public mDrTask As DataRow = Nothing
    ''' <summary>
    ''' Kept from showData_01 so PopulateMembers can read the assigned-user table.
    ''' </summary>
    Dim mDsData As DataSet = Nothing
    '--获取数据01
    Public Sub getData_01()

        ' Single quotes are doubled because both ids are spliced directly into the quoted SQL
        ' literals below.
        Dim projectIdSql As String = Replace(mProjectId, "'", "''")
        Dim taskIdSql As String = Replace(mTaskId, "'", "''")

        Dim mSQL01 As String = ""
        mSQL01 = "SELECT USER_ID,USER_CODE,USER_NAME,USER_HEAD FROM  TNB_KB_MEMBER LEFT OUTER JOIN TNB_USER "
        mSQL01 = mSQL01 & "ON TNB_KB_MEMBER.KBM_USER_ID = TNB_USER.USER_ID where KBM_PROJECT_ID='" & projectIdSql & "'"

        Dim mSQL02 As String = ""
        mSQL02 = "SELECT KBS_ID,KBS_NAME FROM TNB_KB_STATUS where KBS_PROJECT_ID='" & projectIdSql & "'"

        Dim mSQL03 As String = ""
        mSQL03 = "select KBL_ID,KBL_CHECKED,KBL_CAPTION from TNB_KB_CHECKLIST where KBL_TASK_ID='" & taskIdSql & "' order by KBL_INDEX"

        Dim mSQL04 As String = ""
        mSQL04 = "SELECT KBU_ID,USER_ID,USER_CODE,USER_NAME,USER_HEAD FROM TNB_KB_TASK_USER LEFT OUTER JOIN TNB_USER "
        mSQL04 = mSQL04 & "ON TNB_KB_TASK_USER.KBU_USER_ID = TNB_USER.USER_ID where KBU_TASK_ID='" & taskIdSql & "' order by KBU_INDEX"

        Dim arLis As New DatabaseBackDo
        arLis.mType = "mul_sql_KanbanTask_01"
        arLis.mObject = mKanbanTask
        ' Each query ends with a bar, giving the bar-separated list that mTable below pairs with
        ' table indexes 0 to 3, which showData_01 reads as members, statuses, checklist and task
        ' users.
        arLis.mSql = mSQL01 & "|" & mSQL02 & "|" & mSQL03 & "|" & mSQL04 & "|"
        arLis.mTable = "0|1|2|3|"
        arLis.startRunBGSearch()

    End Sub
    '--显示数据01
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            ' Stored before PopulateMembers, which reads Tables(3) from this field rather than
            ' from the parameter.
            mDsData = ds

            PopulateMembers()

            If ds.Tables(0).Rows.Count > 0 Then
                Dim str1 As String = ""
                ' Each project member becomes a popup menu entry whose Tag holds USER_ID, and
                ' DoMenu later copies that Tag onto the new tile.
                For Each drRow As DataRow In ds.Tables(0).Rows

                    Dim menuitem1 As DevExpress.XtraBars.BarButtonItem = New DevExpress.XtraBars.BarButtonItem(Me.BarManager1, drRow("USER_NAME").ToString, -1)
                    menuitem1.Tag = drRow("USER_ID").ToString
                    menuitem1.ImageIndex = 0
                    AddHandler menuitem1.ItemClick, AddressOf DoMenu
                    PopupMenu1.AddItem(menuitem1)
                Next
            End If
            If ds.Tables(1).Rows.Count > 0 Then
                ComboBoxEdit2.Properties.DisplayMember = "KBS_NAME"
                ComboBoxEdit2.Properties.ValueMember = "KBS_ID"
                ComboBoxEdit2.Properties.DataSource = ds.Tables(1)
                ComboBoxEdit2.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KBS_NAME"))
                ComboBoxEdit2.Properties.Columns("KBS_NAME").Caption = "阶段"
                ' An existing task selects its stage by id, and a new task selects it by name.
                ' Example: statuses with ids A, B, C and KBT_STATUS_ID B stop the loop at nNum 1,
                ' so ItemIndex becomes 1; with no match, ItemIndex is left unchanged.
                If Not mDrTask Is Nothing Then
                    Dim nNum As Integer = 0
                    For Each rox As DataRow In ds.Tables(1).Rows
                        If rox("KBS_ID").ToString = mDrTask("KBT_STATUS_ID").ToString Then
                            ComboBoxEdit2.ItemIndex = nNum
                            Exit For
                        End If
                        nNum = nNum + 1
                    Next
                Else
                    Dim nNum As Integer = 0
                    For Each rox As DataRow In ds.Tables(1).Rows
                        If rox("KBS_NAME").ToString = mStatus Then
                            ComboBoxEdit2.ItemIndex = nNum
                            Exit For
                        End If
                        nNum = nNum + 1
                    Next
                End If

            End If
            If Not mDrTask Is Nothing Then
                TextEdit1.Text = mDrTask("Caption").ToString
                MemoEdit1.Text = mDrTask("Description").ToString
                ' The label is stored as the combo's index in text form, the same form getData_02
                ' writes back to KBT_LABLE.
                ComboBoxEdit1.SelectedIndex = CInt(mDrTask("Label").ToString)
            End If
            ' The checklist is copied into a local table so KBL_CHECKED becomes a real Boolean for
            ' the check column; stored "1" maps to True and any other value maps to False.
            Dim dt As New DataTable("newTable")
            dt.Columns.Add("KBL_ID", GetType(String))
            dt.Columns.Add("KBL_CHECKED", GetType(Boolean))
            dt.Columns.Add("KBL_CAPTION", GetType(String))
            For Each row As DataRow In ds.Tables(2).Rows
                If row("KBL_CHECKED").ToString = "1" Then
                    dt.Rows.Add(New Object() {row("KBL_ID").ToString, True, row("KBL_CAPTION").ToString})
                Else
                    dt.Rows.Add(New Object() {row("KBL_ID").ToString, False, row("KBL_CAPTION").ToString})
                End If
            Next
            ' The table is placed on both Tag and DataSource, and updateProgress is called after
            ' binding so it sees the loaded rows.
            KanbanChecklist1.GridControl1.Tag = dt
            KanbanChecklist1.GridControl1.DataSource = dt
            KanbanChecklist1.dataview1.Columns("KBL_CHECKED").Width = 24
            KanbanChecklist1.updateProgress("KBL_CHECKED")
        Catch ex As Exception
            modFunction.ShowError(ex, "KanbanTask showData_01", Nothing, False)
        End Try
    End Sub
    Private Sub DoMenu(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Builds a tile for the chosen project member, with its caption as the tooltip and its
            ' USER_ID Tag kept for saving.
            Dim itm As New DevExpress.XtraEditors.TileItem()
            itm.Image = ImageCollection1.Images(0)
            itm.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
            Dim tip1 As New DevExpress.Utils.SuperToolTip
            tip1.Items.AddTitle(e.Item.Caption)
            itm.SuperTip = tip1
            itm.Tag = e.Item.Tag.ToString
            ' Inserting at position 0 keeps the add tile at the end of the group.
            tileGroup.Items.Insert(0, itm)
            ' The add tile is hidden once the group holds five items, the add tile included, which
            ' caps the group at four member tiles from this path.
            If tileGroup.Items.Count = 5 Then
                addMemberItem.Visible = False
            Else
                addMemberItem.Visible = True
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub ShowPopup(ByVal menu As DevExpress.Utils.Menu.DXPopupMenu)
        Dim targetControl As Control = memberTiles
        ' MousePosition is in screen coordinates, so it is converted to memberTiles client
        ' coordinates, as menu.Show expects here.
        Dim menuLocation As Point = targetControl.PointToClient(MousePosition)
        menu.Show(DevExpress.Utils.Menu.StandardMenuManager.Default, targetControl, menuLocation)
    End Sub
    Private Sub tileControl1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles memberTiles.ItemClick
        ' Clicks on the add tile are handled by addMemberItem_ItemClick, so no remove menu is
        ' offered for it.
        If e.Item Is addMemberItem Then
            Exit Sub
        End If
        Dim cntmenu As New DevExpress.Utils.Menu.DXPopupMenu()
        cntmenu.MenuViewType = DevExpress.Utils.Menu.MenuViewType.Menu
        Dim removeMenu As New DevExpress.Utils.Menu.DXMenuItem("移除", AddressOf OnRemoveItemClick)
        ' The clicked tile travels on the menu item's Tag so OnRemoveItemClick knows which tile to
        ' remove.
        removeMenu.Tag = e.Item
        cntmenu.Items.Add(removeMenu)
        ShowPopup(cntmenu) '-显示菜单
    End Sub
    Private Sub OnRemoveItemClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim removeMenu As DevExpress.Utils.Menu.DXMenuItem = TryCast(sender, DevExpress.Utils.Menu.DXMenuItem)
        If removeMenu Is Nothing Then Exit Sub
        Dim tileitem As DevExpress.XtraEditors.TileItem = TryCast(removeMenu.Tag, DevExpress.XtraEditors.TileItem)
        tileGroup.Items.Remove(tileitem)
    End Sub
    Private Sub addMemberItem_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.TileItemEventArgs) Handles addMemberItem.ItemClick

        PopupMenu1.ShowPopup(Windows.Forms.Cursor.Position)
    End Sub
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Stops before any UI change when the caption is empty, letting DxErrorProvider1 flag
        ' TextEdit1.
        If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) Then Exit Sub
        ' Both buttons are disabled and a busy caption is shown while the background request runs;
        ' showData_02 then closes the form.
        PictureBox2.Visible = True
        SimpleButton1.Enabled = False
        SimpleButton2.Enabled = False
        SimpleButton1.Text = "保存中..."
        Dim arLis As New DatabaseBackDo
        arLis.mType = "KanbanTask_02"
        arLis.mObject = mKanbanTask
        arLis.startRunBGSearch()
    End Sub

    '--保存数据
    Public Function getData_02() As DataSet
        Dim dsBack As DataSet = Nothing

        Try
            '-------------------表1----------------------
            Dim dsTask As DataSet = DBBase.AppDB.GetStruct(modBas.sysParams, "TNB_KB_TASK", "", Nothing)
            Dim drTask As DataRow = dsTask.Tables(0).NewRow()
            Dim taskId As String = ""
            ' An existing task is saved by deleting its task, checklist and user rows, then
            ' inserting fresh rows under the same id.
            If mTaskId <> "" Then
                taskId = mTaskId
                Dim taskIdSql As String = Replace(taskId, "'", "''")
                Dim mStrSql As String = ""
                mStrSql = "delete from TNB_KB_TASK where KBT_ID='" & taskIdSql & "'"
                DBBase.AppDB.getDataSet(modBas.sysParams, mStrSql, Nothing)
                '---------------------删除不显示的
                mStrSql = "delete from TNB_KB_CHECKLIST where KBL_TASK_ID='" & taskIdSql & "'"
                DBBase.AppDB.getDataSet(modBas.sysParams, mStrSql, Nothing)
                mStrSql = "delete from TNB_KB_TASK_USER where KBU_TASK_ID='" & taskIdSql & "'"
                DBBase.AppDB.getDataSet(modBas.sysParams, mStrSql, Nothing)
            Else
                taskId = GetNewGUID()
            End If
            drTask("KBT_ID") = taskId
            drTask("KBT_PROJECT_ID") = mProjectId
            drTask("KBT_CAPTION") = TextEdit1.Text.Trim
            drTask("KBT_DESCRIPTION") = MemoEdit1.Text
            drTask("KBT_STATUS_ID") = ComboBoxEdit2.EditValue.ToString
            drTask("KBT_LABLE") = ComboBoxEdit1.SelectedIndex.ToString
            drTask("KBT_CUSER") = modBas.sysParams(1)
            dsTask.Tables(0).Rows.Add(drTask)
            ' dsBack is set only after the task insert, so if an exception occurs earlier the
            ' function returns Nothing.
            DBBase.AppDB.AddNew(modBas.sysParams, dsTask, Nothing)
            dsBack = dsTask
            '-------------------表2----------------------
            If KanbanChecklist1.dataview1.RowCount > 0 Then
                Dim dsCheck As DataSet = DBBase.AppDB.GetStruct(modBas.sysParams, "TNB_KB_CHECKLIST", "", Nothing)
                For u As Integer = 0 To KanbanChecklist1.dataview1.RowCount - 1
                    Dim cap As String = KanbanChecklist1.dataview1.GetRowCellValue(u, "KBL_CAPTION").ToString.Trim
                    ' Rows with blank captions are skipped, but KBL_INDEX keeps the grid position:
                    ' grid rows "a", "", "b" are saved with indexes 0 and 2.
                    If cap <> "" Then
                        Dim drCheck As DataRow = dsCheck.Tables(0).NewRow()
                        drCheck("KBL_ID") = GetNewGUID()
                        drCheck("KBL_TASK_ID") = taskId
                        drCheck("KBL_CAPTION") = cap
                        Dim ch As String = KanbanChecklist1.dataview1.GetRowCellValue(u, "KBL_CHECKED").ToString
                        ' The grid column is Boolean, so its text form is "True" or "False",
                        ' stored as 1 or 0 to match the "1" test in showData_01.
                        If ch = "True" Then
                            drCheck("KBL_CHECKED") = 1
                        Else
                            drCheck("KBL_CHECKED") = 0
                        End If
                        drCheck("KBL_INDEX") = u
                        drCheck("KBL_CUSER") = modBas.sysParams(1)
                        dsCheck.Tables(0).Rows.Add(drCheck)
                    End If

                Next
                DBBase.AppDB.AddNew(modBas.sysParams, dsCheck, Nothing)
            End If
            '-------------------表3----------------------
            If tileGroup.Items.Count > 0 Then
                Dim dsUsers As DataSet = DBBase.AppDB.GetStruct(modBas.sysParams, "TNB_KB_TASK_USER", "", Nothing)
                Dim Numrow As Integer = 0
                For Each it As DevExpress.XtraEditors.TileItem In tileGroup.Items
                    ' Tiles whose Tag is Nothing are skipped, and Numrow grows only for written
                    ' rows, so KBU_INDEX stays contiguous from 0.
                    If Not it.Tag Is Nothing Then
                        Dim drMenbger As DataRow = dsUsers.Tables(0).NewRow()
                        drMenbger("KBU_ID") = GetNewGUID()
                        drMenbger("KBU_TASK_ID") = taskId
                        drMenbger("KBU_USER_ID") = it.Tag.ToString
                        drMenbger("KBU_INDEX") = Numrow
                        drMenbger("KBU_CUSER") = modBas.sysParams(1)
                        dsUsers.Tables(0).Rows.Add(drMenbger)
                        Numrow = Numrow + 1
                    End If

                Next
                ' Insert runs only if at least one tile produced a row, so the tile count check
                ' above alone does not trigger AddNew.
                If dsUsers.Tables(0).Rows.Count > 0 Then
                    DBBase.AppDB.AddNew(modBas.sysParams, dsUsers, Nothing)
                End If

            End If

        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
        Return dsBack
    End Function
    Public Sub showData_02(ByVal ds As DataSet)
        ' Sets the flag and the saved task DataSet on the form before closing it, so the form's
        ' caller can read both.
        mfrmKanbanTask.mBooOK = True
        mfrmKanbanTask.mDsData = ds
        mfrmKanbanTask.Close()
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        mfrmKanbanTask.Close()
    End Sub
    '-团队成员
    Private Sub PopulateMembers()
        ' The group is rebuilt from scratch with only the add tile, and each user tile is then
        ' inserted ahead of it.
        tileGroup.Items.Clear()
        addMemberItem.Visible = True
        tileGroup.Items.Add(addMemberItem)
        For Each rox As DataRow In mDsData.Tables(3).Rows
            Dim itm As New DevExpress.XtraEditors.TileItem()
            Dim hmage As New HanZitoImage
            ' The tile image is drawn from the last character of the trimmed user name.
            itm.Image = hmage.CreateImage("", Strings.Right(rox("USER_NAME").ToString.Trim, 1), 18, Color.White, Color.White, Color.DarkOrange, Color.BlueViolet, "楷体", True)
            itm.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
            Dim tip1 As New DevExpress.Utils.SuperToolTip
            tip1.Items.AddTitle(rox("USER_NAME").ToString)
            itm.SuperTip = tip1
            itm.Tag = rox("USER_ID").ToString
            itm.AppearanceItem.Normal.BackColor = Color.White
            ' Because each row is inserted at position 0, the tiles appear in reverse of the
            ' KBU_INDEX order the query returns.
            tileGroup.Items.Insert(0, itm)
            ' Same five-item limit as in DoMenu, so loading four or more users hides the add tile.
            If tileGroup.Items.Count = 5 Then
                addMemberItem.Visible = False
            Else
                addMemberItem.Visible = True
            End If
        Next

    End Sub


End Class
