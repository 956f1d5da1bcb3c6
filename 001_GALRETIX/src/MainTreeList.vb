' Shows the page and directory tree of one module (mMID) in a DevExpress TreeList, and lets the
' user open, add, rename, enable, disable and delete its entries. getData builds the SQL and hands
' it to DatabaseBackDo for a background search. showData_01 receives the DataSet, keeps an
' untouched copy in TreeList1.Tag and starts LoadData on a worker thread. LoadData strips columns
' and binds the table on the UI thread through SetTreeDataSource, then enables Timer1, whose tick
' sets up the hierarchy, icons and expansion. The context-menu handlers write to TNB_UI or TNB_MI
' through AppDB and usually call getData again to rebuild the tree.
Imports System.Threading
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DBBase
Public Class MainTreeList
    ''' <summary>
    ''' Form passed on to DatabaseBackDo with every background search that getData starts.
    ''' </summary>
    Public mForm As Form = Nothing
    Public mType As String = ""
    ''' <summary>
    ''' Module key; every query in this control filters TNB_UI on UI_MID = this value, and the
    ''' module delete removes the TNB_MI row with this MI_ID.
    ''' </summary>
    Public mMID As String = ""
    ''' <summary>
    ''' Latest result from showData_01, read by LoadData on the worker thread; LoadData removes
    ''' columns from its first table, so it is not the copy the double-click handler reads.
    ''' </summary>
    Private mDsData_01 As DataSet = Nothing
    ''' <summary>
    ''' Sent as mObject with the search request, so it has to be set before getData is first called.
    ''' </summary>
    Public myMainTreeList As MainTreeList = Nothing

    Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' sQuery is appended after the UI_MID condition, so it must start with " and ..." or be empty:
    ''' "" loads every row, while " and UI_ACTIVE='Y' " loads active rows only. Admins read TNB_UI
    ''' directly; other users read VNB_UI_ROLE limited to roles linked to sysParams(1) in
    ''' TNB_ROLE_USER.
    ''' </summary>
    Public Sub getData(ByVal sQuery As String)
        Dim sSql As String = ""
        ' Single quotes are doubled before being embedded, so a module key of a'b becomes 'a''b'
        ' in the SQL text. In both branches UI_NAME is aliased to 页面名称, the column name the
        ' handlers below use with GetDisplayText.
        If (G_ADMIN = True) Then : sSql = "select distinct(UI_ID), UI_PARENT_ID, UI_NAME as 页面名称,UI_WFID,UI_TREE_TYPE,UI_TYPE,UI_MID,UI_ACTIVE from TNB_UI where UI_MID='" & mMID.Replace("'", "''") & "' " & sQuery & " order by UI_NAME" : Else : sSql = "SELECT  distinct(UI_ID), UI_PARENT_ID, UI_NAME as 页面名称,UI_WFID,UI_TREE_TYPE,UI_TYPE,UI_MID,UI_ACTIVE " &
            "FROM VNB_UI_ROLE " &
            "WHERE UI_MID='" & mMID.Replace("'", "''") & "' " & sQuery & " and UR_ROLE_ID IN " &
            " (SELECT  ROLEU_ROLE  FROM TNB_ROLE_USER " &
            " WHERE (ROLEU_USER = '" & sysParams(1).ToString().Replace("'", "''") & "'))  order by UI_NAME" : End If
        Dim mDo As New DatabaseBackDo
        mDo.mType = "mul_sql_MainTreeList_01"
        mDo.mForm = Me.mForm
        ' The request is given as "|"-terminated lists: here one statement paired with table index
        ' "0".
        mDo.mSql = sSql & "|"
        mDo.mTable = "0|"
        mDo.mObject = Me.myMainTreeList
        mDo.startRunBGSearch()
    End Sub


    ''' <summary>
    ''' Expects the search result as a DataSet whose first table holds the UI rows selected by
    ''' getData.
    ''' </summary>
    Public Sub showData_01(ByVal ds As DataSet)

        progressPanel1.Description = "数据获取完成，开始加载数据及处理多语言等..."
        Application.DoEvents()
        ' A copy is stored in Tag before LoadData strips columns from mDsData_01, because the
        ' double-click handler still needs UI_TREE_TYPE, UI_TYPE, UI_WFID and UI_ACTIVE from the
        ' copy.
        Me.TreeList1.Tag = ds.Copy()
        mDsData_01 = ds
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                ' For module "system", compared without regard to case, the search box and
                ' progress panel are hidden and the tree is never bound.
                If mMID.ToLower = "system" Then
                    SearchControl1.Visible = False
                    progressPanel1.Visible = False
                    Return
                End If

                ' Binding runs on a background thread; UI work inside LoadData is marshalled back
                ' through Invoke and BeginInvoke.
                Dim t As New Threading.Thread(AddressOf LoadData)
                t.IsBackground = True
                t.Start()
            Else
                progressPanel1.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the worker thread started by showData_01, so it must not touch controls directly.
    ''' </summary>
    Private Sub LoadData()
        Dim dt As DataTable = mDsData_01.Tables(0)
        ' After these removals the bound table holds only UI_ID, UI_PARENT_ID and 页面名称, which are
        ' the key, parent and display columns the tree uses.
        dt.Columns.Remove("UI_TREE_TYPE")
        dt.Columns.Remove("UI_MID")
        dt.Columns.Remove("UI_TYPE")
        dt.Columns.Remove("UI_ACTIVE")
        dt.Columns.Remove("UI_WFID")

        Me.SetTreeDataSource(dt)
        ' The timer is started on the UI thread, so Timer1_Tick finishes the tree setup after
        ' binding rather than during it.
        BeginInvoke(New MethodInvoker(Sub() Timer1.Enabled = True))

    End Sub

    Private Delegate Sub treeDelegate(ByVal table As DataTable)

    ''' <summary>
    ''' If called off the UI thread, it re-invokes itself synchronously through Invoke, so the data
    ''' source is always assigned on the thread that owns TreeList1.
    ''' </summary>
    Private Sub SetTreeDataSource(ByVal table As DataTable)
        If Me.TreeList1.InvokeRequired Then
            Me.Invoke(New treeDelegate(AddressOf SetTreeDataSource), New Object() {table})
        Else
            Me.TreeList1.DataSource = table
        End If
    End Sub



    ''' <summary>
    ''' Passing Nothing as node starts at every root. Roots and any node with children get
    ''' parentIndex; leaves below a parent get nodeIndex. With (1, 0): root folder A → 0, its child
    ''' page B → 1, and a childless root C → 0.
    ''' </summary>
    Public Shared Sub SetImageIndex(tl As DevExpress.XtraTreeList.TreeList, node As DevExpress.XtraTreeList.Nodes.TreeListNode, nodeIndex As Integer, parentIndex As Integer)
        If node Is Nothing Then
            For Each item As DevExpress.XtraTreeList.Nodes.TreeListNode In tl.Nodes
                SetImageIndex(tl, item, nodeIndex, parentIndex)
            Next item
        Else
            If node.HasChildren OrElse node.ParentNode Is Nothing Then
                node.StateImageIndex = parentIndex
                node.ImageIndex = parentIndex
            Else
                node.StateImageIndex = nodeIndex
                node.ImageIndex = nodeIndex
            End If
            For Each item As DevExpress.XtraTreeList.Nodes.TreeListNode In node.Nodes
                SetImageIndex(tl, item, nodeIndex, parentIndex)
            Next item
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so each LoadData produces exactly one tick.
        Timer1.Enabled = False
        Try
            ' Key and parent fields are set here, after binding, which turns the flat
            ' UI_ID/UI_PARENT_ID rows into the hierarchy before icons are assigned and nodes are
            ' expanded.
            TreeList1.KeyFieldName = "UI_ID"
            TreeList1.ParentFieldName = "UI_PARENT_ID"
            SetImageIndex(TreeList1, Nothing, 1, 0)
            Me.TreeList1.IndicatorWidth = 0
            TreeList1.ExpandAll()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        progressPanel1.Visible = False
    End Sub

    Private Sub TreeList1_FocusedNodeChanged(sender As Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles TreeList1.FocusedNodeChanged

    End Sub

    ''' <summary>
    ''' Opens the page behind the focused node. Only rows with UI_TREE_TYPE "1" open a form, chosen
    ''' by the UI_TYPE code; directories created in this control have UI_TREE_TYPE 0 and open
    ''' nothing.
    ''' </summary>
    Private Sub TreeList1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TreeList1.MouseDoubleClick
        Try

            progressPanel1.Description = ""
            progressPanel1.Visible = True
            Application.DoEvents()
            If TreeList1.FocusedNode Is Nothing Then Return
            Dim node As DevExpress.XtraTreeList.Nodes.TreeListNode = TreeList1.FocusedNode
            ' Looks up the full row in the Tag copy by UI_ID. If no row matches, indexing (0)
            ' throws and the Catch below reports the error.
            Dim dr As DataRow = CType(TreeList1.Tag, DataSet).Tables(0).Select("UI_ID='" & node.GetValue("UI_ID").ToString.Replace("'", "''") & "'")(0)

            ' Pages get image index 3, which sets them apart from the 0/1 folder and leaf icons
            ' that SetImageIndex assigns.
            If dr("UI_TREE_TYPE").ToString = "1" Then
                node.ImageIndex = 3
                node.StateImageIndex = 3
                node.SelectImageIndex = 3
            End If
            If BarButtonItem2.Visibility = BarItemVisibility.Never Then
                BarButtonItem2.Visibility = BarItemVisibility.Always
            End If
            ' The row is stored so BarButtonItem2_ItemClick knows which UI_ID to update.
            BarButtonItem2.Tag = dr
            ' The caption doubles as the state flag: an active row ("Y") shows 不启用 and clicking it
            ' sets 'N'; any other value shows 启用 and clicking it sets 'Y'.
            If dr("UI_ACTIVE").ToString = "Y" Then : Me.BarButtonItem2.Caption = "不启用" : Else Me.BarButtonItem2.Caption = "启用" : End If
            ' The UI_TYPE codes "0", "2" to "17" each map to one G_Main.addNewfrm… opener; codes
            ' not listed, including "1", open nothing.
            Select Case dr("UI_TYPE").ToString
                Case "0"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmMainData("", node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, dr("UI_WFID").ToString, "", False, "", "")
                    End Select
                Case "2"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmMainExcel("", node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, dr("UI_WFID").ToString, "", Nothing, "", False, "", "")
                    End Select
                Case "3"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmMainDiagram(node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, dr("UI_WFID").ToString, False, "", Nothing)
                    End Select
                Case "4"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmMainGroup(node.GetDisplayText("页面名称").ToString, "", node.GetValue("UI_ID").ToString, False)
                    End Select
                Case "5"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmMainKanban(node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, True)
                    End Select
                Case "6"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmMainText("", node.GetDisplayText("页面名称").ToString, "", node.GetValue("UI_ID").ToString, True, "")
                    End Select
                Case "7"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmReportView("", node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, "", True)
                    End Select
                Case "8"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmPicCut(node.GetDisplayText("页面名称").ToString, "", node.GetValue("UI_ID").ToString, True)
                    End Select
                Case "9"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmPicsType(node.GetDisplayText("页面名称").ToString, "", node.GetValue("UI_ID").ToString, True)
                    End Select
                Case "10"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmPics(node.GetDisplayText("页面名称").ToString, "", node.GetValue("UI_ID").ToString, True)
                    End Select
                Case "11"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmForm(node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, "", "", "", Nothing, True)
                    End Select
                Case "12"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmPicRobot(node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, True)
                    End Select
                Case "13" '智能识图
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmImageAi(node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, True)
                    End Select
                Case "14" '打印
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmMainPrint(node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, True)
                    End Select
                Case "15"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmContract(node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, True, "")
                    End Select
                Case "16"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmDoc(node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, True, "", "")
                    End Select
                Case "17"
                    Select Case dr("UI_TREE_TYPE").ToString
                        Case "1"
                            G_Main.addNewfrmBigData(node.GetDisplayText("页面名称").ToString, node.GetValue("UI_ID").ToString, True)
                    End Select
            End Select

            ' Runs even when no form was opened, so double-clicking a directory also expands
            ' everything below it.
            node.ExpandAll()
            progressPanel1.Visible = False
            Application.DoEvents()
        Catch ex As Exception
            ShowError(ex, "TreeList1_MouseClick", Nothing, False)
        End Try
    End Sub
    Private Sub UiToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Passes this control to the new frmUiManage through mMainTreeList.
        G_Main.addNewfrmUiManage("页面管理", "", mMID, False).mMainTreeList = Me
    End Sub
    ''' <summary>
    ''' Descends only into nodes that have children and compares each one's first-column display
    ''' text with Find; a match returns only from the current level of recursion, and nothing is
    ''' returned to the caller.
    ''' </summary>
    Private Sub RecursionNodes(Nodes As DevExpress.XtraTreeList.Nodes.TreeListNodes, Find As String)
        For Each Node As DevExpress.XtraTreeList.Nodes.TreeListNode In Nodes
            If Node.Nodes.Count > 0 Then
                If Node.GetDisplayText(0) = Find Then Return
                RecursionNodes(Node.Nodes, Find)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Applies opreateRule to every descendant of node in pre-order (parent before its children),
    ''' but not to node itself; a Nothing node does nothing.
    ''' </summary>
    Public Shared Sub LoopTreeNodes(node As DevExpress.XtraTreeList.Nodes.TreeListNode, opreateRule As Action(Of DevExpress.XtraTreeList.Nodes.TreeListNode))
        If node Is Nothing Then
            Return
        End If
        For Each nod As DevExpress.XtraTreeList.Nodes.TreeListNode In node.Nodes
            opreateRule(nod)
            LoopTreeNodes(nod, opreateRule)
        Next
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        progressPanel1.Visible = True
        Application.DoEvents()
        ' Checked shows inactive entries too (empty filter); unchecked limits the tree to
        ' UI_ACTIVE = 'Y'.
        If (BarCheckItem1.Checked) Then
            getData("")
        Else
            getData(" and UI_ACTIVE='Y' ")
        End If

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            progressPanel1.Visible = True
            Application.DoEvents()
            ' Tag is Nothing until a node has been double-clicked, so the button does nothing
            ' before that.
            If Not BarButtonItem2.Tag Is Nothing Then
                Dim dr As DataRow = CType(BarButtonItem2.Tag, DataRow)
                Dim sSql As String
                If (Me.BarButtonItem2.Caption = "不启用") Then
                    sSql = "update TNB_UI set UI_ACTIVE='N' where UI_ID='" & dr("UI_ID").ToString.Replace("'", "''") & "'"
                    AppDB.getDataSet(sysParams, sSql, Nothing)
                Else
                    sSql = "update TNB_UI set UI_ACTIVE='Y' where UI_ID='" & dr("UI_ID").ToString.Replace("'", "''") & "'"
                    AppDB.getDataSet(sysParams, sSql, Nothing)
                End If
                ' Reloads with the same filter that BarCheckItem1 selects, so the updated row
                ' stays visible only if the current view includes it.
                If (BarCheckItem1.Checked) Then
                    getData("")
                Else
                    getData(" and UI_ACTIVE='Y' ")
                End If


            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        getData(" and UI_ACTIVE='Y'")
    End Sub

    Private Sub TreeList1_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeList1.MouseDown
        ' Only a right-click opens the context menu holding the add, edit and delete commands
        ' below.
        If e.Button <> MouseButtons.Right Then Return
        PopupMenu1.ShowPopup(Cursor.Position)
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Dim frm As frmUiManage = G_Main.addNewfrmUiManage("页面配置", "", "", False)
        frm.mMainTreeList = Me
    End Sub


    ''' <summary>
    ''' Adds a directory under the focused node, or at root level with an empty parent ID when
    ''' nothing is focused. Blank or whitespace-only input does nothing.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Dim mParentName As String = ""
        Dim mParentID As String = ""
        Try
            If Not Me.TreeList1.FocusedNode Is Nothing Then
                Dim TreeListNode As DevExpress.XtraTreeList.Nodes.TreeListNode = Me.TreeList1.FocusedNode
                mParentName = TreeListNode.GetDisplayText("页面名称") & " 下 新增目录"
                mParentID = TreeListNode.GetValue("UI_ID").ToString
            End If


            Dim sName As String = XtraInputBox.Show("目录名称：", mParentName, "").Trim
            If sName <> "" Then

                ' The duplicate check matches UI_NAME across the whole TNB_UI table, not only
                ' within this module or parent.
                Dim sSql As String = "select * from TNB_UI where UI_NAME='" & sName.Replace("'", "''") & "'"
                Dim ds As DataSet = AppDB.getDataSet(sysParams, sSql, Nothing)
                If ds.Tables(0).Rows.Count > 0 Then
                    XtraMessageBox.Show("已经存在相同名称的目录，请更换名称再试！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                ' GetStruct supplies an empty table shaped like TNB_UI, so the new row gets every
                ' column before AppDB.AddNew inserts it.
                Dim dsStruct As DataSet = AppDB.GetStruct(sysParams, "TNB_UI", "", Nothing)
                Dim dr As DataRow = dsStruct.Tables(0).NewRow()
                dr("UI_ID") = modFunction.GetNewGUID
                dr("UI_PARENT_ID") = mParentID
                dr("UI_MID") = mMID
                dr("UI_NAME") = sName
                ' Type 0 and tree type 0 mark the row as a directory, so the double-click handler
                ' opens no form for it.
                dr("UI_TYPE") = 0
                dr("UI_TREE_TYPE") = 0
                dr("UI_LANG_GB") = sName
                dr("UI_CUSER") = sysParams(1)
                dr("UI_ACTIVE") = "Y"
                dsStruct.Tables(0).Rows.Add(dr)
                AppDB.AddNew(sysParams, dsStruct, Nothing)

                ' Reloads active rows only, whatever BarCheckItem1 currently shows.
                getData(" and UI_ACTIVE='Y' ")
            End If


        Catch ex As Exception
            modFunction.ShowError(ex, "MainTreeList BarButtonItem5_ItemClick", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Both branches open frmAddUI in add mode with tree type 1; they differ only in parent ID
    ''' (empty for root) and title, and the tree reloads only when the dialog sets mBooOK.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        If Me.TreeList1.FocusedNode Is Nothing Then
            Dim fAddUI As New frmAddUI
            fAddUI.mUIMD = mMID
            fAddUI.mParentID = ""
            fAddUI.Text = "根目录下 新增页面"
            fAddUI.mTreeType = 1
            fAddUI.ShowDialog()
            If fAddUI.mBooOK = True Then : Me.getData(" and UI_ACTIVE='Y' ") : End If
        Else
            Dim TreeListNode As DevExpress.XtraTreeList.Nodes.TreeListNode = Me.TreeList1.FocusedNode
            Dim fAddUI As New frmAddUI
            fAddUI.mUIMD = mMID
            fAddUI.Text = TreeListNode.GetDisplayText("页面名称") & " 下 新增页面"
            fAddUI.mParentID = TreeListNode.GetValue("UI_ID").ToString
            fAddUI.mTreeType = 1
            fAddUI.ShowDialog()
            If fAddUI.mBooOK = True Then : Me.getData(" and UI_ACTIVE='Y' ") : End If
        End If
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            If Not Me.TreeList1.FocusedNode Is Nothing Then
                Dim TreeListNode As DevExpress.XtraTreeList.Nodes.TreeListNode = Me.TreeList1.FocusedNode
                ' Only leaf nodes can be deleted; a node with children shows a message and stops.
                If TreeListNode.HasChildren Then
                    XtraMessageBox.Show("当前目录下面存在子目录或页面，不允许删除！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
                Dim sName As String = TreeListNode.GetDisplayText("页面名称")
                ' The DialogResult is compared by its name, so only Yes goes on to delete.
                If XtraMessageBox.Show("请情定是否要删除当前的页面：" & sName & ",如果确定删除后不能恢复！", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString = "Yes" Then
                    Dim sId As String = TreeListNode.GetValue("UI_ID").ToString
                    Dim sSql As String = "delete from TNB_UI where UI_ID='" & sId.Replace("'", "''") & "'"
                    AppDB.getDataSet(sysParams, sSql, Nothing)

                    ' The node is removed from the tree directly instead of reloading, so the tree
                    ' and the database stay in step without a new search.
                    Me.TreeList1.DeleteNode(TreeListNode)
                End If

            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "MainTreeList BarButtonItem7_ItemClick", Nothing, False)
        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        If Not Me.TreeList1.FocusedNode Is Nothing Then
            Dim TreeListNode As DevExpress.XtraTreeList.Nodes.TreeListNode = Me.TreeList1.FocusedNode
            Dim fAddUI As New frmAddUI
            fAddUI.mUIMD = mMID
            fAddUI.Text = TreeListNode.GetDisplayText("页面名称") & " 修改"
            ' Setting mUIID rather than mParentID opens frmAddUI on the existing entry.
            fAddUI.mUIID = TreeListNode.GetValue("UI_ID").ToString
            fAddUI.mTreeType = 1
            fAddUI.ShowDialog()
            If fAddUI.mBooOK = True Then : Me.getData(" and UI_ACTIVE='Y' ") : End If
        End If
    End Sub


    ''' <summary>
    ''' Renames the focused entry; the input box is prefilled with its current name.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        Dim mParentName As String = ""
        Dim mParentID As String = ""
        Dim mOrderName As String = ""
        Try
            If Not Me.TreeList1.FocusedNode Is Nothing Then
                Dim TreeListNode As DevExpress.XtraTreeList.Nodes.TreeListNode = Me.TreeList1.FocusedNode
                mParentName = TreeListNode.GetDisplayText("页面名称") & " 下 新增目录"
                mParentID = TreeListNode.GetValue("UI_ID").ToString
                mOrderName = TreeListNode.GetDisplayText("页面名称")
            End If


            Dim sName As String = XtraInputBox.Show("目录名称：", mParentName, mOrderName).Trim
            If sName <> "" Then

                ' Rows still carrying the old name are excluded, so keeping the name passes:
                ' renaming A to A runs UI_NAME='A' and UI_NAME<>'A', which returns no rows.
                Dim sSql As String = "select * from TNB_UI where UI_NAME='" & sName.Replace("'", "''") & "' and UI_NAME<>'" & mOrderName.Replace("'", "''") & "'"
                Dim ds As DataSet = AppDB.getDataSet(sysParams, sSql, Nothing)
                If ds.Tables(0).Rows.Count > 0 Then
                    XtraMessageBox.Show("已经存在相同名称的目录，请更换名称再试！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                ' Also records sysParams(1) in UI_UUSER. With no focused node, mParentID stays
                ' empty and the update targets UI_ID = ''.
                sSql = "update TNB_UI set UI_NAME='" & sName.Replace("'", "''") & "',UI_UUSER='" & sysParams(1).ToString().Replace("'", "''") & "' where UI_ID='" & mParentID.Replace("'", "''") & "'"
                AppDB.getDataSet(sysParams, sSql, Nothing)

                getData(" and UI_ACTIVE='Y' ")
            End If


        Catch ex As Exception
            modFunction.ShowError(ex, "MainTreeList BarButtonItem5_ItemClick", Nothing, False)
        End Try
    End Sub

    Private Sub BarCheckItem3_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged
        ' Always reloads with no filter, whatever the check state is.
        getData("")
    End Sub

    ''' <summary>
    ''' Creates a module through frmModelNew; on OK, G_Main hides its navigation and reloads its
    ''' module data with getData_01.
    ''' </summary>
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        Dim f As New frmModelNew
        f.ShowDialog()
        If (f.mBooOK = True) Then
            G_Main.hideNav()
            G_Main.getData_01()
        End If
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        Try
            ' Nodes counts only the root nodes loaded now, which depend on the last filter used by
            ' getData.
            If (Me.TreeList1.Nodes.Count > 0) Then
                XtraMessageBox.Show("当前模块下面存在子目录或页面，不允许删除！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            If XtraMessageBox.Show("请情定是否要删除当前的模块,如果确定删除后不能恢复！", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString = "Yes" Then

                ' Deletes only the TNB_MI row for mMID; no TNB_UI rows are touched here.
                Dim sSql As String = "delete from TNB_MI where MI_ID='" & mMID.Replace("'", "''") & "'"
                AppDB.getDataSet(sysParams, sSql, Nothing)
                G_Main.hideNav()
                G_Main.getData_01()
            End If

        Catch ex As Exception
            modFunction.ShowError(ex, "MainTreeList BarButtonItem11_ItemClick", Nothing, False)
        End Try
    End Sub

    Private Sub progressPanel1_Click(sender As Object, e As EventArgs) Handles progressPanel1.Click

    End Sub

    ''' <summary>
    ''' Gives the progress panel the same right-click menu, so the commands stay reachable while the
    ''' panel covers the tree.
    ''' </summary>
    Private Sub progressPanel1_MouseDown(sender As Object, e As MouseEventArgs) Handles progressPanel1.MouseDown
        If e.Button <> MouseButtons.Right Then Return
        PopupMenu1.ShowPopup(Cursor.Position)
    End Sub

    ''' <summary>
    ''' Opens frmModelNew on the current module by setting mMID; on OK only G_Main.getData_01 runs,
    ''' without hideNav.
    ''' </summary>
    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick

        Dim f As New frmModelNew
        f.mMID = mMID
        f.Text = " 修改"
        f.ShowDialog()
        If (f.mBooOK = True) Then
            G_Main.getData_01()
        End If

    End Sub

    ''' <summary>
    ''' Same as BarButtonItem5 but always adds at root level, whatever node is focused, and the
    ''' input box has an empty caption.
    ''' </summary>
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        Dim mParentName As String = ""
        Dim mParentID As String = ""
        Try
            Dim sName As String = XtraInputBox.Show("目录名称：", mParentName, "").Trim
            If sName <> "" Then

                Dim sSql As String = "select * from TNB_UI where UI_NAME='" & sName.Replace("'", "''") & "'"
                Dim ds As DataSet = AppDB.getDataSet(sysParams, sSql, Nothing)
                If ds.Tables(0).Rows.Count > 0 Then
                    XtraMessageBox.Show("已经存在相同名称的目录，请更换名称再试！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                Dim dsStruct As DataSet = AppDB.GetStruct(sysParams, "TNB_UI", "", Nothing)
                Dim dr As DataRow = dsStruct.Tables(0).NewRow()
                dr("UI_ID") = modFunction.GetNewGUID
                ' An empty parent ID makes the new directory a root node once Timer1_Tick sets
                ' ParentFieldName.
                dr("UI_PARENT_ID") = ""
                dr("UI_MID") = mMID
                dr("UI_NAME") = sName
                dr("UI_TYPE") = 0
                dr("UI_TREE_TYPE") = 0
                dr("UI_LANG_GB") = sName
                dr("UI_CUSER") = sysParams(1)
                dr("UI_ACTIVE") = "Y"
                dsStruct.Tables(0).Rows.Add(dr)
                AppDB.AddNew(sysParams, dsStruct, Nothing)

                getData(" and UI_ACTIVE='Y' ")
            End If


        Catch ex As Exception
            modFunction.ShowError(ex, "MainTreeList BarButtonItem5_ItemClick", Nothing, False)
        End Try
    End Sub
End Class
