Imports DBBase
Imports DevExpress.XtraEditors
''' <summary>
''' "新增流程" of WorkFlowManage: adds a TNB_WF_PROCESS row (name and version); mBooOK tells the
''' caller to reload its list. The nodes are then drawn in the workflow tab.
''' </summary>
Public Class frmProcessNew
    Public mBooOK As Boolean = False

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If TextEdit1.Text.Trim = "" Then
                XtraMessageBox.Show("流程名称不能为空！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim DS As DataSet = AppDB.GetStruct(sysParams, "TNB_WF_PROCESS", "")
            Dim DR As DataRow = DS.Tables(0).NewRow
            DR("WFP_ID") = GetNewGUID()
            DR("WFP_NAME") = TextEdit1.Text.Trim
            DR("WFP_VERSION") = TextEdit2.Text.Trim
            DS.Tables(0).Rows.Add(DR)
            AppDB.AddNew(sysParams, DS)
            mBooOK = True
            Me.Close()
        Catch ex As Exception
            ShowError(ex, "frmProcessNew", Me, False)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
