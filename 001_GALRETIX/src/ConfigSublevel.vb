' Saves one sublevel configuration row in TNB_SUBLEVEL for the page identified by mUIID, built
' from the form's editors. Saving first deletes any existing rows with that US_UIID, then inserts
' a fresh row with a new GUID. The two button editors open the same page-picker dialog and keep
' the chosen page's UI_ID in their Tag and its name in their Text, which the save then reads.
Imports DBBase
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Public Class ConfigSublevel
    ''' <summary>
    ''' Key of the owning page; the caller should set it before saving, because both the delete and
    ''' the new row's US_UIID use it.
    ''' </summary>
    Public mUIID As String = ""

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' The returned DataSet supplies the table schema, so NewRow gets the right columns.
            Dim DS As DataSet = AppDB.GetStruct(sysParams, "TNB_SUBLEVEL", "")
            Dim DR As DataRow

            Dim mStr As String


            DR = DS.Tables(0).NewRow
            ' Single quotes are doubled so a quote inside mUIID cannot end the SQL literal early.
            mStr = "delete from TNB_SUBLEVEL where US_UIID='" & Replace(mUIID, "'", "''") & "'"
            AppDB.getDataSet(sysParams, mStr)

            DR("US_ID") = GetNewGUID()
            DR("US_NAME") = TextEdit1.Text.Trim
            DR("US_UIID") = mUIID
            ' Tag holds the UI_ID set by the picker; if it is Nothing, ToString throws and the
            ' Catch reports it.
            DR("US_SUB_UIID") = ButtonEdit1.Tag.ToString
            DR("US_SUB_NAME") = ButtonEdit1.Text
            DR("US_QUERY") = MemoEdit1.Text
            DR("US_INI_VALUE") = MemoEdit2.Text
            DR("US_INI_QUERY") = MemoEdit3.Text
            DR("US_CHART_REMARK") = TextEdit3.Text.Trim
            DR("US_CHART_UIID") = ButtonEdit2.Tag.ToString
            DR("US_CHART_NAME") = ButtonEdit2.Text
            DR("US_CHART_QUERY") = TextEdit4.Text
            DR("US_CHART_INDEX") = TextEdit2.Text


            DS.Tables(0).Rows.Add(DR)

            ' AddNew writes the table's added rows, here the one new row.
            AppDB.AddNew(sysParams, DS)

            XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub


    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Opens the page list as a modal dialog; only when mBooOK is True after it closes is the
    ''' focused node copied into this editor.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            Dim mFrmMain As New GALRETIX.frmMainData
            mFrmMain.Text = "页面管理"
            mFrmMain.mUIID = "af9717a4d4a24039b864fcf503247274"
            mFrmMain.mOpenType = "new_value"
            mFrmMain.Width = 960
            mFrmMain.Height = 580
            mFrmMain.mBooDialog = True
            mFrmMain.ShowDialog()
            If mFrmMain.mBooOK = True Then
                ButtonEdit1.Tag = mFrmMain.TreeList1.FocusedNode.GetValue("UI_ID").ToString
                ButtonEdit1.Text = mFrmMain.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same picker as ButtonEdit1, but wired to Click rather than ButtonClick, and it fills
    ''' ButtonEdit2.
    ''' </summary>
    Private Sub ButtonEdit2_Click(sender As Object, e As EventArgs) Handles ButtonEdit2.Click
        Try
            Dim mFrmMain As New GALRETIX.frmMainData
            mFrmMain.Text = "页面管理"
            mFrmMain.mUIID = "af9717a4d4a24039b864fcf503247274"
            mFrmMain.mOpenType = "new_value"
            mFrmMain.Width = 960
            mFrmMain.Height = 580
            mFrmMain.mBooDialog = True
            mFrmMain.ShowDialog()
            If mFrmMain.mBooOK = True Then
                ButtonEdit2.Tag = mFrmMain.TreeList1.FocusedNode.GetValue("UI_ID").ToString
                ButtonEdit2.Text = mFrmMain.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub
End Class
