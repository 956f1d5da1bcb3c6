<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _ 
Partial Class CTChart
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TextAnnotation2 As DevExpress.XtraCharts.TextAnnotation = New DevExpress.XtraCharts.TextAnnotation()
        Dim ChartAnchorPoint2 As DevExpress.XtraCharts.ChartAnchorPoint = New DevExpress.XtraCharts.ChartAnchorPoint()
        Dim FreePosition2 As DevExpress.XtraCharts.FreePosition = New DevExpress.XtraCharts.FreePosition()
        Dim XYDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PointSeriesLabel2 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim AreaSeriesView2 As DevExpress.XtraCharts.AreaSeriesView = New DevExpress.XtraCharts.AreaSeriesView()
        Dim AreaSeriesView4 As DevExpress.XtraCharts.AreaSeriesView = New DevExpress.XtraCharts.AreaSeriesView()
        Me.barChart = New DevExpress.XtraCharts.ChartControl()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TextAnnotation2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XYDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(AreaSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(AreaSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barChart
        '
        Me.barChart.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.WhenShown
        ChartAnchorPoint2.X = 50
        ChartAnchorPoint2.Y = 30
        TextAnnotation2.AnchorPoint = ChartAnchorPoint2
        TextAnnotation2.AutoSize = False
        TextAnnotation2.Border.Color = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TextAnnotation2.Border.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        TextAnnotation2.ConnectorStyle = DevExpress.XtraCharts.AnnotationConnectorStyle.None
        TextAnnotation2.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        TextAnnotation2.Height = 129
        TextAnnotation2.Name = "Text Annotation 1"
        TextAnnotation2.Padding.Bottom = 7
        TextAnnotation2.Padding.Left = 7
        TextAnnotation2.Padding.Right = 10
        TextAnnotation2.Padding.Top = 7
        TextAnnotation2.Shadow.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        TextAnnotation2.Shadow.Size = 1
        TextAnnotation2.ShapeKind = DevExpress.XtraCharts.ShapeKind.Rectangle
        FreePosition2.InnerIndents.Left = 4
        FreePosition2.InnerIndents.Top = 9
        TextAnnotation2.ShapePosition = FreePosition2
        TextAnnotation2.Text = "合同数据执行"
        TextAnnotation2.Width = 31
        Me.barChart.AnnotationRepository.AddRange(New DevExpress.XtraCharts.Annotation() {TextAnnotation2})
        Me.barChart.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.barChart.DataBindings = Nothing
        XYDiagram2.AxisX.CrosshairAxisLabelOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        XYDiagram2.AxisX.GridLines.Visible = True
        XYDiagram2.AxisX.Label.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        XYDiagram2.AxisX.Label.ResolveOverlappingOptions.AllowHide = False
        XYDiagram2.AxisX.Label.ResolveOverlappingOptions.AllowRotate = False
        XYDiagram2.AxisX.Label.ResolveOverlappingOptions.AllowStagger = False
        XYDiagram2.AxisX.Label.TextColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        XYDiagram2.AxisX.Tickmarks.MinorVisible = False
        XYDiagram2.AxisX.Tickmarks.Visible = False
        XYDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XYDiagram2.AxisX.VisualRange.Auto = False
        XYDiagram2.AxisX.VisualRange.AutoSideMargins = False
        XYDiagram2.AxisX.VisualRange.MaxValueSerializable = "9"
        XYDiagram2.AxisX.VisualRange.MinValueSerializable = "0"
        XYDiagram2.AxisX.VisualRange.SideMarginsValue = 0.0R
        XYDiagram2.AxisX.WholeRange.AutoSideMargins = False
        XYDiagram2.AxisX.WholeRange.SideMarginsValue = 0.0R
        XYDiagram2.AxisY.Label.EnableAntialiasing = DevExpress.Utils.DefaultBoolean.[True]
        XYDiagram2.AxisY.Label.TextColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        XYDiagram2.AxisY.Tickmarks.MinorVisible = False
        XYDiagram2.AxisY.Tickmarks.Visible = False
        XYDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        XYDiagram2.Margins.Left = 35
        XYDiagram2.Margins.Right = 21
        Me.barChart.Diagram = XYDiagram2
        Me.barChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.barChart.Legend.AlignmentHorizontal = DevExpress.XtraCharts.LegendAlignmentHorizontal.Left
        Me.barChart.Legend.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.barChart.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.MarkerAndCheckBox
        Me.barChart.Legend.MarkerSize = New System.Drawing.Size(1, 16)
        Me.barChart.Legend.Name = "Default Legend"
        Me.barChart.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.barChart.Location = New System.Drawing.Point(0, 0)
        Me.barChart.Margin = New System.Windows.Forms.Padding(0)
        Me.barChart.Name = "barChart"
        Me.barChart.Padding.Left = 0
        Me.barChart.Padding.Right = 0
        PointSeriesLabel2.TextPattern = "{V:N0}"
        Series2.Label = PointSeriesLabel2
        Series2.Name = "Series 1"
        AreaSeriesView2.Border.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        AreaSeriesView2.Transparency = CType(64, Byte)
        Series2.View = AreaSeriesView2
        Me.barChart.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series2}
        AreaSeriesView4.Transparency = CType(0, Byte)
        Me.barChart.SeriesTemplate.View = AreaSeriesView4
        Me.barChart.Size = New System.Drawing.Size(709, 397)
        Me.barChart.TabIndex = 1
        '
        'CTChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barChart)
        Me.Name = "CTChart"
        Me.Size = New System.Drawing.Size(709, 397)
        CType(TextAnnotation2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XYDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(AreaSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(AreaSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents barChart As DevExpress.XtraCharts.ChartControl
End Class
