' Turns pasted free text into a payment-plan grid for a contract, lets the user correct any cell,
' and writes the rows to TNB_CONTRACT_PLAN. The text handler rebuilds the grid on every content
' change; each non-blank line becomes one numbered period. Its date is mStartDate plus the number
' before 个, and its amount is the number before 元. The double-click handler edits single cells.
' The save button validates every row and then inserts them all under the contract ID taken from
' mfrmContractN, so both fields must be set before saving.
Imports DevExpress.XtraEditors
Imports DBBase
Public Class ContractInfo
    ''' <summary>
    ''' Only read on save, where its mCT_ID becomes CTP_CT_ID for every inserted plan row.
    ''' </summary>
    Public mfrmContractN As frmContractN = Nothing
	''' <summary>
	''' Base date that each line's 个 count is added to, in days.
	''' </summary>
	Public mStartDate As Date = Nothing


    ''' <summary>
    ''' Regenerates the whole table from the current text, so manual grid edits are lost whenever
    ''' the text changes again.
    ''' </summary>
    Private Sub richEditControlXml_ContentChanged(sender As Object, e As EventArgs) Handles richEditControlXml.ContentChanged
        Try
            Dim strTxt = richEditControlXml.Text
            Dim dt As New DataTable
            dt.Columns.Add(New DataColumn("期数", Type.GetType("System.String")))
            dt.Columns.Add(New DataColumn("日期", Type.GetType("System.String")))
            dt.Columns.Add(New DataColumn("金额", Type.GetType("System.String")))
            dt.Columns.Add(New DataColumn("备注", Type.GetType("System.String")))
            Dim dr As DataRow
            Dim strDate As String = ""
            Dim strAmount As String = ""
            Dim intCount = 1
            ' Blank or whitespace-only lines are skipped and do not consume a period number.
            For Each strTemp In strTxt.Split(vbLf)
                If strTemp.Trim = "" Then
                    Continue For
                End If
                Dim strPattern = ""
                Dim mm As System.Text.RegularExpressions.MatchCollection = Nothing
                Dim j As Integer = 0
                Dim strSolve As String = strTemp
                ' Spaces are removed first so that "30 个" and "30个" both match.
                strSolve = strSolve.Replace(" ", "")
                strPattern = "([0-9]+|[0-9]{1,3}(,[0-9]{3})*)(.[0-9]{1,2})?个"
                mm = (New System.Text.RegularExpressions.Regex(strPattern, System.Text.RegularExpressions.RegexOptions.IgnoreCase)).Matches(strSolve)
                j = 0
                ' Only the first match on the line is used, because the loop body always ends with
                ' Exit While.
                While j <= mm.Count() - 1
                    Dim strTime As String = mm(j).Value
                    strTime = strTime.Replace("个", "")
                    If IsNumeric(strTime) Then
                        ' For example, "30个" gives the text "30", so the date becomes mStartDate
                        ' plus 30 days in yyyy-MM-dd form.
                        strDate = Format(mStartDate.AddDays(CInt(strTime)), "yyyy-MM-dd")
                    End If
                    Exit While
                End While
                strSolve = strTemp
                strSolve = strSolve.Replace(" ", "")
                strPattern = "([0-9]+|[0-9]{1,3}(,[0-9]{3})*)(.[0-9]{1,2})?元"
                mm = (New System.Text.RegularExpressions.Regex(strPattern, System.Text.RegularExpressions.RegexOptions.IgnoreCase)).Matches(strSolve)
                j = 0
                While j <= mm.Count() - 1
                    Dim strTime As String = mm(j).Value
                    strTime = strTime.Replace("元", "")
                    If IsNumeric(strTime) Then
                        ' The amount is normalised through CDbl, so "250.50元" is stored as
                        ' "250.5".
                        strAmount = CDbl(strTime).ToString()
                    End If
                    Exit While
                End While
                dr = dt.NewRow()
                ' Period names run 第1期, 第2期 and onward, counting only the non-blank lines.
                dr("期数") = "第" + intCount.ToString() + "期"
                dr("日期") = strDate
                dr("金额") = strAmount
                ' The raw line is kept in a hidden column so it can be saved as the plan remark.
                dr("备注") = strTemp
                dt.Rows.Add(dr)
                intCount = intCount + 1
            Next
            ' Columns are cleared so the grid rebuilds them from the new table rather than keeping
            ' the old layout.
            dataview1.Columns.Clear()
            Me.GridControlDataInfo.DataSource = dt
            dataview1.Columns("备注").Visible = False
            dataview1.BestFitColumns()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens an input dialog seeded with the clicked cell's value and writes the result back by
    ''' column caption to the focused row. Clicks outside a cell do nothing.
    ''' </summary>
    Private Sub dataview1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dataview1.DoubleClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
            Dim pt As Point = view.GridControl.PointToClient(MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                Dim colCaption As String
                If info.Column Is Nothing Then
                    colCaption = "N/A"
                Else
                    colCaption = info.Column.GetCaption()
                    Dim frmInputValue As New frmInput(dataview1.GetFocusedRowCellValue(colCaption).ToString(), "请输入" & colCaption & "：", False, False)
                    frmInputValue.ShowDialog()
                    If frmInputValue.booOK = True Then
                        dataview1.SetFocusedRowCellValue(colCaption, frmInputValue.mValue)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Every row is checked before anything is written; the first bad row is reported with
            ' a 1-based number, and nothing is saved.
            For i As Integer = 0 To dataview1.RowCount - 1
                If Not IsNumeric(dataview1.GetRowCellValue(i, "金额").ToString) Then
                    XtraMessageBox.Show("第 " + (i + 1).ToString + " 行金额非数字！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                If Not IsDate(dataview1.GetRowCellValue(i, "日期").ToString) Then
                    XtraMessageBox.Show("第 " + (i + 1).ToString + " 行日期非日期格式！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Next
            ' The first table of this DataSet receives one new row per grid row.
            Dim ds As DataSet = AppDB.GetStruct(sysParams, "TNB_CONTRACT_PLAN", "", Nothing)
            For i As Integer = 0 To dataview1.RowCount - 1
                Dim dr As DataRow = ds.Tables(0).NewRow()
                dr("CTP_ID") = GetNewGUID()
                dr("CTP_CT_ID") = mfrmContractN.mCT_ID
                dr("CTP_NAME") = dataview1.GetRowCellValue(i, "期数").ToString
                dr("CTP_AMOUNT") = dataview1.GetRowCellValue(i, "金额").ToString
                dr("CTP_DATE") = dataview1.GetRowCellValue(i, "日期").ToString
                ' Remarks longer than 500 characters are cut to their first 500 before insertion.
                If dataview1.GetRowCellValue(i, "备注").ToString.Length > 500 Then
                    dr("CTP_REMARK") = Strings.Left(dataview1.GetRowCellValue(i, "备注").ToString, 500)
                Else
                    dr("CTP_REMARK") = dataview1.GetRowCellValue(i, "备注").ToString
                End If
                ds.Tables(0).Rows.Add(dr)
            Next
            ' All rows go to the database in a single AddNew call after they have been built.
            AppDB.AddNew(sysParams, ds, Nothing)
            XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
