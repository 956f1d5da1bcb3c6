' Loads active headship records, user-headship links and the saved team entries for mPCID in one
' background request, then fills two headship trees and a user list from the result. getData_01
' sends the queries with the DatabaseBackDo type tag and mWfHeadships, and showData_01 takes the
' returned DataSet, keeps it in mDsData_01 and ticks tree nodes listed in table 2 under that
' tree's type code. Clicking a tree node filters table 1 into the matching grid. GetCheckedID
' walks a tree recursively to gather ticked IDs into lstCheckedID for callers. The click handlers
' and SetCheckedID read mDsData_01, so showData_01 must have run first.
Imports DevExpress.XtraGrid

Public Class WfHeadships
    ''' <summary>
    ''' Handed to the background search as its target object in getData_01; it stays Nothing unless
    ''' a caller assigns it before that call.
    ''' </summary>
    Public mWfHeadships As WfHeadships = Nothing
    Dim mDsData_01 As DataSet = Nothing       '后台获得的数据
    ''' <summary>
    ''' Filters the third query, and when not empty it makes showData_01 pre-tick TreeList1.
    ''' </summary>
    Public mPCID As String = ""

    '这个值是给外部调用时获得选择的值用的
    Public lstCheckedID As New List(Of String)

    ''' <summary>
    ''' 获得数据
    ''' </summary>
    ''' <remarks></remarks>
    Sub getData_01()
        Dim sSql_01 As String = "SELECT HEADSHIP_ID, HEADSHIP_PARENT_HEADSHIP,HEADSHIP_NAME,HEADSHIP_CODE FROM TNB_HEADSHIP WHERE HEADSHIP_ACTIVE = 'Y' ORDER BY HEADSHIP_NAME"
        Dim sSql_02 As String = "SELECT USERH_HEADSHIP,USER_CODE,USER_NAME,USER_ID FROM TNB_USER_HEADSHIP LEFT OUTER JOIN TNB_USER ON TNB_USER_HEADSHIP.USERH_USER =TNB_USER.USER_ID"
        ' Single quotes in mPCID are doubled so an ID such as O'Neil stays inside the SQL string
        ' literal.
        Dim sSql_03 As String = "SELECT PCH_ID, PCH_PCID, PCH_TYPE, PCH_VALUE,USER_NAME + ' (' + USER_CODE + ')' as USER_NAME FROM TNB_WF_TEAMS LEFT OUTER JOIN TNB_USER ON TNB_WF_TEAMS.PCH_VALUE =TNB_USER.USER_ID where PCH_PCID='" + mPCID.Replace("'", "''") + "'"
        Dim sSql_04 As String = ""
        Dim dataHearder As New DatabaseBackDo
        dataHearder.mType = "mul_sql_WfHeadships_01"
        dataHearder.mObject = Me.mWfHeadships
        ' Queries and table names are both pipe-delimited with a trailing "|", and the fourth
        ' query is empty, giving four slots; showData_01 reads the results back by index 0, 1 and
        ' 2.
        dataHearder.mSql = sSql_01 + "|" + sSql_02 + "|" + sSql_03 + "|" + sSql_04 + "|"
        dataHearder.mTable = "Table|1|2|3|"
        dataHearder.startRunBGSearch()
    End Sub

    '获得后台返回的数据
    Sub showData_01(ds As DataSet)
        Try
            mDsData_01 = ds
            ' Each tree binds to its own copy of table 0, so the two trees do not share one data
            ' source.
            TreeList1.DataSource = ds.Tables(0).Copy()
            ' The tree builds its hierarchy by matching each row's HEADSHIP_PARENT_HEADSHIP to
            ' another row's HEADSHIP_ID.
            TreeList1.KeyFieldName = "HEADSHIP_ID"
            TreeList1.ParentFieldName = "HEADSHIP_PARENT_HEADSHIP"
            If TreeList1.Nodes.Count > 0 Then
                If mPCID <> "" Then '如果选择过，默认选择
                    For Each node In TreeList1.Nodes
                        SetCheckedID(node, "HS")
                    Next
                End If

            End If
            TreeList1.ExpandAll()

            TreeList2.DataSource = ds.Tables(0).Copy()
            TreeList2.KeyFieldName = "HEADSHIP_ID"
            TreeList2.ParentFieldName = "HEADSHIP_PARENT_HEADSHIP"
            If TreeList2.Nodes.Count > 0 Then
                For Each node In TreeList2.Nodes
                    ' TreeList2 is walked whatever mPCID holds, unlike TreeList1 above.
                    SetCheckedID(node, "HT")
                Next
            End If
            TreeList2.ExpandAll()

            '按用户
            Dim dtTemp As New DataTable  '按用户选择的
            dtTemp.Columns.Add("Name")
            dtTemp.Columns.Add("ID")
            Dim iCo As Integer = 0
            ' Only team rows of type US become list entries; with two such rows the label reads
            ' "已选：2".
            For Each drS As DataRow In ds.Tables(2).Select("PCH_TYPE='US'")
                Dim dr As DataRow = dtTemp.NewRow
                dr("Name") = drS("USER_NAME").ToString()
                dr("ID") = drS("PCH_VALUE").ToString()
                iCo += 1
                dtTemp.Rows.Add(dr)
            Next
            With KanbanMember1.ListBoxControl1
                .Items.Clear()
                .Tag = dtTemp
                .DataSource = dtTemp
                .DisplayMember = "Name"
                KanbanMember1.LabelControl1.Text = "已选：" + dtTemp.Rows.Count.ToString
            End With

        Catch ex As Exception
            ShowError(ex, "WfHeadships showData_01", Nothing, False)
        End Try

    End Sub

    Private Sub TreeList1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TreeList1.MouseClick
        Try
            If TreeList1.FocusedNode Is Nothing Then Exit Sub
            SearchControl1.Tag = ""
            Dim NodeValue As DevExpress.XtraTreeList.Nodes.TreeListNode = TreeList1.FocusedNode
            ' The Length check comes first because CopyToDataTable throws when the filter matches
            ' no rows.
            If mDsData_01.Tables(1).Select("USERH_HEADSHIP='" + NodeValue.GetValue("HEADSHIP_ID").ToString + "'").Length > 0 Then
                GridControl1.DataSource = mDsData_01.Tables(1).Select("USERH_HEADSHIP='" + NodeValue.GetValue("HEADSHIP_ID").ToString + "'").CopyToDataTable
                ' Hides the two ID columns that come with the copied user rows, leaving code and
                ' name visible.
                dataview1.Columns("USERH_HEADSHIP").Visible = False
                dataview1.Columns("USER_ID").Visible = False
            Else
                GridControl1.DataSource = Nothing
            End If
            LabelControl1.Text = NodeValue.GetDisplayText("HEADSHIP_NAME") + " 职位下所属员工："
        Catch ex As Exception
            ShowError(ex, "WfHeadships TreeList1_FocusedNodeChanged", Nothing, False)
        End Try
    End Sub

    Private Sub TreeList2_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TreeList2.MouseClick
        Try
            If TreeList2.FocusedNode Is Nothing Then Exit Sub
            SearchControl2.Tag = ""
            Dim NodeValue As DevExpress.XtraTreeList.Nodes.TreeListNode = TreeList2.FocusedNode
            If mDsData_01.Tables(1).Select("USERH_HEADSHIP='" + NodeValue.GetValue("HEADSHIP_ID").ToString + "'").Length > 0 Then
                GridControl2.DataSource = mDsData_01.Tables(1).Select("USERH_HEADSHIP='" + NodeValue.GetValue("HEADSHIP_ID").ToString + "'").CopyToDataTable
                GridView2.Columns("USERH_HEADSHIP").Visible = False
                GridView2.Columns("USER_ID").Visible = False
            Else
                GridControl2.DataSource = Nothing
            End If
            LabelControl2.Text = NodeValue.GetDisplayText("HEADSHIP_NAME") + " 职位下所属员工："
        Catch ex As Exception
            ShowError(ex, "WfHeadships TreeList1_FocusedNodeChanged", Nothing, False)
        End Try
    End Sub

    '获得选择的节点ID
    Public Sub GetCheckedID(parentNode As DevExpress.XtraTreeList.Nodes.TreeListNode, tl As DevExpress.XtraTreeList.TreeList)
        ' Adds the node's own ID, skipping duplicates, when it is ticked. Each child's ID is added
        ' in the loop below, and the recursive call then handles the child's descendants, so all
        ' depths are covered.
        If parentNode.CheckState = CheckState.Checked Then
            ' TryCast yields Nothing when the node's record is not a DataRowView, and such nodes
            ' are skipped.
            Dim rv As Data.DataRowView = TryCast(tl.GetDataRecordByNode(parentNode), Data.DataRowView)
            If rv IsNot Nothing Then '判断此节点是否已经加入list了,未添加过则添加
                Dim strid As String = rv("HEADSHIP_ID").ToString
                If lstCheckedID.Contains(strid) = False Then
                    lstCheckedID.Add(strid)
                End If
            End If
        End If
        '如果有子节点  递归遍历子节点
        If parentNode.Nodes.Count <> 0 Then
            For Each Node As DevExpress.XtraTreeList.Nodes.TreeListNode In parentNode.Nodes
                If Node.CheckState = CheckState.Checked Then
                    Dim rv As Data.DataRowView = TryCast(tl.GetDataRecordByNode(Node), Data.DataRowView)
                    If rv IsNot Nothing Then
                        Dim strid As String = rv("HEADSHIP_ID").ToString
                        lstCheckedID.Add(strid)
                    End If

                End If
                GetCheckedID(Node, tl)
            Next
        End If
    End Sub

    '设置值
    Public Sub SetCheckedID(parentNode As DevExpress.XtraTreeList.Nodes.TreeListNode, sType As String)
        ' Ticks the node when table 2 has a row whose PCH_VALUE equals its HEADSHIP_ID and whose
        ' PCH_TYPE equals sType. For example, a row with value 5 and type HS ticks node 5 in
        ' TreeList1 only. Nodes are never unticked here.
        If mDsData_01.Tables(2).Select("PCH_VALUE='" + parentNode.GetValue("HEADSHIP_ID").ToString + "' and PCH_TYPE='" + sType + "'").Length > 0 Then
            parentNode.CheckState = CheckState.Checked
        End If
        If parentNode.Nodes.Count <> 0 Then
            For Each Node As DevExpress.XtraTreeList.Nodes.TreeListNode In parentNode.Nodes
                If mDsData_01.Tables(2).Select("PCH_VALUE='" + Node.GetValue("HEADSHIP_ID").ToString + "' and PCH_TYPE='" + sType + "'").Length > 0 Then
                    Node.CheckState = CheckState.Checked
                End If
                SetCheckedID(Node, sType)
            Next
        End If
    End Sub

    '获得选择的人员
    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs)
        ' Clearing first keeps repeated clicks from piling up IDs from earlier runs.
        lstCheckedID.Clear()
        If TreeList1.Nodes.Count > 0 Then
            For Each node In TreeList1.Nodes
                GetCheckedID(node, TreeList1)
            Next
        End If

        Dim strI As String = String.Empty
        For Each strid As String In lstCheckedID
            ' IDs are joined with a trailing space each, so IDs 3 and 7 show as "3 7 ".
            strI += strid + " "
        Next
        MessageBox.Show(strI)
    End Sub

    '初始化SQL输入控件，语法标亮显示
    Sub iniSqlControl()
        richEditControlHs.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Draft
        ' Each editor gets its own CustomSyntaxHighlightService bound to its own Document, and the
        ' Draft view is set on it alongside.
        richEditControlHs.ReplaceService(Of DevExpress.XtraRichEdit.Services.ISyntaxHighlightService)(New CustomSyntaxHighlightService(richEditControlHs.Document))
        RichEditControlUser.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Draft
        RichEditControlUser.ReplaceService(Of DevExpress.XtraRichEdit.Services.ISyntaxHighlightService)(New CustomSyntaxHighlightService(RichEditControlUser.Document))
    End Sub

    Private Sub TreeList2_FocusedNodeChanged(sender As Object, e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles TreeList2.FocusedNodeChanged

    End Sub
End Class
