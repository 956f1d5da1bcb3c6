Imports DevExpress.XtraEditors
''' <summary>
''' "Sql校验" tab (frmMain.addNewfrmSql): shows the SQL a page built; "执行" runs the selected part,
''' or all of it when nothing is selected, and shows the rows in the grid.
''' </summary>
Public Class frmSql

    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        'sql文本样式
        richEditControlSql.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.PrintLayout
        richEditControlSql.ReplaceService(Of DevExpress.XtraRichEdit.Services.ISyntaxHighlightService)((New CustomSyntaxHighlightService(richEditControlSql.Document)))
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim sql As String = richEditControlSql.Document.GetText(richEditControlSql.Document.Selection)
            If sql.Trim = "" Then
                sql = richEditControlSql.Text
            End If
            If sql.Trim = "" Then
                XtraMessageBox.Show("没有要执行的Sql语句！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            PictureBox2.Visible = True
            SimpleButton1.Enabled = False
            sql = getGlobalValue(sql, "")
            Dim doback As New DatabaseBackDo()
            doback.mType = "single_sql_frmSql_01"
            doback.mForm = Me
            doback.mSql = sql
            doback.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "frmSql", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Result of "single_sql_frmSql_01": the first table goes to the grid. A failed query arrives
    ''' as Nothing and leaves the grid empty.
    ''' </summary>
    Public Sub showData(ByVal ds As DataSet)
        Try
            PictureBox2.Visible = False
            SimpleButton1.Enabled = True
            GridView1.Columns.Clear()
            If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then
                GridControl1.DataSource = ds.Tables(0)
                GridView1.BestFitColumns()
                LabelControl1.Text = "共 " & ds.Tables(0).Rows.Count.ToString & " 行"
            Else
                GridControl1.DataSource = Nothing
                LabelControl1.Text = "没有返回数据"
            End If
        Catch ex As Exception
            ShowError(ex, "frmSql", Me, False)
        End Try
    End Sub
End Class
