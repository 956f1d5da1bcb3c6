' Lets the user pick a workflow process and bind it to the UI configuration of an open designer
' form. getData_01 queues the process-list query, and showData_01 fills LookUpEdit1 from the
' result and preselects the ID already held by the designer. Choosing a value loads that workflow
' into WorkFlow1. SimpleButton2 writes the chosen ID and name into TNB_UI_CONFIG, copies the ID to
' the designer and its form, then refreshes G_Main. SimpleButton1 creates a new process and
' reloads the list.
Imports DBBase
Public Class WorkFlowManage
    ''' <summary>
    ''' getData_01 passes this field as mObject, not Me, so it stays Nothing unless a caller assigns
    ''' it.
    ''' </summary>
    Public mWorkFlowManage As WorkFlowManage = Nothing
    ''' <summary>
    ''' Both showData_01 and SimpleButton2 test the Excel designer first, so it wins if both are
    ''' set; if neither is set, nothing is preselected or updated.
    ''' </summary>
    Public mfrmMainExcelDesign As frmMainExcelDesign = Nothing
    Public mfrmFormDesign As frmFormDesign = Nothing
    ''' <summary>
    ''' 系统函数：9.1
    ''' </summary>
    ''' <remarks>读取流程列表</remarks>
    Public Sub getData_01()
        Dim dbDo As New DatabaseBackDo
        '回调"调用函数
        dbDo.mType = "single_sql_WorkFlowManage_01"
        dbDo.mObject = mWorkFlowManage
        '组成SQL
        dbDo.mSql = "SELECT WFP_ID,WFP_NAME,WFP_VERSION from TNB_WF_PROCESS order by WFP_NAME,WFP_VERSION"
        dbDo.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' 系统函数：9.2
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <remarks>显示流程名称</remarks>
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            ' Clearing first keeps repeated loads, such as the reload after SimpleButton1, from
            ' adding duplicate columns.
            Me.LookUpEdit1.Properties.Columns.Clear()
            Me.LookUpEdit1.Properties.DisplayMember = "WFP_NAME"
            ' EditValue therefore holds WFP_ID, while Text shows WFP_NAME; SimpleButton2 stores
            ' the two in UC_WF_WFID and UC_WF_WFNAME.
            Me.LookUpEdit1.Properties.ValueMember = "WFP_ID"
            ' Only the first table is read; a missing DataSet or table ends in the catch block.
            Me.LookUpEdit1.Properties.DataSource = ds.Tables(0)
            Me.LookUpEdit1.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("WFP_NAME"))
            Me.LookUpEdit1.Properties.Columns("WFP_NAME").Caption = "流程名称"
            Me.LookUpEdit1.Properties.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("WFP_VERSION"))
            Me.LookUpEdit1.Properties.Columns("WFP_VERSION").Caption = "版本"
            If Me.mfrmMainExcelDesign IsNot Nothing Then
                If Me.mfrmMainExcelDesign.ConfigTools1.ButtonEdit1.Tag IsNot Nothing Then
                    ' The designer's ButtonEdit1.Tag holds the currently bound ID; setting
                    ' EditValue raises EditValueChanged, which loads that workflow.
                    Me.LookUpEdit1.EditValue = Me.mfrmMainExcelDesign.ConfigTools1.ButtonEdit1.Tag.ToString
                End If
            ElseIf Me.mfrmFormDesign IsNot Nothing Then
                If Me.mfrmFormDesign.ConfigTools1.ButtonEdit1.Tag IsNot Nothing Then
                    Me.LookUpEdit1.EditValue = Me.mfrmFormDesign.ConfigTools1.ButtonEdit1.Tag.ToString
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "WorkFlowManage", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim t As New frmProcessNew
        t.ShowDialog()
        ' The list is reloaded only when the dialog reports success through mBooOK.
        If t.mBooOK Then
            getData_01()
        End If
    End Sub

    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        Try
            If Me.LookUpEdit1.EditValue.ToString <> "" Then
                ' WorkFlow1 gets its ID and self-reference before its getData_01 runs.
                Me.WorkFlow1.mWFID = Me.LookUpEdit1.EditValue.ToString
                Me.WorkFlow1.mWorkFlow = Me.WorkFlow1
                Me.WorkFlow1.getData_01()
            Else
                ' An empty ID loads nothing and just hides the progress panel.
                Me.WorkFlow1.progressPanel1.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "WorkFlowManage", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            Dim strSQL As String = ""
            Dim ws As DBBase.localhost.WebService
            If Me.mfrmMainExcelDesign IsNot Nothing Then
                ' Doubling single quotes keeps values inside the SQL literals, e.g. a name O'Brien
                ' is sent as O''Brien.
                strSQL = "update TNB_UI_CONFIG set UC_WF_WFID='" & Me.LookUpEdit1.EditValue.ToString().Replace("'", "''") & "',UC_WF_WFNAME='" & Me.LookUpEdit1.Text.Replace("'", "''") & "' where UC_UIID='" & CStr(Me.mfrmMainExcelDesign.mUIID).Replace("'", "''") & "'"
                ws = Nothing
                AppDB.getDataSet(sysParams, strSQL, ws)
                ' Copying the ID to the designer and its inner form lets both use the new binding
                ' without reloading.
                Me.mfrmMainExcelDesign.mWFID = Me.LookUpEdit1.EditValue.ToString()
                Me.mfrmMainExcelDesign.mfrmMainExcel.mWFID = Me.LookUpEdit1.EditValue.ToString
            ElseIf Me.mfrmFormDesign IsNot Nothing Then
                strSQL = "update TNB_UI_CONFIG set UC_WF_WFID='" & Me.LookUpEdit1.EditValue.ToString().Replace("'", "''") & "',UC_WF_WFNAME='" & Me.LookUpEdit1.Text.Replace("'", "''") & "' where UC_UIID='" & CStr(Me.mfrmFormDesign.mUIID).Replace("'", "''") & "'"
                ws = Nothing
                AppDB.getDataSet(sysParams, strSQL, ws)
                Me.mfrmFormDesign.mWFID = Me.LookUpEdit1.EditValue.ToString()
                Me.mfrmFormDesign.mfrmForm.mWFID = Me.LookUpEdit1.EditValue.ToString
            End If
            ' The main refresh and the confirmation run even when no designer is set.
            G_Main.getData_01()
            MsgBox("绑定完成！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "系统提示")
        Catch ex As Exception
            ShowError(ex, "WorkFlowManage SimpleButton2", Nothing, False)
        End Try
    End Sub
End Class
