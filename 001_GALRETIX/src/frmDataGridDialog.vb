' Shows database schema information in a DevExpress grid so the user can pick from it. getData
' shows the progress panel and hands a SQL query, with this form, to DatabaseBackDo for a
' background search. showData takes a DataSet, stores it in DataGrid1.Tag and reshapes it on a
' worker thread in LoadData. SetDgvDataSource binds the result on the UI thread, and a timer tick
' then hides the progress panel. mType drives both the grid setup at load and the layout of the
' display table, and mOK tells the caller whether the dialog was confirmed.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DBBASE
Imports EvReportSetting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Public Class frmDataGridDialog

    ''' <summary>
    ''' In LoadData, "table" lists the TABLE_NAME and TABLE_TYPE rows, and "frmManage" or "sql" list
    ''' the result set's own columns. Any other value expects rows with name, type, isnullable and
    ''' length.
    ''' </summary>
    Public mType As String = ""
    Public mForm As Form = Nothing
    ''' <summary>
    ''' Object name passed to object_id in getData's default query. Single quotes are doubled before
    ''' it is concatenated in.
    ''' </summary>
    Public mQuery As String = ""
    ''' <summary>
    ''' Set to True only when the dialog closes through BarButtonItem2, or by double-click in
    ''' single-select mode.
    ''' </summary>
    Public mOK As Boolean = False
    Private Delegate Sub dgvDelegate(table As DataTable)

    ''' <summary>
    ''' Runs on the worker thread started by showData and reads its input from DataGrid1.Tag, so the
    ''' Tag must be set first.
    ''' </summary>
    Private Sub LoadData()
        Try
            Dim dt As New DataTable
            Select Case mType
                Case "table"
                    dt.Columns.Add("表名")
                    dt.Columns.Add("表类别")
                    For Each row As DataRow In CType(DataGrid1.Tag, DataSet).Tables(0).Rows
                        Dim newRow = dt.NewRow
                        newRow("表名") = row("TABLE_NAME").ToString
                        newRow("表类别") = row("TABLE_TYPE").ToString
                        dt.Rows.Add(newRow)
                    Next
                Case "frmManage", "sql"
                    dt.Columns.Add("字段名")
                    dt.Columns.Add("字段类别")
                    ' The source rows are ignored here. Each column of the first table becomes one
                    ' row, e.g. an Int32 column "id" gives ("id", "Int32").
                    For Each col As DataColumn In CType(DataGrid1.Tag, DataSet).Tables(0).Columns
                        Dim newRow = dt.NewRow
                        newRow("字段名") = col.ColumnName
                        newRow("字段类别") = col.DataType.Name
                        dt.Rows.Add(newRow)
                    Next
                Case Else
                    dt.Columns.Add("字段名")
                    dt.Columns.Add("字段类别")
                    dt.Columns.Add("允许为空")
                    dt.Columns.Add("最大长度")
                    For Each row As DataRow In CType(DataGrid1.Tag, DataSet).Tables(0).Rows
                        Dim newRow = dt.NewRow
                        newRow("字段名") = row("name").ToString
                        newRow("字段类别") = row("type").ToString
                        ' Compared as text, so any value other than "1", including DBNull, shows
                        ' 不允许.
                        If row("isnullable").ToString = "1" Then
                            newRow("允许为空") = "允许"
                        Else
                            newRow("允许为空") = "不允许"
                        End If
                        newRow("最大长度") = row("length").ToString
                        dt.Rows.Add(newRow)
                    Next
            End Select
            ' Invoke is synchronous, so the grid is bound before the timer is enabled.
            SetDgvDataSource(dt)
            ' Enables the timer on the UI thread rather than on this worker thread.
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 Timer1.Enabled = True
                                             End Sub))
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub

    ''' <summary>
    ''' Calls itself again through Invoke when reached from another thread, so the DataSource is
    ''' always set on the thread that owns DataGrid1.
    ''' </summary>
    Private Sub SetDgvDataSource(table As DataTable)
        If Me.DataGrid1.InvokeRequired Then
            Me.Invoke(New dgvDelegate(AddressOf SetDgvDataSource), New Object() {table})
        Else
            DataGrid1.DataSource = table
        End If
    End Sub

    Public Sub showData(ds As DataSet)
        Try
            DataGrid1.Tag = ds
            Dim thread As New System.Threading.Thread(AddressOf LoadData)
            ' A background thread does not keep the process alive if the form closes mid-load.
            thread.IsBackground = True
            thread.Start()
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the panel is hidden once per load.
        Timer1.Enabled = False
        progressPanel1.Visible = False
    End Sub

    Private Sub dataview1_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles dataview1.CustomDrawRowIndicator
        e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        If e.RowHandle = GridControl.AutoFilterRowHandle Then e.Info.DisplayText = "筛选行"
        ' Special rows have negative handles. Data rows are numbered from 1, e.g. handle 0 shows
        ' "1".
        If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If
        dataview1.UpdateColumnsCustomization()
    End Sub

    Sub getData(Optional ByVal sSql As String = "")
        progressPanel1.Visible = True
        ' Lets the progress panel paint before the query is dispatched.
        Application.DoEvents()
        Dim backDo = New DatabaseBackDo()
        backDo.mType = "single_sql_frmDataGridDialog_01"
        backDo.mForm = Me
        ' With no SQL given, the default query returns the column metadata of mQuery that
        ' LoadData's Case Else expects.
        If sSql = "" Then
            backDo.mSql = "SELECT syscolumns.name,systypes.name as type,syscolumns.isnullable,syscolumns.length FROM syscolumns, systypes WHERE syscolumns.xusertype = systypes.xusertype AND syscolumns.id = object_id('" & Replace(mQuery, "'", "''") & "')"
        Else
            backDo.mSql = sSql
        End If
        backDo.startRunBGSearch()
    End Sub

    Private Sub frmDataGridDialog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        dataview1.IndicatorWidth = 46
        Select Case mType
            ' These types are single-pick, so the group panel and Bar3 are hidden. Other types get
            ' checkbox multi-select.
            Case "frmManage", "table", "field", "single", "sql"
                dataview1.OptionsView.ShowGroupPanel = False
                Bar3.Visible = False
            Case Else
                dataview1.OptionsSelection.MultiSelect = True
                dataview1.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
        End Select
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        mOK = True
        Me.Close()
    End Sub

    Private Sub DataGrid1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGrid1.MouseDoubleClick
        Try
            ' In multi-select mode a double-click does not close the dialog, so the dialog can
            ' only be confirmed through BarButtonItem2.
            If Not Me.dataview1.OptionsSelection.MultiSelect Then
                mOK = True
                Me.Close()
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub DataGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Click
    End Sub

End Class
