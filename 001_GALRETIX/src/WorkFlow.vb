Imports DevExpress.XtraDiagram
''' <summary>
''' Workflow diagram of process mWFID: one shape per TNB_WF_PCONTENT node in PC_INDEX order, joined
''' left to right. With a bill (mBillID) each node is coloured by the state of its task
''' (TNB_TASK_LIST.TL_FLAG, TL_WC_ID = PC_ID). Outside "readonly" the nodes can be dragged, and
''' "保存节点顺序" (BarButtonItem1) stores their left-to-right order as PC_INDEX.
''' </summary>
Public Class WorkFlow
    Public mWFID As String = ""
    Public mBillID As String = ""
    Public mType As String = ""
    ''' <summary>
    ''' The control itself, handed back by the background requests.
    ''' </summary>
    Public mWorkFlow As WorkFlow = Nothing
    Public mXtraTabPage As DevExpress.XtraTab.XtraTabPage = Nothing

    Public Sub getData_01()
        progressPanel1.Visible = True
        Dim sql As String = "SELECT PC_ID,PC_NAME,PC_INDEX,PC_GROUP,PC_TYPE,PC_REMARK FROM TNB_WF_PCONTENT where PC_PROCESS_ID='" & Replace(mWFID, "'", "''") & "' order by PC_INDEX"
        sql += "|SELECT TL_WC_ID,TL_FLAG,TL_INDEX FROM TNB_TASK_LIST where TL_BILL_ID='" & Replace(mBillID, "'", "''") & "' order by TL_INDEX"
        Dim dbDo As New DatabaseBackDo
        dbDo.mType = "mul_sql_WorkFlow_01"
        dbDo.mObject = mWorkFlow
        dbDo.mSql = sql
        dbDo.mTable = "0|1"
        dbDo.startRunBGSearch()
    End Sub

    Public Sub showData_01(ByVal ds As DataSet)
        Try
            DiagramControl1.Items.Clear()
            Dim last As DiagramShape = Nothing
            Dim i As Integer = 0
            For Each dr As DataRow In ds.Tables(0).Rows
                Dim s As New DiagramShape
                s.Content = dr("PC_NAME").ToString
                s.Tag = dr("PC_ID").ToString
                s.Position = New PointF(40 + i * 180, 60)
                s.Width = 130
                s.Height = 60
                ' 2 done, 1 in progress, -1 skipped, -2/-3 rejected.
                For Each t As DataRow In ds.Tables(1).Select("TL_WC_ID='" & dr("PC_ID").ToString.Replace("'", "''") & "'")
                    Select Case t("TL_FLAG").ToString
                        Case "2" : s.Appearance.BackColor = Color.SeaGreen
                        Case "1" : s.Appearance.BackColor = Color.DarkOrange
                        Case "-1" : s.Appearance.BackColor = Color.Gray
                        Case "-2", "-3" : s.Appearance.BackColor = Color.Firebrick
                    End Select
                Next
                Dim locked As Boolean = (mType = "readonly")
                s.CanDelete = False
                s.CanCopy = False
                s.CanRotate = False
                s.CanResize = False
                s.CanEdit = False
                s.CanMove = Not locked
                DiagramControl1.Items.Add(s)
                If last IsNot Nothing Then
                    Dim c As New DiagramConnector
                    c.BeginItem = last
                    c.EndItem = s
                    c.CanDelete = False
                    c.CanEdit = False
                    DiagramControl1.Items.Add(c)
                End If
                last = s
                i += 1
            Next
            DiagramControl1.Refresh()
        Catch ex As Exception
            ShowError(ex, "WorkFlow", Nothing, False)
        End Try
        progressPanel1.Visible = False
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        progressPanel1.Visible = True
        Dim dbDo As New DatabaseBackDo
        dbDo.mType = "updateWorkFlowChange"
        dbDo.mObject = mWorkFlow
        dbDo.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: numbers the nodes 1, 2, … from left to right and stores that as
    ''' their PC_INDEX. Returns the number of nodes written.
    ''' </summary>
    Public Function updateDragChange() As Integer
        Dim shapes As List(Of DiagramShape) = (From it As DiagramItem In DiagramControl1.Items
                                               Where TypeOf it Is DiagramShape
                                               Select sh = CType(it, DiagramShape)
                                               Order By sh.Position.X).ToList
        Dim n As Integer = 0
        For Each s As DiagramShape In shapes
            n += 1
            DBBase.AppDB.UpdateData(sysParams, "TNB_WF_PCONTENT", "PC_ID", s.Tag.ToString, False, New String() {"PC_INDEX〓" & n.ToString})
        Next
        Return n
    End Function

    Public Sub showupdateDrag()
        MsgBox("保存完成！", MsgBoxStyle.Information, "系统提示")
        getData_01()
    End Sub
End Class
