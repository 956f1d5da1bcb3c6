' Loads a contract's records in the background and draws a bar chart that summarises its amounts.
' getData_01 builds a query for mCT_ID and hands it to DatabaseBackDo as a tagged background job.
' showData_03 takes two datasets and sums the plan, payment and invoice amounts into a six-row
' name/value table. It also writes those three totals to labels on mfrmContractN, then binds the
' table to barChart as a single bar series.
Imports DBBase
Imports DevExpress.Utils
Imports DevExpress.XtraCharts

Public Class CTChart
    ''' <summary>
    ''' Contract id that getData_01 filters on; single quotes are doubled before it is placed in the
    ''' SQL text.
    ''' </summary>
    Public mCT_ID As String = ""
    ''' <summary>
    ''' Passed to the background job as its mObject.
    ''' </summary>
    Public myCTChart As CTChart = Nothing
    ''' <summary>
    ''' Form whose ContractData1 labels showData_03 writes to, so it must be set before that call;
    ''' otherwise the label writes throw and the error goes to ShowError.
    ''' </summary>
    Public mfrmContractN As frmContractN = Nothing

    Public Sub getData_01()
        Dim sql As String = ""

        sql = "SELECT TYPE, CT_ID, AMOUNT,YEAR, MONTH,DATE " + _
        "FROM VNB_CONTRACT_P_F where CT_ID ='" + Replace(mCT_ID, "'", "''") + "' order by DATE"

        ' The query does not run here: mType tags the job and mObject carries the chart along, so
        ' no result returns from this method.
        Dim mDatabaseBackDo As New DatabaseBackDo

        mDatabaseBackDo.mType = "single_sql_CTChart_01"
        mDatabaseBackDo.mObject = myCTChart
        mDatabaseBackDo.mSql = sql

        mDatabaseBackDo.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' ds1's first table supplies the contract total, and ds2's tables 1, 2 and 3 supply the plan,
    ''' payment and invoice rows. Bars appear in the order their rows are added.
    ''' </summary>
    Public Sub showData_03(ByVal ds1 As DataSet, ByVal ds2 As DataSet)
        Try
            Dim myDt As New DataTable()
            myDt.Columns.Add(New DataColumn("Name", Type.GetType("System.String")))
            myDt.Columns.Add(New DataColumn("Count", Type.GetType("System.Double")))

            Dim myDr As DataRow
            Dim myRowCT As DataRow

            Dim myDouble_CT As Double = 0.0
            Dim myDouble_01 As Double = 0.0
            Dim myDouble_02 As Double = 0.0
            Dim myDouble_03 As Double = 0.0

            ' With no contract row the total is 0, so the unpaid and not-invoiced bars come out as
            ' the negatives of the paid and invoiced sums.
            If ds1.Tables(0).Rows.Count > 0 Then
                myRowCT = ds1.Tables(0).Rows(0)

                myDr = myDt.NewRow
                myDr("Name") = "总金额"
                ' Converted through its string form; text that does not parse as a number throws
                ' and ends in ShowError before the chart is touched.
                myDouble_CT = CDbl(myRowCT.Item("CT_AMOUNT").ToString)
                myDr("Count") = myDouble_CT
                myDt.Rows.Add(myDr)

            Else
                myDr = myDt.NewRow
                myDr("Name") = "总金额"
                myDr("Count") = 0.0
                myDt.Rows.Add(myDr)
            End If

            For Each aRowCTP As DataRow In ds2.Tables(1).Rows
                myDouble_01 = myDouble_01 + CType(aRowCTP.Item("CTP_AMOUNT").ToString, Double)
            Next
            myDr = myDt.NewRow
            myDr("Name") = "计划"
            myDr("Count") = myDouble_01
            myDt.Rows.Add(myDr)
            ' A zero sum shows the right-click prompt instead of a yuan figure with two decimals;
            ' the same rule applies to the payment and invoice labels below.
            If myDouble_01 = 0.0 Then
                mfrmContractN.ContractData1.LabelControl2.Text = "请右键增加"
            Else
                mfrmContractN.ContractData1.LabelControl2.Text = "￥" + Format(myDouble_01, "0.00").ToString
            End If

            For Each aRowCTF As DataRow In ds2.Tables(2).Rows
                myDouble_02 = myDouble_02 + CType(aRowCTF.Item("CTF_AMOUNT").ToString, Double)
            Next
            myDr = myDt.NewRow
            myDr("Name") = "实际"
            myDr("Count") = myDouble_02
            myDt.Rows.Add(myDr)
            If myDouble_02 = 0.0 Then
                mfrmContractN.ContractData1.LabelControl3.Text = "请右键增加"
            Else
                mfrmContractN.ContractData1.LabelControl3.Text = "￥" + Format(myDouble_02, "0.00").ToString
            End If

            For Each myRowCTI As DataRow In ds2.Tables(3).Rows
                myDouble_03 = myDouble_03 + CType(myRowCTI.Item("CTI_AMOUNT").ToString, Double)
            Next
            myDr = myDt.NewRow
            myDr("Name") = "发票"
            myDr("Count") = myDouble_03
            myDt.Rows.Add(myDr)
            If myDouble_03 = 0.0 Then
                mfrmContractN.ContractData1.LabelControl5.Text = "请右键增加"
            Else
                mfrmContractN.ContractData1.LabelControl5.Text = "￥" + Format(myDouble_03, "0.00").ToString
            End If

            ' Example: total 1000, payments 300+200 and invoices 400 give 500 unpaid and 600 not
            ' invoiced.
            myDr = myDt.NewRow
            myDr("Name") = "未付"
            myDr("Count") = myDouble_CT - myDouble_02
            myDt.Rows.Add(myDr)

            myDr = myDt.NewRow
            myDr("Name") = "未开票"
            myDr("Count") = myDouble_CT - myDouble_03
            myDt.Rows.Add(myDr)

            ' Clearing first lets repeated calls replace the bars rather than stack another
            ' series.
            barChart.Series.Clear()

            Dim mySeries As New Series("", ViewType.Bar)
            mySeries.DataSource = myDt
            mySeries.ArgumentScaleType = ScaleType.Qualitative
            mySeries.ArgumentDataMember = "Name"
            mySeries.ValueScaleType = ScaleType.Numerical
            mySeries.ValueDataMembers.AddRange(New String() {"Count"})
            barChart.Series.Add(mySeries)

            mySeries.ChangeView(ViewType.Bar)

            Dim view As BarSeriesView = CType(mySeries.View, BarSeriesView)
            Dim labels As BarSeriesLabel = CType(mySeries.Label, BarSeriesLabel)
            ' ColorEach gives each of the six bars its own colour; the labels are drawn white
            ' inside the bar bottoms with no fill or border.
            view.ColorEach = True
            view.Transparency = 0
            view.Border.Visibility = DefaultBoolean.False
            labels.Position = BarSeriesLabelPosition.BottomInside
            labels.Border.Visibility = DefaultBoolean.False
            labels.FillStyle.FillMode = FillMode.Empty
            labels.TextColor = Color.White
            labels.Indent = 6
            labels.EnableAntialiasing = DefaultBoolean.True

            CType(barChart.Diagram, XYDiagram).AxisX.WholeRange.AutoSideMargins = True
            mySeries.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

            CType(mySeries.View, SideBySideBarSeriesView).ColorEach = True
            ' The Y axis is hidden because each bar already carries its value as a label.
            CType(Me.barChart.Diagram, XYDiagram).AxisY.Visibility = DefaultBoolean.False
            barChart.Animate()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

End Class
