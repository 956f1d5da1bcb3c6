' Turns pending bills into workflow task records, then gives bill numbers to bills that lack one.
' makeTaskList reads bills with NBB_FLAG = 0 and marks each one 1. It then walks the workflow's
' nodes in PC_INDEX order and checks each node's conditions by running their SQL templates,
' combining the Boolean results with DataTable.Compute. For a node that passes, it gathers
' participants from headships, fixed users and SQL lookups, then writes a TNB_TASK_LIST row,
' TNB_TASK_USER rows and a TNB_TASK_REMARK trace. makeBillNo always runs at the end of
' makeTaskList and numbers unnumbered bills from the active TNB_NO_FACTORY counter, and GetNewGUID
' supplies the key of every inserted row.
Imports DBBase.localhost
Imports DBBase.AppDB

Public Class Engine
    ''' <summary>
    ''' 根据流程模版生成实例
    ''' </summary>
    ''' <param name="sysParams">系统参数</param>
    ''' <param name="sBill_ID">单据ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function makeTaskList(ByVal sysParams As String(), ByVal sBill_ID As String) As String
        ' Returned to the caller: it stays empty unless the outer Try catches an exception, in
        ' which case it holds that exception's message.
        Dim sError As String = ""
        ' Trace text for one node; it is reset when each node starts and becomes that node's
        ' TNB_TASK_REMARK, or the detail of the system log if the outer Catch runs.
        Dim sLog As String = ""
        Try

            Dim sqlBase As String = ""
            ' With a bill ID only that bill is processed, with the ID's apostrophes doubled inside
            ' the quoted literal; with an empty ID every bill still at flag 0 is processed in one
            ' call.
            If sBill_ID <> "" Then
                sqlBase = "SELECT NBB_ID, NBB_NO, NBB_UIID, NBB_WFID, NBB_FLAG, NBB_CREATER, NBB_CDATE FROM TNB_BASE_BILL WHERE NBB_ID = '" & sBill_ID.Replace("'", "''") & "'  AND NBB_FLAG = 0"
            Else
                sqlBase = "SELECT NBB_ID, NBB_NO, NBB_UIID, NBB_WFID, NBB_FLAG, NBB_CREATER, NBB_CDATE FROM TNB_BASE_BILL WHERE NBB_FLAG = 0"
            End If

            Dim ds As DataSet = getDataSet(sysParams, sqlBase, Nothing)
            For Each dr As DataRow In ds.Tables(0).Rows
                ' The bill is flagged 1 before its nodes are processed, so a later call, which
                ' only selects flag 0, does not pick it up again even if task generation fails
                ' partway.
                Dim sqlBaseUpdate As String = "update TNB_BASE_BILL set NBB_FLAG=1 where NBB_ID='" & dr("NBB_ID").ToString() & "'"
                getDataSet(sysParams, sqlBaseUpdate, Nothing)
                '获得流程的流程节点
                Dim sqlContent As String = "SELECT PC_ID, PC_PROCESS_ID, PC_NAME, PC_GROUP, PC_INDEX, PC_REMARK, PC_TYPE, PC_TASK_TYPE,PC_OUTTIME,PC_SP_FRONT,PC_SP_LAST,PC_CY_HS,PC_CY_USER FROM TNB_WF_PCONTENT where PC_PROCESS_ID='" & dr("NBB_WFID").ToString() & "' order by PC_INDEX"
                ' Node order matters because the first node that ends up with participants becomes
                ' the active task.
                Dim dsContent As DataSet = getDataSet(sysParams, sqlContent, Nothing)
                ' Reset per bill, so each bill gets at most one task with TL_FLAG = 1.
                Dim bFlagFirsttask As Boolean = False
                For Each drPC As DataRow In dsContent.Tables(0).Rows
                    sLog = "获得节点" & vbNewLine & sqlContent & vbNewLine
                    '获得节点后 根据条件生成任务节点
                    '获得条件信息
                    Dim sqlContentConditions As String = "SELECT WCS_ID, WCS_PC_ID,WCS_COMPUTE, WCS_LOGIC,WCS_CNAME, WCS_CID,WCS_COMPARE, WCS_VALUE,WCS_RESULT, WCS_INDEX,WC_SQL FROM TNB_WF_CONDITIONS LEFT OUTER JOIN TNB_BS_CONDITION ON TNB_WF_CONDITIONS.WCS_CID = TNB_BS_CONDITION.WC_ID where WCS_PC_ID='" & drPC("PC_ID").ToString() & "' order by WCS_INDEX desc"
                    ' Conditions come in descending WCS_INDEX order so longer indexes are replaced
                    ' first in the expression: with conditions 12 and 1 and the expression "1 AND
                    ' 12", "12" becomes True before "1" is touched, giving "True AND True" rather
                    ' than "True2".
                    Dim dsContentConditions As DataSet = getDataSet(sysParams, sqlContentConditions, Nothing)
                    Dim sCompute As String = ""
                    ' The combining expression is read from the condition rows themselves; when
                    ' several rows carry one, the last row this loop visits wins.
                    For Each drPCD As DataRow In dsContentConditions.Tables(0).Select("WCS_COMPUTE<>''")
                        sCompute = drPCD("WCS_COMPUTE").ToString()
                    Next
                    sLog &= "-----------------------------------------------------------------------------------" & vbNewLine

                    If sCompute.Trim = "" Then
                        sLog &= "无判断条件" & vbNewLine
                    Else
                        sLog &= "条件运算符初始条件：" & sCompute & vbNewLine
                    End If
                    ' Defaults to True, so a node with no expression, or whose expression fails to
                    ' evaluate, counts as passing.
                    Dim bComputeR As Boolean = True
                    For Each drPCD As DataRow In dsContentConditions.Tables(0).Rows
                        ' The template is uppercased before substitution, so the placeholders
                        ' G_BILL_ID, [COMPARE] and [VALUE] are matched in uppercase while the
                        ' inserted values keep their own case.
                        Dim sql As String = drPCD("WC_SQL").ToString().ToUpper()
                        sql = sql.Replace("G_BILL_ID", dr("NBB_ID").ToString())
                        sql = sql.Replace("[COMPARE]", drPCD("WCS_COMPARE").ToString())
                        sql = sql.Replace("[VALUE]", drPCD("WCS_VALUE").ToString())
                        Dim ds1 As DataSet = getDataSet(sysParams, sql, Nothing)
                        ' Result of one condition: rows returned with WCS_RESULT "True" gives
                        ' True, and no rows with any other WCS_RESULT also gives True. The other
                        ' two combinations give False. A Nothing dataset counts as True and a
                        ' dataset with no tables as False.
                        Dim b As Boolean = False
                        If ds1 Is Nothing Then
                            b = True
                        Else
                            Try
                                If ds1.Tables.Count > 0 Then
                                    If ds1.Tables(0).Rows.Count > 0 Then
                                        If drPCD("WCS_RESULT").ToString() = "True" Then
                                            b = True
                                        Else
                                            b = False
                                        End If
                                    Else
                                        If drPCD("WCS_RESULT").ToString() = "True" Then
                                            b = False
                                        Else
                                            b = True
                                        End If
                                    End If
                                End If
                            Catch ex As Exception
                                sLog += "#条件比较报错#" & ex.Message & vbNewLine
                            End Try
                        End If


                        ' Each condition's index in the expression is replaced by True or False,
                        ' the Boolean literals DataTable.Compute understands.
                        sCompute = sCompute.Replace(drPCD("WCS_INDEX").ToString(), b.ToString())
                        sLog += " 条件 " & vbNewLine & sql & vbNewLine
                        sLog &= "条件序号：" & drPCD("WCS_INDEX").ToString() & "  需要返回" & drPCD("WCS_RESULT").ToString() & " 运算结果为：" & b.ToString() & vbNewLine
                    Next

                    If sCompute.Trim <> "" Then
                        Try
                            Dim computeTable As New DataTable
                            ' Compute evaluates the substituted text, e.g. "True AND (False OR
                            ' True)" gives True. The object result is converted to Boolean
                            ' implicitly.
                            bComputeR = computeTable.Compute(sCompute, "")
                        Catch ex As Exception
                            sLog += "#条件计算报错#条件：" & sCompute & " 错误：" & ex.Message & vbNewLine
                        End Try
                    End If

                    If sCompute.Trim <> "" Then
                        sLog += vbNewLine & "运算符及计算结果 " & vbNewLine & "运算符：" & sCompute & " 计算结果：" & bComputeR.ToString() & vbNewLine
                        sLog &= "-----------------------------------------------------------------------------------" & vbNewLine
                    End If
                    ' A passing node gets participants and a task flagged 1, 0 or -1; a failing
                    ' node gets only a task flagged -1 and no participant rows.
                    If bComputeR Then
                        '将已经分配过任务的参与者放入本集合
                        Dim listUser As New List(Of String)
                        '开始生成任务分派参与者

                        '获得任务参与者信息，可以指定多角色、职务、用户
                        Dim sqlPCListeners As String = "SELECT  PCH_ID, PCH_PCID, PCH_TYPE, PCH_VALUE FROM TNB_WF_TEAMS where PCH_PCID='" & drPC("PC_ID").ToString() & "'"
                        Dim dsPCListeners As DataSet = getDataSet(sysParams, sqlPCListeners, Nothing)
                        'HS 指定职务 HT 同部门任意角色 US 指定操作人员
                        For Each drPCListeners As DataRow In dsPCListeners.Tables(0).Rows
                            ' HS expands a headship into its users, US takes PCH_VALUE as a user
                            ' ID directly, and HT adds nobody here.
                            Select Case drPCListeners("PCH_TYPE").ToString()
                                Case "HS"
                                    '获得所有符合条件的职务下的人员
                                    Dim sql As String = "select USERH_USER from TNB_USER_HEADSHIP where USERH_HEADSHIP='" & drPCListeners("PCH_VALUE").ToString() & "'"
                                    Dim dsHeadship As DataSet = getDataSet(sysParams, sql, Nothing)
                                    Dim sLogSub As String = ""
                                    Try
                                        If dsHeadship.Tables.Count > 0 Then
                                            For Each dr1 As DataRow In dsHeadship.Tables(0).Rows
                                                If Not listUser.Contains(dr1("USERH_USER").ToString()) And dr1("USERH_USER").ToString().Trim() <> "" Then
                                                    listUser.Add(dr1("USERH_USER").ToString())
                                                    sLogSub += dr1("USERH_USER").ToString() & " ; "
                                                End If
                                            Next
                                        End If
                                    Catch ex As Exception
                                        sLog += "#指定职位#条件：" & sql & " 错误：" & ex.Message & vbNewLine
                                    End Try
                                    sLog += "指定职务获得用户 " & vbNewLine & sql & vbNewLine & sLogSub & vbNewLine

                                Case "HT"

                                Case "US"
                                    If Not listUser.Contains(drPCListeners("PCH_VALUE").ToString()) And drPCListeners("PCH_VALUE").ToString().Trim() <> "" Then
                                        listUser.Add(drPCListeners("PCH_VALUE").ToString())
                                        sLog += "指定用户 " & vbNewLine & drPCListeners("PCH_VALUE").ToString() & vbNewLine
                                    End If
                            End Select
                        Next
                        '获得SQL条件获得人员
                        If drPC("PC_CY_HS").ToString().Trim <> "" Then
                            ' PC_CY_HS names a condition whose SQL returns headship IDs in its
                            ' first column; each one is expanded into users as for HS.
                            Dim sqlConditionHS As String = "select WC_SQL from TNB_BS_CONDITION where WC_ID='" & drPC("PC_CY_HS").ToString() & "'"
                            Dim dsConditionHS As DataSet = getDataSet(sysParams, sqlConditionHS, Nothing)
                            Dim sqlHS As String = ""
                            ' With no matching condition row, sqlHS stays empty and this source is
                            ' skipped.
                            If dsConditionHS.Tables(0).Rows.Count > 0 Then
                                sqlHS = dsConditionHS.Tables(0).Rows(0)("WC_SQL").ToString().ToUpper()
                            End If
                            If sqlHS.Trim <> "" Then
                                ' Only the bill ID placeholder is substituted in this template.
                                sqlHS = sqlHS.Replace("G_BILL_ID", dr("NBB_ID").ToString())
                                Dim dsSqlHSBase As DataSet = getDataSet(sysParams, sqlHS, Nothing)
                                Dim sLogSubS As String = ""
                                Dim sLogSubE As String = ""
                                Try
                                    If dsSqlHSBase.Tables.Count > 0 Then
                                        For Each dr1 As DataRow In dsSqlHSBase.Tables(0).Rows
                                            ' The first column of each returned row is taken as a
                                            ' headship ID.
                                            Dim sql As String = "select USERH_USER from TNB_USER_HEADSHIP where USERH_HEADSHIP='" & dr1(0).ToString() & "'"
                                            If dr1(0).ToString().Trim() <> "" Then
                                                sLogSubS += dr1(0).ToString() & " ; "
                                            End If
                                            Dim dsSql As DataSet = getDataSet(sysParams, sql, Nothing)
                                            If dsSql.Tables.Count > 0 Then
                                                For Each dr2 As DataRow In dsSql.Tables(0).Rows
                                                    If Not listUser.Contains(dr2("USERH_USER").ToString()) And dr2("USERH_USER").ToString().Trim() <> "" Then
                                                        listUser.Add(dr2("USERH_USER").ToString())
                                                        sLogSubE += dr2("USERH_USER").ToString() & " ; "
                                                    End If
                                                Next
                                            End If
                                        Next
                                    End If
                                    sLog += " 语句获得职位 " & vbNewLine & sqlHS & vbNewLine & "职位：" & sLogSubS & " 下的用户：" & sLogSubE & vbNewLine & "-----------------------------------------------------------------------------------"
                                Catch ex As Exception
                                    sLog += "#通过语句获得职位#条件：" & sqlHS & " 错误：" & ex.Message & vbNewLine
                                End Try

                            End If
                        End If
                        If drPC("PC_CY_USER").ToString().Trim <> "" Then
                            ' PC_CY_USER names a condition whose SQL returns user IDs directly in
                            ' its first column.
                            Dim sqlConditionUser As String = "select WC_SQL from TNB_BS_CONDITION where WC_ID='" & drPC("PC_CY_USER").ToString() & "'"
                            Dim dsConditionUser As DataSet = getDataSet(sysParams, sqlConditionUser, Nothing)
                            Dim sqlUser As String = ""
                            Try
                                If dsConditionUser.Tables(0).Rows.Count > 0 Then
                                    sqlUser = dsConditionUser.Tables(0).Rows(0)("WC_SQL").ToString().ToUpper()
                                End If

                                If sqlUser.Trim <> "" Then
                                    sqlUser = sqlUser.Replace("G_BILL_ID", dr("NBB_ID").ToString())
                                    Dim dsSqlUser As DataSet = getDataSet(sysParams, sqlUser, Nothing)
                                    Dim sLogSub As String = ""
                                    If dsSqlUser.Tables.Count > 0 Then
                                        For Each dr1 As DataRow In dsSqlUser.Tables(0).Rows
                                            If Not listUser.Contains(dr1(0).ToString()) And dr1(0).ToString().Trim() <> "" Then
                                                listUser.Add(dr1(0).ToString())
                                                sLogSub += dr1(0).ToString() & " ; "
                                            End If
                                        Next
                                    End If
                                    sLog += " 语句获得用户 " & vbNewLine & sqlUser & vbNewLine & sLogSub & vbNewLine & "-----------------------------------------------------------------------------------"

                                End If

                            Catch ex As Exception
                                sLog += "#通过语句获得用户#条件：" & sqlUser & " 错误：" & ex.Message & vbNewLine
                            End Try
                        End If
                        '开始生成任务,TNB_TASK_LIST一句 TNB_TASK_USER多句
                        '选择直接显示第一个节点
                        '生成任务列表
                        Dim dsTasklist As DataSet = GetStruct(sysParams, "TNB_TASK_LIST", "", Nothing)
                        ' Kept outside the Try because the participant and remark rows below
                        ' reference this task ID.
                        Dim sTaskListID As String = GetNewGUID()
                        Dim drTaskList As DataRow = dsTasklist.Tables(0).NewRow()
                        Try

                            drTaskList("TL_ID") = sTaskListID
                            drTaskList("TL_UIID") = dr("NBB_UIID").ToString()
                            drTaskList("TL_BILL_ID") = dr("NBB_ID").ToString()
                            drTaskList("TL_WF_ID") = dr("NBB_WFID").ToString()
                            drTaskList("TL_WC_ID") = drPC("PC_ID").ToString()
                            drTaskList("TL_WC_TYPE") = drPC("PC_TYPE").ToString()
                            drTaskList("TL_TASK_TYPE") = drPC("PC_TASK_TYPE").ToString()
                            drTaskList("TL_OUTTIME") = drPC("PC_OUTTIME").ToString()
                            drTaskList("TL_INDEX") = drPC("PC_INDEX").ToString()
                            ' TL_FLAG: 1 for the bill's first node with participants, 0 for later
                            ' nodes with participants, and -1 for a node with none. For example,
                            ' nodes A (no users), B and C (users) get -1, 1 and 0.
                            If listUser.Count > 0 Then
                                If Not bFlagFirsttask Then
                                    bFlagFirsttask = True
                                    drTaskList("TL_FLAG") = 1
                                Else
                                    drTaskList("TL_FLAG") = 0
                                End If

                            Else
                                drTaskList("TL_FLAG") = -1
                            End If
                            drTaskList("TL_FLAG_DO") = 0
                            dsTasklist.Tables(0).Rows.Add(drTaskList)
                            If dsTasklist.Tables(0).Rows.Count > 0 Then
                                AddNew(sysParams, dsTasklist, Nothing)
                            End If
                        Catch ex As Exception
                            sLog += "#写入任务报错TNB_TASK_LIST#条件： 错误：" & ex.Message & vbNewLine
                        End Try

                        '写入参与人
                        Try
                            ' Every participant row for the node goes into one DataSet and is
                            ' saved with a single AddNew call.
                            Dim dsTaskListUser As DataSet = GetStruct(sysParams, "TNB_TASK_USER", "", Nothing)
                            For Each user As String In listUser
                                If user.Trim <> "" Then
                                    Dim drTaskListUser As DataRow = dsTaskListUser.Tables(0).NewRow()
                                    drTaskListUser("TU_ID") = GetNewGUID()
                                    drTaskListUser("TU_TL_ID") = sTaskListID
                                    drTaskListUser("TU_USER_ID") = user
                                    ' Each participant row copies the task's flag, so users of the
                                    ' active task start at 1 and users of later tasks at 0.
                                    drTaskListUser("TU_FLAG") = drTaskList("TL_FLAG").ToString()
                                    dsTaskListUser.Tables(0).Rows.Add(drTaskListUser)
                                End If


                            Next

                            If dsTaskListUser.Tables(0).Rows.Count > 0 Then
                                AddNew(sysParams, dsTaskListUser, Nothing)
                            End If
                        Catch ex As Exception
                            sLog += "#写入参与者报错TNB_TASK_USER#条件： 错误：" & ex.Message & vbNewLine
                        End Try
                        Try
                            If sLog <> "" Then
                                ' The node's trace is saved against the task ID even when the task
                                ' insert above failed.
                                Dim dsRemark As DataSet = GetStruct(sysParams, "TNB_TASK_REMARK", "", Nothing)
                                Dim drRemark As DataRow = dsRemark.Tables(0).NewRow()
                                drRemark("TR_ID") = GetNewGUID()
                                drRemark("TR_TL_ID") = sTaskListID
                                drRemark("TR_REMARK") = sLog
                                dsRemark.Tables(0).Rows.Add(drRemark)
                                AddNew(sysParams, dsRemark, Nothing)
                            End If
                        Catch ex As Exception
                            sLog += "#写入流程任务说明报错TNB_TASK_REMARK#条件： 错误：" & ex.Message & vbNewLine
                        End Try

                    Else
                        '生成任务列表
                        Dim dsTasklist As DataSet = GetStruct(sysParams, "TNB_TASK_LIST", "", Nothing)
                        Dim sTaskListID As String = GetNewGUID()
                        Try
                            Dim drTaskList As DataRow = dsTasklist.Tables(0).NewRow()
                            drTaskList("TL_ID") = sTaskListID
                            drTaskList("TL_UIID") = dr("NBB_UIID").ToString()
                            drTaskList("TL_BILL_ID") = dr("NBB_ID").ToString()
                            drTaskList("TL_WF_ID") = dr("NBB_WFID").ToString()
                            drTaskList("TL_WC_ID") = drPC("PC_ID").ToString()
                            drTaskList("TL_WC_TYPE") = drPC("PC_TYPE").ToString()
                            drTaskList("TL_TASK_TYPE") = drPC("PC_TASK_TYPE").ToString()
                            drTaskList("TL_OUTTIME") = drPC("PC_OUTTIME").ToString()
                            drTaskList("TL_FLAG") = -1
                            drTaskList("TL_FLAG_DO") = 0
                            dsTasklist.Tables(0).Rows.Add(drTaskList)
                            If dsTasklist.Tables(0).Rows.Count > 0 Then
                                AddNew(sysParams, dsTasklist, Nothing)
                            End If
                        Catch ex As Exception
                            sLog += "#流程不满足写入任务表报错TNB_TASK_LISTK#条件： 错误：" & ex.Message & vbNewLine
                        End Try
                        '写入日志
                        Try
                            ' Stores the trace explaining why the node's condition did not pass.
                            If sLog <> "" Then
                                Dim dsRemark As DataSet = GetStruct(sysParams, "TNB_TASK_REMARK", "", Nothing)
                                Dim drRemark As DataRow = dsRemark.Tables(0).NewRow()
                                drRemark("TR_ID") = GetNewGUID()
                                drRemark("TR_TL_ID") = sTaskListID
                                drRemark("TR_REMARK") = sLog
                                dsRemark.Tables(0).Rows.Add(drRemark)
                                AddNew(sysParams, dsRemark, Nothing)
                            End If
                        Catch ex As Exception
                            sLog += "#流程不满足写入流程任务说明报错TNB_TASK_REMARK#条件： 错误：" & ex.Message & vbNewLine
                        End Try

                    End If

                Next
            Next

        Catch ex As Exception
            ' Any exception not caught inside stops processing of the remaining nodes and bills.
            ' Bills already flagged 1 stay flagged, and the failure is logged with the bill ID and
            ' the current trace.
            sError = ex.Message
            Dim dsSystemLog As DataSet = GetStruct(sysParams, "TNB_SYSTEM_LOG", "", Nothing)
            Dim drSystemLog As DataRow = dsSystemLog.Tables(0).NewRow()
            drSystemLog("SL_ID") = GetNewGUID()
            drSystemLog("SL_TYPE") = "流程任务解析"
            drSystemLog("SL_DETAIL") = "BILL_ID:" & sBill_ID & vbNewLine & sError & vbNewLine & sLog
            dsSystemLog.Tables(0).Rows.Add(drSystemLog)
            AddNew(sysParams, dsSystemLog, Nothing)
        End Try
        ' Runs whether or not task generation failed, with the same bill filter.
        makeBillNo(sysParams, sBill_ID)
        Return sError
    End Function


    ''' <summary>
    ''' 生成单据号
    ''' </summary>
    ''' <param name="sysParams">系统参数</param>
    ''' <param name="sBill_ID">单据ID，可以为空</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function makeBillNo(ByVal sysParams As String(), ByVal sBill_ID As String) As String
        ' Empty on success, or the message of the exception caught below.
        Dim sError As String = ""
        Try
            Dim sqlBase As String = ""
            If sBill_ID <> "" Then
                ' Only bills with an empty NBB_NO are numbered, oldest NBB_CDATE first, so numbers
                ' follow creation order.
                sqlBase = "SELECT NBB_ID, NBB_NO FROM TNB_BASE_BILL where NBB_NO='' and NBB_ID='" & sBill_ID.Replace("'", "''") & "' order by NBB_CDATE"
            Else
                sqlBase = "SELECT NBB_ID, NBB_NO FROM TNB_BASE_BILL where NBB_NO='' order by NBB_CDATE"
            End If

            Dim dsBase As DataSet = getDataSet(sysParams, sqlBase, Nothing)
            '生成一个单号
            Dim sqlNoFactory As String = "SELECT top 1 NF_ID, NF_NAME, NF_START, NF_END, NF_YEAR, NF_MONTH, NF_REDO, NF_VALUE,NF_LENGTH, NF_SITE FROM TNB_NO_FACTORY where NF_ACTIVE='Y'"
            Dim dsNoFactory As DataSet = getDataSet(sysParams, sqlNoFactory, Nothing)
            If dsNoFactory.Tables(0).Rows.Count > 0 Then
                Dim drNoFactory As DataRow = dsNoFactory.Tables(0).Rows(0)
                ' NF_VALUE holds the last counter used; it is incremented before each bill, so
                ' numbering resumes after it.
                Dim nValue As Long = CLng(drNoFactory("NF_VALUE").ToString())
                For Each dr As DataRow In dsBase.Tables(0).Rows

                    nValue = nValue + 1
                    Dim sBillNo As String = ""
                    '生成单据号
                    Dim sY As String = ""
                    If drNoFactory("NF_YEAR").ToString = "Y" Then
                        sY = Format(Now, "yy")
                    End If
                    Dim sM As String = ""
                    If drNoFactory("NF_MONTH").ToString = "Y" Then
                        sM = Format(Now, "MM")
                    End If
                    Dim sMN As String = ""
                    ' The loop runs from 0 to NF_LENGTH inclusive, so it yields NF_LENGTH + 1
                    ' zeros: NF_LENGTH 3 gives "0000", and 57 formats as "0057". Larger values
                    ' print all their digits.
                    For i As Integer = 0 To CInt(drNoFactory("NF_LENGTH").ToString)
                        sMN += "0"
                    Next
                    ' Number = NF_START + NF_END + two-digit year and month when enabled + padded
                    ' counter. For example, "PO", an empty NF_END, no year or month and counter 57
                    ' give "PO0057".
                    sBillNo = drNoFactory("NF_START").ToString + drNoFactory("NF_END").ToString + sY + sM + Format(nValue, sMN)
                    Dim sqlSelect As String = "select NBB_NO from TNB_BASE_BILL where NBB_NO='" & sBillNo & "'"
                    Dim dsSelect As DataSet = getDataSet(sysParams, sqlSelect, Nothing)
                    ' If the number already exists, this bill stays unnumbered in this run but its
                    ' counter value is still consumed, so a later call tries a higher number.
                    If dsSelect.Tables(0).Rows.Count = 0 Then
                        Dim sqlUpdate As String = "update TNB_BASE_BILL set NBB_NO='" & sBillNo & "' where NBB_ID='" & dr("NBB_ID").ToString() & "'"
                        getDataSet(sysParams, sqlUpdate, Nothing)
                    End If
                Next
                ' The counter is written back once after the loop; with no bills to number the
                ' same value is rewritten.
                Dim sqlNoFactoryUpd As String = "update TNB_NO_FACTORY set NF_VALUE=" & nValue.ToString() & " where NF_ID='" & drNoFactory("NF_ID").ToString() & "'"
                getDataSet(sysParams, sqlNoFactoryUpd, Nothing)
            End If

        Catch ex As Exception
            ' Any failure is logged to TNB_SYSTEM_LOG; counter updates done before the exception
            ' are not written back.
            sError = ex.Message
            Dim dsSystemLog As DataSet = GetStruct(sysParams, "TNB_SYSTEM_LOG", "", Nothing)
            Dim drSystemLog As DataRow = dsSystemLog.Tables(0).NewRow()
            drSystemLog("SL_ID") = GetNewGUID()
            drSystemLog("SL_TYPE") = "单据号生成"
            drSystemLog("SL_DETAIL") = "BILL_ID:" & sBill_ID & vbNewLine & sError
            dsSystemLog.Tables(0).Rows.Add(drSystemLog)
            AddNew(sysParams, dsSystemLog, Nothing)
        End Try
        Return sError
    End Function

    ''' <summary>
    ''' 获得GUID
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetNewGUID() As String
        ' Produces 32 hexadecimal characters with no hyphens, used as the primary key of every row
        ' inserted above.
        GetNewGUID = System.Guid.NewGuid().ToString.Replace("-", "")
    End Function
End Class
