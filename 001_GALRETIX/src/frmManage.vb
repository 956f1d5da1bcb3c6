' Edits the stored configuration of one page, identified by mUIID, and lets the user try out its
' SQL. On load, the form wires each child configuration control to itself and sends eleven SELECTs
' as a single background request through DatabaseBackDo; showIniData then spreads the returned
' tables across those controls by position. Running selected SQL follows a separate path:
' SimpleButton1 sends the text, showData stores the DataSet in fvgridctrl.Tag and starts a worker
' thread, LoadData binds the first table back on the UI thread, and Timer1 hides the progress
' panel. SimpleButton5 writes the main SQL settings back to TNB_SQL.
Imports DevExpress.XtraRichEdit
Imports Microsoft.VisualBasic.CompilerServices
Imports DevExpress.XtraEditors
Imports DevExpress.XtraWaitForm
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraRichEdit.Services
Imports System.Threading

Public Class frmManage
    Public mFID As String = ""
    ''' <summary>
    ''' Page id that everything here is keyed on; it must be assigned before the form loads, because
    ''' frmManage_Load copies it into the child controls and getData filters every query by it.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Same signature as SetDgvDataSource, so that method can re-invoke itself on the UI thread
    ''' with the same table.
    ''' </summary>
    Private Delegate Sub dgvDelegate(ByVal table As DataTable)

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()
        richEditControlSql.ActiveViewType = RichEditViewType.Simple
        ' Swaps the editor's syntax highlight service for CustomSyntaxHighlightService, which is
        ' built over this control's own document.
        richEditControlSql.ReplaceService(Of DevExpress.XtraRichEdit.Services.ISyntaxHighlightService)(New CustomSyntaxHighlightService(richEditControlSql.Document))
        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub
    ''' <summary>
    ''' Replaces the whole editor text with an upper-cased copy of sText; a Nothing argument would
    ''' throw on ToUpper.
    ''' </summary>
    Public Sub getRichText(ByVal sText As String)
        Me.richEditControlSql.Text = sText.ToUpper
    End Sub

    ''' <summary>
    ''' Runs on the background thread started by showData and reads the DataSet that showData left
    ''' in the grid's Tag. Any exception is swallowed here, for example when the set has no tables,
    ''' so the progress panel is never hidden in that case.
    ''' </summary>
    Private Sub LoadData()
        Try
            Dim dt As Data.DataTable
            Dim ds As Data.DataSet
            ds = fvgridctrl.Tag
            dt = ds.Tables(0)
            Call SetDgvDataSource(dt)
            ' A WinForms timer ticks on the thread that owns the form, so it is enabled through
            ' BeginInvoke; the request is queued behind the grid binding that Invoke has just
            ' finished.
            Me.BeginInvoke(New MethodInvoker(Sub() Timer1.Enabled = True))
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When called from a worker thread, Invoke re-enters this same method synchronously on the UI
    ''' thread. Columns are cleared before the new DataSource is set so that the grid rebuilds them
    ''' for the new result's columns instead of keeping those of the previous query; BestFitColumns
    ''' then sizes them to content.
    ''' </summary>
    Private Sub SetDgvDataSource(ByVal table As DataTable)
        If Me.fvgridctrl.InvokeRequired Then
            Me.Invoke(New dgvDelegate(AddressOf SetDgvDataSource), table)
        Else
            Me.fvgridview.Columns.Clear()
            Me.fvgridctrl.DataSource = table
            Me.fvgridview.BestFitColumns()
        End If
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' DoEvents lets the progress panel paint before the request is built.
        progressPanel1.Visible = True
        Application.DoEvents()
        Dim sSql, sFormatSql As String
        sSql = ""
        ' Only the selected part of the editor is executed, not the whole text; a blank or
        ' whitespace-only selection ends the handler with a message.
        sSql = richEditControlSql.Document.GetText(richEditControlSql.Document.Selection) ' 读取RICH控件选中的部分
        If sSql.Trim = "" Then
            MsgBox("请选择要执行的Sql语句部分！", MsgBoxStyle.Information, "系统提示")
            Exit Sub
        End If
        sFormatSql = getGlobalValue(sSql, "")
        Dim dd As New DatabaseBackDo
        ' The tag "single_sql_frmManage_01", together with the form reference, is what
        ' DatabaseBackDo is given for this one-statement request; the request is launched with
        ' startRunBGSearch.
        dd.mType = "single_sql_frmManage_01"
        dd.mForm = Me
        dd.mSql = sFormatSql
        dd.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Receives the result of a run; the Tag is the only handoff to LoadData, so a second call
    ''' before the worker reads it would replace the first DataSet.
    ''' </summary>
    Public Sub showData(ByVal ds As Data.DataSet)
        Try
            Me.fvgridctrl.Tag = ds
            Dim pThreadRightTCdgv As New System.Threading.Thread(AddressOf LoadData)
            ' As a background thread, it does not keep the process alive if the application exits
            ' mid-load.
            pThreadRightTCdgv.IsBackground = True
            pThreadRightTCdgv.Start()
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disables itself on the first tick, so each run hides the panel exactly once.
        Timer1.Enabled = False
        progressPanel1.Visible = False
    End Sub

    Private Sub TreeviewDatabase1_Load(sender As Object, e As EventArgs)

    End Sub

    Private Sub TreeviewDatabase1_MouseDoubleClick(sender As Object, e As MouseEventArgs)

    End Sub

    Private Sub navBarControl1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Gives each child control a reference to this form and, through its m* field, to itself, and
    ''' copies the page id into the children that use it; getData is called last, so the children
    ''' are already wired when the data arrives.
    ''' </summary>
    Private Sub frmManage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ConfigDataShow1.mfrmManage = Me '指定父窗体
        ConfigDataQuery1.mfrmManage = Me '指定父窗体
        ConfigDataQuery1.mUIID = mUIID
        ConfigDataQuery1.mConfigDataQuery = ConfigDataQuery1
        ConfigDataNew1.mfrmManage = Me '指定父窗体
        ConfigDataNew1.mConfigDataNew = ConfigDataNew1
        ConfigDataDel1.mfrmManage = Me '指定父窗体
        ConfigDataDel1.mConfigDataDel = ConfigDataDel1
        ConfigDataShow1.TextEdit6.Text = mUIID
        ' Starts the query control's ComboBoxEdit3 on its first item.
        ConfigDataQuery1.ComboBoxEdit3.SelectedIndex = 0

        ExcelButton1.mUIID = mUIID
        ExcelButton1.mExcelButton = ExcelButton1

        ConfigRole1.mUIID = mUIID
        ConfigRole1.mConfigRole = ConfigRole1

        ConfigTreeData1.mUIID = mUIID
        ConfigTreeData1.mfrmManage = Me
        ConfigTreeData1.mConfigTreeData = ConfigTreeData1

        ConfigBarcode1.mUIID = mUIID

        ConfigQueryQuick1.mUIID = mUIID
        ConfigSublevel1.mUIID = mUIID
        Call getData()
    End Sub
    ''' <summary>
    ''' Builds eleven SELECTs that are all filtered by the same page id and sends them as a single
    ''' background request.
    ''' </summary>
    Public Sub getData()
        Dim sShowBill, sField, sButton, sQuery, sNew, sDel, sTree, sRole As String
        ' Doubling single quotes keeps the id inside the quoted literals; for example, A'B becomes
        ' A''B.
        Dim sUIID As String = Replace(mUIID, "'", "''")
        sShowBill = "SELECT BS_SQL,BS_EXPAND,BS_MUL_SELECT,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER,BS_NEW_SQL FROM TNB_SQL where BS_UID='" & sUIID & "'"
        ' The Chinese aliases become the grid column names, and other code reads them by name,
        ' e.g. 字段名, 目标表 and 主键, so renaming an alias breaks those lookups.
        sField = "SELECT BF_NAME as 字段名,BF_TYPE as 字段类型,BF_WIDTH as 宽度,BF_GROUP_INDEX as 是否分组,BF_SUM_TYPE as 是否合计,BF_VISUAL as 是否可见,BF_FORMAT as 格式化,BF_LANG_GB as 中文语言,BF_LANG_EN as 英文语言,BF_INDEX as 排序,BF_ISMODIFY as 是否修改,BF_SQL_MODIFY as 修改SQL,BF_MODIFY_ROLE as 修改角色ID,BF_MODIFY_ROLE_NAME as 修改角色名称,BF_ISBAR_DATA as 是否柱状数据 from TNB_FIELD where BF_UIID='" & sUIID & "' order by BF_INDEX"
        sQuery = "SELECT BQ_FIELD as 字段名,BQ_FIELD_TYPE as 字段类型,BQ_COMPARE as 比较符,BQ_CONTROL_TYPE as 控件类型,BQ_OPEN_UIID as 从页面获得,BQ_OPEN_QUERY as 数据筛选,BQ_OPEN_MUL_SELECT as 是否多选,BQ_OPEN_FIELD_VALUE as 返回值字段,BQ_OPEN_FIELD_NAME as 返回名称字段,BQ_OPEN_SIZE as 弹出窗宽高,BQ_INDEX as 排序,BQ_LANG_GB as 中文语言,BQ_LANG_EN as 英文语言 from TNB_QUERY where BQ_UIID='" & sUIID & "' order by BQ_INDEX"
        sNew = "SELECT BN_FIELD as 字段名,BN_FIELD_TYPE as 字段类型,BN_INDEX as 排序,BN_LANG_GB as 中文语言,BN_LANG_EN as 英文语言,BN_EMPTY as 是否为空,BN_DUPLICATE as 是否重复,BN_MODIFY as 是否可修改,BN_CONTROL_ADD as 新增前校验,BN_CONTROL_MOD as 修改前校验,BN_CONTROL_DEL as 删除前校验,BN_CONTROL_TYPE as 控件类型,BN_OPEN_UIID as 从页面获得,BN_OPEN_QUERY as 数据筛选,BN_OPEN_MUL_SELECT as 是否多选,BN_OPEN_FIELD_VALUE as 返回值字段,BN_OPEN_FIELD_NAME as 返回名称字段,BN_OPEN_SIZE as 弹出窗宽高,BN_MAX_LENGTH as 控件最宽,BN_OBJECT_TABLE as 目标表,BN_OBJECT_KEY as 主键,BN_FIELD_REMARK as 字段描述,BN_FIX_VALUE as 固定值,BN_FIX_TYPE as 固定值类别,BN_OPEN_NAME as 页面名称,BN_MUL_SAVE as 多选保存 from TNB_NEW where BN_UIID='" & sUIID & "' order by BN_INDEX"
        sDel = "SELECT NBD_FIELD as 字段名, NBD_FIELD_TYPE as 字段类型,NBD_TABLE as 表名, NBD_SQL1 as 删除前执行,NBD_SQL2 as 删除后执行, NBD_ACTIVE as 是否启用 FROM TNB_DEL where NBD_UIID='" & sUIID & "'"
        sButton = "SELECT EBT_NAME as 按钮名称,EBT_ICON as 按钮图标,EBT_SP_SHOW as 显示存储过程,EBT_SP01 as 点击存储过程,EBT_FUCTION as 执行系统函数,EBT_SP02 as 点击后存储过程,EBT_ENDDO as 通过后执行,EBT_END_UIID as 执行后打开页面,EBT_END_SELECT as 打开页面筛选,EBT_DOUBLE_CLICK as 允许双击执行,EBT_ACTIVE as 启用,EBT_INDEX as 排序,EBT_END_OPEN as 弹窗打开,EBT_END_SIZE as 弹窗尺寸,EBT_PARM as 页面参数,EBT_END_UIID_NAME as 打开页面名称,EBT_DC_TIPS as 打开提醒,EBT_END_TYPE as 打开类别,EBT_SHOW_TYPE as 显示类别,EBT_ALIGN as 按钮对齐,EBT_APPOINT_UIID as 指定页面ID,EBT_APPOINT_UIID_NAME as 指定页面名称 from TNB_BUTTON where EBT_UIID='" & sUIID & "' order by EBT_INDEX"
        sTree = "SELECT DT_INDEX as 序号,DT_TREE_NAME as 分组名称,DT_TREE_01 as 一级字段,DT_TREE_02 as 二级字段,DT_TREE_03 as 三级字段,DT_FIELD as 字段名称,DT_DATA_TYPE as 数据类型,DT_FIELD_NAME as 字段语言,DT_SELECT as 筛选及公式,DT_CLICK_UIID as 数据穿透ID,DT_CLICK_NAME as 数据穿透名称,DT_CLICK_SELECT as 穿透页面筛选,DT_SUM as 数值合计,DT_BARDATA as 柱状数据 from TNB_TREE_DATA where DT_UIID='" & sUIID & "' order by DT_INDEX"
        sRole = "SELECT UR_ROLE_NAME as 角色名称,UR_INDEX as 序号,UR_ROLE_ID as 角色ID,UR_START as 直接启动,UR_APPLY_NAME as 应用名称,UR_APPLY as 我的应用,UR_ICON as 图标,UR_ADD as 新增,UR_DEL as 删除,UR_MODIFY as 修改,UR_SAVE as 导出,UR_CHART as 图表,UR_BUTTON1 as 按钮1,UR_BUTTON2 as 按钮2,UR_BUTTON3 as 按钮3,UR_OBJECT_DEPT as 部门对象,UR_OBJECT_PRJ as 项目对象,UR_OBJECT_FEE as 科目对象,UR_NEW_BILL as 新建单据,UR_OBJECT_MODEL as 模板,UR_OBJECT_SITE as 公司,UR_CONFIG as 配置,UR_SQL as Sql from TNB_UI_ROLE where UR_UIID='" & sUIID & "'"
        Dim sBarcode As String = "select * from TNB_BARCODE where CB_UIID='" & sUIID & "'"

        Dim sQuickQuery As String = "select BQQ_INDEX as 排序,BQQ_NAME as 快捷名称,BQQ_QUERY as 查询条件,BQQ_ACTIVE as 启用,BQQ_DEFAULT as 默认条件 from TNB_QUERY_QUICK where BQQ_UIID='" & sUIID & "'"
        Dim sSubLevel As String = "select * from TNB_SUBLEVEL where US_UIID='" & sUIID & "'"

        Dim dd As New DatabaseBackDo
        dd.mType = "mul_sql_frmManage_01"
        dd.mForm = Me
        ' The queries are joined with "|" and mTable numbers them 0 to 10; this order is exactly
        ' the table index order that showIniData reads, so a query cannot be added or moved
        ' without updating both.
        dd.mSql = sShowBill & "|" & sField & "|" & sQuery & "|" & sNew & "|" & sDel & "|" & sButton & "|" & sTree & "|" & sRole & "|" & sBarcode & "|" & sQuickQuery & "|" & sSubLevel
        dd.mTable = "0|1|2|3|4|5|6|7|8|9|10"
        dd.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Each section is guarded by a row count, so an empty table leaves that control as it was. An
    ''' exception stops the remaining sections and is reported through ShowError; this includes a
    ''' result with fewer than eleven tables.
    ''' </summary>
    Public Sub showIniData(ByVal ds As Data.DataSet)
        Try
            ' TNB_SQL holds one row per page; only row 0 is read.
            If ds.Tables(0).Rows.Count > 0 Then
                Me.richEditControlSql.Text = ds.Tables(0).Rows(0)("BS_SQL").ToString
                ConfigDataShow1.CheckEdit1.Checked = getYNToBoolean(ds.Tables(0).Rows(0)("BS_EXPAND").ToString)
                ConfigDataShow1.CheckEdit4.Checked = getYNToBoolean(ds.Tables(0).Rows(0)("BS_MUL_SELECT").ToString)
                ConfigDataShow1.CheckEditTile.Checked = getYNToBoolean(ds.Tables(0).Rows(0)("BS_OTHER").ToString)
                ConfigDataShow1.CheckEditTree.Checked = getYNToBoolean(ds.Tables(0).Rows(0)("BS_TREE").ToString)
                ConfigDataShow1.TextEdit8.Text = ds.Tables(0).Rows(0)("BS_TREE_FIELD").ToString
                ConfigDataShow1.TextEdit9.Text = ds.Tables(0).Rows(0)("BS_TREE_PARENT").ToString
                ConfigDataNew1.MemoEdit3.Text = ds.Tables(0).Rows(0)("BS_NEW_SQL").ToString
            End If
            If ds.Tables(1).Rows.Count > 0 Then
                ' The table is stored in Tag as well as bound, because other code reads Tag as the
                ' DataTable, as SimpleButton3_Click does.
                ConfigDataShow1.DataGrid1.Tag = ds.Tables(1)
                ConfigDataShow1.DataGrid1.DataSource = ds.Tables(1)
                ' Sets TextEdit10 to ten times the number of rows now in the grid; for example, 7
                ' field rows give "70".
                ConfigDataShow1.TextEdit10.Text = (ConfigDataShow1.dataview1.RowCount * 10).ToString
            End If
            If ds.Tables(2).Rows.Count > 0 Then
                ConfigDataQuery1.DataGrid1.Tag = ds.Tables(2)
                ConfigDataQuery1.DataGrid1.DataSource = ds.Tables(2)
                ConfigDataQuery1.ComboBoxEdit5.Text = (ConfigDataQuery1.dataview1.RowCount * 10).ToString
            End If
            If ds.Tables(3).Rows.Count > 0 Then
                ' The target table and key are taken from the first TNB_NEW row only.
                ConfigDataNew1.TextEdit2.Text = ds.Tables(3).Rows(0)("目标表").ToString
                ConfigDataNew1.TextEdit10.Text = ds.Tables(3).Rows(0)("主键").ToString
                ConfigDataNew1.DataGrid1.Tag = ds.Tables(3)
                ConfigDataNew1.DataGrid1.DataSource = ds.Tables(3)
                ConfigDataNew1.ComboBoxEdit5.Text = (ConfigDataNew1.dataview1.RowCount * 10).ToString
            End If
            If ds.Tables(4).Rows.Count > 0 Then
                ConfigDataDel1.DataGrid1.Tag = ds.Tables(4)
                ConfigDataDel1.DataGrid1.DataSource = ds.Tables(4)
            End If
            If ds.Tables(5).Rows.Count > 0 Then
                Dim dt As DataTable = ds.Tables(5)
                ExcelButton1.DataGrid1.Tag = dt
                ExcelButton1.DataGrid1.DataSource = dt
            End If
            If ds.Tables(6).Rows.Count > 0 Then
                Dim dt As DataTable = ds.Tables(6)
                ConfigTreeData1.DataGrid1.Tag = dt
                ConfigTreeData1.DataGrid1.DataSource = dt
            End If
            If ds.Tables(7).Rows.Count > 0 Then
                Dim dt As DataTable = ds.Tables(7)
                ConfigRole1.DataGrid1.Tag = dt
                ConfigRole1.DataGrid1.DataSource = dt
            End If

            If ds.Tables(8).Rows.Count > 0 Then
                Dim dr As DataRow
                dr = ds.Tables(8).Rows(0)
                Me.ConfigBarcode1.CheckEdit1.Checked = getBooleanFromYN(dr("CB_ACTIVE").ToString)
                Me.ConfigBarcode1.MemoEdit1.Text = dr("CB_SQL").ToString
                ' CB_DOWITH must be an integer within the combo's item range; an empty or
                ' non-numeric value throws and skips tables 9 and 10.
                Me.ConfigBarcode1.ComboBoxEdit1.SelectedIndex = CInt(dr("CB_DOWITH").ToString)
            End If
            If ds.Tables(9).Rows.Count > 0 Then
                ConfigQueryQuick1.DataGrid1.Tag = ds.Tables(9)
                ConfigQueryQuick1.DataGrid1.DataSource = ds.Tables(9)
            End If
            If ds.Tables(10).Rows.Count > 0 Then
                Dim dr As DataRow
                dr = ds.Tables(10).Rows(0)
                Me.ConfigSublevel1.TextEdit1.Text = dr("US_NAME").ToString
                Me.ConfigSublevel1.ButtonEdit1.Text = dr("US_SUB_NAME").ToString
                ' The sub-page id is kept in Tag while Text shows its name; ButtonEdit2 below uses
                ' the same pairing for the chart page.
                Me.ConfigSublevel1.ButtonEdit1.Tag = dr("US_SUB_UIID").ToString
                Me.ConfigSublevel1.MemoEdit1.Text = dr("US_QUERY").ToString
                Me.ConfigSublevel1.MemoEdit2.Text = dr("US_INI_VALUE").ToString
                Me.ConfigSublevel1.MemoEdit3.Text = dr("US_INI_QUERY").ToString
                Me.ConfigSublevel1.TextEdit3.Text = dr("US_CHART_REMARK").ToString
                Me.ConfigSublevel1.ButtonEdit2.Tag = dr("US_CHART_UIID").ToString
                Me.ConfigSublevel1.ButtonEdit2.Text = dr("US_CHART_NAME").ToString
                Me.ConfigSublevel1.TextEdit4.Text = dr("US_CHART_QUERY").ToString
                Me.ConfigSublevel1.TextEdit2.Text = dr("US_CHART_INDEX").ToString
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs)
        Try
            Dim dr As DataRow
            Dim sAllField As String = ""
            For Each dr In CType(ConfigDataShow1.DataGrid1.Tag, DataTable).Rows
                sAllField = sAllField & dr("字段名").ToString() & ","
            Next
            If sAllField <> "" Then
                clearLastDouHao(sAllField)
            End If
            If richEditControlSql.Text.IndexOf(" * ") > -1 Then
                richEditControlSql.Text = richEditControlSql.Text.Replace(" * ", " " & sAllField)
            Else
                richEditControlSql.Text = richEditControlSql.Text & vbNewLine & sAllField
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs)
        Dim f As New frmMainData
        f.mUIID = "测试页面001"
        f.MdiParent = G_Main
        f.Show()
        G_Main.ColourTab()
    End Sub


    ''' <summary>
    ''' Saves the editor SQL and the display options to TNB_SQL for this page id through
    ''' DataTableDowith.addTableSingle; a non-Nothing result shows one message and Nothing shows
    ''' another.
    ''' </summary>
    Public Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Try
            ' Full-width colons are converted to ASCII ":" before saving, so the stored text uses
            ' only the ASCII form; the same text is then upper-cased in fieldString.
            richEditControlSql.Text = richEditControlSql.Text.Replace("：", ":")
            Dim pSaveValue() As String
            Dim sArr() As String = {"", "", "", "", "", "", "", "", ""}
            Dim TableString(), fieldString() As String
            Dim sReadOnly As String = ""
            sReadOnly = getBooleanToYN(ConfigDataShow1.CheckEditTile.Checked, False)
            ' Column names and values are paired by position, so both arrays must stay the same
            ' length and order; BS_OTHER receives the CheckEditTile value through sReadOnly.
            TableString = {"BS_SQL", "BS_UID", "BS_EXPAND", "BS_TREE", "BS_TREE_FIELD", "BS_TREE_PARENT", "BS_OTHER", "BS_MUL_SELECT"}
            fieldString = {richEditControlSql.Text.ToUpper, mUIID, getBooleanToYN(ConfigDataShow1.CheckEdit1.Checked, False), getBooleanToYN(ConfigDataShow1.CheckEditTree.Checked, False), ConfigDataShow1.TextEdit8.Text, ConfigDataShow1.TextEdit9.Text, sReadOnly, getBooleanToYN(ConfigDataShow1.CheckEdit4.Checked, False)}
            ' addTableSingle receives the column name BS_UID and the page id in pSaveValue.
            pSaveValue = {"BS_UID", mUIID, ""}
            Dim dsresult As DataSet
            dsresult = DataTableDowith.addTableSingle(Nothing, "TNB_SQL", "BS_ID", sArr, TableString, fieldString, pSaveValue)
            If Not dsresult Is Nothing Then
                MsgBox("增加成功 ", MsgBoxStyle.Information, "系统提示")
            Else
                MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    Private Sub richEditControlSql_Click(sender As Object, e As EventArgs) Handles richEditControlSql.Click
    End Sub

    Private Sub richEditControlSql_RtfTextChanged(sender As Object, e As EventArgs) Handles richEditControlSql.RtfTextChanged

    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs)
        If richEditControlSql.Text.IndexOf("dbo.") > -1 Then
            richEditControlSql.Text = richEditControlSql.Text.Replace("dbo.", "")
        End If
    End Sub

    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        ' Opens frmDatabaseList modally and appends only if it returns a non-empty mValue.
        Dim f As New frmDatabaseList
        f.ShowDialog()
        If f.mValue <> "" Then
            ' Appends a template block: a "0 : 中文 : " line, the upper-cased mValue followed by "
            ' WHERE 1=1 ", and a " | " line; for example, mValue "select a from t" gives "SELECT A
            ' FROM T WHERE 1=1 ".
            richEditControlSql.Text = richEditControlSql.Text & vbNewLine & "0 : 中文 : " & vbNewLine & f.mValue.ToUpper & " WHERE 1=1 " & vbNewLine & " | "
        End If
    End Sub

    Private Sub SimpleButton6_Click_1(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Try
            ' The text is upper-cased before the replace, so both "dbo." and "DBO." are removed,
            ' and the rest of the SQL is upper-cased too; any exception is ignored.
            richEditControlSql.Text = richEditControlSql.Text.ToUpper.Replace("dbo.".ToUpper, "")
        Catch ex As Exception
        End Try
    End Sub


    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Opens frmConfigSync modally for the current page id.
        Dim f As New frmConfigSync
        f.mUIID = mUIID
        f.ShowDialog()
    End Sub

    Private Sub LabelControl2_Click(sender As Object, e As EventArgs) Handles LabelControl2.Click
        ' Puts the page id on the clipboard and then confirms with a message.
        Clipboard.SetText(mUIID)
        XtraMessageBox.Show("已复制！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
