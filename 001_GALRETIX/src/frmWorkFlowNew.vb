Imports DBBase
Imports DevExpress.XtraEditors
''' <summary>
''' New workflow: a TNB_WF_PROCESS with its nodes in order, each node approved by one user (a
''' TNB_WF_PCONTENT row with its TNB_WF_TEAMS row, type "US"). The users come from
''' "mul_sql_frmWorkFlowNew_01"; "保存" writes everything on the worker ("frmWorkFlowNew_02").
''' </summary>
Public Class frmWorkFlowNew
    Public mBooOK As Boolean = False
    Dim mNodes As New DataTable

    Private Sub frmWorkFlowNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mNodes.Columns.Add("序号", GetType(Integer))
        mNodes.Columns.Add("节点名称", GetType(String))
        mNodes.Columns.Add("审批人", GetType(String))
        mNodes.Columns.Add("USER_ID", GetType(String))
        GridControl1.DataSource = mNodes
        Dim dbd As New DatabaseBackDo With {.mType = "mul_sql_frmWorkFlowNew_01", .mForm = Me, .mTable = "0",
            .mSql = "SELECT USER_ID,USER_NAME FROM TNB_USER where USER_ACTIVE='Y' order by USER_NAME"}
        dbd.startRunBGSearch()
    End Sub

    Public Sub showData_01(ByVal ds As DataSet)
        Try
            LookUpEdit1.Properties.Columns.Clear()
            LookUpEdit1.Properties.DisplayMember = "USER_NAME"
            LookUpEdit1.Properties.ValueMember = "USER_ID"
            LookUpEdit1.Properties.DataSource = ds.Tables(0)
            LookUpEdit1.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("USER_NAME"))
            LookUpEdit1.Properties.Columns("USER_NAME").Caption = "用户姓名"
        Catch ex As Exception
            ShowError(ex, "frmWorkFlowNew", Me, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If TextEdit3.Text.Trim = "" OrElse LookUpEdit1.EditValue Is Nothing OrElse LookUpEdit1.EditValue.ToString = "" Then
            XtraMessageBox.Show("请输入节点名称并选择审批人！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        mNodes.Rows.Add(mNodes.Rows.Count + 1, TextEdit3.Text.Trim, LookUpEdit1.Text, LookUpEdit1.EditValue.ToString)
        TextEdit3.Text = ""
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If GridView1.FocusedRowHandle < 0 Then Exit Sub
        GridView1.DeleteRow(GridView1.FocusedRowHandle)
        mNodes.AcceptChanges()
        For i As Integer = 0 To mNodes.Rows.Count - 1
            mNodes.Rows(i)("序号") = i + 1
        Next
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        If TextEdit1.Text.Trim = "" OrElse mNodes.Rows.Count = 0 Then
            XtraMessageBox.Show("请输入流程名称并至少添加一个节点！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        SimpleButton3.Enabled = False
        Dim dbd As New DatabaseBackDo With {.mType = "frmWorkFlowNew_02", .mForm = Me}
        dbd.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: writes the process, its nodes and their approvers. Returns the new
    ''' WFP_ID, or "" when the write failed.
    ''' </summary>
    Public Function getData_02() As String
        Try
            Dim sWFID As String = GetNewGUID()
            Dim dsP As DataSet = AppDB.GetStruct(sysParams, "TNB_WF_PROCESS", "")
            Dim p As DataRow = dsP.Tables(0).NewRow
            p("WFP_ID") = sWFID
            p("WFP_NAME") = TextEdit1.Text.Trim
            p("WFP_VERSION") = TextEdit2.Text.Trim
            dsP.Tables(0).Rows.Add(p)
            AppDB.AddNew(sysParams, dsP)
            Dim dsC As DataSet = AppDB.GetStruct(sysParams, "TNB_WF_PCONTENT", "")
            Dim dsT As DataSet = AppDB.GetStruct(sysParams, "TNB_WF_TEAMS", "")
            For Each n As DataRow In mNodes.Rows
                Dim c As DataRow = dsC.Tables(0).NewRow
                c("PC_ID") = GetNewGUID()
                c("PC_PROCESS_ID") = sWFID
                c("PC_NAME") = n("节点名称").ToString
                c("PC_INDEX") = n("序号")
                c("PC_TYPE") = 0
                c("PC_TASK_TYPE") = 0
                c("PC_OUTTIME") = 0
                dsC.Tables(0).Rows.Add(c)
                Dim t As DataRow = dsT.Tables(0).NewRow
                t("PCH_ID") = GetNewGUID()
                t("PCH_PCID") = c("PC_ID")
                t("PCH_TYPE") = "US"
                t("PCH_VALUE") = n("USER_ID").ToString
                dsT.Tables(0).Rows.Add(t)
            Next
            AppDB.AddNew(sysParams, dsC)
            AppDB.AddNew(sysParams, dsT)
            Return sWFID
        Catch ex As Exception
            ShowError(ex, "frmWorkFlowNew", Nothing, False)
        End Try
        Return ""
    End Function

    Public Sub showData_02(ByVal oResult As Object)
        SimpleButton3.Enabled = True
        If oResult Is Nothing OrElse oResult.ToString = "" Then
            XtraMessageBox.Show("保存失败！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        mBooOK = True
        XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub
End Class
