<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UiChart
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
        Me.components = New System.ComponentModel.Container()
        Dim TreeMapPaletteColorizer1 As DevExpress.XtraTreeMap.TreeMapPaletteColorizer = New DevExpress.XtraTreeMap.TreeMapPaletteColorizer()
        Dim TreeMapFlatDataAdapter1 As DevExpress.XtraTreeMap.TreeMapFlatDataAdapter = New DevExpress.XtraTreeMap.TreeMapFlatDataAdapter()
        Me.chartControl1 = New DevExpress.XtraCharts.ChartControl()
        Me.progressPanelMain = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.TreeMapControl1 = New DevExpress.XtraTreeMap.TreeMapControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.chartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeMapControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chartControl1
        '
        Me.chartControl1.DataBindings = Nothing
        Me.chartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chartControl1.Legend.Name = "Default Legend"
        Me.chartControl1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.chartControl1.Location = New System.Drawing.Point(0, 0)
        Me.chartControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.chartControl1.Name = "chartControl1"
        Me.chartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.chartControl1.Size = New System.Drawing.Size(829, 360)
        Me.chartControl1.TabIndex = 42
        '
        'progressPanelMain
        '
        Me.progressPanelMain.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.progressPanelMain.Appearance.Options.UseBackColor = True
        Me.progressPanelMain.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.progressPanelMain.AppearanceCaption.Options.UseFont = True
        Me.progressPanelMain.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.progressPanelMain.AppearanceDescription.Options.UseFont = True
        Me.progressPanelMain.Caption = "请耐心等待..."
        Me.progressPanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.progressPanelMain.ImageHorzOffset = 20
        Me.progressPanelMain.Location = New System.Drawing.Point(0, 0)
        Me.progressPanelMain.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.progressPanelMain.Name = "progressPanelMain"
        Me.progressPanelMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.progressPanelMain.Size = New System.Drawing.Size(829, 360)
        Me.progressPanelMain.TabIndex = 43
        Me.progressPanelMain.Text = "progressPanel1"
        '
        'TreeMapControl1
        '
        Me.TreeMapControl1.BorderOptions.Color = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(145, Byte), Integer), CType(CType(162, Byte), Integer))
        TreeMapPaletteColorizer1.Palette = DevExpress.XtraTreeMap.Palette.PastelKitPalette
        Me.TreeMapControl1.Colorizer = TreeMapPaletteColorizer1
        Me.TreeMapControl1.DataAdapter = TreeMapFlatDataAdapter1
        Me.TreeMapControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeMapControl1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeMapControl1.LeafStyle.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TreeMapControl1.LeafStyle.TextColor = System.Drawing.Color.Black
        Me.TreeMapControl1.LeafStyle.TextGlowColor = System.Drawing.Color.Transparent
        Me.TreeMapControl1.Location = New System.Drawing.Point(0, 0)
        Me.TreeMapControl1.Name = "TreeMapControl1"
        Me.TreeMapControl1.Size = New System.Drawing.Size(829, 360)
        Me.TreeMapControl1.TabIndex = 44
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'UiChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.progressPanelMain)
        Me.Controls.Add(Me.chartControl1)
        Me.Controls.Add(Me.TreeMapControl1)
        Me.Name = "UiChart"
        Me.Size = New System.Drawing.Size(829, 360)
        CType(Me.chartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeMapControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents chartControl1 As DevExpress.XtraCharts.ChartControl
    Private WithEvents progressPanelMain As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents TreeMapControl1 As DevExpress.XtraTreeMap.TreeMapControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
