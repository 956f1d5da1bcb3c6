' Hosts an editor for a diagram page identified by mUIID. On load it hands that ID to the embedded
' configuration controls and queues one background job with seven queries: the page's SQL sources,
' stored file, load rules, roles, quick queries, buttons and query fields. showData_01 fills each
' control's grid from the returned tables. When a stored file exists, it queues a second job that
' downloads the newest one into the Temp folder, and showData_02 then loads that file into
' DiagramControl1 and locks every shape, container and connector. Selecting a diagram item copies
' its text and Tag into the DiagramLoad1 editors, and the designer toolbar button unlocks all
' items while the full designer runs and relocks them afterwards.
Imports DevExpress.Docs
Imports DevExpress.XtraDiagram
Imports DevExpress.Utils.Drawing
Imports System.Windows.Input
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraDiagram.Designer
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Runtime.InteropServices
Imports SouceGrid.dataOption
Imports DevExpress.XtraTab

Public Class frmMainDiagramDesign
    ''' <summary>
    ''' Page ID that scopes every query in getData_01 and is copied into the child controls on Load,
    ''' so it has to be set before the form loads; later changes do not reach the children.
    ''' </summary>
    Public mUIID As String = "Map01"

    ''' <summary>
    ''' The selection handler is attached after InitializeComponent, once DiagramControl1 exists,
    ''' and before Load runs.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SubscribeEvents()
    End Sub

    ''' <summary>
    ''' Overridable, so a derived form can attach further handlers; it is called from the
    ''' constructor.
    ''' </summary>
    Protected Overridable Sub SubscribeEvents()
        AddHandler DiagramControl1.SelectionChanged, AddressOf OnDiagramSelectionChanged
    End Sub

    ''' <summary>
    ''' Mirrors the primary selection into DiagramLoad1. A shape shows its Content and a container
    ''' its Header in TextEditSheet. TextEditCell gets the item's Tag, or a fresh GUID when the item
    ''' has none; that GUID is only shown in the editor and is not written to the item here. A
    ''' connector leaves both editors as they were, and any other selection, including none, clears
    ''' them and the stored item reference.
    ''' </summary>
    Protected Overridable Sub OnDiagramSelectionChanged(ByVal sender As Object, ByVal e As DiagramSelectionChangedEventArgs)
        Dim selection As DiagramItem = DiagramControl1.PrimarySelection
        If TypeOf selection Is DiagramConnector Then
            Dim connector As DiagramConnector = CType(selection, DiagramConnector)
        ElseIf TypeOf selection Is DiagramShape Then
            DiagramLoad1.TextEditSheet.Text = CType(DiagramControl1.SelectedItems(0), DiagramShape).Content
            If Not DiagramControl1.SelectedItems(0).Tag Is Nothing Then
                DiagramLoad1.TextEditCell.Text = CType(DiagramControl1.SelectedItems(0), DiagramShape).Tag.ToString
            Else
                DiagramLoad1.TextEditCell.Text = GetNewGUID()
            End If
            ' Keeps a reference to the selected item itself, so the item can be reached from the
            ' editor.
            DiagramLoad1.TextEditCell.Tag = DiagramControl1.SelectedItems(0)
        ElseIf TypeOf selection Is DiagramContainer Then
            DiagramLoad1.TextEditSheet.Text = CType(DiagramControl1.SelectedItems(0), DiagramContainer).Header
            If Not DiagramControl1.SelectedItems(0).Tag Is Nothing Then
                DiagramLoad1.TextEditCell.Text = CType(DiagramControl1.SelectedItems(0), DiagramContainer).Tag.ToString
            Else
                DiagramLoad1.TextEditCell.Text = GetNewGUID()
            End If
            DiagramLoad1.TextEditCell.Tag = DiagramControl1.SelectedItems(0)
        Else
            DiagramLoad1.TextEditSheet.Text = ""
            DiagramLoad1.TextEditCell.Text = ""
            DiagramLoad1.TextEditCell.Tag = Nothing
        End If

    End Sub


    ''' <summary>
    ''' Double-clicking the splitter toggles the tab panel: the first time, the current height goes
    ''' into Tag and the panel shrinks to 25 pixels; the next time, the stored height is converted
    ''' back from its string form and Tag is cleared. SelectedPageChanged treats a non-Nothing Tag
    ''' as its done flag, so the source-list setup there is skipped while the panel is collapsed.
    ''' </summary>
    Private Sub SplitterControl1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles SplitterControl1.MouseDoubleClick
        Try
            If XtraTabControl1.Tag Is Nothing Then
                XtraTabControl1.Tag = XtraTabControl1.Height
                XtraTabControl1.Height = 25
            Else
                XtraTabControl1.Height = XtraTabControl1.Tag.ToString
                XtraTabControl1.Tag = Nothing
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the full-screen designer on DiagramControl1. First every item is made editable,
    ''' because showData_02 loads them locked, and containers also release their children's move,
    ''' edit, snap, parent and connector-attach rights. Once RunDesigner returns, the same flags are
    ''' set back to False, matching the lock that showData_02 applies.
    ''' </summary>
    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick

        Try
            '解除所有节点锁定
            For Each item As DiagramItem In DiagramControl1.Items
                If TypeOf item Is DiagramShape Then
                    Dim s As DiagramShape = CType(item, DiagramShape)
                    s.CanDelete = True
                    s.CanMove = True
                    s.CanCopy = True
                    s.CanRotate = True
                    s.CanResize = True
                    s.CanRotate = True
                    s.CanEdit = True
                ElseIf TypeOf item Is DiagramContainer Then
                    Dim s As DiagramContainer = CType(item, DiagramContainer)
                    s.CanDelete = True
                    s.CanMove = True
                    s.CanCopy = True
                    s.CanRotate = True
                    s.CanResize = True
                    s.CanRotate = True
                    s.CanEdit = True
                    s.ItemsCanAttachConnectorBeginPoint = True
                    s.ItemsCanAttachConnectorEndPoint = True
                    s.ItemsCanChangeParent = True
                    s.ItemsCanCopyWithoutParent = True
                    s.ItemsCanDeleteWithoutParent = True
                    s.ItemsCanEdit = True
                    s.ItemsCanMove = True
                    s.ItemsCanResize = True
                    s.ItemsCanRotate = True
                    s.ItemsCanSelect = True
                    s.ItemsCanSnapToOtherItems = True
                    s.ItemsCanSnapToThisItem = True
                ElseIf TypeOf item Is DiagramConnector Then
                    Dim s As DiagramConnector = CType(item, DiagramConnector)
                    s.CanDelete = True
                    s.CanMove = True
                    s.CanCopy = True
                    s.CanRotate = True
                    s.CanResize = True
                    s.CanRotate = True
                    s.CanEdit = True
                End If
            Next

            ' Shown in the taskbar and maximized, so the designer appears as its own full-screen
            ' window.
            Dim designerForm As New DevExpress.XtraDiagram.Designer.DiagramDesignerForm With {
            .ShowInTaskbar = True,
            .WindowState = FormWindowState.Maximized
            }

            ' Works on DiagramControl1 itself, so the relock loop below covers whatever items the
            ' control holds afterwards.
            DevExpress.XtraDiagram.Utils.DiagramDesignerUtils.RunDesigner(DiagramControl1, designerForm, Nothing)
            '执行完后重新锁定

            For Each item As DiagramItem In DiagramControl1.Items
                ' Relock pass with the same flags as showData_02; since it walks all current
                ' items, items added in the designer end up locked too.
                If TypeOf item Is DiagramShape Then
                    Dim s As DiagramShape = CType(item, DiagramShape)
                    s.CanDelete = False
                    s.CanMove = False
                    s.CanCopy = False
                    s.CanRotate = False
                    s.CanResize = False
                    s.CanRotate = False
                    s.CanEdit = False
                ElseIf TypeOf item Is DiagramContainer Then
                    Dim s As DiagramContainer = CType(item, DiagramContainer)
                    s.CanDelete = False
                    s.CanMove = False
                    s.CanCopy = False
                    s.CanRotate = False
                    s.CanResize = False
                    s.CanRotate = False
                    s.CanEdit = False
                    s.ItemsCanAttachConnectorBeginPoint = False
                    s.ItemsCanAttachConnectorEndPoint = False
                    s.ItemsCanChangeParent = False
                    s.ItemsCanCopyWithoutParent = False
                    s.ItemsCanDeleteWithoutParent = False
                    s.ItemsCanEdit = False
                    s.ItemsCanMove = False
                    s.ItemsCanResize = False
                    s.ItemsCanRotate = False
                    s.ItemsCanSelect = False
                    s.ItemsCanSnapToOtherItems = False
                    s.ItemsCanSnapToThisItem = False
                ElseIf TypeOf item Is DiagramConnector Then
                    Dim s As DiagramConnector = CType(item, DiagramConnector)
                    s.CanDelete = False
                    s.CanMove = False
                    s.CanCopy = False
                    s.CanRotate = False
                    s.CanResize = False
                    s.CanRotate = False
                    s.CanEdit = False
                End If
            Next
        Catch ex As Exception
            ShowError(ex, , Me, True)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a diagram file, fits it to the page and shows its name and size in
    ''' ExcelFile1, with the full path kept in TextEditFile.Tag. Unlike showData_02, this leaves the
    ''' loaded items unlocked.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            DiagramControl1.OpenFile()
            DiagramControl1.FitToPage()
            ' The path is read as the text of DocumentSource; an empty string skips the file
            ' details update.
            Dim sFile As String = DiagramControl1.DocumentSource.ToString
            If sFile <> "" Then
                Try
                    ' Creates the Temp folder under G_PathUserDocument if it is missing;
                    ' showData_01 downloads into the same folder.
                    If Not IO.Directory.Exists(G_PathUserDocument & "Temp\") Then
                        IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\")
                    End If
                    ExcelFile1.TextEditFile.Text = System.IO.Path.GetFileName(sFile)
                    ExcelFile1.TextEditFile.Tag = sFile
                    Dim fcINotes As System.IO.FileInfo = New System.IO.FileInfo(sFile)
                    ' Size in KB goes through CInt, which rounds halves to even: 1536 bytes is 1.5
                    ' KB and shows "2KB", and 2560 bytes is 2.5 KB and also shows "2KB".
                    ExcelFile1.TextEditSize.Text = CInt(fcINotes.Length() / 1024.0).ToString() + "KB"
                Catch ex As Exception
                    ShowError(ex, , Me, True)
                End Try
            End If
        Catch ex As Exception
            ShowError(ex, , Me, True)
        End Try
    End Sub

    ''' <summary>
    ''' Asks before closing and warns that changed node attributes are lost unless the file is
    ''' uploaded and saved again. Answering Yes cancels the close and keeps the form open, while No
    ''' lets it close. An exception while asking is swallowed, so it does not stop the form from
    ''' closing.
    ''' </summary>
    Private Sub frmMainDiagramDesign_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim r As System.Windows.Forms.DialogResult
            r = System.Windows.Forms.MessageBox.Show("你如果修改了节点属性，请重新上传保存文件，否则节点属性会无效！，如果不想退出请按 Yes ", "系统提示", System.Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If r = System.Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Gives each child control the page ID and, where it has such fields, a reference to itself
    ''' and to this form, then starts the data fetch. The wiring comes before getData_01, so the
    ''' controls already hold mUIID when their grids are filled.
    ''' </summary>
    Private Sub frmMainDiagramDesign_Load(sender As Object, e As EventArgs) Handles Me.Load

        '文件
        ExcelFile1.mUIID = mUIID
        ExcelFile1.mType = "frmMainDiagramDesign"
        ExcelFile1.mForm = Me
        ExcelFile1.mExcelFile = ExcelFile1


        '数据源
        DataSource1.mUIID = mUIID
        DataSource1.mDataSource = DataSource1

        '数据装载
        DiagramLoad1.mUIID = mUIID
        DiagramLoad1.mDiagramLoad = DiagramLoad1
        DiagramLoad1.mfrmMainDiagramDesign = Me

        '角色配置
        ConfigRole1.mUIID = mUIID
        ConfigRole1.mConfigRole = ConfigRole1

        '快捷查询
        ConfigQueryQuick1.mUIID = mUIID

        '按钮配置
        ExcelButton1.mUIID = mUIID
        ExcelButton1.mExcelButton = ExcelButton1
        ExcelButton1.mfrmMainDiagramDesign = Me

        '查询配置
        ConfigDataQuery1.mfrmMainDiagramDesign = Me
        ConfigDataQuery1.mUIID = mUIID
        ConfigDataQuery1.mConfigDataQuery = ConfigDataQuery1
        ' Starts the query configuration combo on its first entry.
        ConfigDataQuery1.ComboBoxEdit3.SelectedIndex = 0


        getData_01()
    End Sub

    ''' <summary>
    ''' Builds seven SELECTs, each filtered by the page ID, and queues them as one background job.
    ''' Each single quote in the ID is doubled, so "Map'01" becomes "Map''01" inside the SQL
    ''' literal. showData_01 reads Tables(0) to Tables(6) by the columns of these queries in this
    ''' order, so adding or reordering a query means changing mSql, mTable and showData_01 together.
    ''' </summary>
    Sub getData_01()
        Dim sUIID As String = Replace(mUIID, "'", "''")
        Dim msql01 As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & sUIID & "'"

        '文件
        Dim msql02 = "SELECT EF_NAME as 文件名,EF_SIZE as 大小,EF_VERSION as 版本,EF_IS_INPUT as 是否外部打开,EF_IS_ATT as 启用附件,EF_URL as 云端文件,EF_STRING_01 as 其他配置 from TNB_EXCEL_FILE where EF_UIID='" & sUIID & "' order by EF_CDATE desc"


        '数据加载
        Dim msql03 = "SELECT EDR_INDEX as 执行序列,EDR_NODE as 当前选项名称,EDR_NODE_TAG as 标记,EDR_SOURCE_01 as 数据源,EDR_RETURN_FIELD as 返回值字段,EDR_RETURN_FIELD_NAME as 返回名称字段,EDR_DATA_DOWITH as 数据显示,EDR_SELECT_01 as 筛选或者公式,EDR_OPEN_UIID as 点击打开页面,EDR_OPEN_SELECT as 点击筛选条件," &
            "EDR_SOURCE_02 as 文字颜色数据源,EDR_SELECT_02 as 文字颜色筛选,EDR_EMPTY_COLOR_02 as 为空文字颜色,EDR_NOEMPTY_COLOR_02 as 不为空文字颜色," &
            "EDR_SOURCE_03 as 背景颜色数据源,EDR_SELECT_03 as 背景颜色筛选,EDR_EMPTY_COLOR_03 as 为空背景颜色,EDR_NOEMPTY_COLOR_03 as 不为空背景颜色," &
            "EDR_LOCK_SOURCE as 锁定数据源,EDR_LOCK_SELECT as 锁定筛选,EDR_LOCK_EMPTY as 为空锁定,EDR_LOCK_NOEMPTY as 不为空锁定," &
            "EDR_ROLE_NAME as 角色名称,EDR_ROLE_ID as 角色ID,EDR_OPEN_NAME as 页面名称 from TNB_DIAGRAM_LOAD where EDR_UIID='" & sUIID & "' order by EDR_INDEX"

        '角色授权
        Dim msql04 = "SELECT UR_ROLE_NAME as 角色名称,UR_INDEX as 序号,UR_ROLE_ID as 角色ID,UR_START as 直接启动,UR_APPLY_NAME as 应用名称,UR_APPLY as 我的应用,UR_ICON as 图标,UR_ADD as 新增,UR_DEL as 删除,UR_MODIFY as 修改,UR_SAVE as 导出,UR_CHART as 图表,UR_BUTTON1 as 按钮1,UR_BUTTON2 as 按钮2,UR_BUTTON3 as 按钮3,UR_OBJECT_DEPT as 部门对象,UR_OBJECT_PRJ as 项目对象,UR_OBJECT_FEE as 科目对象,UR_NEW_BILL as 新建单据,UR_OBJECT_MODEL as 模板,UR_OBJECT_SITE as 公司,UR_CONFIG as 配置,UR_SQL as Sql from TNB_UI_ROLE where UR_UIID='" & sUIID & "'"

        '快捷查询
        Dim msql05 = "select BQQ_INDEX as 排序,BQQ_NAME as 快捷名称,BQQ_QUERY as 查询条件,BQQ_ACTIVE as 启用,BQQ_DEFAULT as 默认条件 from TNB_QUERY_QUICK where BQQ_UIID='" & sUIID & "'"

        '查询按钮
        Dim msql06 = "SELECT EBT_NAME as 按钮名称,EBT_ICON as 按钮图标,EBT_SP_SHOW as 显示存储过程,EBT_SP01 as 点击存储过程,EBT_FUCTION as 执行系统函数,EBT_SP02 as 点击后存储过程,EBT_ENDDO as 通过后执行,EBT_END_UIID as 执行后打开页面,EBT_END_SELECT as 打开页面筛选,EBT_DOUBLE_CLICK as 允许双击执行,EBT_ACTIVE as 启用,EBT_INDEX as 排序,EBT_END_OPEN as 弹窗打开,EBT_END_SIZE as 弹窗尺寸,EBT_PARM as 页面参数," &
            "EBT_END_UIID_NAME as 打开页面名称,EBT_END_TYPE as 打开类别,EBT_DC_TIPS as 打开提醒,EBT_SHOW_TYPE as 显示类别,EBT_ALIGN as 按钮对齐," &
            "EBT_APPOINT_UIID as 指定页面ID,EBT_APPOINT_UIID_NAME as 指定页面名称 " &
            "from TNB_BUTTON where EBT_UIID='" & sUIID & "' order by EBT_INDEX"

        '查询配置
        Dim msql07 = "SELECT BQ_FIELD as 字段名,BQ_FIELD_TYPE as 字段类型,BQ_COMPARE as 比较符,BQ_CONTROL_TYPE as 控件类型,BQ_OPEN_UIID as 从页面获得,BQ_OPEN_QUERY as 数据筛选,BQ_OPEN_MUL_SELECT as 是否多选,BQ_OPEN_FIELD_VALUE as 返回值字段,BQ_OPEN_FIELD_NAME as 返回名称字段,BQ_OPEN_SIZE as 弹出窗宽高,BQ_INDEX as 排序,BQ_LANG_GB as 中文语言,BQ_LANG_EN as 英文语言 from TNB_QUERY where BQ_UIID='" & sUIID & "' order by BQ_INDEX"


        Dim _DatabaseBackDo As New DatabaseBackDo
        _DatabaseBackDo.mType = "mul_sql_frmMainDiagramDesign_01"
        _DatabaseBackDo.mForm = Me
        ' Queries are joined with "|", the last one included, and mTable lists the indexes 0 to 6
        ' in the same trailing-separator form.
        _DatabaseBackDo.mSql = msql01 & "|" & msql02 & "|" & msql03 & "|" & msql04 & "|" & msql05 & "|" & msql06 & "|" & msql07 & "|"
        _DatabaseBackDo.mTable = "0|1|2|3|4|5|6|"
        _DatabaseBackDo.startRunBGSearch()

    End Sub

    ''' <summary>
    ''' Binds each non-empty table to its child grid and also keeps it in the grid's Tag; an empty
    ''' table leaves its grid as it was. Tables(0) supplies the SQL source text. Tables(1) is
    ''' ordered newest first, so row 0 is the latest stored file.
    ''' </summary>
    Sub showData_01(ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                DataSource1.richEditControlSql.Text = ds.Tables(0).Rows(0)("BS_SQL").ToString
            End If

            If ds.Tables(1).Rows.Count > 0 Then

                With DirectCast(ds.Tables(1), DataTable)
                    ExcelFile1.DataGrid1.Tag = ds.Tables(1)
                    ExcelFile1.DataGrid1.DataSource = ds.Tables(1)
                    Dim r As DataRow = ds.Tables(1).Rows(0)
                    If Not IO.Directory.Exists(G_PathUserDocument & "Temp\") Then
                        IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\")
                    End If
                    ' The extension is the cloud URL from its last dot onward, so ".../map.xml"
                    ' gives ".xml". With no dot, LastIndexOf is -1, the length asked of Right
                    ' exceeds the string, and the whole URL is returned.
                    Dim fileExt As String = Strings.Right(r("云端文件").ToString, r("云端文件").ToString.Length - r("云端文件").ToString.LastIndexOf("."))
                    ' A new GUID name for each download keeps earlier temp copies from being
                    ' overwritten.
                    Dim fileName As String = G_PathUserDocument & "Temp\" & GetNewGUID() & fileExt
                    ' Second background job: mSql carries the local target path and mTable the
                    ' cloud URL, so these fields serve a download here rather than SQL.
                    Dim _DatabaseBackDo As New DatabaseBackDo
                    _DatabaseBackDo.mType = "downloadfile_frmMainDiagramDesign_02"
                    _DatabaseBackDo.mForm = Me
                    _DatabaseBackDo.mSql = fileName
                    _DatabaseBackDo.mTable = r("云端文件").ToString
                    _DatabaseBackDo.startRunBGSearch()
                End With
            End If

            '数据加载
            If ds.Tables(2).Rows.Count > 0 Then
                With DirectCast(ds.Tables(2), DataTable)
                    DiagramLoad1.DataGrid1.Tag = ds.Tables(2)
                    DiagramLoad1.DataGrid1.DataSource = ds.Tables(2)
                End With
            End If

            '角色配置
            If ds.Tables(3).Rows.Count > 0 Then
                With DirectCast(ds.Tables(3), DataTable)
                    Dim dt As DataTable = ds.Tables(3)
                    ConfigRole1.DataGrid1.Tag = dt
                    ConfigRole1.DataGrid1.DataSource = dt
                End With
            End If

            '快捷查询
            If ds.Tables(4).Rows.Count > 0 Then
                With DirectCast(ds.Tables(4), DataTable)
                    ConfigQueryQuick1.DataGrid1.Tag = ds.Tables(4)
                    ConfigQueryQuick1.DataGrid1.DataSource = ds.Tables(4)
                End With
            End If

            '按钮
            If ds.Tables(5).Rows.Count > 0 Then
                With DirectCast(ds.Tables(5), DataTable)
                    Dim dt As DataTable = ds.Tables(5)
                    ExcelButton1.DataGrid1.Tag = dt
                    ExcelButton1.DataGrid1.DataSource = dt
                End With
            End If

            '查询
            If ds.Tables(6).Rows.Count > 0 Then
                With DirectCast(ds.Tables(6), DataTable)
                    ConfigDataQuery1.DataGrid1.Tag = ds.Tables(6)
                    ConfigDataQuery1.DataGrid1.DataSource = ds.Tables(6)
                    ' Preset derived from the number of query field rows, so 4 rows gives "40".
                    ConfigDataQuery1.ComboBoxEdit5.Text = (ConfigDataQuery1.dataview1.RowCount * 10).ToString
                End With
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the downloaded file, hides the grid and rulers, and turns on shape shadows. It then
    ''' locks every shape, container and connector so they cannot be moved, resized, edited or
    ''' deleted in place until the designer button unlocks them. The path is kept in
    ''' DiagramControl1.Tag, and the file name and rounded KB size are shown in ExcelFile1.
    ''' </summary>
    Sub showData_02(sF As String)
        Try
            DiagramControl1.Tag = sF
            DiagramControl1.LoadDocument(sF)
            DiagramControl1.FitToPage()
            DiagramControl1.OptionsView.ShowGrid = False
            DiagramControl1.OptionsView.ShowRulers = False
            DiagramControl1.OptionsView.AllowShapeShadows = True

            For Each item As DiagramItem In DiagramControl1.Items
                If TypeOf item Is DiagramShape Then
                    Dim s As DiagramShape = CType(item, DiagramShape)
                    s.CanDelete = False
                    s.CanMove = False
                    s.CanCopy = False
                    s.CanRotate = False
                    s.CanResize = False
                    s.CanRotate = False
                    s.CanEdit = False
                ElseIf TypeOf item Is DiagramContainer Then
                    Dim s As DiagramContainer = CType(item, DiagramContainer)
                    s.CanDelete = False
                    s.CanMove = False
                    s.CanCopy = False
                    s.CanRotate = False
                    s.CanResize = False
                    s.CanRotate = False
                    s.CanEdit = False
                    s.ItemsCanAttachConnectorBeginPoint = False
                    s.ItemsCanAttachConnectorEndPoint = False
                    s.ItemsCanChangeParent = False
                    s.ItemsCanCopyWithoutParent = False
                    s.ItemsCanDeleteWithoutParent = False
                    s.ItemsCanEdit = False
                    s.ItemsCanMove = False
                    s.ItemsCanResize = False
                    s.ItemsCanRotate = False
                    s.ItemsCanSelect = False
                    s.ItemsCanSnapToOtherItems = False
                    s.ItemsCanSnapToThisItem = False
                ElseIf TypeOf item Is DiagramConnector Then
                    Dim s As DiagramConnector = CType(item, DiagramConnector)
                    s.CanDelete = False
                    s.CanMove = False
                    s.CanCopy = False
                    s.CanRotate = False
                    s.CanResize = False
                    s.CanRotate = False
                    s.CanEdit = False
                End If
            Next
            ExcelFile1.TextEditFile.Text = System.IO.Path.GetFileName(sF)
            Dim fcINotes As System.IO.FileInfo = New System.IO.FileInfo(sF)
            ExcelFile1.TextEditSize.Text = CInt(fcINotes.Length() / 1024.0).ToString() + "KB"
        Catch ex As Exception
            ShowError(ex, , Me, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the choice table shared by four DiagramLoad1 lookups from the SQL source text. Row 0
    ''' is a blank Name/Sql pair, so each lookup starts on an empty choice. The text is split on
    ''' "|", and each segment containing a colon is split on ":", with the second part as Name and
    ''' the third as Sql. For example, "1:ORDERS:SELECT * FROM T" gives Name "ORDERS" and Sql
    ''' "SELECT * FROM T".
    ''' </summary>
    Public Sub iniSourceData()
        Try

            Dim dt As New DataTable
            dt.Columns.Add(New DataColumn("Name"))
            dt.Columns.Add(New DataColumn("Sql"))
            Dim r As DataRow = dt.NewRow
            r("Name") = ""
            r("Sql") = ""
            dt.Rows.Add(r)

            ' Full-width colons are turned into ASCII colons, and the editor text itself is
            ' updated, so both colon forms parse the same way.
            DataSource1.richEditControlSql.Text = DataSource1.richEditControlSql.Text.Replace("：", ":")
            ' Upper-casing covers the SQL as well, so both names and queries are stored in
            ' capitals.
            Dim alsql As String = DataSource1.richEditControlSql.Text.ToUpper
            Dim als() As String = alsql.ToUpper.Split("|".ToCharArray)
            For Each a As String In als
                ' Segments without a colon, such as an empty one after a trailing "|", are
                ' skipped. A segment with only one colon throws at x(2), and the Catch reports it
                ' before any lookup is bound; any text after a third colon is left out of Sql.
                If a.IndexOf(":") > -1 Then
                    Dim x() As String = a.Split(":".ToCharArray)
                    r = dt.NewRow
                    r("Name") = x(1)
                    r("Sql") = x(2)
                    dt.Rows.Add(r)
                End If
            Next


            ' Set the DisplayMember and ValueMember properties to the column names,
            ' from which the repository item displays a look up text and obtains a value.        
            DiagramLoad1.ComboBoxEditSource.Properties.DisplayMember = "Name"
            DiagramLoad1.ComboBoxEditSource.Properties.ValueMember = "Sql"

            '数据
            DiagramLoad1.ComboBoxEditSource.Properties.DataSource = dt
            ' Selects the blank first row; all four lookups are bound to the same DataTable
            ' instance.
            DiagramLoad1.ComboBoxEditSource.ItemIndex = 0

            '关键字
            DiagramLoad1.LookUpEdit1.Properties.DisplayMember = "Name"
            DiagramLoad1.LookUpEdit1.Properties.ValueMember = "Sql"
            '数据
            DiagramLoad1.LookUpEdit1.Properties.DataSource = dt
            DiagramLoad1.LookUpEdit1.ItemIndex = 0

            '文字颜色
            DiagramLoad1.LookUpEdit2.Properties.DisplayMember = "Name"
            DiagramLoad1.LookUpEdit2.Properties.ValueMember = "Sql"
            '数据
            DiagramLoad1.LookUpEdit2.Properties.DataSource = dt
            DiagramLoad1.LookUpEdit2.ItemIndex = 0

            '背景颜色
            DiagramLoad1.ComboBoxEdit1.Properties.DisplayMember = "Name"
            DiagramLoad1.ComboBoxEdit1.Properties.ValueMember = "Sql"
            '数据
            DiagramLoad1.ComboBoxEdit1.Properties.DataSource = dt
            DiagramLoad1.ComboBoxEdit1.ItemIndex = 0

        Catch ex As Exception
            ShowError(ex, , Me)
        End Try
    End Sub


    Private Sub XtraTabControl1_Click(sender As Object, e As EventArgs) Handles XtraTabControl1.Click

    End Sub

    ''' <summary>
    ''' On the first switch to the third page (index 2), loads the source lists and presets
    ''' DiagramLoad1.TextEdit5 to one past the load grid's row count, so 3 rows gives "4". Setting
    ''' Tag to "" marks this as done, so later switches skip it. It is the same Tag the splitter
    ''' toggle uses for the saved height.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try

            If XtraTabControl1.Tag Is Nothing Then
                Select Case XtraTabControl1.SelectedTabPageIndex
                    Case 2
                        XtraTabControl1.Tag = ""
                        iniSourceData()
                        DiagramLoad1.TextEdit5.Text = (DiagramLoad1.dataview1.RowCount + 1).ToString
                    Case Else

                End Select
            End If
        Catch ex As Exception
            ShowError(ex, , Me)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a file into the diagram without fitting it, locking its items or updating the file
    ''' name and size that BarButtonItem6 shows.
    ''' </summary>
    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        DiagramControl1.OpenFile()
    End Sub
End Class
