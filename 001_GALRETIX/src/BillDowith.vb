' Moves an approval bill through its ordered task nodes: each TNB_TASK_LIST row is a node of a
' bill, and TNB_TASK_USER rows are the users assigned to that node. makeBillAgree records one
' user's approval and, once the node's rule is met, closes the node and opens the pending node
' with the lowest TL_INDEX, or marks the bill finished when no pending node remains.
' makeBillNoAgree rejects the node, retires the bill's other waiting nodes and marks the bill
' rejected. makeBillAddSign adds extra open users with TU_TYPE 1 to the current node. All three
' send one SQL statement per call through DBBase.AppDB, return an empty string, and log exceptions
' with addNewLog instead of rethrowing them.
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Public Class BillDowith

    ''' <summary>
    ''' Takes the task-user id and the approval comment. If a later statement fails, the catch only
    ''' logs it, and this code does not undo statements that already ran.
    ''' </summary>
    Public Function makeBillAgree(ByVal TU_ID As String, ByVal sComment As String) As String
        Dim sRet As String = ""
        Try
            '将 当前任务置为已完成
            Dim S1 As String = "update TNB_TASK_USER set TU_FLAG=2,TU_UPDATE=getdate(),TU_COMMENT='" & Replace(sComment, "'", "''") & "' where TU_ID='" & Replace(TU_ID, "'", "''") & "'"
            ' The current row is set to 2 before the node is examined, so the TU_FLAG=1 queries
            ' below no longer count this user as open.
            DBBase.AppDB.getDataSet(sysParams, S1)


            '获取当前任务的信息
            Dim S2 As String = "SELECT TU_ID,TU_TL_ID,TL_WC_TYPE,TL_TASK_TYPE,TL_BILL_ID,TL_UIID,TL_WF_ID,TL_WC_ID,TL_OUTTIME FROM TNB_TASK_USER LEFT OUTER JOIN TNB_TASK_LIST ON TNB_TASK_USER.TU_TL_ID = TNB_TASK_LIST.TL_ID where TU_ID='" & Replace(TU_ID, "'", "''") & "'"
            ' Reads the node and bill this task belongs to. An unknown TU_ID returns no rows, and
            ' the method then ends with nothing more changed.
            Dim ds2 As DataSet = DBBase.AppDB.getDataSet(sysParams, S2)

            '同意
            If ds2.Tables(0).Rows.Count > 0 Then
                Dim dr2 As DataRow = ds2.Tables(0).Rows(0)
                Dim TL_ID As String = dr2("TU_TL_ID").ToString
                Dim TL_BILL_ID As String = dr2("TL_BILL_ID").ToString
                ' When TL_TASK_TYPE is "0", one approval settles the whole node, whichever branch
                ' below runs. For any other value, the node waits until no open user of TU_TYPE 0
                ' or 1 remains.
                If dr2("TL_TASK_TYPE").ToString = "0" Then

                    '检查抢占是否全部完成
                    Dim S6 As String = "SELECT TU_TYPE,TU_ID,TU_TL_ID,TL_WC_TYPE,TL_TASK_TYPE,TL_BILL_ID FROM TNB_TASK_USER LEFT OUTER JOIN TNB_TASK_LIST ON TNB_TASK_USER.TU_TL_ID = TNB_TASK_LIST.TL_ID where TU_TL_ID='" & TL_ID & "' and TU_FLAG=1"
                    Dim ds6 As DataSet = DBBase.AppDB.getDataSet(sysParams, S6)
                    ' If no open user of type 0 or 1 is left, any remaining open rows with other
                    ' TU_TYPE values are auto-completed with flag 2. Otherwise the else branch
                    ' skips the open users.
                    If ds6.Tables(0).Select("TU_TYPE in(0,1)").Length = 0 Then
                        '如果是抢占式完成，自动完成剩余审批
                        If ds6.Tables(0).Rows.Count > 0 Then
                            For Each dr As DataRow In ds6.Tables(0).Rows
                                Dim S7 As String = "update TNB_TASK_USER set TU_FLAG=2,TU_UPDATE=getdate(),TU_COMMENT='抢占式自动完成' where TU_ID='" & dr("TU_ID").ToString & "'"
                                DBBase.AppDB.getDataSet(sysParams, S7)
                            Next
                        End If
                        '将节点置完成
                        Dim S3 As String = "update TNB_TASK_LIST set TL_FLAG=2,TL_CUPDATE=getdate() where TL_ID='" & TL_ID & "'"
                        DBBase.AppDB.getDataSet(sysParams, S3)


                        '检查是否还有待审批任务
                        Dim S4 As String = "select top 1 TL_ID from TNB_TASK_LIST where TL_BILL_ID='" & TL_BILL_ID & "' and TL_FLAG=0 order by TL_INDEX"
                        Dim ds4 As DataSet = DBBase.AppDB.getDataSet(sysParams, S4)
                        If ds4.Tables(0).Rows.Count > 0 Then
                            Dim dr4 As DataRow = ds4.Tables(0).Rows(0)
                            '开启下一个任务
                            Dim S5 As String = "update TNB_TASK_LIST set TL_FLAG=1,TL_CDATE=getdate() where TL_ID='" & dr4("TL_ID").ToString & "'"
                            DBBase.AppDB.getDataSet(sysParams, S5)
                            ' Every user row of the next node gets TU_FLAG 1 in one statement,
                            ' which is the state the open-user queries in this method look for.
                            Dim S8 As String = "update TNB_TASK_USER set TU_FLAG=1,TU_CDATE=getdate() where TU_TL_ID='" & dr4("TL_ID").ToString & "'"
                            DBBase.AppDB.getDataSet(sysParams, S8)
                        Else
                            '如果没有可用的任务，说明审批流程结束了
                            Dim S9 As String = "update TNB_BASE_BILL set NBB_FLAG=2,NBB_UPDATE=getdate() where NBB_ID='" & TL_BILL_ID & "'"
                            ' With no pending node left, bill flag 2 marks the flow as finished.
                            DBBase.AppDB.getDataSet(sysParams, S9)
                        End If
                    Else
                        ' Users still open on this node are closed with -2 and a skip comment
                        ' rather than 2, which keeps them apart from real approvals.
                        Dim S10 As String = "update TNB_TASK_USER set TU_FLAG=-2,TU_UPDATE=getdate(),TU_COMMENT='抢占式，自动跳过' where TU_TL_ID='" & TL_ID & "' and TU_FLAG=1"
                        DBBase.AppDB.getDataSet(sysParams, S10)
                        Dim S11 As String = "update TNB_TASK_LIST set TL_FLAG=2,TL_CUPDATE=getdate() where TL_ID='" & TL_ID & "'"
                        DBBase.AppDB.getDataSet(sysParams, S11)
                        ' Uses the same next-node selection as the first branch: the lowest
                        ' TL_INDEX at TL_FLAG 0.
                        Dim S12 As String = "select top 1 TL_ID from TNB_TASK_LIST where TL_BILL_ID='" & TL_BILL_ID & "' and TL_FLAG=0 order by TL_INDEX"
                        Dim ds12 As DataSet = DBBase.AppDB.getDataSet(sysParams, S12)
                        If ds12.Tables(0).Rows.Count > 0 Then
                            Dim dr12 As DataRow = ds12.Tables(0).Rows(0)
                            '开启下一个任务
                            Dim S13 As String = "update TNB_TASK_LIST set TL_FLAG=1,TL_CDATE=getdate() where TL_ID='" & dr12("TL_ID").ToString & "'"
                            DBBase.AppDB.getDataSet(sysParams, S13)
                            Dim S14 As String = "update TNB_TASK_USER set TU_FLAG=1,TU_CDATE=getdate() where TU_TL_ID='" & dr12("TL_ID").ToString & "'"
                            DBBase.AppDB.getDataSet(sysParams, S14)
                        Else
                            '如果没有可用的任务，说明审批流程结束了
                            Dim S9 As String = "update TNB_BASE_BILL set NBB_FLAG=2,NBB_UPDATE=getdate() where NBB_ID='" & TL_BILL_ID & "'"
                            DBBase.AppDB.getDataSet(sysParams, S9)
                        End If

                    End If
                Else
                    '检查抢占是否全部完成
                    Dim S6 As String = "SELECT TU_TYPE,TU_ID,TU_TL_ID,TL_WC_TYPE,TL_TASK_TYPE,TL_BILL_ID FROM TNB_TASK_USER LEFT OUTER JOIN TNB_TASK_LIST ON TNB_TASK_USER.TU_TL_ID = TNB_TASK_LIST.TL_ID where TU_TL_ID='" & TL_ID & "' and TU_FLAG=1"
                    Dim ds6 As DataSet = DBBase.AppDB.getDataSet(sysParams, S6)
                    ' Worked case: a node has three type-0 users. After the second one approves,
                    ' one open row still matches and nothing changes. After the third approves,
                    ' the query is empty and the node completes.
                    If ds6.Tables(0).Select("TU_TYPE in(0,1)").Length = 0 Then
                        ' Open rows whose TU_TYPE is neither 0 nor 1 keep the node open, because
                        ' only an empty result reaches the completion steps.
                        If ds6.Tables(0).Rows.Count > 0 Then
                        Else
                            '将节点置完成
                            Dim S3 As String = "update TNB_TASK_LIST set TL_FLAG=2,TL_CUPDATE=getdate() where TL_ID='" & TL_ID & "'"
                            DBBase.AppDB.getDataSet(sysParams, S3)


                            '检查是否还有待审批任务
                            Dim S4 As String = "select top 1 TL_ID from TNB_TASK_LIST where TL_BILL_ID='" & TL_BILL_ID & "' and TL_FLAG=0 order by TL_INDEX"
                            Dim ds4 As DataSet = DBBase.AppDB.getDataSet(sysParams, S4)
                            If ds4.Tables(0).Rows.Count > 0 Then
                                Dim dr4 As DataRow = ds4.Tables(0).Rows(0)
                                '开启下一个任务
                                Dim S5 As String = "update TNB_TASK_LIST set TL_FLAG=1,TL_CDATE=getdate() where TL_ID='" & dr4("TL_ID").ToString & "'"
                                DBBase.AppDB.getDataSet(sysParams, S5)
                                Dim S8 As String = "update TNB_TASK_USER set TU_FLAG=1,TU_CDATE=getdate() where TU_TL_ID='" & dr4("TL_ID").ToString & "'"
                                DBBase.AppDB.getDataSet(sysParams, S8)
                            Else
                                '如果没有可用的任务，说明审批流程结束了
                                Dim S9 As String = "update TNB_BASE_BILL set NBB_FLAG=2,NBB_UPDATE=getdate() where NBB_ID='" & TL_BILL_ID & "'"
                                DBBase.AppDB.getDataSet(sysParams, S9)
                            End If
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            addNewLog("任务审批", TU_ID & vbCrLf & ex.Message)
        End Try
        Return sRet
    End Function
    ''' <summary>
    ''' A rejection sets this user, its node and the bill to -2. Other users of the same node keep
    ''' their current TU_FLAG.
    ''' </summary>
    Public Function makeBillNoAgree(ByVal TU_ID As String, ByVal sComment As String) As String
        Dim sRet As String = ""
        Try
            Dim S0 As String = "update TNB_TASK_USER set TU_FLAG=-2,TU_UPDATE=getdate(),TU_COMMENT='" & Replace(sComment, "'", "''") & "' where TU_ID='" & Replace(TU_ID, "'", "''") & "'"
            DBBase.AppDB.getDataSet(sysParams, S0)


            '获取当前任务的信息
            Dim S2 As String = "SELECT TU_ID,TU_TL_ID,TL_WC_TYPE,TL_TASK_TYPE,TL_BILL_ID,TL_UIID,TL_WF_ID,TL_WC_ID,TL_OUTTIME FROM TNB_TASK_USER LEFT OUTER JOIN TNB_TASK_LIST ON TNB_TASK_USER.TU_TL_ID = TNB_TASK_LIST.TL_ID where TU_ID='" & Replace(TU_ID, "'", "''") & "'"
            Dim ds2 As DataSet = DBBase.AppDB.getDataSet(sysParams, S2)

            If ds2.Tables(0).Rows.Count > 0 Then
                Dim dr2 As DataRow = ds2.Tables(0).Rows(0)

                Dim TL_ID As String = dr2("TU_TL_ID").ToString
                Dim TL_BILL_ID As String = dr2("TL_BILL_ID").ToString


                '将节点置为退回
                Dim S3 As String = "update TNB_TASK_LIST set TL_FLAG=-2,TL_CDATE=getdate() where TL_ID='" & TL_ID & "'"
                DBBase.AppDB.getDataSet(sysParams, S3)

                '将自已后面的流程置为退回
                Dim SX3 As String = "select TL_ID from TNB_TASK_LIST where TL_BILL_ID='" & TL_BILL_ID & "' and TL_FLAG in (0,-1) order by TL_INDEX"
                Dim dsSX3 As DataSet = DBBase.AppDB.getDataSet(sysParams, SX3)
                For Each dr As DataRow In dsSX3.Tables(0).Rows
                    ' Each retired node and all of its user rows get -3, which takes two
                    ' statements per node.
                    Dim SX4 As String = "update TNB_TASK_LIST set TL_FLAG=-3,TL_CDATE=getdate() where TL_ID='" & dr("TL_ID").ToString & "'"
                    DBBase.AppDB.getDataSet(sysParams, SX4)
                    Dim SX8 As String = "update TNB_TASK_USER set TU_FLAG=-3,TU_CDATE=getdate() where TU_TL_ID='" & dr("TL_ID").ToString & "'"
                    DBBase.AppDB.getDataSet(sysParams, SX8)
                Next

                ' Bill flag -2 is set even when no other node was waiting.
                Dim S4 As String = "update TNB_BASE_BILL set NBB_FLAG=-2,NBB_UPDATE=getdate() where NBB_ID='" & TL_BILL_ID & "'"
                DBBase.AppDB.getDataSet(sysParams, S4)

            End If
        Catch ex As Exception
            addNewLog("任务审批", TU_ID & vbCrLf & ex.Message)
        End Try
        Return sRet
    End Function
    ''' <summary>
    ''' Adds extra approvers to the caller's current node. Entries in sUsers that are empty or
    ''' whitespace are skipped.
    ''' </summary>
    Public Function makeBillAddSign(ByVal TU_ID As String, ByVal sUsers As List(Of String), ByVal sComment As String) As String
        Dim sRet As String = ""
        Try
            '获取当前任务的信息
            Dim S2 As String = "SELECT TU_ID,TU_TL_ID,TL_WC_TYPE,TL_TASK_TYPE,TL_BILL_ID,TL_UIID,TL_WF_ID,TL_WC_ID,TL_OUTTIME FROM TNB_TASK_USER LEFT OUTER JOIN TNB_TASK_LIST ON TNB_TASK_USER.TU_TL_ID = TNB_TASK_LIST.TL_ID where TU_ID='" & Replace(TU_ID, "'", "''") & "'"
            Dim ds2 As DataSet = DBBase.AppDB.getDataSet(sysParams, S2)

            If ds2.Tables(0).Rows.Count > 0 Then
                Dim dr2 As DataRow = ds2.Tables(0).Rows(0)

                Dim TL_ID As String = dr2("TU_TL_ID").ToString
                Dim TL_BILL_ID As String = dr2("TL_BILL_ID").ToString
                ' The TNB_TASK_USER structure from GetStruct serves as a buffer, so all new rows
                ' reach the database in one AddNew call.
                Dim ds As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_TASK_USER")
                For Each s As String In sUsers
                    If s.Trim <> "" Then
                        Dim dr As DataRow = ds.Tables(0).NewRow
                        dr("TU_ID") = GetNewGUID()
                        dr("TU_TL_ID") = TL_ID
                        ' The entry is stored as given, without trimming, and a user listed twice
                        ' gets two rows.
                        dr("TU_USER_ID") = s
                        dr("TU_FLAG") = 1
                        ' TU_FLAG 1 with TU_TYPE 1 makes an open type-1 user. On a node whose type
                        ' is not 0, this keeps the node open in makeBillAgree until this user
                        ' approves. On a type-0 node, the row is closed with -2 when someone else
                        ' approves.
                        dr("TU_TYPE") = 1
                        ds.Tables(0).Rows.Add(dr)
                    End If
                Next
                ' If every entry was blank, no rows exist and no database call is made.
                If ds.Tables(0).Rows.Count > 0 Then
                    DBBase.AppDB.AddNew(sysParams, ds)
                End If

            End If
        Catch ex As Exception
            addNewLog("任务审批", TU_ID & vbCrLf & ex.Message)
        End Try
        Return sRet
    End Function

End Class
