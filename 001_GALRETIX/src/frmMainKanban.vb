' Shows a kanban board for the user interface id in mUIID, with that id's projects listed in a
' drop-down bar menu. Loading the form links the board to itself and starts a background project
' query. showData_01 turns a result set into menu items and loads the newest project into the
' board. Clicking a menu item either opens the new-project dialog or switches the board to that
' project. The two toolbar buttons add a task to the current project and save the board's tile
' changes.
Imports System.Data.SqlClient
Imports DBBase
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraCharts.Designer

Public Class frmMainKanban

    ''' <summary>
    ''' The caller sets this before the form loads. It filters the project query and is passed on to
    ''' the new-project dialog.
    ''' </summary>
    Public mUIID As String = ""

    Private Sub frmMainKanban_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        KanbanBoard1.mfrmMainKanban = Me
        KanbanBoard1.mKanbanBoard = KanbanBoard1

        getData_01()
    End Sub

    Sub getData_01()
        Dim tmpSql As String = ""
        ' Single quotes are doubled so the id cannot end the SQL literal. Rows are sorted newest
        ' KBP_UPDATE first, so the first row becomes the default project.
        tmpSql = "select * from TNB_KB_PROJECT where KBP_UIID='" & Replace(mUIID, "'", "''") & "' order by KBP_UPDATE desc"

        Dim a As New DatabaseBackDo
        a.mType = "single_sql_frmMainKanban_01"
        a.mForm = Me
        a.mSql = tmpSql
        a.startRunBGSearch()
    End Sub

    Sub showData_01(ds As DataSet)
        Try
            ' Clearing first lets the menu be rebuilt after a project is added without duplicate
            ' items.
            BarSubItem1.ClearLinks()

            If ds.Tables(0).Rows.Count > 0 Then
                Dim tmpCount As Integer = 0
                For Each dr As DataRow In ds.Tables(0).Rows
                    Dim mBarItemChart = New DevExpress.XtraBars.BarButtonItem(BarManager1, dr("KBP_NAME").ToString, -1)
                    mBarItemChart.Tag = dr("KBP_ID").ToString
                    AddHandler mBarItemChart.ItemClick, AddressOf DoMenuChart
                    BarSubItem1.AddItem(mBarItemChart)

                    ' Only the first row selects a project. With three projects, all three are
                    ' listed, but only the newest sets the caption and Tag and loads the board.
                    If tmpCount = 0 Then
                        BarSubItem1.Caption = dr("KBP_NAME").ToString
                        BarSubItem1.Tag = mBarItemChart.Tag
                        KanbanBoard1.mProjectID = BarSubItem1.Tag.ToString
                        KanbanBoard1.getData_01()
                    End If

                    tmpCount += 1
                Next

                ' An empty Tag marks this item as "add project" for DoMenuChart.
                Dim mBarItemChartAdd = New DevExpress.XtraBars.BarButtonItem(BarManager1, "添加项目", -1)
                mBarItemChartAdd.Tag = ""
                AddHandler mBarItemChartAdd.ItemClick, AddressOf DoMenuChart
                BarSubItem1.AddItem(mBarItemChartAdd)
            Else
                Dim mBarItemChartAdd = New DevExpress.XtraBars.BarButtonItem(BarManager1, "添加项目", -1)
                mBarItemChartAdd.Tag = ""
                AddHandler mBarItemChartAdd.ItemClick, AddressOf DoMenuChart
                BarSubItem1.AddItem(mBarItemChartAdd)

                BarSubItem1.Caption = "添加项目"
                ' With no projects, the Tag is empty, so the add-task button passes an empty
                ' project id.
                BarSubItem1.Tag = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DoMenuChart(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim myFindCell As String = e.Item.Tag.ToString
            ' After a confirmed new project, the whole list reloads and the newest project is
            ' selected again.
            If myFindCell = "" Then
                Dim frmAdd As New frmNewProject
                frmAdd.mUIID = mUIID
                frmAdd.ShowDialog()
                If frmAdd.mBooOK = True Then
                    getData_01()
                End If
            Else
                ' Every other Tag is a project id. The submenu's caption and Tag record the
                ' current selection for the add-task button.
                BarSubItem1.Caption = e.Item.Caption
                BarSubItem1.Tag = e.Item.Tag
                KanbanBoard1.mProjectID = e.Item.Tag.ToString
                KanbanBoard1.mKanbanBoard = KanbanBoard1
                KanbanBoard1.getData_01()
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim frmAdd As New frmKanbanTask
        frmAdd.Text = "添加任务"
        ' An empty task id opens the dialog for a new task. The board reloads only if the dialog
        ' was confirmed.
        frmAdd.mTaskId = ""
        frmAdd.mProjectId = BarSubItem1.Tag.ToString
        frmAdd.ShowDialog()
        If frmAdd.mBooOK = True Then
            KanbanBoard1.mProjectID = BarSubItem1.Tag.ToString
            KanbanBoard1.mKanbanBoard = KanbanBoard1
            KanbanBoard1.getData_01()
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        BarButtonItem2.Caption = "正在保存..."
        BarButtonItem2.Enabled = False
        ' DoEvents repaints the disabled button and its new caption before the save runs on the UI
        ' thread.
        Application.DoEvents()

        KanbanBoard1.updateTileViewChange()
    End Sub
End Class
