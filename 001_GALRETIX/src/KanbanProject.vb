Imports DevExpress.XtraEditors
Imports DBBase
''' <summary>
''' New Kanban project (frmNewProject): name, stages (one a line, TNB_KB_STATUS) and members
''' (TNB_KB_MEMBER; the creator is always one), saved to TNB_KB_PROJECT under the page's UIID.
''' </summary>
Public Class KanbanProject
    Public mUIID As String = ""
    Public mKanbanProject As KanbanProject = Nothing
    Public mfrmNewProject As frmNewProject = Nothing

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Dim _frmMainData As New frmMainData
            _frmMainData.Text = "选取数据"
            _frmMainData.mUIID = "0791fae82c26474085dbfe9a91c42b13"
            _frmMainData.mOpenType = "diy"
            _frmMainData.Width = 884
            _frmMainData.Height = 462
            _frmMainData.mBooDialog = True
            _frmMainData.ShowDialog()
            If _frmMainData.mBooOK Then
                ' Each entry is "USER_ID|USER_NAME"; the list shows it as it is.
                Dim sItem As String = _frmMainData.dataview1.GetFocusedRowCellValue(_frmMainData.getLangName(_frmMainData.mDsData_01.Tables(1), "USER_ID")).ToString() & "|" & _frmMainData.dataview1.GetFocusedRowCellValue(_frmMainData.getLangName(_frmMainData.mDsData_01.Tables(1), "USER_NAME")).ToString()
                If Not ListBoxControl1.Items.Contains(sItem) Then ListBoxControl1.Items.Add(sItem)
            End If
        Catch ex As Exception
            ShowError(ex, "KanbanProject SimpleButton3_Click", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) Then Exit Sub
        If MemoEdit1.Text.Trim = "" Then
            XtraMessageBox.Show("请至少录入一个项目阶段！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        SimpleButton1.Enabled = False
        Dim a As New DatabaseBackDo
        a.mType = "KanbanProject"
        a.mObject = mKanbanProject
        a.startRunBGSearch()
    End Sub
    ''' <summary>Runs on the worker. Returns "" or the error message.</summary>
    Public Function getData_01() As String
        Dim sR As String = ""
        Try
            Dim sProjectID As String = GetNewGUID()
            Dim dsP As DataSet = AppDB.GetStruct(sysParams, "TNB_KB_PROJECT", "")
            Dim drP As DataRow = dsP.Tables(0).NewRow
            drP("KBP_ID") = sProjectID
            drP("KBP_NAME") = TextEdit1.Text.Trim
            drP("KBP_UIID") = mUIID
            drP("KBP_UPDATE") = Now
            dsP.Tables(0).Rows.Add(drP)
            AppDB.AddNew(sysParams, dsP)
            Dim dsS As DataSet = AppDB.GetStruct(sysParams, "TNB_KB_STATUS", "")
            For Each sName As String In MemoEdit1.Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                If sName.Trim = "" Then Continue For
                Dim drS As DataRow = dsS.Tables(0).NewRow
                drS("KBS_ID") = GetNewGUID()
                drS("KBS_NAME") = sName.Trim
                drS("KBS_PROJECT_ID") = sProjectID
                dsS.Tables(0).Rows.Add(drS)
            Next
            AppDB.AddNew(sysParams, dsS)
            Dim lUsers As New List(Of String)
            lUsers.Add(sysParams(1))
            For Each sItem As String In ListBoxControl1.Items
                If Not lUsers.Contains(sItem.Split("|")(0)) Then lUsers.Add(sItem.Split("|")(0))
            Next
            Dim dsM As DataSet = AppDB.GetStruct(sysParams, "TNB_KB_MEMBER", "")
            For Each sUser As String In lUsers
                Dim drM As DataRow = dsM.Tables(0).NewRow
                drM("KBM_ID") = GetNewGUID()
                drM("KBM_PROJECT_ID") = sProjectID
                drM("KBM_USER_ID") = sUser
                dsM.Tables(0).Rows.Add(drM)
            Next
            AppDB.AddNew(sysParams, dsM)
        Catch ex As Exception
            sR = ex.Message
        End Try
        Return sR
    End Function
    Public Sub showData_01(ByVal sR As String)
        SimpleButton1.Enabled = True
        If sR = "" Then
            mfrmNewProject.mBooOK = True
            mfrmNewProject.Close()
        Else
            XtraMessageBox.Show("保存失败！" & vbCrLf & sR, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        mfrmNewProject.Close()
    End Sub
End Class
