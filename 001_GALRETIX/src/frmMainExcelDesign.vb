Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraTab

''' <summary>
''' Designer of a spreadsheet page (frmMainExcel, UI_TYPE 2). The page's workbook is edited in
''' SpreadsheetControl1; the tabs below hold the configuration panels of page mUIID: file
''' (TNB_EXCEL_FILE), data source (TNB_SQL), data collection (TNB_EXCEL_DATA), choose cells
''' (TNB_EXCEL_CHOOSE), locked cells (TNB_EXCEL_LOCK), sections (TNB_EXCEL_PART), buttons
''' (TNB_BUTTON), table creation, roles (TNB_UI_ROLE), attachments/workflow (TNB_UI_CONFIG) and the
''' workflow diagram. Selecting cells copies the sheet and cell address into the panels.
''' </summary>
Public Class frmMainExcelDesign
    ''' <summary>
    ''' Page ID. Every query is filtered by it, and Load copies it into each panel, so a caller must
    ''' set it before the form loads.
    ''' </summary>
    Public mUIID As String = ""
    Public mWFID As String = ""
    ''' <summary>
    ''' The page this designer was opened from (Nothing when opened on its own).
    ''' </summary>
    Public mfrmMainExcel As frmMainExcel = Nothing

    Private Sub frmMainExcelDesign_Load(sender As Object, e As EventArgs) Handles Me.Load
        '文件
        ExcelFile1.mUIID = mUIID
        ExcelFile1.mType = "frmMainExcelDesign"
        ExcelFile1.mForm = Me
        ExcelFile1.mExcelFile = ExcelFile1

        '数据源
        DataSource1.mUIID = mUIID
        DataSource1.mDataSource = DataSource1

        '数据获取
        ExcelGetData1.mUIID = mUIID
        ExcelGetData1.mfrmMainExcelDesign = Me

        '数据选择
        ExcelChooseData1.mUIID = mUIID
        ExcelChooseData1.mExcelChooseData = ExcelChooseData1
        ExcelChooseData1.mfrmMainExcelDesign = Me

        '锁定
        ExcelLock1.mUIID = mUIID
        ExcelLock1.mfrmMainExcelDesign = Me

        '分节
        ExcelPart1.mUIID = mUIID
        ExcelPart1.mfrmMainExcelDesign = Me

        '按钮配置
        ExcelButton1.mUIID = mUIID
        ExcelButton1.mExcelButton = ExcelButton1
        ExcelButton1.mfrmMainExcelDesign = Me

        '建表
        CreateTable1.mfrmMainExcelDesign = Me

        '角色配置
        ConfigRole1.mUIID = mUIID
        ConfigRole1.mConfigRole = ConfigRole1

        '附件流程
        ConfigTools1.mUIID = mUIID
        ConfigTools1.mConfigTools = ConfigTools1
        ConfigTools1.getData_00()

        getData_01()
    End Sub

    ''' <summary>
    ''' Loads the page's configuration. Queries are joined with "|" in a fixed order, and
    ''' showIniData reads Tables(0) to Tables(6) in this same order.
    ''' </summary>
    Sub getData_01()
        Dim sUIID As String = Replace(mUIID, "'", "''")
        Dim msql01 As String = "SELECT BS_SQL FROM TNB_SQL where BS_UID='" & sUIID & "'"
        '文件
        Dim msql02 As String = "SELECT EF_NAME as 文件名,EF_SIZE as 大小,EF_VERSION as 版本,EF_IS_INPUT as 是否外部打开,EF_IS_ATT as 启用附件,EF_URL as 云端文件,EF_STRING_01 as 其他配置 from TNB_EXCEL_FILE where EF_UIID='" & sUIID & "' order by EF_CDATE desc"
        '数据选择
        Dim msql03 As String = "SELECT NBC_CELL as 单元格,NBC_SHEET as 工作表,NBC_CELL_CHECK as 多单元格校验,NBC_OPEN_UIID as 打开页面,NBC_OPEN_NAME as 页面名称,NBC_OPEN_SIZE as 弹出窗宽高,NBC_RE_NAME as 返回名称字段,NBC_RE_ID as 返回值字段,NBC_RE_OTHER as 返回其他,NBC_REFRESH as 是否刷新,NBC_LEAF as 只能选叶子,NBC_TYPE as 控件类别,NBC_OPEN_QUERY as 数据筛选 from TNB_EXCEL_CHOOSE where NBC_UIID='" & sUIID & "'"
        '锁定
        Dim msql04 As String = "SELECT EL_CELL as 单元格,EL_SHEET as 工作表,EL_LOCK as 是否锁定,EL_INDEX as 排序 from TNB_EXCEL_LOCK where EL_UIID='" & sUIID & "' order by EL_INDEX"
        '分节
        Dim msql05 As String = "SELECT EP_SHEET as 工作表,EP_RANGE as 区域,EP_PART_NAME as 节名称,EP_BUTTON_DEL as 删除按钮,EP_BUTTON_ADD as 增加按钮,EP_INDEX as 排序 from TNB_EXCEL_PART where EP_UIID='" & sUIID & "' order by EP_INDEX"
        '按钮
        Dim msql06 As String = "SELECT EBT_NAME as 按钮名称,EBT_ICON as 按钮图标,EBT_SP_SHOW as 显示存储过程,EBT_SP01 as 点击存储过程,EBT_FUCTION as 执行系统函数,EBT_SP02 as 点击后存储过程,EBT_ENDDO as 通过后执行,EBT_END_UIID as 执行后打开页面,EBT_END_SELECT as 打开页面筛选,EBT_DOUBLE_CLICK as 允许双击执行,EBT_ACTIVE as 启用,EBT_INDEX as 排序,EBT_END_OPEN as 弹窗打开,EBT_END_SIZE as 弹窗尺寸,EBT_PARM as 页面参数," &
            "EBT_END_UIID_NAME as 打开页面名称,EBT_END_TYPE as 打开类别,EBT_DC_TIPS as 打开提醒,EBT_SHOW_TYPE as 显示类别,EBT_ALIGN as 按钮对齐," &
            "EBT_APPOINT_UIID as 指定页面ID,EBT_APPOINT_UIID_NAME as 指定页面名称 " &
            "from TNB_BUTTON where EBT_UIID='" & sUIID & "' order by EBT_INDEX"
        '角色授权
        Dim msql07 As String = "SELECT UR_ROLE_NAME as 角色名称,UR_INDEX as 序号,UR_ROLE_ID as 角色ID,UR_START as 直接启动,UR_APPLY_NAME as 应用名称,UR_APPLY as 我的应用,UR_ICON as 图标,UR_ADD as 新增,UR_DEL as 删除,UR_MODIFY as 修改,UR_SAVE as 导出,UR_CHART as 图表,UR_BUTTON1 as 按钮1,UR_BUTTON2 as 按钮2,UR_BUTTON3 as 按钮3,UR_OBJECT_DEPT as 部门对象,UR_OBJECT_PRJ as 项目对象,UR_OBJECT_FEE as 科目对象,UR_NEW_BILL as 新建单据,UR_OBJECT_MODEL as 模板,UR_OBJECT_SITE as 公司,UR_CONFIG as 配置,UR_SQL as Sql from TNB_UI_ROLE where UR_UIID='" & sUIID & "'"

        Dim _DatabaseBackDo As New DatabaseBackDo
        _DatabaseBackDo.mType = "mul_sql_frmMainExcelDesign_01"
        _DatabaseBackDo.mForm = Me
        _DatabaseBackDo.mSql = msql01 & "|" & msql02 & "|" & msql03 & "|" & msql04 & "|" & msql05 & "|" & msql06 & "|" & msql07 & "|"
        _DatabaseBackDo.mTable = "0|1|2|3|4|5|6|"
        _DatabaseBackDo.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Binds each result set to its panel; an empty table leaves that panel unchanged. The newest
    ''' workbook (row 0 of the file list) is downloaded and opened.
    ''' </summary>
    Sub showIniData(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                DataSource1.richEditControlSql.Text = ds.Tables(0).Rows(0)("BS_SQL").ToString
            End If
            '文件
            If ds.Tables(1).Rows.Count > 0 Then
                ExcelFile1.DataGrid1.Tag = ds.Tables(1)
                ExcelFile1.DataGrid1.DataSource = ds.Tables(1)
                Dim r As DataRow = ds.Tables(1).Rows(0)
                If Not Directory.Exists(G_PathUserDocument & "Temp\") Then
                    Directory.CreateDirectory(G_PathUserDocument & "Temp\")
                End If
                Dim sUrl As String = r("云端文件").ToString
                Dim fileName As String = G_PathUserDocument & "Temp\" & GetNewGUID() & Path.GetExtension(sUrl)
                Dim _DatabaseBackDo As New DatabaseBackDo
                _DatabaseBackDo.mType = "downloadfile_frmMainExcelDesign_01"
                _DatabaseBackDo.mForm = Me
                ' mSql carries the local target path and mTable the remote file.
                _DatabaseBackDo.mSql = fileName
                _DatabaseBackDo.mTable = sUrl
                _DatabaseBackDo.startRunBGSearch()
            End If
            '数据选择
            If ds.Tables(2).Rows.Count > 0 Then
                ExcelChooseData1.DataGrid1.Tag = ds.Tables(2)
                ExcelChooseData1.DataGrid1.DataSource = ds.Tables(2)
            End If
            '锁定
            If ds.Tables(3).Rows.Count > 0 Then
                ExcelLock1.DataGrid1.Tag = ds.Tables(3)
                ExcelLock1.DataGrid1.DataSource = ds.Tables(3)
            End If
            '分节
            If ds.Tables(4).Rows.Count > 0 Then
                ExcelPart1.DataGrid1.Tag = ds.Tables(4)
                ExcelPart1.DataGrid1.DataSource = ds.Tables(4)
            End If
            '按钮
            If ds.Tables(5).Rows.Count > 0 Then
                ExcelButton1.DataGrid1.Tag = ds.Tables(5)
                ExcelButton1.DataGrid1.DataSource = ds.Tables(5)
            End If
            '角色配置
            If ds.Tables(6).Rows.Count > 0 Then
                ConfigRole1.DataGrid1.Tag = ds.Tables(6)
                ConfigRole1.DataGrid1.DataSource = ds.Tables(6)
            End If
        Catch ex As Exception
            ShowError(ex, "showIniData", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a workbook (downloaded by "downloadfile_frmMainExcelDesign_01" or picked from disk)
    ''' and shows its name and size on the file tab; Tag keeps the local path for the upload.
    ''' </summary>
    Sub openFile(ByVal sFile As String)
        Try
            SpreadsheetControl1.LoadDocument(sFile)
            ExcelFile1.TextEditFile.Text = Path.GetFileName(sFile)
            ExcelFile1.TextEditFile.Tag = sFile
            Dim info As New FileInfo(sFile)
            ExcelFile1.TextEditSize.Text = CInt(info.Length / 1024.0).ToString() + "KB"
        Catch ex As Exception
            ShowError(ex, "openFile", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' First visit of the data-collection tab: the collection groups (ED_DATA_INDEX) of the page.
    ''' </summary>
    Sub getData_02()
        Dim sUIID As String = Replace(mUIID, "'", "''")
        Dim _DatabaseBackDo As New DatabaseBackDo
        _DatabaseBackDo.mType = "mul_sql_frmMainExcelDesign_02"
        _DatabaseBackDo.mForm = Me
        _DatabaseBackDo.mSql = "SELECT distinct ED_DATA_INDEX FROM TNB_EXCEL_DATA where ED_UIID='" & sUIID & "' order by ED_DATA_INDEX|"
        _DatabaseBackDo.mTable = "0|"
        _DatabaseBackDo.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Fills the group list (group 0 when there is none yet), then loads the data sources named
    ''' in TNB_SQL for the collection panel's lookups.
    ''' </summary>
    Sub getData_03(ByVal ds As DataSet)
        Try
            ComboBoxEditIndex.Properties.Items.Clear()
            For Each r As DataRow In ds.Tables(0).Rows
                ComboBoxEditIndex.Properties.Items.Add(r("ED_DATA_INDEX").ToString)
            Next
            If ComboBoxEditIndex.Properties.Items.Count = 0 Then
                ComboBoxEditIndex.Properties.Items.Add("0")
            End If
            ComboBoxEditIndex.SelectedIndex = 0

            Dim _DatabaseBackDo As New DatabaseBackDo
            _DatabaseBackDo.mType = "mul_sql_frmMainExcelDesign_03"
            _DatabaseBackDo.mForm = Me
            _DatabaseBackDo.mSql = "SELECT BS_SQL FROM TNB_SQL where BS_UID='" & Replace(mUIID, "'", "''") & "'|"
            _DatabaseBackDo.mTable = "0|"
            _DatabaseBackDo.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "getData_03", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the list of named data sources ("n:名称:sql|…") for the conversion lookup of the
    ''' collection panel. Row 0 is a blank entry.
    ''' </summary>
    Sub showData_03(ByVal ds As DataSet)
        Try
            Dim dt As New DataTable
            dt.Columns.Add(New DataColumn("Name"))
            dt.Columns.Add(New DataColumn("Sql"))
            Dim r As DataRow = dt.NewRow
            r("Name") = ""
            r("Sql") = ""
            dt.Rows.Add(r)
            If ds.Tables(0).Rows.Count > 0 Then
                Dim alsql As String = ds.Tables(0).Rows(0)("BS_SQL").ToString.Replace("：", ":").ToUpper
                For Each a As String In alsql.Split("|".ToCharArray)
                    Dim x() As String = a.Split(":".ToCharArray)
                    If x.Length >= 3 Then
                        r = dt.NewRow
                        r("Name") = x(1).Trim
                        r("Sql") = x(2)
                        dt.Rows.Add(r)
                    End If
                Next
            End If
            ExcelGetData1.TextEdit3.Properties.DisplayMember = "Name"
            ExcelGetData1.TextEdit3.Properties.ValueMember = "Sql"
            ExcelGetData1.TextEdit3.Properties.DataSource = dt
            ExcelGetData1.TextEdit3.ItemIndex = 0
        Catch ex As Exception
            ShowError(ex, "showData_03", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' The TNB_EXCEL_DATA rows of one collection group, with the column captions the collection
    ''' panel saves from.
    ''' </summary>
    Public Sub getData_04(ByVal nIndex As Integer)
        ExcelGetData1.mINDEX = nIndex
        Dim sql As String = "SELECT ED_FIELD as 字段名,ED_FIELD_TYPE as 字段类型,ED_SHEET as 工作表,ED_CELL as 单元格,ED_TABLE as 目标表,ED_KEY as 主键," &
            "ED_RANGE as 主数据范围,ED_RANGE_TYPE as 范围类型,ED_RANGE_ROLE as 主数据规则,ED_RANGE_SKIP as 收集规则,ED_AS_DATA as 辅助数据类型,ED_AS_DATA_VALUE as 辅助数据值," &
            "ED_RE_SOURCE as 原内容,ED_RE_REPLACE as 替换为,ED_CHANGE_DATA as 转换数据源,ED_CHANGE_FIELD as 获取字段,ED_CHANGE_SELECT as 筛选条件,ED_FORMULA as 公式计算,ED_DATA_INDEX as 表序列 " &
            "from TNB_EXCEL_DATA where ED_UIID='" & Replace(mUIID, "'", "''") & "' and ED_DATA_INDEX=" & nIndex.ToString
        Dim _DatabaseBackDo As New DatabaseBackDo
        _DatabaseBackDo.mType = "single_sql_frmMainExcelDesign_04"
        _DatabaseBackDo.mForm = Me
        _DatabaseBackDo.mSql = sql
        _DatabaseBackDo.startRunBGSearch()
    End Sub

    Sub showData_04(ByVal ds As DataSet)
        Try
            ExcelGetData1.DataGrid1.Tag = ds.Tables(0)
            ExcelGetData1.DataGrid1.DataSource = ds.Tables(0)
        Catch ex As Exception
            ShowError(ex, "showData_04", Me, False)
        End Try
    End Sub

    Private Sub ComboBoxEditIndex_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEditIndex.SelectedIndexChanged
        Try
            If IsNumeric(ComboBoxEditIndex.Text) Then
                getData_04(CInt(ComboBoxEditIndex.Text))
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' A group number typed in and confirmed with Enter starts an empty group.
    ''' </summary>
    Private Sub ComboBoxEditIndex_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBoxEditIndex.KeyDown
        If e.KeyCode = Keys.Enter AndAlso IsNumeric(ComboBoxEditIndex.Text) Then
            getData_04(CInt(ComboBoxEditIndex.Text))
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected sheet and cell address into the panels that define cells.
    ''' </summary>
    Private Sub SpreadsheetControl1_SelectionChanged(sender As Object, e As EventArgs) Handles SpreadsheetControl1.SelectionChanged
        Try
            Dim sheet As Worksheet = SpreadsheetControl1.ActiveWorksheet
            Dim sCell As String = sheet.Selection.GetReferenceA1()
            ExcelGetData1.TextEditSheet.Text = sheet.Name
            ExcelGetData1.TextEditCell.Text = sCell
            ExcelChooseData1.TextEditSheet.Text = sheet.Name
            ExcelChooseData1.TextEditCell.Text = sCell
            ExcelLock1.TextEdit1.Text = sheet.Name
            ExcelLock1.TextEdit2.Text = sCell
            ExcelPart1.TextEdit5.Text = sheet.Name
            ExcelPart1.TextEdit2.Text = sCell
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens a workbook from disk; it is uploaded from the file tab.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Dim dlg As New OpenFileDialog
            dlg.Filter = "Excel文件（*.xlsx;*.xls）|*.xlsx;*.xls"
            If dlg.ShowDialog() = DialogResult.OK Then
                openFile(dlg.FileName)
            End If
        Catch ex As Exception
            ShowError(ex, , Me, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the edited workbook to the local file the file tab uploads (a new file in Temp when
    ''' none is open yet).
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            If ExcelFile1.TextEditFile.Tag Is Nothing Then
                If Not Directory.Exists(G_PathUserDocument & "Temp\") Then
                    Directory.CreateDirectory(G_PathUserDocument & "Temp\")
                End If
                ExcelFile1.TextEditFile.Tag = G_PathUserDocument & "Temp\" & GetNewGUID() & ".xlsx"
                ExcelFile1.TextEditFile.Text = Path.GetFileName(ExcelFile1.TextEditFile.Tag.ToString)
            End If
            SpreadsheetControl1.SaveDocument(ExcelFile1.TextEditFile.Tag.ToString)
            Dim info As New FileInfo(ExcelFile1.TextEditFile.Tag.ToString)
            ExcelFile1.TextEditSize.Text = CInt(info.Length / 1024.0).ToString() + "KB"
            XtraMessageBox.Show("已保存，请在【文件】中上传！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowError(ex, , Me, True)
        End Try
    End Sub

    ''' <summary>
    ''' Tabs loaded on first visit: data collection (index 2) once, the workflow list (index 10)
    ''' each time it is entered.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try
            Select Case XtraTabControl1.SelectedTabPageIndex
                Case 2 '数据获取
                    If XtraTabPage3.Tag Is Nothing Then
                        XtraTabPage3.Tag = ""
                        getData_02()
                    End If
                Case 10 '流程设计
                    WorkFlowManage1.mWorkFlowManage = WorkFlowManage1
                    WorkFlowManage1.mfrmMainExcelDesign = Me
                    WorkFlowManage1.getData_01()
            End Select
        Catch ex As Exception
            ShowError(ex, , Me)
        End Try
    End Sub
End Class
