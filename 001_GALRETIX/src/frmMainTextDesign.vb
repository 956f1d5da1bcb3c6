''' <summary>
''' Configuration of a text page (frmMainText, UI_TYPE 6) for page mUIID: its SQL (TNB_SQL), its
''' buttons (TNB_BUTTON) and roles (TNB_UI_ROLE). Each panel saves itself.
''' </summary>
Public Class frmMainTextDesign
    ''' <summary>
    ''' Page ID: Load hands it to all three panels and getData_01 filters every query by it, so it
    ''' must be set before the form loads.
    ''' </summary>
    Public mUIID As String = ""

    Private Sub frmMainTextDesign_Load(sender As Object, e As EventArgs) Handles Me.Load
        DataSource1.mUIID = mUIID
        DataSource1.mDataSource = DataSource1
        ExcelButton1.mUIID = mUIID
        ExcelButton1.mExcelButton = ExcelButton1
        ConfigRole1.mUIID = mUIID
        ConfigRole1.mConfigRole = ConfigRole1
        getData_01()
    End Sub

    ''' <summary>
    ''' Queries joined with "|"; showData_01 reads Tables(0) to Tables(2) in this order.
    ''' </summary>
    Sub getData_01()
        ' Doubling single quotes keeps an ID containing an apostrophe inside the SQL literal, e.g.
        ' O'B becomes O''B.
        Dim sUIID As String = Replace(mUIID, "'", "''")
        Dim msql01 As String = "SELECT BS_SQL FROM TNB_SQL where BS_UID='" & sUIID & "'"
        Dim msql02 As String = "SELECT EBT_NAME as 按钮名称,EBT_ICON as 按钮图标,EBT_SP_SHOW as 显示存储过程,EBT_SP01 as 点击存储过程,EBT_FUCTION as 执行系统函数,EBT_SP02 as 点击后存储过程,EBT_ENDDO as 通过后执行,EBT_END_UIID as 执行后打开页面,EBT_END_SELECT as 打开页面筛选,EBT_DOUBLE_CLICK as 允许双击执行,EBT_ACTIVE as 启用,EBT_INDEX as 排序,EBT_END_OPEN as 弹窗打开,EBT_END_SIZE as 弹窗尺寸,EBT_PARM as 页面参数," &
            "EBT_END_UIID_NAME as 打开页面名称,EBT_END_TYPE as 打开类别,EBT_DC_TIPS as 打开提醒,EBT_SHOW_TYPE as 显示类别,EBT_ALIGN as 按钮对齐," &
            "EBT_APPOINT_UIID as 指定页面ID,EBT_APPOINT_UIID_NAME as 指定页面名称 " &
            "from TNB_BUTTON where EBT_UIID='" & sUIID & "' order by EBT_INDEX"
        Dim msql03 As String = "SELECT UR_ROLE_NAME as 角色名称,UR_INDEX as 序号,UR_ROLE_ID as 角色ID,UR_START as 直接启动,UR_APPLY_NAME as 应用名称,UR_APPLY as 我的应用,UR_ICON as 图标,UR_ADD as 新增,UR_DEL as 删除,UR_MODIFY as 修改,UR_SAVE as 导出,UR_CHART as 图表,UR_BUTTON1 as 按钮1,UR_BUTTON2 as 按钮2,UR_BUTTON3 as 按钮3,UR_OBJECT_DEPT as 部门对象,UR_OBJECT_PRJ as 项目对象,UR_OBJECT_FEE as 科目对象,UR_NEW_BILL as 新建单据,UR_OBJECT_MODEL as 模板,UR_OBJECT_SITE as 公司,UR_CONFIG as 配置,UR_SQL as Sql from TNB_UI_ROLE where UR_UIID='" & sUIID & "'"
        Dim dbd As New DatabaseBackDo
        dbd.mType = "mul_sql_frmMainTextDesign_01"
        dbd.mForm = Me
        ' Each query ends with "|", and mTable gives one result index per query in the same order,
        ' so adding a query needs another index here and a matching read in showData_01.
        dbd.mSql = msql01 & "|" & msql02 & "|" & msql03 & "|"
        dbd.mTable = "0|1|2|"
        ' mType identifies this request to DatabaseBackDo, and mForm is the form the results
        ' belong to.
        dbd.startRunBGSearch()
    End Sub

    Sub showData_01(ByVal ds As DataSet)
        Try
            ' An empty result leaves that panel as it was; only the first TNB_SQL row is used.
            If ds.Tables(0).Rows.Count > 0 Then
                DataSource1.richEditControlSql.Text = ds.Tables(0).Rows(0)("BS_SQL").ToString
            End If
            If ds.Tables(1).Rows.Count > 0 Then
                ' Tag and DataSource are given the same DataTable instance.
                ExcelButton1.DataGrid1.Tag = ds.Tables(1)
                ExcelButton1.DataGrid1.DataSource = ds.Tables(1)
            End If
            If ds.Tables(2).Rows.Count > 0 Then
                ConfigRole1.DataGrid1.Tag = ds.Tables(2)
                ConfigRole1.DataGrid1.DataSource = ds.Tables(2)
            End If
        Catch ex As Exception
            ShowError(ex, "frmMainTextDesign", Me, False)
        End Try
    End Sub
End Class
