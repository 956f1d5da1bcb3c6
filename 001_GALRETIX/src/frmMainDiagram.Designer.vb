Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainDiagram
    Inherits DevExpress.XtraEditors.XtraForm

    'Form 重写 Dispose，以清理组件列表。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainDiagram))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDo1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDo2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDo3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSql = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemQuery = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.SpreadsheetCommandBarSubItem1 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarButtonItem1 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem2 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem3 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem4 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem5 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.FunctionsFinancialItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsFinancialItem()
        Me.FunctionsLogicalItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsLogicalItem()
        Me.FunctionsTextItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsTextItem()
        Me.FunctionsDateAndTimeItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsDateAndTimeItem()
        Me.FunctionsLookupAndReferenceItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsLookupAndReferenceItem()
        Me.FunctionsMathAndTrigonometryItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsMathAndTrigonometryItem()
        Me.SpreadsheetCommandBarSubItem2 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.FunctionsStatisticalItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsStatisticalItem()
        Me.FunctionsEngineeringItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsEngineeringItem()
        Me.FunctionsInformationItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsInformationItem()
        Me.FunctionsCompatibilityItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsCompatibilityItem()
        Me.FunctionsWebItem1 = New DevExpress.XtraSpreadsheet.UI.FunctionsWebItem()
        Me.SpreadsheetCommandBarButtonItem6 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem7 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.DefinedNameListItem1 = New DevExpress.XtraSpreadsheet.UI.DefinedNameListItem()
        Me.SpreadsheetCommandBarButtonItem8 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarCheckItem1 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarSubItem3 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem()
        Me.SpreadsheetCommandBarCheckItem2 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarCheckItem3 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem()
        Me.SpreadsheetCommandBarButtonItem9 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.SpreadsheetCommandBarButtonItem10 = New DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarToolbarsListItem1 = New DevExpress.XtraBars.BarToolbarsListItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.今天 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarToolbarsListItem2 = New DevExpress.XtraBars.BarToolbarsListItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem34 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem35 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemProject = New DevExpress.XtraBars.BarButtonItem()
        Me.DiagramControl1 = New DevExpress.XtraDiagram.DiagramControl()
        Me.progressPanelMain = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.OpenBill1 = New GALRETIX.OpenBill()
        Me.RadialMenu1 = New DevExpress.XtraBars.Ribbon.RadialMenu(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiagramControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3, Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItem1, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.SpreadsheetCommandBarSubItem1, Me.SpreadsheetCommandBarButtonItem1, Me.SpreadsheetCommandBarButtonItem2, Me.SpreadsheetCommandBarButtonItem3, Me.SpreadsheetCommandBarButtonItem4, Me.SpreadsheetCommandBarButtonItem5, Me.FunctionsFinancialItem1, Me.FunctionsLogicalItem1, Me.FunctionsTextItem1, Me.FunctionsDateAndTimeItem1, Me.FunctionsLookupAndReferenceItem1, Me.FunctionsMathAndTrigonometryItem1, Me.SpreadsheetCommandBarSubItem2, Me.FunctionsStatisticalItem1, Me.FunctionsEngineeringItem1, Me.FunctionsInformationItem1, Me.FunctionsCompatibilityItem1, Me.FunctionsWebItem1, Me.SpreadsheetCommandBarButtonItem6, Me.SpreadsheetCommandBarButtonItem7, Me.DefinedNameListItem1, Me.SpreadsheetCommandBarButtonItem8, Me.SpreadsheetCommandBarCheckItem1, Me.SpreadsheetCommandBarSubItem3, Me.SpreadsheetCommandBarCheckItem2, Me.SpreadsheetCommandBarCheckItem3, Me.SpreadsheetCommandBarButtonItem9, Me.SpreadsheetCommandBarButtonItem10, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItemRefresh, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarToolbarsListItem1, Me.BarSubItem1, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.今天, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarToolbarsListItem2, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItem25, Me.BarButtonItem26, Me.BarButtonItem27, Me.BarButtonItem28, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonItem31, Me.BarButtonItem32, Me.BarButtonItem33, Me.BarButtonItem34, Me.BarButtonItem35, Me.BarStaticItem1, Me.BarButtonItemProject, Me.BarButtonItemDo1, Me.BarButtonItemDo2, Me.BarButtonItemDo3, Me.BarButtonItemQuery, Me.BarButtonItemSql})
        Me.BarManager1.MaxItemId = 75
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "状态栏"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "状态栏"
        Me.Bar3.Visible = False
        '
        'Bar1
        '
        Me.Bar1.BarName = "自定义3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem20, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRefresh), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemDo1, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemDo2, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemDo3, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemSql, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemQuery)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "自定义3"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = " 本月 (默认) "
        Me.BarButtonItem20.Id = 52
        Me.BarButtonItem20.ImageOptions.Image = CType(resources.GetObject("BarButtonItem20.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem20.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem20.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        Me.BarButtonItem20.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "BarStaticItem1"
        Me.BarStaticItem1.Id = 68
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "打开文件"
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.Caption = "刷新"
        Me.BarButtonItemRefresh.Id = 37
        Me.BarButtonItemRefresh.Name = "BarButtonItemRefresh"
        '
        'BarButtonItemDo1
        '
        Me.BarButtonItemDo1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemDo1.Caption = "BarButtonItemDo1"
        Me.BarButtonItemDo1.Id = 70
        Me.BarButtonItemDo1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDo1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDo1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDo1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDo1.Name = "BarButtonItemDo1"
        Me.BarButtonItemDo1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemDo2
        '
        Me.BarButtonItemDo2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemDo2.Caption = "BarButtonItemDo2"
        Me.BarButtonItemDo2.Id = 71
        Me.BarButtonItemDo2.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDo2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDo2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDo2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDo2.Name = "BarButtonItemDo2"
        Me.BarButtonItemDo2.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemDo3
        '
        Me.BarButtonItemDo3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemDo3.Caption = "BarButtonItemDo3"
        Me.BarButtonItemDo3.Id = 72
        Me.BarButtonItemDo3.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDo3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDo3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDo3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDo3.Name = "BarButtonItemDo3"
        Me.BarButtonItemDo3.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemSql
        '
        Me.BarButtonItemSql.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemSql.Caption = "SQL"
        Me.BarButtonItemSql.Id = 74
        Me.BarButtonItemSql.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSql.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSql.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSql.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSql.Name = "BarButtonItemSql"
        Me.BarButtonItemSql.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem5.Caption = "页面配置"
        Me.BarButtonItem5.Id = 33
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemQuery
        '
        Me.BarButtonItemQuery.Caption = " 显示查询 "
        Me.BarButtonItemQuery.Id = 73
        Me.BarButtonItemQuery.Name = "BarButtonItemQuery"
        Me.BarButtonItemQuery.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1135, 39)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 533)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1135, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 39)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 494)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1135, 39)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 494)
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItem1.Id = 0
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "查找"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem2.Caption = " 确定 "
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'SpreadsheetCommandBarSubItem1
        '
        Me.SpreadsheetCommandBarSubItem1.CommandName = "FunctionsAutoSumCommandGroup"
        Me.SpreadsheetCommandBarSubItem1.Id = 4
        Me.SpreadsheetCommandBarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarButtonItem5)})
        Me.SpreadsheetCommandBarSubItem1.Name = "SpreadsheetCommandBarSubItem1"
        '
        'SpreadsheetCommandBarButtonItem1
        '
        Me.SpreadsheetCommandBarButtonItem1.CommandName = "FunctionsInsertSum"
        Me.SpreadsheetCommandBarButtonItem1.Id = 5
        Me.SpreadsheetCommandBarButtonItem1.Name = "SpreadsheetCommandBarButtonItem1"
        '
        'SpreadsheetCommandBarButtonItem2
        '
        Me.SpreadsheetCommandBarButtonItem2.CommandName = "FunctionsInsertAverage"
        Me.SpreadsheetCommandBarButtonItem2.Id = 6
        Me.SpreadsheetCommandBarButtonItem2.Name = "SpreadsheetCommandBarButtonItem2"
        '
        'SpreadsheetCommandBarButtonItem3
        '
        Me.SpreadsheetCommandBarButtonItem3.CommandName = "FunctionsInsertCountNumbers"
        Me.SpreadsheetCommandBarButtonItem3.Id = 7
        Me.SpreadsheetCommandBarButtonItem3.Name = "SpreadsheetCommandBarButtonItem3"
        '
        'SpreadsheetCommandBarButtonItem4
        '
        Me.SpreadsheetCommandBarButtonItem4.CommandName = "FunctionsInsertMax"
        Me.SpreadsheetCommandBarButtonItem4.Id = 8
        Me.SpreadsheetCommandBarButtonItem4.Name = "SpreadsheetCommandBarButtonItem4"
        '
        'SpreadsheetCommandBarButtonItem5
        '
        Me.SpreadsheetCommandBarButtonItem5.CommandName = "FunctionsInsertMin"
        Me.SpreadsheetCommandBarButtonItem5.Id = 9
        Me.SpreadsheetCommandBarButtonItem5.Name = "SpreadsheetCommandBarButtonItem5"
        '
        'FunctionsFinancialItem1
        '
        Me.FunctionsFinancialItem1.Id = 10
        Me.FunctionsFinancialItem1.Name = "FunctionsFinancialItem1"
        '
        'FunctionsLogicalItem1
        '
        Me.FunctionsLogicalItem1.Id = 11
        Me.FunctionsLogicalItem1.Name = "FunctionsLogicalItem1"
        '
        'FunctionsTextItem1
        '
        Me.FunctionsTextItem1.Id = 12
        Me.FunctionsTextItem1.Name = "FunctionsTextItem1"
        '
        'FunctionsDateAndTimeItem1
        '
        Me.FunctionsDateAndTimeItem1.Id = 13
        Me.FunctionsDateAndTimeItem1.Name = "FunctionsDateAndTimeItem1"
        '
        'FunctionsLookupAndReferenceItem1
        '
        Me.FunctionsLookupAndReferenceItem1.Id = 14
        Me.FunctionsLookupAndReferenceItem1.Name = "FunctionsLookupAndReferenceItem1"
        '
        'FunctionsMathAndTrigonometryItem1
        '
        Me.FunctionsMathAndTrigonometryItem1.Id = 15
        Me.FunctionsMathAndTrigonometryItem1.Name = "FunctionsMathAndTrigonometryItem1"
        '
        'SpreadsheetCommandBarSubItem2
        '
        Me.SpreadsheetCommandBarSubItem2.CommandName = "FunctionsMoreCommandGroup"
        Me.SpreadsheetCommandBarSubItem2.Id = 16
        Me.SpreadsheetCommandBarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsStatisticalItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsEngineeringItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsInformationItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsCompatibilityItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.FunctionsWebItem1)})
        Me.SpreadsheetCommandBarSubItem2.Name = "SpreadsheetCommandBarSubItem2"
        '
        'FunctionsStatisticalItem1
        '
        Me.FunctionsStatisticalItem1.Id = 17
        Me.FunctionsStatisticalItem1.Name = "FunctionsStatisticalItem1"
        '
        'FunctionsEngineeringItem1
        '
        Me.FunctionsEngineeringItem1.Id = 18
        Me.FunctionsEngineeringItem1.Name = "FunctionsEngineeringItem1"
        '
        'FunctionsInformationItem1
        '
        Me.FunctionsInformationItem1.Id = 19
        Me.FunctionsInformationItem1.Name = "FunctionsInformationItem1"
        '
        'FunctionsCompatibilityItem1
        '
        Me.FunctionsCompatibilityItem1.Id = 20
        Me.FunctionsCompatibilityItem1.Name = "FunctionsCompatibilityItem1"
        '
        'FunctionsWebItem1
        '
        Me.FunctionsWebItem1.Id = 21
        Me.FunctionsWebItem1.Name = "FunctionsWebItem1"
        '
        'SpreadsheetCommandBarButtonItem6
        '
        Me.SpreadsheetCommandBarButtonItem6.CommandName = "FormulasShowNameManager"
        Me.SpreadsheetCommandBarButtonItem6.Id = 22
        Me.SpreadsheetCommandBarButtonItem6.Name = "SpreadsheetCommandBarButtonItem6"
        '
        'SpreadsheetCommandBarButtonItem7
        '
        Me.SpreadsheetCommandBarButtonItem7.CommandName = "FormulasDefineNameCommand"
        Me.SpreadsheetCommandBarButtonItem7.Id = 23
        Me.SpreadsheetCommandBarButtonItem7.Name = "SpreadsheetCommandBarButtonItem7"
        Me.SpreadsheetCommandBarButtonItem7.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'DefinedNameListItem1
        '
        Me.DefinedNameListItem1.Id = 24
        Me.DefinedNameListItem1.Name = "DefinedNameListItem1"
        Me.DefinedNameListItem1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem8
        '
        Me.SpreadsheetCommandBarButtonItem8.CommandName = "FormulasCreateDefinedNamesFromSelection"
        Me.SpreadsheetCommandBarButtonItem8.Id = 25
        Me.SpreadsheetCommandBarButtonItem8.Name = "SpreadsheetCommandBarButtonItem8"
        Me.SpreadsheetCommandBarButtonItem8.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarCheckItem1
        '
        Me.SpreadsheetCommandBarCheckItem1.CommandName = "ViewShowFormulas"
        Me.SpreadsheetCommandBarCheckItem1.Id = 26
        Me.SpreadsheetCommandBarCheckItem1.Name = "SpreadsheetCommandBarCheckItem1"
        '
        'SpreadsheetCommandBarSubItem3
        '
        Me.SpreadsheetCommandBarSubItem3.CommandName = "FormulasCalculationOptionsCommandGroup"
        Me.SpreadsheetCommandBarSubItem3.Id = 27
        Me.SpreadsheetCommandBarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.SpreadsheetCommandBarCheckItem3)})
        Me.SpreadsheetCommandBarSubItem3.Name = "SpreadsheetCommandBarSubItem3"
        '
        'SpreadsheetCommandBarCheckItem2
        '
        Me.SpreadsheetCommandBarCheckItem2.CommandName = "FormulasCalculationModeAutomatic"
        Me.SpreadsheetCommandBarCheckItem2.Id = 28
        Me.SpreadsheetCommandBarCheckItem2.Name = "SpreadsheetCommandBarCheckItem2"
        '
        'SpreadsheetCommandBarCheckItem3
        '
        Me.SpreadsheetCommandBarCheckItem3.CommandName = "FormulasCalculationModeManual"
        Me.SpreadsheetCommandBarCheckItem3.Id = 29
        Me.SpreadsheetCommandBarCheckItem3.Name = "SpreadsheetCommandBarCheckItem3"
        '
        'SpreadsheetCommandBarButtonItem9
        '
        Me.SpreadsheetCommandBarButtonItem9.CommandName = "FormulasCalculateNow"
        Me.SpreadsheetCommandBarButtonItem9.Id = 30
        Me.SpreadsheetCommandBarButtonItem9.Name = "SpreadsheetCommandBarButtonItem9"
        Me.SpreadsheetCommandBarButtonItem9.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'SpreadsheetCommandBarButtonItem10
        '
        Me.SpreadsheetCommandBarButtonItem10.CommandName = "FormulasCalculateSheet"
        Me.SpreadsheetCommandBarButtonItem10.Id = 31
        Me.SpreadsheetCommandBarButtonItem10.Name = "SpreadsheetCommandBarButtonItem10"
        Me.SpreadsheetCommandBarButtonItem10.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "上传配置"
        Me.BarButtonItem4.Id = 32
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem6.Caption = "BarButtonItem6"
        Me.BarButtonItem6.Id = 34
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem7.Caption = "BarButtonItem7"
        Me.BarButtonItem7.Id = 35
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem8.Caption = "BarButtonItem8"
        Me.BarButtonItem8.Id = 36
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "上个月"
        Me.BarButtonItem10.Id = 38
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "本月"
        Me.BarButtonItem11.Id = 39
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "BarButtonItem12"
        Me.BarButtonItem12.Id = 40
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "BarButtonItem13"
        Me.BarButtonItem13.Id = 41
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarToolbarsListItem1
        '
        Me.BarToolbarsListItem1.Caption = "BarToolbarsListItem1"
        Me.BarToolbarsListItem1.Id = 42
        Me.BarToolbarsListItem1.Name = "BarToolbarsListItem1"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "本月"
        Me.BarSubItem1.Id = 43
        Me.BarSubItem1.ImageOptions.Image = CType(resources.GetObject("BarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.今天), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "上个月"
        Me.BarButtonItem14.Id = 44
        Me.BarButtonItem14.Name = "BarButtonItem14"
        Me.BarButtonItem14.Tag = "0"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "本月"
        Me.BarButtonItem15.Id = 45
        Me.BarButtonItem15.Name = "BarButtonItem15"
        Me.BarButtonItem15.Tag = "1"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "下个月"
        Me.BarButtonItem19.Id = 50
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "本季度"
        Me.BarButtonItem16.Id = 46
        Me.BarButtonItem16.Name = "BarButtonItem16"
        Me.BarButtonItem16.Tag = "2"
        '
        '今天
        '
        Me.今天.Caption = "下一季度"
        Me.今天.Id = 47
        Me.今天.Name = "今天"
        Me.今天.Tag = "3"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "全年"
        Me.BarButtonItem17.Id = 48
        Me.BarButtonItem17.Name = "BarButtonItem17"
        Me.BarButtonItem17.Tag = "4"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "所有"
        Me.BarButtonItem18.Id = 49
        Me.BarButtonItem18.Name = "BarButtonItem18"
        Me.BarButtonItem18.Tag = "5"
        '
        'BarToolbarsListItem2
        '
        Me.BarToolbarsListItem2.Caption = "BarToolbarsListItem2"
        Me.BarToolbarsListItem2.Id = 51
        Me.BarToolbarsListItem2.Name = "BarToolbarsListItem2"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "上个月"
        Me.BarButtonItem21.Id = 53
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "本月"
        Me.BarButtonItem22.Id = 54
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "本季度"
        Me.BarButtonItem23.Id = 55
        Me.BarButtonItem23.Name = "BarButtonItem23"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "下季度"
        Me.BarButtonItem24.Id = 56
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "本年度"
        Me.BarButtonItem25.Id = 57
        Me.BarButtonItem25.Name = "BarButtonItem25"
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "下一年"
        Me.BarButtonItem26.Id = 58
        Me.BarButtonItem26.Name = "BarButtonItem26"
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "所有"
        Me.BarButtonItem27.Id = 59
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "BarButtonItem28"
        Me.BarButtonItem28.Id = 60
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "上个月"
        Me.BarButtonItem29.Id = 61
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "本月"
        Me.BarButtonItem30.Id = 62
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "下个月"
        Me.BarButtonItem31.Id = 63
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Caption = "本年"
        Me.BarButtonItem32.Id = 64
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Caption = "上一年"
        Me.BarButtonItem33.Id = 65
        Me.BarButtonItem33.Name = "BarButtonItem33"
        '
        'BarButtonItem34
        '
        Me.BarButtonItem34.Caption = "下一年"
        Me.BarButtonItem34.Id = 66
        Me.BarButtonItem34.Name = "BarButtonItem34"
        '
        'BarButtonItem35
        '
        Me.BarButtonItem35.Caption = "全部"
        Me.BarButtonItem35.Id = 67
        Me.BarButtonItem35.Name = "BarButtonItem35"
        '
        'BarButtonItemProject
        '
        Me.BarButtonItemProject.Caption = " 选择项目 "
        Me.BarButtonItemProject.Id = 69
        Me.BarButtonItemProject.ImageOptions.Image = CType(resources.GetObject("BarButtonItemProject.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemProject.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemProject.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemProject.Name = "BarButtonItemProject"
        Me.BarButtonItemProject.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'DiagramControl1
        '
        Me.DiagramControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiagramControl1.Location = New System.Drawing.Point(0, 39)
        Me.DiagramControl1.Name = "DiagramControl1"
        Me.DiagramControl1.OptionsBehavior.SelectedStencils = New DevExpress.Diagram.Core.StencilCollection(New String() {"BasicShapes", "BasicFlowchartShapes"})
        Me.DiagramControl1.OptionsBehavior.SnapToGrid = False
        Me.DiagramControl1.OptionsBehavior.SnapToItems = False
        Me.DiagramControl1.OptionsView.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Me.DiagramControl1.OptionsView.ShowGrid = False
        Me.DiagramControl1.OptionsView.ShowRulers = False
        Me.DiagramControl1.Size = New System.Drawing.Size(1135, 494)
        Me.DiagramControl1.TabIndex = 4
        Me.DiagramControl1.Text = "DiagramControl1"
        '
        'progressPanelMain
        '
        Me.progressPanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressPanelMain.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.progressPanelMain.Appearance.Options.UseBackColor = True
        Me.progressPanelMain.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.progressPanelMain.AppearanceCaption.Options.UseFont = True
        Me.progressPanelMain.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.progressPanelMain.AppearanceDescription.Options.UseFont = True
        Me.progressPanelMain.BarAnimationElementThickness = 2
        Me.progressPanelMain.Caption = "请耐心等待..."
        Me.progressPanelMain.ImageHorzOffset = 20
        Me.progressPanelMain.Location = New System.Drawing.Point(0, 0)
        Me.progressPanelMain.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.progressPanelMain.Name = "progressPanelMain"
        Me.progressPanelMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.progressPanelMain.Size = New System.Drawing.Size(1135, 558)
        Me.progressPanelMain.TabIndex = 26
        Me.progressPanelMain.Text = "progressPanel1"
        '
        'OpenBill1
        '
        Me.OpenBill1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenBill1.Location = New System.Drawing.Point(0, 0)
        Me.OpenBill1.Name = "OpenBill1"
        Me.OpenBill1.Size = New System.Drawing.Size(1135, 558)
        Me.OpenBill1.TabIndex = 45
        Me.OpenBill1.Visible = False
        '
        'RadialMenu1
        '
        Me.RadialMenu1.AutoExpand = True
        Me.RadialMenu1.Glyph = CType(resources.GetObject("RadialMenu1.Glyph"), System.Drawing.Image)
        Me.RadialMenu1.Manager = Me.BarManager1
        Me.RadialMenu1.Name = "RadialMenu1"
        '
        'Timer1
        '
        '
        'frmMainDiagram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1135, 558)
        Me.Controls.Add(Me.OpenBill1)
        Me.Controls.Add(Me.progressPanelMain)
        Me.Controls.Add(Me.DiagramControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmMainDiagram"
        Me.Text = "预算编制总览"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiagramControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SpreadsheetCommandBarSubItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem
    Friend WithEvents SpreadsheetCommandBarButtonItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem4 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem5 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents FunctionsFinancialItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsFinancialItem
    Friend WithEvents FunctionsLogicalItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsLogicalItem
    Friend WithEvents FunctionsTextItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsTextItem
    Friend WithEvents FunctionsDateAndTimeItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsDateAndTimeItem
    Friend WithEvents FunctionsLookupAndReferenceItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsLookupAndReferenceItem
    Friend WithEvents FunctionsMathAndTrigonometryItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsMathAndTrigonometryItem
    Friend WithEvents SpreadsheetCommandBarSubItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem
    Friend WithEvents FunctionsStatisticalItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsStatisticalItem
    Friend WithEvents FunctionsEngineeringItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsEngineeringItem
    Friend WithEvents FunctionsInformationItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsInformationItem
    Friend WithEvents FunctionsCompatibilityItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsCompatibilityItem
    Friend WithEvents FunctionsWebItem1 As DevExpress.XtraSpreadsheet.UI.FunctionsWebItem
    Friend WithEvents SpreadsheetCommandBarButtonItem6 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem7 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents DefinedNameListItem1 As DevExpress.XtraSpreadsheet.UI.DefinedNameListItem
    Friend WithEvents SpreadsheetCommandBarButtonItem8 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarCheckItem1 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem
    Friend WithEvents SpreadsheetCommandBarSubItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarSubItem
    Friend WithEvents SpreadsheetCommandBarCheckItem2 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem
    Friend WithEvents SpreadsheetCommandBarCheckItem3 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarCheckItem
    Friend WithEvents SpreadsheetCommandBarButtonItem9 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents SpreadsheetCommandBarButtonItem10 As DevExpress.XtraSpreadsheet.UI.SpreadsheetCommandBarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DiagramControl1 As DevExpress.XtraDiagram.DiagramControl
    Private WithEvents progressPanelMain As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents OpenBill1 As OpenBill
    Friend WithEvents BarButtonItemRefresh As BarButtonItem
    Friend WithEvents BarSubItem1 As BarSubItem
    Friend WithEvents BarButtonItem14 As BarButtonItem
    Friend WithEvents BarButtonItem15 As BarButtonItem
    Friend WithEvents BarButtonItem16 As BarButtonItem
    Friend WithEvents 今天 As BarButtonItem
    Friend WithEvents BarButtonItem17 As BarButtonItem
    Friend WithEvents BarButtonItem18 As BarButtonItem
    Friend WithEvents BarButtonItem10 As BarButtonItem
    Friend WithEvents BarButtonItem11 As BarButtonItem
    Friend WithEvents BarButtonItem12 As BarButtonItem
    Friend WithEvents BarButtonItem13 As BarButtonItem
    Friend WithEvents BarToolbarsListItem1 As BarToolbarsListItem
    Friend WithEvents BarButtonItem19 As BarButtonItem
    Friend WithEvents BarButtonItem20 As BarButtonItem
    Friend WithEvents BarToolbarsListItem2 As BarToolbarsListItem
    Friend WithEvents BarButtonItem21 As BarButtonItem
    Friend WithEvents BarButtonItem22 As BarButtonItem
    Friend WithEvents BarButtonItem23 As BarButtonItem
    Friend WithEvents BarButtonItem24 As BarButtonItem
    Friend WithEvents BarButtonItem25 As BarButtonItem
    Friend WithEvents BarButtonItem26 As BarButtonItem
    Friend WithEvents BarButtonItem27 As BarButtonItem
    Friend WithEvents RadialMenu1 As DevExpress.XtraBars.Ribbon.RadialMenu
    Friend WithEvents BarButtonItem28 As BarButtonItem
    Friend WithEvents BarButtonItem29 As BarButtonItem
    Friend WithEvents BarButtonItem30 As BarButtonItem
    Friend WithEvents BarButtonItem31 As BarButtonItem
    Friend WithEvents BarButtonItem32 As BarButtonItem
    Friend WithEvents BarButtonItem33 As BarButtonItem
    Friend WithEvents BarButtonItem34 As BarButtonItem
    Friend WithEvents BarButtonItem35 As BarButtonItem
    Friend WithEvents BarStaticItem1 As BarStaticItem
    Friend WithEvents BarButtonItemProject As BarButtonItem
    Friend WithEvents BarButtonItemDo1 As BarButtonItem
    Friend WithEvents BarButtonItemDo2 As BarButtonItem
    Friend WithEvents BarButtonItemDo3 As BarButtonItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents BarButtonItemQuery As BarButtonItem
    Friend WithEvents BarButtonItemSql As BarButtonItem
End Class
