' A query panel that runs only the selected part of the SQL editor in the background and shows the
' result in a grid. A result reaches the grid through showData, which stores the DataSet in the
' grid's Tag and starts LoadData on a worker thread. LoadData then marshals the binding and the
' hiding of the busy picture back to the UI thread. Other buttons edit the SQL text, save it under
' mUIID, open the sync dialog or copy mUIID.
Imports System.Threading
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Public Class DataSource
    ''' <summary>
    ''' Handed to DatabaseBackDo as its object when the selected SQL is run.
    ''' </summary>
    Public mDataSource As DataSource = Nothing
    Public mUIID As String = "" '保存和恢复配置时用

    Public Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        'sql文本样式
        richEditControlSql.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.PrintLayout
        ' Swaps in CustomSyntaxHighlightService bound to the editor's document for highlighting.
        richEditControlSql.ReplaceService(Of DevExpress.XtraRichEdit.Services.ISyntaxHighlightService)((New CustomSyntaxHighlightService(richEditControlSql.Document)))

    End Sub
    Private Sub LoadData()
        Try
            ' Tag is the handoff set by showData. Only the first table is bound, and an empty
            ' DataSet leaves the grid as it was.
            Dim ds As DataSet = fvgridctrl.Tag
            If ds.Tables.Count > 0 Then
                SetDgvDataSource(ds.Tables(0))
            End If
            ' LoadData runs on a worker thread, so the busy picture is hidden through BeginInvoke.
            ' It is hidden whether or not a table was bound.
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 PictureBox2.Visible = False
                                             End Sub))
        Catch ex As Exception
            ShowError(ex, "", Nothing, True)
        End Try
    End Sub
    Private Delegate Sub dgvDelegate(table As DataTable)
    '委托回调修改DataGridView控件  
    Private Sub SetDgvDataSource(ByVal table As DataTable)
        If fvgridctrl.InvokeRequired Then
            ' Re-enters itself on the UI thread and blocks the worker until the grid is bound.
            Invoke(New dgvDelegate(AddressOf SetDgvDataSource), New Object() {table})
        Else
            ' Clearing columns first stops columns of the previous result from lingering, and
            ' BestFitColumns then sizes the new ones.
            fvgridview.Columns.Clear()
            fvgridctrl.DataSource = table
            fvgridview.BestFitColumns()
        End If
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        PictureBox2.Visible = True
        ' Lets the busy picture paint before the click handler continues.
        Application.DoEvents()
        ' Only the selected text is run, so an empty selection shows a prompt instead.
        Dim sql As String = richEditControlSql.Document.GetText(richEditControlSql.Document.Selection)
        If sql.Trim = "" Then
            MsgBox("请选择要执行的Sql语句部分！", MsgBoxStyle.Information, "系统提示")
        Else
            ' The selection passes through getGlobalValue with an empty second argument before it
            ' is run.
            sql = getGlobalValue(sql, "")
            Dim doback As New DatabaseBackDo()
            doback.mType = "single_sql_DataSource_01"
            doback.mObject = mDataSource
            doback.mSql = sql
            doback.startRunBGSearch()
        End If
    End Sub
    Public Sub showData(ds As DataSet)
        Try
            fvgridctrl.Tag = ds
            Dim Data As New Threading.Thread(AddressOf LoadData)
            Data.IsBackground = True
            Data.Start()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Dim frm As New frmDatabaseList
        frm.ShowDialog()
        If Not frm.mValue = "" Then
            ' Appends the uppercased name in a fixed "0 : 名称 :" layout, but only when the dialog
            ' returned a value.
            richEditControlSql.Text += vbCrLf & "0 : 名称 : " & vbCrLf & " " & frm.mValue.ToUpper & " " & vbCrLf & " | "
        End If
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Try
            ' Full-width colons become ASCII colons before the text is saved.
            richEditControlSql.Text = richEditControlSql.Text.Replace("：", ":")
            Dim values() As String = {"", "", "", "", "", "", "", ""}
            Dim columns() As String = {"BS_SQL", "BS_UID", "BS_EXPAND", "BS_TREE", "BS_TREE_FIELD", "BS_TREE_PARENT", "BS_OTHER"}
            ' Entries match columns by index, and the SQL is stored uppercased.
            Dim datas() As String = {richEditControlSql.Text.ToUpper, Me.mUIID, "", "", "", "", ""}
            ' The row to write is picked by BS_UID equal to mUIID.
            Dim where() As String = {"BS_UID", Me.mUIID, ""}
            Dim total As DataSet = DataTableDowith.addTableSingle(Nothing, "TNB_SQL", "BS_ID", values, columns, datas, where)
            If Not total Is Nothing Then
                MsgBox("增加成功 " & total.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Try
            ' Uppercases the whole text, then strips every "DBO." prefix. Any exception is
            ' swallowed.
            richEditControlSql.Text = richEditControlSql.Text.ToUpper.Replace("DBO.", "")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim frm As New frmConfigSync
        frm.mUIID = mUIID
        frm.ShowDialog()
    End Sub

    Private Sub LabelControl2_Click(sender As Object, e As EventArgs) Handles LabelControl2.Click
        Clipboard.SetText(mUIID)
        DevExpress.XtraEditors.XtraMessageBox.Show("已复制！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
