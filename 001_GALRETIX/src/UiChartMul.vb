' Draws a multi-series chart whose layout, filters and data come from configuration tables keyed
' by mUIID. getData_01 requests the source SQL, the chart row for mIndex and the tree-field rows
' in one background request. showData_01 keeps that dataset in mDsData_01, splices mQuery into the
' source SQL and starts a second request for the chart data. showData_02 turns that data into one
' series per distinct series value, first rolling it into a tree table when tree rows exist, and
' builds the right-click menu once. Menu clicks, chart-type changes and timer ticks all rerun
' showData_01 from mDsData_01, so it must be filled before any of them fire.
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraCharts

Public Class UiChartMul
    ''' <summary>
    ''' Key for every configuration query; single quotes are doubled before it is put into SQL.
    ''' </summary>
    Public Property mUIID As String = ""

    ''' <summary>
    ''' Instance handed to each background request as mObject; DoMenu also uses its Tag to keep the
    ''' document's original caption.
    ''' </summary>
    Public Property mUiChartMul As UiChartMul = Nothing

    ''' <summary>
    ''' Document whose caption DoMenu rewrites to show the chosen filter.
    ''' </summary>
    Public mBD As BaseDocument = Nothing

    ''' <summary>
    ''' Filter text for the source SQL; showData_01 always takes it in place of its own sQuery
    ''' argument, and it must begin with " and " to join an existing where clause.
    ''' </summary>
    Public Property mQuery As String = ""

    ''' <summary>
    ''' Matched against CM_INDEX to pick the chart row; showData_02 reads only the first row
    ''' returned.
    ''' </summary>
    Public Property mIndex As Integer = 0

    ''' <summary>
    ''' Ticks to wait between automatic refreshes; the timer is only started when this is above
    ''' zero.
    ''' </summary>
    Public mTime As Integer = 0

    ''' <summary>
    ''' Tick counter compared with mTime; with mTime = 3 it runs 0,1,2,3 and the fourth tick
    ''' refreshes and resets it, so a refresh comes every mTime + 1 ticks.
    ''' </summary>
    Public mTimeNow As Integer = 0

    ''' <summary>
    ''' Set on the first draw so the popup menu is built only once per instance.
    ''' </summary>
    Private mBooPop As Boolean = False

    ''' <summary>
    ''' Configuration from getData_01: table 0 holds the source SQL, table 1 the chart row, table 2
    ''' the tree-field rows.
    ''' </summary>
    Private mDsData_01 As DataSet = Nothing

    ''' <summary>
    ''' Latest chart data; set to Nothing before every redraw.
    ''' </summary>
    Private mDsData_02 As DataSet = Nothing

    ''' <summary>
    ''' DataTable.Select filter from the last filter menu item; empty selects every row.
    ''' </summary>
    Private mSelect As String = ""

    ''' <summary>
    ''' Label visibility given to each new series, so it survives redraws.
    ''' </summary>
    Private mBooShowLabel As Boolean = True

    ''' <summary>
    ''' ViewType name picked from the chart menu; when not empty it replaces CM_CHART for every
    ''' series.
    ''' </summary>
    Private mChartType As String = ""


    ''' <summary>
    ''' Starts the first step of the load; nothing is drawn until the returned dataset reaches
    ''' showData_01.
    ''' </summary>
    Public Sub getData_01()

        Me.progressPanelMain.Description = "开始获取当前页面数据配置..."


        Dim strSql As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL" &
            " where BS_UID='" & Replace(mUIID, "'", "''") & "'"


        ' Chart settings row; its CM_SELECT, CM_SERIES, CM_CHART, CM_STRAT_COL and CM_SORT columns
        ' drive showData_02.
        Dim strChart As String = "SELECT CM_ID, CM_UIID, CM_TITLE, CM_SELECT1, CM_SELECT2, CM_SERIES_TYPE, CM_SERIES_NAME, CM_CHART,CM_CHART_SP, CM_VALUE_ROW, CM_STRAT_COL,CM_SORT, CM_INDEX, CM_CUSER," &
           " CM_UPDATE FROM TNB_CHART_MUL" &
            " where CM_INDEX=" & mIndex & " and CM_UIID='" & Replace(mUIID, "'", "''") & "'" &
            " order by CM_INDEX"

        ' Tree-field rows ordered by DT_INDEX; that order fixes the order of value columns in
        ' getTreeDataTable.
        Dim strTree As String = "SELECT DT_ID, DT_UIID, DT_TREE_NAME, DT_TREE_01, DT_TREE_02, DT_TREE_03, DT_FIELD, DT_DATA_TYPE, DT_FIELD_NAME, DT_SELECT, DT_CLICK_UIID, DT_CLICK_NAME, DT_CLICK_SELECT, DT_SUM, DT_CUSER, DT_CDATE, " &
            " DT_INDEX FROM TNB_TREE_DATA" &
            " where DT_UIID='" & Replace(mUIID, "'", "''") & "'" &
            " order by DT_INDEX"


        Dim strNet As New DatabaseBackDo
        strNet.mType = "mul_sql_UiChartMul_01"
        strNet.mObject = mUiChartMul
        ' The three statements are sent as one "|"-separated string, and mTable "0|1|2|" names the
        ' table index for each, matching the indexes showData_01 and showData_02 read.
        strNet.mSql = strSql & "|" & strChart & "|" & strTree & "|"
        strNet.mTable = "0|1|2|"
        strNet.startRunBGSearch()



    End Sub

    ''' <summary>
    ''' Second step: checks the configuration, builds the final source SQL and requests the chart
    ''' data; every redraw path comes through here.
    ''' </summary>
    Public Sub showData_01(ds As DataSet, Optional sQuery As String = "")
        Me.progressPanelMain.Tag = ""
        Me.progressPanelMain.Description = "配置获取完成，开始获得页面数据..."
        mDsData_01 = ds
        ' The argument is replaced here, so the filter always comes from mQuery.
        sQuery = mQuery
        Try


            ' A page without a chart row stops here with a message and the progress panel hidden.
            If ds.Tables(1).Rows.Count = 0 Then
                MsgBox("当前页面没有配置图表！" & vbCrLf & mUIID, vbInformation, "系统提示")
                Me.progressPanelMain.Visible = False
                Return
            End If

            ' Without a TNB_SQL row only the progress panel is hidden and no data request is made.
            If ds.Tables(0).Rows.Count > 0 Then

                Dim strSourceSql As String = ds.Tables(0).Rows(0)("BS_SQL").ToString


                ' A blank source SQL returns without requesting data.
                If strSourceSql.Trim = "" Then

                    Return

                End If

                Dim sGlobalValue As String = strSourceSql.ToUpper
                Call getGlobalValue(sGlobalValue, "")
                ' Lowercased so the searches for "exec", "order", "where" and "$query$" below
                ' match whatever case was stored; it is uppercased again before sending.
                strSourceSql = strSourceSql.ToLower


                ' A BS_SQL holding "|" keeps only the third ":" part of its first "|" segment;
                ' "a:b:select x from t|..." becomes "select x from t".
                If strSourceSql.IndexOf("|") > -1 Then strSourceSql = strSourceSql.Split("|")(0).Split(":")(2)


                ' For plain selects the filter goes before any trailing order clause: "select *
                ' from t where x=1 order by y" with " and z=2" becomes "select * from t where x=1
                ' and z=2 order by y"; without a where clause " where 1=1 " is added first.
                If sQuery <> "" Then
                    If strSourceSql.IndexOf("exec ") = -1 Then
                        Dim strLast As String = ""
                        If strSourceSql.IndexOf("order") > -1 Then strLast = Strings.Right(strSourceSql, strSourceSql.Length - strSourceSql.IndexOf("order"))

                        If strSourceSql.IndexOf("where") > -1 Then
                            strSourceSql = Replace(strSourceSql, strLast, "") & sQuery & " " & strLast

                        Else
                            strSourceSql = Replace(strSourceSql, strLast, "") & " where 1=1 " & sQuery & " " & strLast
                        End If
                        ' A source containing " 1<>1 and " loses that condition once a filter has
                        ' been added.
                        strSourceSql = strSourceSql.Replace(" 1<>1 and ", " ")
                    Else
                        ' Stored procedure calls take the filter only at the $query$ placeholder.
                        strSourceSql = strSourceSql.Replace("$query$", sQuery)
                    End If

                End If

                ' Clears any placeholder left when no filter was given.
                strSourceSql = strSourceSql.Replace("$query$", "")
                ' The whole statement, filter values included, is sent in upper case.
                strSourceSql = strSourceSql.ToUpper
                Dim strNet As New DatabaseBackDo
                ' Uses its own request type; showData_02 expects the resulting rows in table 0.
                strNet.mType = "single_sql_UiChartMul_02"
                strNet.mObject = mUiChartMul
                strNet.mSql = strSourceSql
                strNet.startRunBGSearch()

            Else
                Me.progressPanelMain.Visible = False
            End If

        Catch ex As Exception
            ShowError(ex, "showData_02", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' The caption is a ViewType name from the chart submenu; it is stored and the chart is
    ''' requeried and redrawn with it.
    ''' </summary>
    Private Sub DoMenuChart(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try

            mChartType = e.Item.Caption
            mDsData_02 = Nothing
            Call showData_01(mDsData_01)

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the show-values and hide-values items without requerying; every other item is a
    ''' filter whose Tag holds a Select expression, empty for the show-all item.
    ''' </summary>
    Private Sub DoMenu(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try


            Select Case e.Item.Caption


                ' Only existing series are changed here; mBooShowLabel carries the choice into
                ' series made by later redraws.
                Case "显示数值"
                    For Each s As Series In chartControl1.Series
                        s.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                    Next
                    mBooShowLabel = True
                    Return
                Case "不显示数值"
                    For Each s As Series In chartControl1.Series
                        s.LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
                    Next
                    mBooShowLabel = False
                    Return
                Case Else

            End Select

            ' The first filter click saves the original caption in Tag, so later clicks replace
            ' the bracketed suffix instead of stacking it: "Sales" becomes "Sales [ East ]", then
            ' "Sales [ West ]".
            If mUiChartMul.Tag Is Nothing Then mUiChartMul.Tag = mBD.Caption
            mBD.Caption = mUiChartMul.Tag.ToString & " [ " & e.Item.Caption & " ]"
            mSelect = e.Item.Tag.ToString
            mDsData_02 = Nothing
            Call showData_01(mDsData_01)

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Third step: reshapes the returned data when tree rows exist, builds the popup menu once,
    ''' then makes one series per distinct series value.
    ''' </summary>
    Public Sub showData_02(ds As DataSet)

        Dim Ifields As String = ""
        Dim i As Integer = 0

        Try
            ' The first chart row drives all of this drawing.
            Dim drSet As DataRow = mDsData_01.Tables(1).Rows(0)

            ' With tree rows configured, the raw rows are replaced by getTreeDataTable's rolled-up
            ' table; dropping ID and UPID leaves the tree-name, SX and OTHER columns at 0 to 2 and
            ' the value columns after them.
            If mDsData_01.Tables(2).Rows.Count > 0 Then
                Dim tmpTable = getTreeDataTable(ds, New String() {""})
                tmpTable.Columns.Remove("ID")
                tmpTable.Columns.Remove("UPID")

                ' CM_SORT 1 sorts ascending, any larger value descending, over every column from
                ' CM_STRAT_COL on; with value columns A and B from index 3 the sort string is "A,B
                ' ASC".
                If CInt(drSet("CM_SORT").ToString) > 0 Then
                    Ifields = ""
                    For i = CInt(drSet("CM_STRAT_COL").ToString) To tmpTable.Columns.Count - 1
                        Ifields = Ifields & tmpTable.Columns(i).ColumnName & ","
                    Next
                    If Ifields <> "" Then
                        clearLastDouHao(Ifields)
                        If drSet("CM_SORT").ToString = "1" Then
                            tmpTable.DefaultView.Sort = Ifields & " ASC"
                        Else
                            tmpTable.DefaultView.Sort = Ifields & " DESC"
                        End If

                        tmpTable = tmpTable.DefaultView.ToTable
                    End If
                End If

                ' The tree table takes index 0, so the menu and series code below read it the same
                ' way as raw data.
                ds.Tables.RemoveAt(0)
                ds.Tables.Add(tmpTable)
                mDsData_02 = ds
            Else
                mDsData_02 = ds
            End If



            ' Later redraws reuse this menu, so its filter items list only the values present in
            ' the first data loaded.
            If mBooPop = False Then
                mBooPop = True
                ' The whole menu, show/hide and chart-type items included, is built only when
                ' CM_SELECT1 is set.
                If Not drSet("CM_SELECT1").ToString = "" Then


                    Dim xx As DevExpress.XtraBars.BarSubItem = New DevExpress.XtraBars.BarSubItem
                    xx.Caption = "显示"

                    PopupMenu1.AddItem(xx)

                    Dim groupShow As New DevExpress.XtraBars.BarButtonItem(BarManager1, "显示数值")
                    groupShow.Tag = ""
                    AddHandler groupShow.ItemClick, AddressOf DoMenu
                    xx.AddItem(groupShow)


                    Dim groupShow02 As New DevExpress.XtraBars.BarButtonItem(BarManager1, "不显示数值")
                    groupShow02.Tag = ""
                    AddHandler groupShow02.ItemClick, AddressOf DoMenu
                    xx.AddItem(groupShow02)

                    Dim groupAll As New DevExpress.XtraBars.BarButtonItem(BarManager1, "全部")
                    groupAll.Tag = ""
                    AddHandler groupAll.ItemClick, AddressOf DoMenu
                    PopupMenu1.AddItem(groupAll)

                    If Not drSet("CM_SELECT1").ToString = "" Then
                        Dim subitem1 As DevExpress.XtraBars.BarSubItem = New DevExpress.XtraBars.BarSubItem
                        subitem1.Caption = "筛选1"

                        PopupMenu1.AddItem(subitem1)
                        Dim tmpStr As String = ""
                        ' Each distinct value gets one item, tracked in a "|"-joined string; its
                        ' Tag becomes a Select expression such as "REGION='East'" that DoMenu
                        ' stores in mSelect.
                        For Each dr As DataRow In ds.Tables(0).Rows
                            If tmpStr.IndexOf(dr(drSet("CM_SELECT1").ToString).ToString & "|") = -1 Then
                                tmpStr = tmpStr & dr(drSet("CM_SELECT1").ToString).ToString & "|"
                                Dim group As New DevExpress.XtraBars.BarButtonItem(BarManager1, dr(drSet("CM_SELECT1").ToString).ToString)
                                group.Tag = drSet("CM_SELECT1").ToString & "='" & dr(drSet("CM_SELECT1").ToString).ToString & "'"
                                AddHandler group.ItemClick, AddressOf DoMenu
                                subitem1.AddItem(group)
                            End If
                        Next
                    End If

                    ' Same as the first filter submenu, for the CM_SELECT2 column.
                    If Not drSet("CM_SELECT2").ToString = "" Then
                        Dim subitem2 As DevExpress.XtraBars.BarSubItem = New DevExpress.XtraBars.BarSubItem
                        subitem2.Caption = "筛选2"

                        PopupMenu1.AddItem(subitem2)
                        Dim tmpStr As String = ""
                        For Each dr As DataRow In ds.Tables(0).Rows
                            If tmpStr.IndexOf(dr(drSet("CM_SELECT2").ToString).ToString & "|") = -1 Then
                                tmpStr = tmpStr & dr(drSet("CM_SELECT2").ToString).ToString & "|"
                                Dim group As New DevExpress.XtraBars.BarButtonItem(BarManager1, dr(drSet("CM_SELECT2").ToString).ToString)
                                group.Tag = drSet("CM_SELECT2").ToString & "='" & dr(drSet("CM_SELECT2").ToString).ToString & "'"
                                AddHandler group.ItemClick, AddressOf DoMenu
                                subitem2.AddItem(group)
                            End If
                        Next
                    End If
                    Dim chartsC As DevExpress.XtraBars.BarSubItem = New DevExpress.XtraBars.BarSubItem
                    chartsC.Caption = "图表"

                    PopupMenu1.AddItem(chartsC)
                    For Each s As String In [Enum].GetNames(GetType(DevExpress.XtraCharts.ViewType))
                        ' Create a menu item for each series view type specified in the DevExpress.XtraCharts.ViewType enumeration.
                        Dim group As New DevExpress.XtraBars.BarButtonItem(BarManager1, s)
                        ' Assign the series view type to the group's Tag property.
                        group.Tag = s
                        ' Assign the DoMenuChart click event handler to handle the menu item click events. 
                        AddHandler group.ItemClick, AddressOf DoMenuChart
                        chartsC.AddItem(group)
                    Next
                End If
            End If

            ' Series animate whenever their data changes.
            chartControl1.AnimationStartMode = ChartAnimationMode.OnDataChanged

            chartControl1.Series.Clear()
            chartControl1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.True
            Dim tmpName As String = ""
            Dim aList = New List(Of Series)
            ' Only rows passing mSelect are drawn, and each distinct CM_SERIES_NAME value among
            ' them becomes one series.
            For Each dr As DataRow In ds.Tables(0).Select(mSelect)
                Dim sName As String = dr(drSet("CM_SERIES_NAME").ToString).ToString
                If tmpName.IndexOf(sName & "|") = -1 Then
                    tmpName = tmpName & sName & "|"
                    Dim chart As String = ""
                    ' The menu choice overrides CM_CHART; CM_CHART_SP then overrides both per
                    ' series, so "Sales=Bar|Cost=Line" draws Sales as Bar even after Pie was
                    ' picked.
                    If mChartType = "" Then
                        chart = drSet("CM_CHART").ToString
                    Else
                        chart = mChartType
                    End If


                    Dim spStr As String = drSet("CM_CHART_SP").ToString

                    If spStr.Trim <> "" Then
                        For Each s As String In spStr.Split("|")
                            If s.IndexOf("=") > -1 Then
                                If sName = s.Split("=")(0) Then
                                    chart = s.Split("=")(1)
                                    Exit For
                                End If
                            End If

                        Next

                    End If


                    Dim viewType0 As ViewType = DevExpress.XtraCharts.ViewType.Line
                    ' getViewType gives the name's position in the enum name list, 0 when nothing
                    ' matches.
                    viewType0 = getViewType(chart.ToLower)
                    ' Each series sums its own rows, chosen by "seriesfield='name'", for every
                    ' column from CM_STRAT_COL on; the text column index is converted to Integer
                    ' on the call.
                    Dim newSeries = CreateSeries(sName, viewType0, ds, drSet("CM_SERIES_NAME").ToString & "='" & sName & "'", drSet("CM_STRAT_COL").ToString)
                    aList.Add(newSeries)

                End If


            Next

            ' Series are added in one call after the old ones were cleared above.
            If aList.Count > 0 Then chartControl1.Series.AddRange(aList.ToArray)


        Catch ex As Exception
            ShowError(ex, "showData_02", Nothing, False)
        End Try

        ' Runs after the Try, so the timer is restarted and the progress panel hidden even when
        ' drawing failed.
        If mTime > 0 Then
            Me.Timer1.Enabled = True
        End If
        Me.progressPanelMain.Visible = False
    End Sub

    ''' <summary>
    ''' Returns the position of the case-insensitive match in Enum.GetNames order; callers pass
    ''' lower-case names, and an unknown name returns 0.
    ''' </summary>
    Private Function getViewType(sType As String) As Integer
        Dim iView As Integer = 0
        Try


            Dim yy As Integer = 0
            For Each s As String In [Enum].GetNames(GetType(DevExpress.XtraCharts.ViewType))
                If s.ToLower = sType Then
                    iView = yy
                    Exit For
                End If
                yy = yy + 1
            Next
        Catch ex As Exception

        End Try
        Return iView
    End Function

    ''' <summary>
    ''' Builds one point per column from colIndex on, named after the column, with the summed value
    ''' of that column over rows matching sel; rows East with Jan 10 and Jan 5 give point Jan = 15.
    ''' </summary>
    Private Function CreateSeries(ByVal caption As String, ByVal viewType As DevExpress.XtraCharts.ViewType, ds As DataSet, sel As String, colIndex As Integer) As DevExpress.XtraCharts.Series
        Dim newSeries As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series(caption, viewType)
        For i As Integer = colIndex To ds.Tables(0).Columns.Count - 1
            Dim tmpStr = ds.Tables(0).Columns(i).ColumnName
            ' Type "3" sums numeric values; no matching rows gives "0", so the series still gets a
            ' zero point.
            Dim dValue As Decimal = getSumResultNew(ds, 0, "3", sel, ds.Tables(0).Columns(i).ColumnName)

            newSeries.Points.Add(New SeriesPoint(tmpStr, New Double() {Convert.ToDouble(dValue)}))
        Next i

        ' Point labels show the series name rather than the value.
        newSeries.Label.PointOptions.PointView = DevExpress.XtraCharts.PointView.SeriesName

        newSeries.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Auto
        If mBooShowLabel Then
            newSeries.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        Else
            newSeries.LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
        End If


        Return newSeries
    End Function


    ''' <summary>
    ''' Opens a dialog listing the series names; after it closes, the series whose name equals the
    ''' chosen text is switched to the Line view, whatever type was picked.
    ''' </summary>
    Private Sub chartControl1_DoubleClick(sender As Object, e As EventArgs) Handles chartControl1.DoubleClick
        Try
            Dim ObjFrmChart = New frmChartType

            For Each s As Series In chartControl1.Series
                ObjFrmChart.ComboBoxEdit1.Properties.Items.Add(s.Name)
            Next

            ObjFrmChart.ShowDialog()


            Dim viewType0 As ViewType = DevExpress.XtraCharts.ViewType.Line
            viewType0 = getViewType("line".ToLower)
            ' Iterate through the series collection of the chart.
            For Each chartSeries As Series In chartControl1.Series
                If ObjFrmChart.ComboBoxEdit1.Text = chartSeries.Name Then
                    chartSeries.ChangeView(viewType0)
                    Exit For
                End If
            Next chartSeries
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Only the right button opens the popup menu, shown at the cursor's screen position.
    ''' </summary>
    Private Sub chartControl1_MouseDown(sender As Object, e As MouseEventArgs) Handles chartControl1.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        PopupMenu1.ShowPopup(Cursor.Position)
    End Sub

    ''' <summary>
    ''' Each tick either counts up or, when the count reaches mTime, clears the data and reloads
    ''' through showData_01.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            If mTime = mTimeNow Then
                mTimeNow = 0

                mDsData_02 = Nothing
                Call showData_01(mDsData_01)

            Else

                mTimeNow += 1
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub


    ''' <summary>
    ''' 获取树形表格,防止配置错误,数据树形表格字段为3个或2个或1个
    ''' </summary>
    ''' <param name="ds">需要获取数据的数据集</param>
    ''' <param name="sField">配置表需要加入其他字段名称,多个可以用逗号隔开</param>
    ''' <returns>符合树形表格的datatable</returns>
    Public Function getTreeDataTable(ds As DataSet, sField() As String) As DataTable
        ' The result has ID, UPID, a column named by DT_TREE_NAME, SX for the node's Select
        ' expression, OTHER for its matching row count, and then one column per tree-field row
        ' typed by DT_DATA_TYPE.
        Dim dt_NET As DataTable = Nothing
        Try
            Dim dr As DataRow = Me.mDsData_01.Tables(2).Rows(0)
            dt_NET = New DataTable
            dt_NET.Columns.Add("ID", GetType(String))
            dt_NET.Columns.Add("UPID", GetType(String))
            dt_NET.Columns.Add(dr("DT_TREE_NAME").ToString, GetType(String))
            dt_NET.Columns.Add("SX", GetType(String))
            dt_NET.Columns.Add("OTHER", GetType(String))

            ' Type "0" and "3" columns are Double, "1" Integer, "2" String; any other type adds no
            ' column.
            For Each dr_c As DataRow In Me.mDsData_01.Tables(2).Rows
                Select Case dr_c("DT_DATA_TYPE").ToString
                    Case "0"
                        dt_NET.Columns.Add(dr_c("DT_FIELD_NAME").ToString, GetType(Double))
                    Case "1"
                        dt_NET.Columns.Add(dr_c("DT_FIELD_NAME").ToString, GetType(Integer))
                    Case "2"
                        dt_NET.Columns.Add(dr_c("DT_FIELD_NAME").ToString, GetType(String))
                    Case "3"
                        dt_NET.Columns.Add(dr_c("DT_FIELD_NAME").ToString, GetType(Double))
                    Case Else

                End Select

            Next

            Dim tmp As String = ""

            Dim ilid As Integer = 0

            Dim sTree As String = ""
            Dim sTree_01 As String = ""
            Dim ilid_01 As Integer = 0
            ' Last array index: five fixed columns plus one per tree-field row, so three rows give
            ' 7 and an array of 8 values.
            Dim ilSx As Integer = 5 + Me.mDsData_01.Tables(2).Rows.Count - 1

            For Each dr_data As DataRow In ds.Tables(0).Rows
                Dim sField_01 As String = dr("DT_TREE_01").ToString, sValue_01 As String = dr_data(sField_01).ToString
                ' Each distinct DT_TREE_01 value becomes one top-level node, tracked with "|"
                ' markers.
                If sTree.IndexOf("|" & sValue_01 & "|") = -1 Then
                    sTree = sTree & "|" & sValue_01 & "|"
                    sTree_01 = sTree_01 & sValue_01 & "|"
                    tmp = tmp & sTree_01 & "◆1◆"
                    ilid_01 = ilid

                    Dim objNet_01(ilSx) As String

                    objNet_01(0) = ilid.ToString
                    objNet_01(1) = ""
                    objNet_01(2) = sValue_01
                    objNet_01(3) = sField_01 & "='" & sValue_01 & "'"
                    ' OTHER holds how many raw rows match this node.
                    objNet_01(4) = ds.Tables(0).Select(objNet_01(3)).Length.ToString
                    Dim kkk As Integer = 5
                    Dim bNot As Boolean = False
                    For Each dr1 As DataRow In Me.mDsData_01.Tables(2).Rows

                        ' DT_SELECT is appended to the node's condition, so it must begin with "
                        ' and ", as in "REGION='East' and TYPE='A'".
                        Dim sSel As String = objNet_01(3) & " " & dr1("DT_SELECT").ToString
                        Dim tmpStr As String = ""
                        ' With a type "2" column, a node that has rows and a second level
                        ' configured is left out, so only its child rows show.
                        If dr1("DT_DATA_TYPE").ToString = "2" And
                            CInt(objNet_01(4)) > 0 And
                            dr("DT_TREE_02").ToString <> "" Then
                            tmpStr = ""
                            bNot = True
                        Else
                            tmpStr = getSumResultNew(ds, 0, dr1("DT_DATA_TYPE").ToString, sSel, dr1("DT_FIELD").ToString)
                        End If
                        objNet_01(kkk) = tmpStr

                        kkk = kkk + 1
                    Next

                    If bNot = False Then dt_NET.Rows.Add(objNet_01)
                    ' The ID counter moves on even for a skipped node, so IDs stay unique and its
                    ' children still point to ilid_01.
                    ilid = ilid + 1

                    Try

                        Dim sTree_02 As String = ""
                        Dim sTree_021 As String = ""
                        Dim ilid_02 As Integer = 0
                        ' Second-level nodes come only from rows matching the parent value, and
                        ' each gets the parent's ID as UPID.
                        For Each dr_02 As DataRow In ds.Tables(0).Select(sField_01 & "='" & sValue_01 & "'")
                            Dim sField_02 As String = dr("DT_TREE_02").ToString
                            If sField_02.Trim <> "" Then
                                Dim sValue_02 As String = dr_02(sField_02).ToString
                                If sTree_02.IndexOf("|" & sValue_02 & "|") = -1 Then

                                    sTree_02 = sTree_02 & "|" & sValue_02 & "|"
                                    sTree_021 = sTree_021 & sTree_01 & sValue_02 & "|"
                                    tmp = tmp & sTree_021 & "◆2◆"
                                    ilid_02 = ilid

                                    Dim objNet_02(ilSx) As String
                                    objNet_02(0) = ilid_02.ToString
                                    objNet_02(1) = ilid_01.ToString
                                    objNet_02(2) = sValue_02
                                    objNet_02(3) = sField_01 & "='" & sValue_01 & "'" & " and " & sField_02 & "='" & sValue_02 & "'"
                                    objNet_02(4) = ds.Tables(0).Select(objNet_02(3)).Length.ToString
                                    Dim kkk2 As Integer = 5
                                    Dim bNot2 As Boolean = False
                                    For Each dr2 As DataRow In Me.mDsData_01.Tables(2).Rows

                                        Dim sSel As String = objNet_02(3) & " " & dr2("DT_SELECT").ToString
                                        Dim tmpStr As String = ""
                                        ' The same rule as the first level, this time when a third
                                        ' level is configured.
                                        If dr2("DT_DATA_TYPE").ToString = "2" And
                            CInt(objNet_02(4)) > 0 And
                            dr("DT_TREE_03").ToString <> "" Then
                                            tmpStr = ""
                                            bNot2 = True
                                        Else
                                            tmpStr = getSumResultNew(ds, 0, dr2("DT_DATA_TYPE").ToString, sSel, dr2("DT_FIELD").ToString)
                                        End If

                                        objNet_02(kkk2) = tmpStr


                                        kkk2 = kkk2 + 1
                                    Next

                                    If bNot2 = False Then dt_NET.Rows.Add(objNet_02)
                                    ilid = ilid + 1


                                    Try


                                        Dim sTree_03 As String = ""
                                        Dim sTree_031 As String = ""
                                        Dim ilid_03 As Integer = 0
                                        ' Third-level nodes are always added, with OTHER left
                                        ' empty.
                                        For Each dr_03 As DataRow In ds.Tables(0).Select(sField_01 & "='" & sValue_01 & "'" & " and " & sField_02 & "='" & sValue_02 & "'")
                                            Dim sField_03 As String = dr("DT_TREE_03").ToString
                                            If sField_03.Trim <> "" Then
                                                Dim sValue_03 As String = dr_03(sField_03).ToString
                                                If sTree_03.IndexOf("|" & sValue_03 & "|") = -1 Then
                                                    sTree_03 = sTree_03 & "|" & sValue_03 & "|"
                                                    sTree_031 = sTree_031 & sTree_021 & sValue_03 & "|"
                                                    tmp = tmp & sTree_031 & "◆3◆"
                                                    ilid_03 = ilid

                                                    Dim objNet_03(ilSx) As String
                                                    objNet_03(0) = ilid_03.ToString
                                                    objNet_03(1) = ilid_02.ToString
                                                    objNet_03(2) = sValue_03
                                                    objNet_03(3) = sField_01 & "='" & sValue_01 & "'" & " and " & sField_02 & "='" & sValue_02 & "'" & " and " & sField_03 & "='" & sValue_03 & "'"
                                                    objNet_03(4) = ""
                                                    Dim kkk3 As Integer = 5
                                                    For Each dr3 As DataRow In Me.mDsData_01.Tables(2).Rows
                                                        Dim sSel As String = objNet_03(3) & " " & dr3("DT_SELECT").ToString
                                                        Dim tmpStr As String = getSumResultNew(ds, 0, dr3("DT_DATA_TYPE").ToString, sSel, dr3("DT_FIELD").ToString)
                                                        objNet_03(kkk3) = tmpStr
                                                        kkk3 = kkk3 + 1
                                                    Next

                                                    dt_NET.Rows.Add(objNet_03)
                                                    ilid = ilid + 1
                                                End If
                                            End If
                                        Next
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                End If
            Next


            ' The table is returned only here; an error before this point leaves the result as
            ' Nothing.
            getTreeDataTable = dt_NET

        Catch ex As Exception
            ShowError(ex, "getTreeDataTable", Nothing, False)
        End Try
    End Function


    ''' <summary>
    ''' Types "0" and "3" sum the numeric values of sField over rows matching sQuery and return the
    ''' total as text; type "2" returns the first matching row's value. Bill_ID collects values from
    ''' that column of the summed rows.
    ''' </summary>
    Private Function getSumResultNew(ds As DataSet, iTable As Integer, iType As String, sQuery As String, ByRef sField As String, Optional ByRef Bill_ID As String = "", Optional sReField As String = "", Optional booInt As Boolean = False) As String
        Dim sResult As String = ""
        Dim ii As Double = 0
        Dim tmp As String = ""
        Dim tmp2 As String = ""
        Try

            ' With no matching rows the sum stays 0 and Bill_ID is cleared.
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                Select Case iType
                    Case "1"

                        For Each dr As DataRow In ds.Tables(iTable).Select(sQuery)

                            ii = ii + 1

                        Next
                    Case "2"
                        For Each dr As DataRow In ds.Tables(iTable).Select(sQuery)

                            Return dr(sField).ToString
                        Next
                    Case Else

                        ' With sReField set, only the first row for each distinct sReField value
                        ' is counted: rows (A,5),(A,7),(B,3) sum to 8.
                        If sReField = "" Then
                            For Each dr As DataRow In ds.Tables(iTable).Select(sQuery)
                                If IsNumeric(dr(sField).ToString) Then
                                    ii = ii + CDbl(dr(sField).ToString)
                                    Try
                                        If Not Bill_ID = "" Then
                                            If tmp.IndexOf("'" & dr(Bill_ID).ToString & "|") = -1 Then
                                                tmp = tmp & dr(Bill_ID).ToString & "|"
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try

                                End If
                            Next
                        Else
                            For Each dr As DataRow In ds.Tables(iTable).Select(sQuery)
                                If tmp2.IndexOf(dr(sReField).ToString & "|") = -1 Then
                                    tmp2 = tmp2 & dr(sReField).ToString & "|"
                                    If IsNumeric(dr(sField).ToString) Then
                                        ii = ii + CDbl(dr(sField).ToString)
                                        Try
                                            If Not Bill_ID = "" Then
                                                tmp = tmp & dr(Bill_ID).ToString & "|"
                                            End If
                                        Catch ex As Exception

                                        End Try
                                    End If
                                End If
                            Next
                        End If

                End Select
            Else
                Bill_ID = ""
            End If
        Catch ex As Exception
            ShowError(ex, "getSumResultNew", Nothing, False)
        End Try

        If tmp <> "" Then
            Bill_ID = tmp
        Else
            Bill_ID = ""
        End If

        ' booInt rounds the sum to an integer; otherwise only types "0" and "3" fill the result.
        If booInt = True Then
            sResult = CInt(ii).ToString
        Else
            If iType = "3" Or iType = "0" Then
                sResult = ii.ToString
                If IsNumeric(sResult) Then
                    sResult = Double.Parse(ii.ToString, System.Globalization.NumberStyles.Number).ToString
                End If
            End If
        End If

        Return sResult
    End Function
End Class
