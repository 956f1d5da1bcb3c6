' Builds a chart or treemap for one UI page from settings stored in the database. getData_01 sends
' two queries: one for the page's data SQL (TNB_SQL) and one for the chart settings (TNB_CHART).
' showData_01 reads a DataSet laid out as those two results, keeps it in mDsData_01, adds the
' mQuery filter to the data SQL and sends it on. showData_02 reads mDsData_01 again, so
' showData_01 must run first. It groups and sums the returned rows through getSumResultNew and
' fills either the treemap or chart series. When mTime is positive, Timer1 reruns showData_01 with
' the stored settings to refresh the view.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraTreeMap

Public Class UiChart
    ''' <summary>
    ''' Page key; it is quote-doubled before it goes into the SQL text in getData_01 and is shown in
    ''' the no-chart message.
    ''' </summary>
    Public Property mUIID As String = ""
    ''' <summary>
    ''' Passed as mObject on every DatabaseBackDo request this class builds.
    ''' </summary>
    Public Property mUiChart As UiChart = Nothing
    Public mBD As DevExpress.XtraBars.Docking2010.Views.BaseDocument = Nothing
    ''' <summary>
    ''' Extra filter text that showData_01 appends to the page SQL or substitutes for its $query$
    ''' placeholder.
    ''' </summary>
    Public Property mQuery As String = ""
    ''' <summary>
    ''' Chart settings are picked by CH_INDEX = mIndex, so the same number also becomes the sort
    ''' mode read in showData_02.
    ''' </summary>
    Public Property mIndex As Integer = 0
    ''' <summary>
    ''' Refresh period in timer ticks; zero or less leaves Timer1 off.
    ''' </summary>
    Public mTime As Integer = 0
    ''' <summary>
    ''' Tick counter compared with mTime in Timer1_Tick.
    ''' </summary>
    Public mTimeNow As Integer = 0


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The controller must exist before chartControl1_ObjectHotTracked can show hints, and the
        ' chart is given the same instance.
        toolTipController = New DevExpress.Utils.ToolTipController()
        chartControl1.ToolTipController = toolTipController
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Settings DataSet from showData_01: table 0 is the TNB_SQL row and table 1 the TNB_CHART row.
    ''' showData_02 and the timer reuse it.
    ''' </summary>
    Private mDsData_01 As DataSet = Nothing

    Public Sub getData_01()
        progressPanelMain.Description = "开始获取当前页面数据配置..."
        ' Single quotes are doubled so the page key stays inside the SQL string literal.
        Dim sUIID As String = Replace(mUIID, "'", "''")
        Dim sSql As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & sUIID & "'"
        Dim sSql_Field As String = "SELECT  CH_ID, CH_UIID,CH_SELECT, CH_NAME, CH_SERIES, CH_GROUP, CH_VALUE, CH_TYPE, CH_INDEX, CH_MAX, CH_3D, " & _
                                   " CH_CUSER, CH_UPDATE FROM TNB_CHART where CH_INDEX=" & mIndex & " and CH_UIID='" & sUIID & "' order by CH_INDEX"

        Dim mStrUpdate As New DatabaseBackDo
        mStrUpdate.mType = "mul_sql_UiChart_01"

        mStrUpdate.mObject = mUiChart
        ' The two queries are joined with "|", and mTable gives their table indexes in the same
        ' order. That is why showData_01 reads the SQL row from Tables(0) and the chart settings
        ' from Tables(1).
        mStrUpdate.mSql = sSql & "|" & sSql_Field & "|"
        mStrUpdate.mTable = "0|1|"

        mStrUpdate.startRunBGSearch()

    End Sub

    Public Sub showData_01(ds As DataSet, Optional sQuery As String = "")

        progressPanelMain.Tag = ""

        progressPanelMain.Description = "配置获取完成，开始获得页面数据..."
        mDsData_01 = ds
        ' The filter always comes from mQuery; whatever was passed as sQuery is replaced.
        sQuery = mQuery

        Try

            ' Without a chart settings row there is nothing to draw, so the user is told and the
            ' progress panel is hidden.
            If ds.Tables(1).Rows.Count = 0 Then
                MsgBox("当前页面没有配置图表！" & vbCrLf & mUIID, MsgBoxStyle.Information, "系统提示")
                progressPanelMain.Visible = False
                Exit Sub
            End If

            ' An empty TNB_SQL result just hides the panel, and no data query is sent.
            If ds.Tables(0).Rows.Count > 0 Then

                Dim mR As DataRow = ds.Tables(0).Rows(0)
                Dim sSql2 As String = mR("BS_SQL").ToString

                If sSql2.Trim <> "" Then
                    '--------------------换成全局字段-------------------
                    getGlobalValue(sSql2.ToUpper, "")

                    ' The SQL is lowercased so the "exec ", "order" and "where" searches below
                    ' match whatever case was stored.
                    sSql2 = sSql2.ToLower
                    If sSql2.IndexOf("|") > -1 Then
                        ' For a pipe-separated value, the third colon-separated piece of the first
                        ' segment is kept. For example, "a:b:select x from t|..." becomes "select
                        ' x from t".
                        sSql2 = sSql2.Split("|")(0).Split(":")(2)
                    End If
                    '样品一览 从FIELD表带过来，
                    If sQuery <> "" Then
                        If sSql2.IndexOf("exec ") = -1 Then
                            Dim sOrder As String = ""

                            If sSql2.IndexOf("order") > -1 Then
                                ' Everything from the first "order" to the end is cut out so the
                                ' filter can be placed before it. For example, "select * from t
                                ' where a=1 order by b" gives sOrder "order by b".
                                sOrder = Microsoft.VisualBasic.Right(sSql2, sSql2.Length - sSql2.IndexOf("order"))
                            End If

                            If sSql2.IndexOf("where") > -1 Then
                                ' With a WHERE already present, the filter is appended directly.
                                ' Continuing the example with mQuery " and c=2", the result is
                                ' "select * from t where a=1  and c=2 order by b".
                                sSql2 = Replace(sSql2, sOrder, "") & sQuery & " " & sOrder
                            Else
                                ' With no WHERE, "where 1=1" is added so a filter that starts with
                                ' "and" still forms a valid condition.
                                sSql2 = Replace(sSql2, sOrder, "") & " where 1=1 " & sQuery & " " & sOrder
                            End If
                            ' Removes a " 1<>1 and " condition so that, once a filter is added,
                            ' that always-false term no longer blocks every row.
                            sSql2 = sSql2.Replace(" 1<>1 and ", " ")

                        Else
                            ' Stored procedure calls cannot take an appended WHERE, so the filter
                            ' goes into the $query$ placeholder instead.
                            sSql2 = sSql2.Replace("$query$", sQuery)
                        End If
                    End If
                    ' Clears any placeholder that is left, including when mQuery is empty.
                    sSql2 = sSql2.Replace("$query$", "")
                    sSql2 = sSql2.ToUpper

                    Dim mStrUpdate As New DatabaseBackDo
                    mStrUpdate.mType = "single_sql_UiChart_02"

                    mStrUpdate.mObject = mUiChart
                    mStrUpdate.mSql = sSql2

                    mStrUpdate.startRunBGSearch()
                End If
            Else
                progressPanelMain.Visible = False
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    Public Sub showData_02(ds As DataSet)
        Try

            ' Only the first chart settings row is used.
            Dim mR As DataRow = mDsData_01.Tables(1).Rows(0)

            ' Type "0" draws a treemap; every other code builds chart series.
            If mR("CH_TYPE").ToString = "0" Then
                Dim sTable As New DataTable
                sTable.Columns.Add(New DataColumn("Name", Type.GetType("System.String")))
                sTable.Columns.Add(New DataColumn("Count", Type.GetType("System.Double")))

                Dim sName As String = ""
                Dim sQuery As String = "1=1"
                ' CH_MAX must be numeric text, or CInt throws and the outer Catch reports it.
                Dim mMax As Integer = CInt(mR("CH_MAX").ToString)

                Dim mNum As Integer = 0
                '只按第一个分类汇总
                For Each mR1 In ds.Tables(0).Select(mR("CH_SELECT").ToString)
                    ' sName holds the group values already seen, each followed by "|", so each
                    ' group is summed only once.
                    If sName.IndexOf(mR1(mR("CH_GROUP").ToString).ToString & "|") = -1 Then
                        sName = sName & mR1(mR("CH_GROUP").ToString).ToString & "|"
                        ' Sums CH_VALUE over all rows whose CH_GROUP column equals this value
                        ' (type "3" means sum). The result is numeric text that the Double column
                        ' converts.
                        Dim dValue As String = getSumResultNew(ds, 0, "3", sQuery & " and " & mR("CH_GROUP").ToString & "='" & mR1(mR("CH_GROUP").ToString).ToString.Replace("'", "''") & "'", mR("CH_VALUE").ToString)
                        Dim newR As DataRow = sTable.NewRow()
                        newR("Name") = mR1(mR("CH_GROUP").ToString).ToString
                        newR("Count") = dValue
                        sTable.Rows.Add(newR)

                        mNum = mNum + 1
                        ' The cap keeps the first mMax groups met in row order. Sorting below only
                        ' reorders them. A CH_MAX of 0 still yields one group, because the check
                        ' runs after the first add.
                        If mNum >= mMax Then Exit For
                    End If

                Next
                Dim dv As DataView = sTable.Copy().DefaultView
                ' "1" sorts largest first and "2" smallest first; "0" or any other value keeps row
                ' order.
                Select Case mR("CH_INDEX").ToString
                    Case "0"
                    Case "1"
                        dv.Sort = "Count desc"
                    Case "2"
                        dv.Sort = "Count asc"
                End Select


                ' The chart is hidden so only the treemap shows.
                chartControl1.Visible = False
                Dim treeMapAdapter1 = New TreeMapFlatDataAdapter()
                treeMapAdapter1.DataSource = dv
                treeMapAdapter1.LabelDataMember = "Name"
                treeMapAdapter1.ValueDataMember = "Count"
                CType(TreeMapControl1, TreeMapControl).DataAdapter = treeMapAdapter1
                progressPanelMain.Visible = False
            Else
                chartControl1.AnimationStartMode = ChartAnimationMode.OnLoad
                chartControl1.Series.Clear()
                chartControl1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.True

                ' Series values already charted, each followed by "|", so each distinct CH_SERIES
                ' value gets one series.
                Dim sLinePie As String = ""
                For Each mR1 In ds.Tables(0).Select(mR("CH_SELECT").ToString)

                    Dim sName As String = ""
                    ' An empty CH_SERIES means a single unnamed series; the loop ends after its
                    ' first pass.
                    If mR("CH_SERIES").ToString = "" Then
                        sName = ""
                    Else
                        sName = mR1(mR("CH_SERIES").ToString).ToString
                    End If

                    If sLinePie.IndexOf(sName & "|") = -1 Then
                        sLinePie = sLinePie & sName & "|"

                        Dim sChart As Series = Nothing

                        ' Maps the type code to a DevExpress view, using the 3D variant when CH_3D
                        ' is "Y" and the code has one. Any other code leaves sChart Nothing, so
                        ' setting DataSource below throws and the outer Catch reports it.
                        Select Case mR("CH_TYPE").ToString
                            Case "1"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.Pie3D)
                                Else
                                    sChart = New Series(sName, ViewType.Pie)
                                End If

                            Case "2"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.Bar3D)
                                Else
                                    sChart = New Series(sName, ViewType.Bar)
                                End If

                            Case "3"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.Line3D)
                                Else
                                    sChart = New Series(sName, ViewType.Line)
                                End If

                            Case "4"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.Area3D)
                                Else
                                    sChart = New Series(sName, ViewType.Area)
                                End If

                            Case "5"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.Funnel3D)
                                Else
                                    sChart = New Series(sName, ViewType.Funnel)
                                End If
                            Case "6"
                                sChart = New Series(sName, ViewType.Point)
                            Case "7"
                                sChart = New Series(sName, ViewType.Bubble)
                            Case "8"
                                sChart = New Series(sName, ViewType.RadarPoint)
                            Case "9"
                                sChart = New Series(sName, ViewType.RadarLine)
                            Case "10"
                                sChart = New Series(sName, ViewType.RadarArea)
                            Case "11"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.RangeArea3D)
                                Else
                                    sChart = New Series(sName, ViewType.RangeArea)
                                End If
                            Case "12"
                                sChart = New Series(sName, ViewType.Gantt)
                            Case "13"
                                sChart = New Series(sName, ViewType.SideBySideGantt)
                            Case "14"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.Doughnut3D)
                                Else
                                    sChart = New Series(sName, ViewType.Doughnut)
                                End If

                            Case "15"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.FullStackedSplineArea3D)
                                Else
                                    sChart = New Series(sName, ViewType.FullStackedSplineArea)
                                End If

                            Case "16"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.FullStackedArea3D)
                                Else
                                    sChart = New Series(sName, ViewType.FullStackedArea)
                                End If

                            Case "17"
                                If mR("CH_3D").ToString = "Y" Then
                                    sChart = New Series(sName, ViewType.FullStackedBar3D)
                                Else
                                    sChart = New Series(sName, ViewType.FullStackedBar)
                                End If

                        End Select

                        Dim sTable As New DataTable
                        sTable.Columns.Add(New DataColumn("Name", Type.GetType("System.String")))
                        sTable.Columns.Add(New DataColumn("Count", Type.GetType("System.Double")))

                        Dim sName2 As String = ""
                        Dim sQuery As String = ""
                        If mR("CH_SERIES").ToString = "" Then
                            sQuery = "1=1"
                        Else
                            ' Limits the sums to rows of this series value, with quotes doubled
                            ' for the filter expression.
                            sQuery = mR("CH_SERIES").ToString & "='" & mR1(mR("CH_SERIES").ToString).ToString.Replace("'", "''") & "'"
                        End If

                        Dim mMax As Integer = CInt(mR("CH_MAX").ToString)

                        Dim mNum As Integer = 0
                        '只按第一个分类汇总
                        For Each mR2 In ds.Tables(0).Select(mR("CH_SELECT").ToString)
                            If sName2.IndexOf(mR2(mR("CH_GROUP").ToString).ToString & "|") = -1 Then
                                sName2 = sName2 & mR2(mR("CH_GROUP").ToString).ToString & "|"


                                Dim dValue As String = getSumResultNew(ds, 0, "3", sQuery & " and " & mR("CH_GROUP").ToString & "='" & mR2(mR("CH_GROUP").ToString).ToString.Replace("'", "''") & "'", mR("CH_VALUE").ToString)

                                Dim newR As DataRow = sTable.NewRow()
                                newR("Name") = mR2(mR("CH_GROUP").ToString).ToString
                                newR("Count") = dValue
                                sTable.Rows.Add(newR)

                                mNum = mNum + 1
                                If mNum >= mMax Then Exit For
                            End If
                        Next
                        Dim dv As DataView = sTable.Copy().DefaultView
                        Select Case mR("CH_INDEX").ToString
                            Case "0"
                            Case "1"
                                dv.Sort = "Count desc"
                            Case "2"
                                dv.Sort = "Count asc"
                        End Select

                        sChart.DataSource = dv

                        ' Qualitative arguments make each group name its own category instead of a
                        ' parsed number or date.
                        sChart.ArgumentScaleType = ScaleType.Qualitative

                        If mR("CH_SERIES").ToString = "" Then
                        Else
                            '非对象分组
                            sChart.LegendText = mR1(mR("CH_SERIES").ToString).ToString
                        End If
                        sChart.ArgumentDataMember = "Name"
                        sChart.ValueScaleType = ScaleType.Numerical
                        sChart.ValueDataMembers.AddRange(New String() {"Count"})
                        chartControl1.Series.Add(sChart)

                        sChart.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

                        ' ColorEach is set only when the view is a SideBySideBarSeriesView; other
                        ' views are left as they are.
                        Dim colorView As SideBySideBarSeriesView = TryCast(sChart.View, SideBySideBarSeriesView)
                        If colorView IsNot Nothing Then
                            colorView.ColorEach = True
                        End If

                    End If

                    If mR("CH_SERIES").ToString = "" Then
                        Exit For
                    End If

                Next


                ' For full stacked bars (type 17), labels show each point's share of its stack as
                ' a whole percent.
                Select Case mR("CH_TYPE").ToString
                    Case "17"
                        For Each series As Series In chartControl1.Series

                            Dim view = TryCast(series.View, FullStackedBarSeriesView)

                            If view IsNot Nothing Then
                                Dim label = CType(series.Label, FullStackedBarSeriesLabel)
                                label.TextPattern = "{VP:P0}"
                                label.ResolveOverlappingMode = ResolveOverlappingMode.Default
                                series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                            End If

                        Next

                    Case Else

                End Select

                Dim sChartTitle As New ChartTitle()
                sChartTitle.Text = ""

                Me.chartControl1.Titles.Add(sChartTitle)

                chartControl1.Animate()

                ' DirectCast fails for pie, funnel, radar and other non-XY diagrams. The empty
                ' Catch lets those types carry on without scrolling or zooming.
                Try
                    If mR("CH_TYPE").ToString <> "0" Then
                        Dim diagram As XYDiagram = DirectCast(chartControl1.Diagram, XYDiagram)
                        diagram.EnableAxisXScrolling = True
                        diagram.EnableAxisXZooming = True
                        diagram.EnableAxisYScrolling = True
                        diagram.EnableAxisYZooming = True
                        chartControl1.CrosshairEnabled = DevExpress.Utils.DefaultBoolean.False
                    End If
                Catch ex5 As Exception
                End Try

                ' Connects the hover handler that shows the group name and total as a hint.
                AddHandler chartControl1.ObjectHotTracked, AddressOf chartControl1_ObjectHotTracked

            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        ' The refresh timer starts only after the data has been drawn, and only if a period is
        ' set.
        If mTime > 0 Then
            Timer1.Enabled = True
        End If

        progressPanelMain.Visible = False


    End Sub

    Private Sub chartControl1_ObjectHotTracked(sender As Object, e As HotTrackEventArgs)

        ' We will display a tooltip for point elements 
        Dim point As SeriesPoint = TryCast(e.AdditionalObject, SeriesPoint)
        If point IsNot Nothing Then

            ' Points bound from the DataView built in showData_02 carry their DataRowView in Tag,
            ' which holds the Name and Count columns read here.
            Dim drV As DataRowView = CType(e.HitInfo.SeriesPoint.Tag, DataRowView)
            Dim mHit As String = drV("Name").ToString & ":" & drV("Count").ToString
            toolTipController.ShowHint(New DevExpress.Utils.ToolTipControlInfo(point, mHit))
        Else
            ' Hovering anything other than a series point hides the hint.
            toolTipController.HideHint()
        End If
    End Sub

    Private toolTipController As DevExpress.Utils.ToolTipController


    ''' <summary>
    ''' iType "1" counts matching rows, "2" returns sField from the first matching row, and anything
    ''' else sums the numeric sField values, skipping non-numeric ones. With sReField set, only the
    ''' first row for each sReField value is added. A non-empty Bill_ID names a column whose quoted
    ''' values are collected and returned through Bill_ID as a comma list.
    ''' </summary>
    Private Function getSumResultNew(ByVal ds As DataSet, ByVal iTable As Integer, ByVal iType As String, ByVal sQuery As String, ByRef sField As String, Optional ByRef Bill_ID As String = "", Optional ByVal sReField As String = "", Optional ByVal booInt As Boolean = False) As String
        'sReField = "" 不合并
        Dim sValue As String = ""
        Dim mValue As Double = 0
        Dim sBill_ID As String = ""
        Dim sRe As String = ""
        Try
            ' The filter runs once to test for matches and again inside each case.
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                Select Case iType
                    Case "1"
                        For Each myR As DataRow In ds.Tables(iTable).Select(sQuery)
                            mValue += 1
                        Next
                    Case "2"
                        For Each myR As DataRow In ds.Tables(iTable).Select(sQuery)
                            ' Returns at once with the first match; no later step runs.
                            Return myR(sField).ToString
                        Next
                    Case Else
                        If sReField = "" Then

                            For Each myR As DataRow In ds.Tables(iTable).Select(sQuery)
                                If IsNumeric(myR(sField).ToString) Then
                                    mValue += CDbl(myR(sField).ToString)

                                    Try
                                        If Bill_ID <> "" Then
                                            ' Skips a value that is already in the list. For
                                            ' example, ID values A, B and A give "'A','B'".
                                            If sBill_ID.IndexOf("'" & myR(Bill_ID).ToString & "',") = -1 Then
                                                sBill_ID = sBill_ID & "'" & myR(Bill_ID).ToString & "',"
                                            End If
                                        End If
                                    Catch ex As Exception
                                    End Try
                                End If
                            Next
                        Else

                            For Each myR As DataRow In ds.Tables(iTable).Select(sQuery)
                                If sRe.IndexOf(myR(sReField).ToString & "|") = -1 Then
                                    sRe = sRe & myR(sReField).ToString & "|"
                                    If IsNumeric(myR(sField).ToString) Then
                                        mValue += CDbl(myR(sField).ToString)

                                        Try
                                            If Bill_ID <> "" Then
                                                sBill_ID = sBill_ID & "'" & myR(Bill_ID).ToString & "',"
                                            End If
                                        Catch ex As Exception
                                        End Try
                                    End If
                                End If
                            Next

                        End If

                End Select
            Else
                ' When nothing matches, the caller's Bill_ID is cleared.
                Bill_ID = ""
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

        If sBill_ID <> "" Then
            ' Drops the trailing comma left by the last appended ID.
            If Microsoft.VisualBasic.Right(sBill_ID, 1) = "," Then
                sBill_ID = Microsoft.VisualBasic.Left(sBill_ID, sBill_ID.Length - 1)
            End If
            Bill_ID = sBill_ID
        End If

        If booInt = True Then
            ' CInt rounds the total to the nearest whole number.
            sValue = CInt(mValue).ToString
        Else
            ' Only types "3" and "0" turn the total into text. For type "1" the count is returned
            ' only when booInt is True; otherwise the result is an empty string, as it is for type
            ' "2" with no match.
            If iType = "3" Or iType = "0" Then
                sValue = mValue.ToString

                If IsNumeric(sValue) Then
                    sValue = Double.Parse(mValue.ToString, Globalization.NumberStyles.Number).ToString
                Else
                End If
            Else
            End If
        End If

        Return sValue
    End Function

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' With mTime = 3, the counter goes 0, 1, 2, 3 and the fourth tick reloads, so a
            ' refresh happens every mTime + 1 ticks.
            If mTime = mTimeNow Then
                mTimeNow = 0
                ' Reuses the stored settings, so no new settings query is sent and the data SQL is
                ' rebuilt from the current mQuery.
                showData_01(mDsData_01)
            Else
                mTimeNow += 1
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
