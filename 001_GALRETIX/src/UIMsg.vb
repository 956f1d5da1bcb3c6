''' <summary>
''' Runs a SQL query in the background and shows its first cell as HTML in richEditControlSql.
''' getData_01 shows a placeholder and hands the query to DatabaseBackDo; showData_01 renders the
''' first cell of the returned DataSet, or clears the control when it has no rows.
''' </summary>
Public Class UIMsg

    Public mUIMsg As UIMsg = Nothing
    Public mXtraTabPage As DevExpress.XtraTab.XtraTabPage = Nothing
    Public Sub getData_01(ByVal sSql As String)
        Me.richEditControlSql.Text = "正在获取数据..."
        Dim oDatabaseBackDo = New DatabaseBackDo
        oDatabaseBackDo.mType = "single_sql_UIMsg_01"
        ' The target passed is the mUIMsg field, not Me, so that field is what gets handed on.
        oDatabaseBackDo.mObject = Me.mUIMsg
        oDatabaseBackDo.mSql = sSql
        oDatabaseBackDo.startRunBGSearch()
    End Sub
    Public Sub showData_01(ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Me.richEditControlSql.HtmlText = ds.Tables(0).Rows(0).Item(0).ToString
            Else
                Me.richEditControlSql.HtmlText = ""
            End If
        Catch ex As Exception
            ' A DataSet with no tables also ends here, because Tables(0) throws.
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
