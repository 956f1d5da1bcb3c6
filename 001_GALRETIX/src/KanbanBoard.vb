Imports DBBase
''' <summary>
''' The task board of frmMainKanban: the project's tasks (TNB_KB_TASK) as tiles by stage
''' (TNB_KB_STATUS). The right-click menu moves the focused task to another stage; "保存当前调整"
''' on the form writes the moves.
''' </summary>
Public Class KanbanBoard
    Public mProjectID As String = ""
    Public mKanbanBoard As KanbanBoard = Nothing
    Public mfrmMainKanban As frmMainKanban = Nothing
    Private mDsData As DataSet = Nothing

    Public Sub getData_01()
        Dim projectIdSql As String = Replace(mProjectID, "'", "''")
        ' The column names are the ones KanbanTask reads from the task row (Caption, Description,
        ' Label, KBT_STATUS_ID).
        Dim mSQL01 As String = "SELECT KBT_ID AS ID, KBT_CAPTION AS Caption, KBT_DESCRIPTION AS Description, KBT_LABLE AS Label, KBT_STATUS_ID, KBS_NAME AS Status FROM TNB_KB_TASK LEFT OUTER JOIN TNB_KB_STATUS ON TNB_KB_TASK.KBT_STATUS_ID = TNB_KB_STATUS.KBS_ID where KBT_PROJECT_ID='" & projectIdSql & "'"
        Dim mSQL02 As String = "SELECT KBS_ID, KBS_NAME FROM TNB_KB_STATUS where KBS_PROJECT_ID='" & projectIdSql & "'"
        Dim arLis As New DatabaseBackDo
        arLis.mType = "mul_sql_KanbanBoard_01"
        arLis.mObject = mKanbanBoard
        arLis.mSql = mSQL01 & "|" & mSQL02 & "|"
        arLis.mTable = "0|1|"
        arLis.startRunBGSearch()
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            mDsData = ds
            ' Tiles follow the stages in their stored order, so each stage's tasks stand together.
            Dim dt As DataTable = ds.Tables(0)
            dt.Columns.Add("StatusIndex", GetType(Integer))
            For Each dr As DataRow In dt.Rows
                dr("StatusIndex") = statusIndex(dr("KBT_STATUS_ID").ToString)
            Next
            dt.AcceptChanges()
            dt.DefaultView.Sort = "StatusIndex"
            GridControl1.DataSource = dt.DefaultView
            ' One menu entry per stage; its Tag is the stage id.
            PopupMenu1.LinksPersistInfo.Clear()
            For Each drS As DataRow In ds.Tables(1).Rows
                Dim item As New DevExpress.XtraBars.BarButtonItem(BarManager1, "移到 " & drS("KBS_NAME").ToString, -1)
                item.Tag = drS("KBS_ID").ToString
                AddHandler item.ItemClick, AddressOf DoMenuStatus
                PopupMenu1.AddItem(item)
            Next
        Catch ex As Exception
            ShowError(ex, "KanbanBoard showData_01", Nothing, False)
        End Try
    End Sub
    Private Function statusIndex(ByVal sStatusID As String) As Integer
        For i As Integer = 0 To mDsData.Tables(1).Rows.Count - 1
            If mDsData.Tables(1).Rows(i)("KBS_ID").ToString = sStatusID Then Return i
        Next
        Return mDsData.Tables(1).Rows.Count
    End Function
    Private Sub GridControl1_MouseUp(sender As Object, e As MouseEventArgs) Handles GridControl1.MouseUp
        If e.Button = MouseButtons.Right AndAlso tileView1.FocusedRowHandle >= 0 Then PopupMenu1.ShowPopup(Cursor.Position)
    End Sub
    ''' <summary>Moves the focused task; the move stays unsaved until "保存当前调整".</summary>
    Private Sub DoMenuStatus(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim dr As DataRow = tileView1.GetDataRow(tileView1.FocusedRowHandle)
            If dr Is Nothing Then Exit Sub
            dr("KBT_STATUS_ID") = e.Item.Tag.ToString
            dr("Status") = e.Item.Caption.Substring(3)
            dr("StatusIndex") = statusIndex(e.Item.Tag.ToString)
        Catch ex As Exception
            ShowError(ex, "KanbanBoard DoMenuStatus", Nothing, False)
        End Try
    End Sub
    ''' <summary>Opens the task; a saved change reloads the board.</summary>
    Private Sub tileView1_ItemDoubleClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tileView1.ItemDoubleClick
        Try
            Dim dr As DataRow = tileView1.GetDataRow(e.Item.RowHandle)
            Dim frmAdd As New frmKanbanTask
            frmAdd.Text = "修改任务"
            frmAdd.mTaskId = dr("ID").ToString
            frmAdd.mProjectId = mProjectID
            frmAdd.mStatus = dr("Status").ToString
            frmAdd.KanbanTask1.mDrTask = dr
            frmAdd.ShowDialog()
            If frmAdd.mBooOK Then getData_01()
        Catch ex As Exception
            ShowError(ex, "KanbanBoard tileView1_ItemDoubleClick", Nothing, False)
        End Try
    End Sub
    Public Sub updateTileViewChange()
        Dim a As New DatabaseBackDo
        a.mType = "updateTileViewChange"
        a.mObject = mKanbanBoard
        a.startRunBGSearch()
    End Sub
    ''' <summary>Runs on the worker: writes the new stage of every moved task.</summary>
    Public Function updateDragChange() As String
        Dim iCount As Integer = 0
        If mDsData Is Nothing Then Return "0"
        Dim dtChanged As DataTable = mDsData.Tables(0).GetChanges(DataRowState.Modified)
        If dtChanged IsNot Nothing Then
            For Each dr As DataRow In dtChanged.Rows
                AppDB.UpdateData(sysParams, "TNB_KB_TASK", "KBT_ID", dr("ID").ToString, False, New String() {"KBT_STATUS_ID〓" & dr("KBT_STATUS_ID").ToString})
                iCount += 1
            Next
        End If
        Return iCount.ToString
    End Function
    Public Sub showData()
        mfrmMainKanban.BarButtonItem2.Caption = "保存当前调整"
        mfrmMainKanban.BarButtonItem2.Enabled = True
        getData_01()
    End Sub
End Class
