' Builds a chart on ChartControl1: it clears existing series, creates one spline-area series over
' a six-row table of random values, binds it by column name, adds a title and replays the
' animation. Exceptions go to ShowError instead of propagating.
Imports DevExpress.XtraCharts
Public Class DuBanUnit

#Region "柱状图"

    Public Sub showData_02(ByVal ds As DataSet)
        Try
            ChartControl1.AnimationStartMode = ChartAnimationMode.OnDataChanged

            ChartControl1.Series.Clear()
            ChartControl1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.True
            Dim series As New Series("", ViewType.SplineArea)
            series.Label.PointOptions.PointView = PointView.ArgumentAndValues
            series.PointOptions.ValueNumericOptions.Format = NumericFormat.Percent
            series.PointOptions.ValueNumericOptions.Precision = 0

            Dim dt As New DataTable
            dt.Columns.Add(New DataColumn("Name", Type.GetType("System.String")))
            dt.Columns.Add(New DataColumn("Count", Type.GetType("System.Double")))
            Dim random As New Random
            ' The loop index is appended to "201", so i = 3 yields argument "2013".
            For i As Integer = 1 To 6
                Dim row As DataRow = dt.NewRow()
                row.Item("Name") = "201" & i.ToString

                ' Next(1, 100) returns 1 to 99; the text converts into the Double column.
                row.Item("Count") = random.Next(1, 100).ToString
                dt.Rows.Add(row)
            Next
            ' The series binds to a view of a copy of the table.
            Dim dv As DataView = dt.Copy.DefaultView
            series.DataSource = dv
            ' Qualitative scale treats each name as a category, not a number.
            series.ArgumentScaleType = ScaleType.Qualitative
            series.ArgumentDataMember = "Name"
            series.ValueScaleType = ScaleType.Numerical
            series.ValueDataMembers.AddRange(New String() {"Count"})
            ChartControl1.Series.Add(series)

            Dim title As New ChartTitle
            title.Text = ""
            ChartControl1.Titles.Add(title)

            ChartControl1.Animate()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub


#End Region


End Class
