Imports DevExpress.XtraEditors
''' <summary>
''' Batch page (UI_TYPE 17). TNB_SQL of page mUIID gives the rows to work on (BS_SQL) and the SQL
''' run once per row (BS_NEW_SQL, @字段@ = that row's value). "开始执行" lists the rows, then runs
''' them one after the other, writing each answer into the 执行结果 column; "停止" ends the run after
''' the current row.
''' </summary>
Public Class frmBigData
    Public mUIID As String = ""
    Dim mSqlList As String = ""
    Dim mSqlDo As String = ""
    Dim mTable As DataTable = Nothing
    Dim mStop As Boolean = False
    Dim mStartTime As DateTime = Now

    Private Sub frmBigData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmBigData_02", .mForm = Me,
            .mSql = "SELECT BS_SQL,BS_NEW_SQL FROM TNB_SQL where BS_UID='" & Replace(mUIID, "'", "''") & "'"}
        dbd.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Page configuration: the list SQL and the per-row SQL.
    ''' </summary>
    Public Sub showData_02(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count = 0 OrElse ds.Tables(0).Rows(0)("BS_SQL").ToString.Trim = "" Then
                LabelControl1.Text = "当前页面没有配置数据源！"
                Exit Sub
            End If
            mSqlList = ds.Tables(0).Rows(0)("BS_SQL").ToString
            mSqlDo = ds.Tables(0).Rows(0)("BS_NEW_SQL").ToString
            SimpleButton1.Enabled = True
        Catch ex As Exception
            ShowError(ex, "frmBigData", Me, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        SimpleButton1.Enabled = False
        mStop = False
        mStartTime = Now
        LabelControl1.Text = "正在读取数据..."
        Dim sql As String = mSqlList
        getGlobalValue(sql, "")
        Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmBigData_01", .mForm = Me, .mSql = sql, .mKey = ""}
        dbd.startRunBGSearch()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        mStop = True
        SimpleButton2.Enabled = False
    End Sub

    ''' <summary>
    ''' The rows to work on; the run starts at row 0.
    ''' </summary>
    Public Sub showData_01(ByVal ds As DataSet, ByVal sKey As String)
        Try
            mTable = ds.Tables(0)
            If Not mTable.Columns.Contains("执行结果") Then mTable.Columns.Add("执行结果", GetType(String))
            GridView1.Columns.Clear()
            GridControl1.DataSource = mTable
            GridView1.BestFitColumns()
            ProgressBarControl1.Properties.Maximum = Math.Max(1, mTable.Rows.Count)
            ProgressBarControl1.EditValue = 0
            If mTable.Rows.Count = 0 OrElse mSqlDo.Trim = "" Then
                LabelControl1.Text = "共 " & mTable.Rows.Count.ToString & " 行"
                SimpleButton1.Enabled = True
                Exit Sub
            End If
            SimpleButton2.Enabled = True
            runRow(0)
        Catch ex As Exception
            SimpleButton1.Enabled = True
            ShowError(ex, "frmBigData", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the per-row SQL for row n with its @字段@ values.
    ''' </summary>
    Private Sub runRow(ByVal n As Integer)
        Dim sql As String = mSqlDo
        For Each col As DataColumn In mTable.Columns
            sql = sql.Replace("@" & col.ColumnName & "@", mTable.Rows(n)(col).ToString.Replace("'", "''"))
        Next
        getGlobalValue(sql, "")
        LabelControl1.Text = "正在执行第 " & (n + 1).ToString & " / " & mTable.Rows.Count.ToString & " 行..."
        Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmBigData_do", .mForm = Me, .mSql = sql, .mKey = n.ToString}
        dbd.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Answer of row sKey (the first cell, or "完成"; "失败" when the SQL failed), then the next row.
    ''' </summary>
    Public Sub DoNextData(ByVal ds As DataSet, ByVal sKey As String)
        Try
            Dim n As Integer = CInt(sKey)
            Dim sResult As String = "失败"
            If ds IsNot Nothing Then
                sResult = "完成"
                If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 AndAlso ds.Tables(0).Columns.Count > 0 Then
                    sResult = ds.Tables(0).Rows(0)(0).ToString
                End If
            End If
            mTable.Rows(n)("执行结果") = sResult
            ProgressBarControl1.EditValue = n + 1
            If n + 1 < mTable.Rows.Count AndAlso Not mStop Then
                runRow(n + 1)
            Else
                LabelControl1.Text = IIf(mStop, "已停止，", "执行完成，").ToString & "共 " & (n + 1).ToString & " 行，用时 " & CInt((Now - mStartTime).TotalSeconds).ToString & " 秒"
                SimpleButton1.Enabled = True
                SimpleButton2.Enabled = False
            End If
        Catch ex As Exception
            SimpleButton1.Enabled = True
            SimpleButton2.Enabled = False
            ShowError(ex, "frmBigData", Me, False)
        End Try
    End Sub
End Class
