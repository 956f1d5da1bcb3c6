' Shows a database's tables, views, functions and stored procedures as a two-level tree, and turns
' a double-clicked object into a SELECT statement. getData starts a background fetch of two schema
' queries through DatabaseBackDo, and showData takes the resulting DataSet. CreateTreeListTable
' reads tables and views from Tables(0) and routines from Tables(1), so that order must match the
' query order in getData. After a confirmed column pick, mValue holds the built statement and the
' form closes.
Partial Public Class frmDatabaseList
    Public mType As String = ""
    Public mValue As String = ""

    ''' <summary>
    ''' Builds a flat parent/child table for the TreeList with four group rows (keys "table",
    ''' "view", "func" and "proc", each with an empty ParentID), each followed by its child rows,
    ''' whose KeyID and NAME are both the object name. For example, 3 base tables and 2 views give a
    ''' group row "表 (3)" with 3 children and a group row "视图 (2)" with 2 children.
    ''' </summary>
    Private Function CreateTreeListTable(ByVal ds As DataSet) As DataTable

        '创建一个内存表(DataTable)
        Dim dt As New DataTable

        '定义表字段
        Dim keyID As New DataColumn("KeyID", Type.GetType("System.String"))
        Dim parentID As New DataColumn("ParentID", Type.GetType("System.String"))
        Dim colName As New DataColumn("NAME", Type.GetType("System.String"))

        dt.Columns.Add(keyID)
        dt.Columns.Add(parentID)
        dt.Columns.Add(colName)

        '往表中添加一行(表结构)
        Dim dr_table As DataRow = dt.NewRow()
        dr_table("KeyID") = "table"
        dr_table("ParentID") = ""
        ' Any row whose TABLE_TYPE is not VIEW is counted as a table, so this count uses the same
        ' filter as the loop below.
        dr_table("NAME") = "表 (" & ds.Tables(0).Select("TABLE_TYPE<>'VIEW'").Length.ToString & ")"
        dt.Rows.Add(dr_table)

        '为内存表添加数据记录(表明细)
        For Each dr_row As DataRow In ds.Tables(0).Select("TABLE_TYPE<>'VIEW'")
            ' A row that fails to add is skipped silently, so the count in the group caption can
            ' be higher than the number of children shown.
            Try
                Dim row As DataRow = dt.NewRow()
                row("KeyID") = dr_row("TABLE_NAME").ToString
                row("ParentID") = "table"
                row("NAME") = dr_row("TABLE_NAME").ToString
                dt.Rows.Add(row)
            Catch ex As Exception

            End Try
        Next
        '往表中添加一行(表结构)
        Dim dr_view As DataRow = dt.NewRow()
        dr_view("KeyID") = "view"
        dr_view("ParentID") = ""
        dr_view("NAME") = "视图 (" & ds.Tables(0).Select("TABLE_TYPE='VIEW'").Length.ToString & ")"
        dt.Rows.Add(dr_view)

        '为内存表添加数据记录(表明细)
        For Each dr_row As DataRow In ds.Tables(0).Select("TABLE_TYPE='VIEW'")
            Try
                Dim row As DataRow = dt.NewRow()
                row("KeyID") = dr_row("TABLE_NAME").ToString
                row("ParentID") = "view"
                row("NAME") = dr_row("TABLE_NAME").ToString
                dt.Rows.Add(row)
            Catch ex As Exception

            End Try
        Next
        '往表中添加一行(表结构)
        Dim dr_func As DataRow = dt.NewRow()
        dr_func("KeyID") = "func"
        dr_func("ParentID") = ""
        ' Functions and procedures come from the second result table, filtered by ROUTINE_TYPE in
        ' the same way as tables and views.
        dr_func("NAME") = "函数 (" & ds.Tables(1).Select("ROUTINE_TYPE='FUNCTION'").Length.ToString & ")"
        dt.Rows.Add(dr_func)

        '为内存表添加数据记录(表明细)
        For Each dr_row As DataRow In ds.Tables(1).Select("ROUTINE_TYPE='FUNCTION'")
            Try
                Dim row As DataRow = dt.NewRow()
                row("KeyID") = dr_row("ROUTINE_NAME").ToString
                row("ParentID") = "func"
                row("NAME") = dr_row("ROUTINE_NAME").ToString
                dt.Rows.Add(row)
            Catch ex As Exception

            End Try
        Next
        '往表中添加一行(表结构)
        Dim dr_proc As DataRow = dt.NewRow()
        dr_proc("KeyID") = "proc"
        dr_proc("ParentID") = ""
        dr_proc("NAME") = "存储过程 (" & ds.Tables(1).Select("ROUTINE_TYPE='PROCEDURE'").Length.ToString & ")"
        dt.Rows.Add(dr_proc)

        '为内存表添加数据记录(表明细)
        For Each dr_row As DataRow In ds.Tables(1).Select("ROUTINE_TYPE='PROCEDURE'")
            Try
                Dim row As DataRow = dt.NewRow()
                row("KeyID") = dr_row("ROUTINE_NAME").ToString
                row("ParentID") = "proc"
                row("NAME") = dr_row("ROUTINE_NAME").ToString
                dt.Rows.Add(row)
            Catch ex As Exception

            End Try
        Next
        Return dt

    End Function
    Public Sub getData()
        Dim sqlTables As String = "SELECT TABLE_NAME,TABLE_TYPE FROM INFORMATION_SCHEMA.TABLES order by TABLE_NAME"
        ' In LIKE, _ matches any single character, so this excludes every routine whose name
        ' starts with "dt" followed by at least one more character.
        Dim sqlRoutines As String = "SELECT ROUTINE_TYPE,ROUTINE_NAME,DATA_TYPE,CHARACTER_MAXIMUM_LENGTH FROM information_schema.Routines where ROUTINE_NAME not like 'dt_%' order by ROUTINE_NAME"
        Dim mDo As New DatabaseBackDo
        mDo.mType = "mul_sql_frmDatabaseList_01"
        mDo.mForm = Me
        ' The two statements are joined by "|", and mTable pairs them with result indexes 0 and 1,
        ' the indexes CreateTreeListTable reads.
        mDo.mSql = sqlTables & "|" & sqlRoutines
        mDo.mTable = "0|1"
        mDo.startRunBGSearch()
    End Sub
    Public Sub showData(ds As DataSet)
        TreeList1.DataSource = CreateTreeListTable(ds)
        TreeList1.ParentFieldName = "ParentID" '父节点字段
        TreeList1.KeyFieldName = "KeyID" '关键字
        ' Passing Nothing walks every root node, giving group nodes image 0 and object nodes image
        ' 1.
        SetImageIndex(TreeList1, Nothing, 1, 0)
        TreeList1.IndicatorWidth = 0
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        getData()
    End Sub
    ''' <summary>
    ''' Recursive walk of the tree: a node gets parentIndex if it has children or is a root, so an
    ''' empty group such as "视图 (0)" still gets the group image. Every other node gets nodeIndex,
    ''' and the walk then continues into the node's children.
    ''' </summary>
    Shared Sub SetImageIndex(ByVal tl As DevExpress.XtraTreeList.TreeList, ByVal node As DevExpress.XtraTreeList.Nodes.TreeListNode, ByVal nodeIndex As Integer, ByVal parentIndex As Integer)
        If node Is Nothing Then
            For Each n As DevExpress.XtraTreeList.Nodes.TreeListNode In tl.Nodes
                SetImageIndex(tl, n, nodeIndex, parentIndex)
            Next
        Else
            If node.HasChildren OrElse node.ParentNode Is Nothing Then
                node.StateImageIndex = parentIndex
                node.ImageIndex = parentIndex
            Else
                '是数据表
                node.StateImageIndex = nodeIndex
                node.ImageIndex = nodeIndex
            End If
            For Each n As DevExpress.XtraTreeList.Nodes.TreeListNode In node.Nodes
                SetImageIndex(tl, n, nodeIndex, parentIndex)
            Next
        End If
    End Sub

    Private Sub TreeList1_DoubleClick(sender As Object, e As EventArgs) Handles TreeList1.DoubleClick
        Dim mNode As DevExpress.XtraTreeList.Nodes.TreeListNode = TreeList1.FocusedNode
        ' Double-clicking with no focused node does nothing.
        If mNode Is Nothing Then Exit Sub
        Dim cs As New frmDataGridDialog
        cs.mType = ""
        ' The displayed NAME of the node is sent to the dialog and is reused below as the FROM
        ' target.
        cs.mQuery = mNode.GetDisplayText("NAME")
        cs.mForm = Me
        cs.mType = ""
        cs.getData("")
        cs.ShowDialog()
        If cs.mOK Then
            ' The values in the "字段名" cell of each selected grid row are collected, and Distinct
            ' drops repeated names while keeping first-seen order.
            Dim mSelectedRows As List(Of Integer) = cs.dataview1.GetSelectedRows.ToList
            Dim mModelID As List(Of String) = mSelectedRows.Select(Function(x)
                                                                       Return cs.dataview1.GetRowCellValue(x, "字段名").ToString
                                                                   End Function).Distinct.ToList
            Dim s As String = ""
            For Each ss As String In mModelID
                ' Each name is followed by a comma, so ID and Name give "ID,Name,". That string is
                ' handed to clearLastDouHao before the empty check.
                s += ss + ","
            Next
            clearLastDouHao(s)
            ' If no rows were selected, s is empty and mValue keeps its earlier value, but the
            ' form still closes.
            If s <> "" Then
                mValue = "select " & s & " from " & mNode.GetDisplayText("NAME")
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loading the form starts the same background fetch as the toolbar button.
    ''' </summary>
    Private Sub frmDatabaseList_Load(sender As Object, e As EventArgs) Handles Me.Load
        getData()
    End Sub
End Class
