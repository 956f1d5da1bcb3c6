' Edits one configuration record per UI in TNB_UI_CONFIG, keyed by mUIID, covering attachment,
' workflow and two extra sections. Loading and saving both run as DatabaseBackDo background jobs:
' getData_00 queues a select whose result is shown by showData_00, and the save button queues a
' "ConfigTools_01" job, while getData_01 writes the record and showData_01 restores the button.
' mUIID and mConfigTools must be set first, since every query filters on mUIID and each job is
' given mConfigTools.
Imports DevExpress.XtraEditors
Public Class ConfigTools
    Public mUIID As String = ""
    Public mConfigTools As ConfigTools = Nothing
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try


            Dim frm As New frmMainData
            frm.Text = "流程管理"
            ' The process list opens as a modal picker; on OK the focused row's WFP_ID goes to Tag
            ' and its name to Text, and getData_01 saves both.
            frm.mUIID = "174e833910204069952bef1b59b19ff3"
            frm.mOpenType = "new_value"
            frm.Width = 960
            frm.Height = 580
            frm.mBooDialog = True
            frm.ShowDialog()
            If frm.mBooOK = True Then
                ButtonEdit1.Tag = frm.dataview1.GetFocusedRowCellValue("WFP_ID").ToString
                ButtonEdit1.Text = frm.dataview1.GetFocusedRowCellValue("流程名称").ToString
            End If
        Catch x As Exception
            ShowError(x, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The button stays disabled and relabelled until showData_01 restores it.
        SimpleButton1.Enabled = False
        SimpleButton1.Text = "保存中..."
        ' Tag is Nothing when no process was picked or loaded, and getData_01 calls Tag.ToString,
        ' so it is defaulted to an empty string.
        If ButtonEdit1.Tag Is Nothing Then ButtonEdit1.Tag = ""
        Dim myDBDo As New DatabaseBackDo
        myDBDo.mType = "ConfigTools_01"
        myDBDo.mObject = mConfigTools
        myDBDo.startRunBGSearch()

    End Sub
    Public Function getData_01() As DataSet
        Dim retDS As DataSet = Nothing
        Try
            ' GetStruct supplies Tables(0), whose NewRow gives a row with the table's columns for
            ' the insert below.
            Dim myDS As DataSet = AppDB.GetStruct(sysParams, _
                      "TNB_UI_CONFIG", "")

            Dim row As DataRow = myDS.Tables(0).NewRow
            Dim sql As String = ""
            ' Saving is delete-then-insert, so each save leaves one row per mUIID; quotes are
            ' doubled so a value like O'Brien becomes O''Brien inside the literal.
            sql = "delete from TNB_UI_CONFIG where UC_UIID='" & Replace(mUIID, "'", "''") & "'"
            AppDB.getDataSet(sysParams, sql)

            ' A new GUID is made on every save, so UC_ID changes each time.
            row("UC_ID") = GetNewGUID()
            row("UC_UIID") = mUIID
            row("UC_ATT") = getBooleanToYN(CheckEdit1.Checked, False)
            row("UC_ATT_NAME") = TextEdit3.Text.Trim
            row("UC_ATT_INDEX") = SpinEdit2.Value
            row("UC_ATT_COUNT") = SpinEdit1.Value
            row("UC_ATT_EXT") = TextEdit1.Text.Trim
            row("UC_ATT_FILE") = TextEdit2.Text.Trim


            row("UC_WF") = getBooleanToYN(CheckEdit2.Checked, False)
            row("UC_WF_NAME") = TextEdit4.Text.Trim
            row("UC_WF_INDEX") = SpinEdit3.Value
            row("UC_WF_WFNAME") = ButtonEdit1.Text
            row("UC_WF_WFID") = ButtonEdit1.Tag.ToString
            row("UC_WF_SQL") = MemoEdit1.Text

            row("UC_EX1") = getBooleanToYN(CheckEdit3.Checked, False)
            row("UC_EX1_NAME") = TextEdit5.Text.Trim
            row("UC_EX1_INDEX") = SpinEdit4.Value
            ' The combo's SelectedIndex is stored as a number, -1 when nothing is selected, and
            ' showData_00 restores it with CInt.
            row("UC_EX1_SHOW_TYPE") = ComboBoxEdit1.SelectedIndex
            row("UC_EX1_SQL") = MemoEdit2.Text

            row("UC_EX2") = getBooleanToYN(CheckEdit4.Checked, False)
            row("UC_EX2_NAME") = TextEdit6.Text.Trim
            row("UC_EX2_INDEX") = SpinEdit5.Value
            row("UC_EX2_SHOW_TYPE") = ComboBoxEdit2.SelectedIndex
            row("UC_EX2_SQL") = MemoEdit3.Text

            ' The second entry of sysParams is recorded as the creating user.
            row("UC_CUSER") = sysParams(1)

            myDS.Tables(0).Rows.Add(row)
            AppDB.AddNew(sysParams, myDS)

            retDS = myDS
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        ' Returns Nothing when any step failed, after the error has been shown.
        Return retDS
    End Function
    Public Sub showData_01()
        MsgBox("保存完成！", MsgBoxStyle.Information, "系统提示")
        SimpleButton1.Enabled = True
        SimpleButton1.Text = "保存"
    End Sub

    Public Sub getData_00()
        ' The same quote doubling as in getData_01 keeps mUIID inside the literal.
        Dim sql As String = "select * from TNB_UI_CONFIG where UC_UIID='" & Replace(mUIID, "'", "''") & "'"
        Dim myDBDo As New DatabaseBackDo
        myDBDo.mType = "single_sql_ConfigTools_00"
        myDBDo.mObject = mConfigTools
        myDBDo.mSql = sql
        myDBDo.startRunBGSearch()
    End Sub
    Public Sub showData_00(ByVal ds As DataSet)
        Try
            ' With no saved row the controls keep their current values.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim row As DataRow = ds.Tables(0).Rows(0)
                CheckEdit1.Checked = getBooleanFromYN(row("UC_ATT").ToString)
                ' A null column gives an empty string, which CInt rejects; the Catch then shows
                ' the error and the remaining controls stay unfilled.
                SpinEdit2.Value = CInt(row("UC_ATT_INDEX").ToString)
                SpinEdit1.Value = CInt(row("UC_ATT_COUNT").ToString)
                TextEdit3.Text = row("UC_ATT_NAME").ToString
                TextEdit1.Text = row("UC_ATT_EXT").ToString
                TextEdit2.Text = row("UC_ATT_FILE").ToString

                CheckEdit2.Checked = getBooleanFromYN(row("UC_WF").ToString)
                SpinEdit3.Value = CInt(row("UC_WF_INDEX").ToString)
                TextEdit4.Text = row("UC_WF_NAME").ToString
                ButtonEdit1.Text = row("UC_WF_WFNAME").ToString
                ButtonEdit1.Tag = row("UC_WF_WFID").ToString
                MemoEdit1.Text = row("UC_WF_SQL").ToString

                CheckEdit3.Checked = getBooleanFromYN(row("UC_EX1").ToString)
                SpinEdit4.Value = CInt(row("UC_EX1_INDEX").ToString)
                TextEdit5.Text = row("UC_EX1_NAME").ToString
                ComboBoxEdit1.SelectedIndex = CInt(row("UC_EX1_SHOW_TYPE").ToString)
                MemoEdit2.Text = row("UC_EX1_SQL").ToString


                CheckEdit4.Checked = getBooleanFromYN(row("UC_EX2").ToString)
                SpinEdit5.Value = CInt(row("UC_EX2_INDEX").ToString)
                TextEdit6.Text = row("UC_EX2_NAME").ToString
                ComboBoxEdit2.SelectedIndex = CInt(row("UC_EX2_SHOW_TYPE").ToString)
                MemoEdit3.Text = row("UC_EX2_SQL").ToString


            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
