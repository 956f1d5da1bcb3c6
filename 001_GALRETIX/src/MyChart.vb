' Fills a DevExpress chart control with bar series comparing a contract's amounts. getData_01
' queries VNB_CONTRACT_P_F for mCT_ID through a background DatabaseBackDo job. showData_01 takes a
' dataset with those columns and sums plan and fact amounts per year/month into two series.
' showData_02 and showData_03 instead build one series of totals (contract amount, plan, actual,
' invoice) from the contract form's datasets. showData_03 also adds unpaid and uninvoiced
' differences and writes three totals into labels on mfrmContractN, so that field must be set
' before either of these runs.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Wizard
Imports System.Data.OleDb
Public Class MyChart
    ''' <summary>
    ''' Contract id used as the only filter of the chart query.
    ''' </summary>
    Public mCT_ID As String = ""
    ''' <summary>
    ''' Chart instance handed to the background job as its object.
    ''' </summary>
    Public mMyChart As MyChart = Nothing

    ''' <summary>
    ''' Form whose datasets and labels showData_02 and showData_03 read and write.
    ''' </summary>
    Public mfrmContractN As frmContractN = Nothing
    Public mfrmContract As frmContract = Nothing

    Public Sub getData_01()
        Dim sql_str As String = ""
        ' Single quotes in the id are doubled so the id stays inside the SQL literal. Ordering by
        ' DATE decides the order in which months first appear, which becomes the bar order in
        ' showData_01.
        sql_str = "SELECT TYPE, CT_ID, AMOUNT,YEAR, MONTH,DATE FROM VNB_CONTRACT_P_F where CT_ID ='" & Replace(mCT_ID, "'", "''") & "' order by DATE"

        ' The query runs through startRunBGSearch, not here, so this method returns before any
        ' data exists. mType and mObject travel with the job.
        Dim mDatabaseBackDo As New DatabaseBackDo
        mDatabaseBackDo.mType = "single_sql_MyChart_01"
        mDatabaseBackDo.mObject = mMyChart
        mDatabaseBackDo.mSql = sql_str
        mDatabaseBackDo.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Each series gets one bar per distinct year/month of its TYPE, in order of first appearance.
    ''' For example, plan rows 2024/1 = 100, 2024/1 = 50 and 2024/2 = 30 give bars "2024/1" = 150
    ''' and "2024/2" = 30.
    ''' </summary>
    Public Sub showData_01(ds As DataSet)
        Try
            ' With this mode and the Animate call at the end, the new series animate in once
            ' rebuilt.
            ChartControl1.AnimationStartMode = ChartAnimationMode.OnDataChanged

            ChartControl1.Series.Clear()
            ChartControl1.Legend.Visibility = 0

            ' Series captioned "plan" in Chinese.
            Dim series1 As New Series("计划", ViewType.Bar)

            series1.Label.PointOptions.PointView = PointView.ArgumentAndValues
            series1.PointOptions.ValueNumericOptions.Format = NumericFormat.General
            series1.PointOptions.ValueNumericOptions.Precision = 0

            Dim dt = New DataTable()
            dt.Columns.Add(New DataColumn("Name", Type.[GetType]("System.String")))
            dt.Columns.Add(New DataColumn("Count", Type.[GetType]("System.Double")))
            Dim dr As DataRow
            ' Holds every year/month already charted, each ended by a comma. The comma keeps the
            ' key for month 1 from matching inside the key for month 11.
            Dim sy_month As String = ""

            Dim planRows() As DataRow = ds.Tables(0).Select("TYPE='plan'")
            For i = 0 To planRows.Length - 1
                Dim planRow As DataRow = planRows(i)
                If sy_month.IndexOf(planRow("YEAR").ToString + "/" + planRow("MONTH").ToString + ",") = -1 Then
                    sy_month = sy_month + planRow("YEAR").ToString + "/" + planRow("MONTH").ToString + ","
                    Dim total_amount As Double = 0
                    ' All plan rows of this month are selected again to total them. YEAR and MONTH
                    ' go into the filter unquoted, so the comparison is numeric.
                    Dim totalRows() As DataRow = ds.Tables(0).Select("TYPE='plan' and YEAR=" + planRow("YEAR").ToString + " and MONTH=" + planRow("MONTH").ToString)
                    For i2 = 0 To totalRows.Length - 1
                        Dim totalRow As DataRow = totalRows(i2)
                        ' AMOUNT passes through its string form. A null amount becomes an empty
                        ' string, which cannot convert to Double and ends the method in the Catch.
                        total_amount += CType(totalRow("AMOUNT").ToString, Double)
                    Next

                    dr = dt.NewRow
                    dr("Name") = planRow("YEAR").ToString + "/" + planRow("MONTH").ToString
                    dr("Count") = total_amount
                    dt.Rows.Add(dr)
                End If
            Next

            ' The series is bound to a view of a copy, detached from dt.
            Dim view1 = dt.Copy().DefaultView
            series1.DataSource = view1

            series1.ArgumentScaleType = 0
            series1.ArgumentDataMember = "Name"
            series1.ValueScaleType = 1
            series1.ValueDataMembers.AddRange(New String() {"Count"})
            ChartControl1.Series.Add(series1)

            ' Series captioned "actual", built the same way from fact rows. A month present only
            ' in plan rows gets no bar here.
            Dim series2 As New Series("实际", ViewType.Bar)

            series2.Label.PointOptions.PointView = PointView.ArgumentAndValues
            series2.PointOptions.ValueNumericOptions.Format = NumericFormat.General
            series2.PointOptions.ValueNumericOptions.Precision = 0

            Dim dt2 = New DataTable()
            dt2.Columns.Add(New DataColumn("Name", Type.[GetType]("System.String")))
            dt2.Columns.Add(New DataColumn("Count", Type.[GetType]("System.Double")))
            Dim dr2 As DataRow
            Dim sy_month2 As String = ""
            Dim factRows() As DataRow = ds.Tables(0).Select("TYPE='fact'")
            For i = 0 To factRows.Length - 1
                Dim factRow As DataRow = factRows(i)
                If sy_month2.IndexOf(factRow("YEAR").ToString + "/" + factRow("MONTH").ToString + ",") = -1 Then
                    sy_month2 = sy_month2 + factRow("YEAR").ToString + "/" + factRow("MONTH").ToString + ","
                    Dim total_amount2 As Double = 0
                    Dim totalRows() As DataRow = ds.Tables(0).Select("TYPE='fact' and YEAR=" + factRow("YEAR").ToString + " and MONTH=" + factRow("MONTH").ToString)
                    For i2 = 0 To totalRows.Length - 1
                        Dim totalRow As DataRow = totalRows(i2)
                        total_amount2 += CType(totalRow("AMOUNT").ToString, Double)
                    Next

                    dr2 = dt2.NewRow
                    dr2("Name") = factRow("YEAR").ToString + "/" + factRow("MONTH").ToString
                    dr2("Count") = total_amount2
                    dt2.Rows.Add(dr2)
                End If
            Next

            Dim view2 = dt2.Copy().DefaultView
            series2.DataSource = view2

            series2.ArgumentScaleType = 0
            series2.ArgumentDataMember = "Name"
            series2.ValueScaleType = 1
            series2.ValueDataMembers.AddRange(New String() {"Count"})
            ChartControl1.Series.Add(series2)

            ' Create a chart title.
            Dim title1 As ChartTitle = New ChartTitle()
            title1.Text = ""
            ChartControl1.Titles.Add(title1)
            ChartControl1.Animate()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The totals come from the form's already loaded datasets rather than from a parameter.
    ''' </summary>
    Public Sub showData_02()
        Try
            ChartControl1.AnimationStartMode = ChartAnimationMode.OnDataChanged

            ChartControl1.Series.Clear()
            ChartControl1.Legend.Visibility = 0

            Dim series1 As New Series("", ViewType.Bar)
            Dim dt As DataTable = New DataTable()
            dt.Columns.Add(New DataColumn("Name", Type.[GetType]("System.String")))
            dt.Columns.Add(New DataColumn("Count", Type.[GetType]("System.Double")))

            Dim dr As DataRow
            ' Without a contract row the total bar is 0, so the series still has the same four
            ' bars.
            If mfrmContractN.mData_01.Tables(0).Rows.Count > 0 Then
                Dim drT As DataRow = mfrmContractN.mData_01.Tables(0).Rows(0)
                dr = dt.NewRow
                dr("Name") = "总金额"
                dr("Count") = CType(drT.Item("CT_AMOUNT").ToString, Double)
                dt.Rows.Add(dr)
            Else
                dr = dt.NewRow
                dr("Name") = "总金额"
                dr("Count") = 0.0
                dt.Rows.Add(dr)
            End If

            Dim total_amount As Double = 0
            ' Tables 1, 2 and 3 of mData_02 hold plan, actual and invoice rows. Their CTP, CTF and
            ' CTI amounts are summed.
            For Each item As DataRow In mfrmContractN.mData_02.Tables(1).Rows
                total_amount += CType(item.Item("CTP_AMOUNT").ToString, Double)
            Next
            dr = dt.NewRow
            dr("Name") = "计划"
            dr("Count") = total_amount
            dt.Rows.Add(dr)

            Dim total_amount2 As Double = 0
            For Each item As DataRow In mfrmContractN.mData_02.Tables(2).Rows
                total_amount2 += CType(item.Item("CTF_AMOUNT").ToString, Double)
            Next
            dr = dt.NewRow
            dr("Name") = "实际"
            dr("Count") = total_amount2
            dt.Rows.Add(dr)

            Dim total_amount3 As Double = 0
            For Each item As DataRow In mfrmContractN.mData_02.Tables(3).Rows
                total_amount3 += CType(item.Item("CTI_AMOUNT").ToString, Double)
            Next
            dr = dt.NewRow
            dr("Name") = "发票"
            dr("Count") = total_amount3
            dt.Rows.Add(dr)

            Dim view1 = dt.Copy().DefaultView
            series1.DataSource = view1

            series1.ArgumentScaleType = 0
            series1.ArgumentDataMember = "Name"
            series1.ValueScaleType = 1
            series1.ValueDataMembers.AddRange(New String() {"Count"})

            ChartControl1.Series.Add(series1)

            Dim labelOptions As SideBySideBarSeriesLabel
            ' TryCast leaves labelOptions Nothing when the label is another type, so centring is
            ' then skipped instead of failing.
            labelOptions = TryCast(series1.Label, SideBySideBarSeriesLabel)
            If labelOptions IsNot Nothing Then
                labelOptions.Position = BarSeriesLabelPosition.Center
            End If

            Dim title1 As ChartTitle = New ChartTitle()
            title1.Text = ""
            ChartControl1.Titles.Add(title1)
            ChartControl1.Animate()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same totals as showData_02 but from the passed datasets. Two difference bars are added, and
    ''' the plan, actual and invoice sums are shown as text on the form.
    ''' </summary>
    Public Sub showData_03(ds1 As DataSet, ds2 As DataSet)
        Try
            Dim dt As DataTable = New DataTable()
            dt.Columns.Add(New DataColumn("Name", Type.[GetType]("System.String")))
            dt.Columns.Add(New DataColumn("Count", Type.[GetType]("System.Double")))


            Dim total_all As Double = 0
            If ds1.Tables(0).Rows.Count > 0 Then
                Dim drT As DataRow = ds1.Tables(0).Rows(0)
                Dim dr As DataRow = dt.NewRow
                dr("Name") = "总金额"
                ' The string is converted implicitly to Double. An empty value throws and is
                ' handled by the Catch.
                total_all = drT.Item("CT_AMOUNT").ToString
                dr("Count") = total_all
                dt.Rows.Add(dr)
            Else
                Dim dr As DataRow = dt.NewRow
                dr("Name") = "总金额"
                dr("Count") = 0.0
                dt.Rows.Add(dr)
            End If


            Dim total_amount As Double = 0
            For Each item As DataRow In ds2.Tables(1).Rows
                total_amount += CType(item.Item("CTP_AMOUNT").ToString, Double)
            Next
            Dim dr1 As DataRow = dt.NewRow
            dr1("Name") = "计划"
            dr1("Count") = total_amount
            dt.Rows.Add(dr1)

            ' Two decimals after a yen sign, e.g. 1234.5 gives "￥1234.50".
            mfrmContractN.ContractData1.LabelControl2.Text = "￥" & Format(total_amount, "0.00").ToString

            Dim total_amount2 As Double = 0
            For Each item As DataRow In ds2.Tables(2).Rows
                total_amount2 += CType(item.Item("CTF_AMOUNT").ToString, Double)
            Next
            Dim dr2 As DataRow = dt.NewRow
            dr2("Name") = "实际"
            dr2("Count") = total_amount2
            dt.Rows.Add(dr2)

            mfrmContractN.ContractData1.LabelControl3.Text = "￥" & Format(total_amount2, "0.00").ToString

            Dim total_amount3 As Double = 0
            For Each item As DataRow In ds2.Tables(3).Rows
                total_amount3 += CType(item.Item("CTI_AMOUNT").ToString, Double)
            Next
            Dim dr3 As DataRow = dt.NewRow
            dr3("Name") = "发票"
            dr3("Count") = total_amount3
            dt.Rows.Add(dr3)

            mfrmContractN.ContractData1.LabelControl5.Text = "￥" & Format(total_amount3, "0.00").ToString

            Dim dr4 As DataRow = dt.NewRow
            dr4("Name") = "未付"
            ' Unpaid means contract total minus actual, e.g. 1000 − 400 = 600. It turns negative
            ' when actual exceeds the total, or whenever ds1 has no row and total_all stays 0.
            dr4("Count") = total_all - total_amount2
            dt.Rows.Add(dr4)

            Dim dr5 As DataRow = dt.NewRow
            dr5("Name") = "未开票"
            ' Uninvoiced means contract total minus invoices, e.g. 1000 − 250 = 750.
            dr5("Count") = total_all - total_amount3
            dt.Rows.Add(dr5)

            ' The old series is removed only after the labels above have been updated.
            ChartControl1.Series.Clear()

            Dim s1 = New Series("", ViewType.Bar)

            ' Bound directly to dt, not to a copy as in the other methods.
            s1.DataSource = dt

            s1.ArgumentScaleType = 0
            s1.ArgumentDataMember = "Name"
            s1.ValueScaleType = 1
            s1.ValueDataMembers.AddRange(New String() {"Count"})

            ChartControl1.Series.Add(s1)

            ' Both casts throw if the label or view is of another type, ending in the Catch.
            ' ShowForZeroValues keeps labels on zero bars, and ColorEach gives every bar its own
            ' colour.
            CType(s1.Label, DevExpress.XtraCharts.BarSeriesLabel).ShowForZeroValues = True

            CType(s1.View, SideBySideBarSeriesView).ColorEach = True

            CType(ChartControl1.Diagram, XYDiagram).AxisY.Visibility = 1
            ChartControl1.Legend.Visibility = 0

            ChartControl1.Animate()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
End Class
