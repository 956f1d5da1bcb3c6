''' <summary>
''' Sets up a window for configuring multi-series charts and simple charts for one UI id. On load,
''' the column names of the main data form's table fill the pick lists of the config controls, and
''' that table is shown in a grid. The window then hands its id and itself to the child chart and
''' config controls. Finally it starts a background query whose two tables come back through
''' showData_01.
''' </summary>
Public Class frmMainChartMul
    Public mUIID As String = ""
    Public mfrmMainData As frmMainData = Nothing
    Private toolTipController As DevExpress.Utils.ToolTipController

    Private Sub iniData()
        Try
            Dim mDtTree As DataTable = Nothing
            ' The form's own mDtTree is used when set; otherwise GridControl1.Tag must hold a
            ' DataSet, or the cast throws and the Catch below shows the error.
            If mfrmMainData.mDtTree IsNot Nothing Then
                mDtTree = mfrmMainData.mDtTree
            Else
                mDtTree = CType(mfrmMainData.GridControl1.Tag, DataSet).Tables(0)
            End If

            If mDtTree.Rows.Count > 0 Then
                ' The leading empty item lets the user pick no column. ConfigChart1 gets one only
                ' in ComboBoxEdit1, not in ComboBoxEdit2 or ComboBoxEdit3.
                ConfigChartMul1.ComboBoxEdit5.Properties.Items.Add("")
                ConfigChartMul1.TextEdit1.Properties.Items.Add("")
                ConfigChartMul1.ComboBoxEdit1.Properties.Items.Add("")
                For Each dc As DataColumn In mDtTree.Columns
                    ConfigChartMul1.ComboBoxEdit5.Properties.Items.Add(dc.ColumnName)
                    ConfigChartMul1.TextEdit1.Properties.Items.Add(dc.ColumnName)

                    ConfigChartMul1.ComboBoxEdit1.Properties.Items.Add(dc.ColumnName)
                Next

                ConfigChart1.ComboBoxEdit1.Properties.Items.Add("")
                For Each dc As DataColumn In mDtTree.Columns
                    ConfigChart1.ComboBoxEdit1.Properties.Items.Add(dc.ColumnName)
                    ConfigChart1.ComboBoxEdit2.Properties.Items.Add(dc.ColumnName)
                    ConfigChart1.ComboBoxEdit3.Properties.Items.Add(dc.ColumnName)
                Next
                ' ComboBoxEdit2 has no empty item, so index 0 selects the first real column.
                ConfigChart1.ComboBoxEdit2.SelectedIndex = 0
            End If
            ' The grid is bound even when the table has no rows.
            DataGrid1.DataSource = mDtTree

        Catch err As Exception
            ShowError(err, "", Me, False)
        End Try
    End Sub

    Public Sub getData_01()
        Dim mSqlMul As String = ""
        ' Doubling single quotes in mUIID keeps the id inside the SQL string literal.
        mSqlMul = "select CM_INDEX as 序号,CM_TITLE as 标题,CM_SELECT1 as 筛选字段1,CM_SELECT2 as 筛选字段2,CM_SERIES_NAME as 系列名称,CM_CHART as 图表类别,CM_CHART_SP as 特殊图表,CM_STRAT_COL as 开始列,CM_VALUE_ROW as 数值行,CM_SORT as 排序 from TNB_CHART_MUL where CM_UIID='" + Replace(mUIID, "'", "''") + "' order by CM_INDEX"
        Dim mSql As String = "select CH_NAME as 名称,CH_INDEX as 序号,CH_TYPE as 图表类别,CH_SERIES as 系列字段,CH_GROUP as 分组字段,CH_VALUE as 值字段,CH_SORT as 排序,CH_MAX as 最大显示,CH_3D as 三维显示,CH_SELECT as 数据筛选 from TNB_CHART where CH_UIID='" + Replace(mUIID, "'", "''") + "' order by CH_INDEX"
        Dim myDBBackDo As New DatabaseBackDo
        myDBBackDo.mType = "mul_sql_frmMainChartMul_01"
        myDBBackDo.mForm = Me
        ' Both queries go in one pipe-separated string, paired in order with table indices 0 and
        ' 1.
        myDBBackDo.mSql = mSqlMul + "|" + mSql + "|"
        myDBBackDo.mTable = "0|1|"
        myDBBackDo.startRunBGSearch()
    End Sub

    Public Sub showData_01(ds As DataSet)
        Try
            ' Tag keeps the same DataTable as DataSource. An empty result leaves that grid
            ' untouched.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim mDT As DataTable = ds.Tables(0)
                ConfigChartMul1.DataGrid1.Tag = mDT
                ConfigChartMul1.DataGrid1.DataSource = mDT
            End If

            If ds.Tables(1).Rows.Count > 0 Then
                Dim mDT As DataTable = ds.Tables(1)
                ConfigChart1.DataGrid1.Tag = mDT
                ConfigChart1.DataGrid1.DataSource = mDT
            End If
        Catch err As Exception
            ShowError(err, "", Me, False)
        End Try
    End Sub

    Private Sub frmMainChartMul_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Column lists fill before the children get their id. The query starts last, after the
        ' children are wired to this form.
        iniData()

        ConfigChartMul1.mUIID = mUIID
        ConfigChartMul1.mfrmMainChartMul = Me

        UiChartMul1.mUIID = mUIID
        UiChartMul1.mUiChartMul = UiChartMul1

        ConfigChart1.mUIID = mUIID
        ConfigChart1.mfrmMainChartMul = Me

        UiChart1.mUIID = mUIID
        UiChart1.mUiChart = UiChart1

        getData_01()
    End Sub

    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        ' Index 0 hides UiChart1 and index 1 shows it; any other index leaves it as it is.
        Select Case XtraTabControl1.SelectedTabPageIndex
            Case 0
                UiChart1.Visible = False
            Case 1
                UiChart1.Visible = True
        End Select
    End Sub
End Class
