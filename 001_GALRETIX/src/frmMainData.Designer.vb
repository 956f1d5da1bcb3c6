Partial Class frmMainData
    Inherits DevExpress.XtraEditors.XtraForm

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainData))
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
    Me.dataview1 = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.progressPanelMain = New DevExpress.XtraWaitForm.ProgressPanel()
    Me.TreeList1 = New DevExpress.XtraTreeList.TreeList()
    Me.Bar1 = New DevExpress.XtraBars.Bar()
    Me.BarButtonItemDo1 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemDo2 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemDo3 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemRefresh = New DevExpress.XtraBars.BarButtonItem()
    Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
    Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemQuery = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemNew = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemModify = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemDel = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
    Me.BarButtonItemSql = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemConfig = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarSubItemMore = New DevExpress.XtraBars.BarSubItem()
    Me.BarButtonItemMore1 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemMore2 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemMore3 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemMore4 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemMore5 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemMore6 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemChart = New DevExpress.XtraBars.BarButtonItem()
    Me.Bar3 = New DevExpress.XtraBars.Bar()
    Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemStatus = New DevExpress.XtraBars.BarButtonItem()
    Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
    Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
    Me.BarButtonItemSave = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemCH = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItemObject = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
    Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
    Me.RepositoryItemSearchControl1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
    Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
    Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
    Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
    Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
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
    Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
    Me.RepositoryItemSearchControl2 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
    Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem25New = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem26Mod = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem27Del = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem28Query = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem26 = New DevExpress.XtraBars.BarButtonItem()
    Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
    Me.OpenBill1 = New GALRETIX.OpenBill()
    Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
    Me.RadialMenu1 = New DevExpress.XtraBars.Ribbon.RadialMenu(Me.components)
    Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
    Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
    Me.DataLeft1 = New DataLeft()
    Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
    Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
    Me.DataTileView1 = New GALRETIX.DataTileView()
    Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
    CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dataview1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemSearchControl2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupControl1.SuspendLayout()
    CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GridControl1
    '
    Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.GridControl1.Location = New System.Drawing.Point(0, 39)
    Me.GridControl1.MainView = Me.dataview1
    Me.GridControl1.Name = "GridControl1"
    Me.GridControl1.Size = New System.Drawing.Size(1065, 469)
    Me.GridControl1.TabIndex = 23
    Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dataview1})
    '
    'dataview1
    '
    Me.dataview1.GridControl = Me.GridControl1
    Me.dataview1.Name = "dataview1"
    Me.dataview1.OptionsBehavior.Editable = False
    Me.dataview1.OptionsMenu.ShowConditionalFormattingItem = True
    '
    'progressPanelMain
    '
    Me.progressPanelMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
    Me.progressPanelMain.Appearance.BackColor = System.Drawing.Color.Transparent
    Me.progressPanelMain.Appearance.Options.UseBackColor = True
    Me.progressPanelMain.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
    Me.progressPanelMain.AppearanceCaption.Options.UseFont = True
    Me.progressPanelMain.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
    Me.progressPanelMain.AppearanceDescription.Options.UseFont = True
    Me.progressPanelMain.BarAnimationElementThickness = 2
    Me.progressPanelMain.Caption = "请耐心等待"
    Me.progressPanelMain.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
    Me.progressPanelMain.Description = "正在获取数据配置，即将打开页面 ..."
    Me.progressPanelMain.ImageHorzOffset = 20
    Me.progressPanelMain.Location = New System.Drawing.Point(-7, 0)
    Me.progressPanelMain.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
    Me.progressPanelMain.Name = "progressPanelMain"
    Me.progressPanelMain.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.progressPanelMain.Size = New System.Drawing.Size(1419, 540)
    Me.progressPanelMain.TabIndex = 24
    Me.progressPanelMain.Text = "progressPanel1"
    '
    'TreeList1
    '
    Me.TreeList1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TreeList1.Location = New System.Drawing.Point(0, 39)
    Me.TreeList1.Name = "TreeList1"
    Me.TreeList1.OptionsBehavior.Editable = False
    Me.TreeList1.OptionsMenu.ShowConditionalFormattingItem = True
    Me.TreeList1.Size = New System.Drawing.Size(1414, 469)
    Me.TreeList1.TabIndex = 34
    '
    'Bar1
    '
    Me.Bar1.BarName = "自定义3"
    Me.Bar1.DockCol = 0
    Me.Bar1.DockRow = 0
    Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemDo1, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemDo2, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemDo3, DevExpress.XtraBars.BarItemPaintStyle.Caption), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem22, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemQuery), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNew), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemModify), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSql), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemConfig), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem20), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemMore)})
    Me.Bar1.OptionsBar.AllowQuickCustomization = False
    Me.Bar1.OptionsBar.DrawBorder = False
    Me.Bar1.OptionsBar.UseWholeRow = True
    Me.Bar1.Text = "自定义3"
    '
    'BarButtonItemDo1
    '
    Me.BarButtonItemDo1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarButtonItemDo1.Caption = "BarButtonItem6"
    Me.BarButtonItemDo1.Id = 34
    Me.BarButtonItemDo1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDo1.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemDo1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDo1.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemDo1.Name = "BarButtonItemDo1"
    Me.BarButtonItemDo1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
    '
    'BarButtonItemDo2
    '
    Me.BarButtonItemDo2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarButtonItemDo2.Caption = "BarButtonItem7"
    Me.BarButtonItemDo2.Id = 35
    Me.BarButtonItemDo2.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDo2.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemDo2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDo2.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemDo2.Name = "BarButtonItemDo2"
    Me.BarButtonItemDo2.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
    '
    'BarButtonItemDo3
    '
    Me.BarButtonItemDo3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarButtonItemDo3.Caption = "BarButtonItem8"
    Me.BarButtonItemDo3.Id = 36
    Me.BarButtonItemDo3.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDo3.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemDo3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDo3.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemDo3.Name = "BarButtonItemDo3"
    Me.BarButtonItemDo3.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
    '
    'BarButtonItemRefresh
    '
    Me.BarButtonItemRefresh.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Near
    Me.BarButtonItemRefresh.Caption = "刷新"
    Me.BarButtonItemRefresh.Id = 58
    Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemRefresh.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemRefresh.Name = "BarButtonItemRefresh"
    '
    'BarStaticItem1
    '
    Me.BarStaticItem1.Caption = "                                       "
    Me.BarStaticItem1.Id = 61
    Me.BarStaticItem1.Name = "BarStaticItem1"
    '
    'BarButtonItem22
    '
    Me.BarButtonItem22.Caption = " 快捷查询 "
    Me.BarButtonItem22.Id = 69
    Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItem22.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem22.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItem22.Name = "BarButtonItem22"
    Me.BarButtonItem22.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemQuery
    '
    Me.BarButtonItemQuery.Caption = " 显示查询 "
    Me.BarButtonItemQuery.Id = 37
    Me.BarButtonItemQuery.Name = "BarButtonItemQuery"
    Me.BarButtonItemQuery.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemNew
    '
    Me.BarButtonItemNew.Caption = " 新增 "
    Me.BarButtonItemNew.Id = 38
    Me.BarButtonItemNew.Name = "BarButtonItemNew"
    Me.BarButtonItemNew.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemModify
    '
    Me.BarButtonItemModify.Caption = " 修改 "
    Me.BarButtonItemModify.Id = 49
    Me.BarButtonItemModify.Name = "BarButtonItemModify"
    Me.BarButtonItemModify.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemDel
    '
    Me.BarButtonItemDel.Caption = " 删除 "
    Me.BarButtonItemDel.Id = 39
    Me.BarButtonItemDel.Name = "BarButtonItemDel"
    Me.BarButtonItemDel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem17
    '
    Me.BarButtonItem17.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarButtonItem17.Caption = " 确定 "
    Me.BarButtonItem17.Id = 50
    Me.BarButtonItem17.ItemAppearance.Normal.BackColor = System.Drawing.Color.Tomato
    Me.BarButtonItem17.ItemAppearance.Normal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.BarButtonItem17.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
    Me.BarButtonItem17.ItemAppearance.Normal.Options.UseBackColor = True
    Me.BarButtonItem17.ItemAppearance.Normal.Options.UseFont = True
    Me.BarButtonItem17.ItemAppearance.Normal.Options.UseForeColor = True
    Me.BarButtonItem17.Name = "BarButtonItem17"
    Me.BarButtonItem17.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarCheckItem1
    '
    Me.BarCheckItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarCheckItem1.Caption = "显示子页面"
    Me.BarCheckItem1.Id = 70
    Me.BarCheckItem1.Name = "BarCheckItem1"
    Me.BarCheckItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemSql
    '
    Me.BarButtonItemSql.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarButtonItemSql.Caption = "Sql"
    Me.BarButtonItemSql.Id = 43
    Me.BarButtonItemSql.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSql.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemSql.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSql.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemSql.Name = "BarButtonItemSql"
    Me.BarButtonItemSql.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemConfig
    '
    Me.BarButtonItemConfig.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarButtonItemConfig.Caption = "配置"
    Me.BarButtonItemConfig.Id = 48
    Me.BarButtonItemConfig.ImageOptions.Image = CType(resources.GetObject("BarButtonItemConfig.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItemConfig.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemConfig.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItemConfig.Name = "BarButtonItemConfig"
    Me.BarButtonItemConfig.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem20
    '
    Me.BarButtonItem20.Caption = "BarButtonItem20"
    Me.BarButtonItem20.Id = 65
    Me.BarButtonItem20.Name = "BarButtonItem20"
    Me.BarButtonItem20.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarSubItemMore
    '
    Me.BarSubItemMore.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarSubItemMore.Caption = "更多"
    Me.BarSubItemMore.Id = 77
    Me.BarSubItemMore.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMore1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMore2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMore3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMore4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMore5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMore6)})
    Me.BarSubItemMore.Name = "BarSubItemMore"
    Me.BarSubItemMore.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemMore1
    '
    Me.BarButtonItemMore1.Caption = "BarButtonItemMore1"
    Me.BarButtonItemMore1.Id = 78
    Me.BarButtonItemMore1.Name = "BarButtonItemMore1"
    Me.BarButtonItemMore1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemMore2
    '
    Me.BarButtonItemMore2.Caption = "BarButtonItemMore2"
    Me.BarButtonItemMore2.Id = 79
    Me.BarButtonItemMore2.Name = "BarButtonItemMore2"
    Me.BarButtonItemMore2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemMore3
    '
    Me.BarButtonItemMore3.Caption = "BarButtonItemMore3"
    Me.BarButtonItemMore3.Id = 80
    Me.BarButtonItemMore3.Name = "BarButtonItemMore3"
    Me.BarButtonItemMore3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemMore4
    '
    Me.BarButtonItemMore4.Caption = "BarButtonItemMore4"
    Me.BarButtonItemMore4.Id = 81
    Me.BarButtonItemMore4.Name = "BarButtonItemMore4"
    Me.BarButtonItemMore4.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemMore5
    '
    Me.BarButtonItemMore5.Caption = "BarButtonItemMore5"
    Me.BarButtonItemMore5.Id = 82
    Me.BarButtonItemMore5.Name = "BarButtonItemMore5"
    Me.BarButtonItemMore5.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemMore6
    '
    Me.BarButtonItemMore6.Caption = "BarButtonItemMore6"
    Me.BarButtonItemMore6.Id = 83
    Me.BarButtonItemMore6.Name = "BarButtonItemMore6"
    Me.BarButtonItemMore6.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem19
    '
    Me.BarButtonItem19.Caption = " 图表 "
    Me.BarButtonItem19.Id = 52
    Me.BarButtonItem19.Name = "BarButtonItem19"
    '
    'BarButtonItem18
    '
    Me.BarButtonItem18.Caption = " 目标 "
    Me.BarButtonItem18.Id = 51
    Me.BarButtonItem18.Name = "BarButtonItem18"
    '
    'BarButtonItemChart
    '
    Me.BarButtonItemChart.Caption = " 图表 "
    Me.BarButtonItemChart.Id = 40
    Me.BarButtonItemChart.Name = "BarButtonItemChart"
    '
    'Bar3
    '
    Me.Bar3.BarName = "状态栏"
    Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
    Me.Bar3.DockCol = 0
    Me.Bar3.DockRow = 0
    Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
    Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem24), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem23), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStatus), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSave), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObject), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem3)})
    Me.Bar3.OptionsBar.AllowQuickCustomization = False
    Me.Bar3.OptionsBar.DrawBorder = False
    Me.Bar3.OptionsBar.DrawDragBorder = False
    Me.Bar3.OptionsBar.UseWholeRow = True
    Me.Bar3.Text = "状态栏"
    '
    'BarButtonItem24
    '
    Me.BarButtonItem24.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Near
    Me.BarButtonItem24.Caption = " 展开 "
    Me.BarButtonItem24.Id = 57
    Me.BarButtonItem24.Name = "BarButtonItem24"
    Me.BarButtonItem24.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem23
    '
    Me.BarButtonItem23.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Near
    Me.BarButtonItem23.Caption = " 收缩 "
    Me.BarButtonItem23.Id = 56
    Me.BarButtonItem23.Name = "BarButtonItem23"
    Me.BarButtonItem23.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemStatus
    '
    Me.BarButtonItemStatus.Caption = "BarButtonItem12"
    Me.BarButtonItemStatus.Id = 41
    Me.BarButtonItemStatus.Name = "BarButtonItemStatus"
    '
    'BarSubItem1
    '
    Me.BarSubItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarSubItem1.Caption = "显示方式"
    Me.BarSubItem1.Id = 44
    Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14)})
    Me.BarSubItem1.Name = "BarSubItem1"
    '
    'BarButtonItem13
    '
    Me.BarButtonItem13.Caption = "自动(默认)"
    Me.BarButtonItem13.Id = 45
    Me.BarButtonItem13.Name = "BarButtonItem13"
    '
    'BarButtonItem14
    '
    Me.BarButtonItem14.Caption = "按数值长度自动调整列宽"
    Me.BarButtonItem14.Id = 46
    Me.BarButtonItem14.Name = "BarButtonItem14"
    '
    'BarSubItem2
    '
    Me.BarSubItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarSubItem2.Caption = "最多显示"
    Me.BarSubItem2.Id = 47
    Me.BarSubItem2.Name = "BarSubItem2"
    Me.BarSubItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemSave
    '
    Me.BarButtonItemSave.Caption = " 导出 "
    Me.BarButtonItemSave.Id = 53
    Me.BarButtonItemSave.Name = "BarButtonItemSave"
    Me.BarButtonItemSave.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemCH
    '
    Me.BarButtonItemCH.Caption = " 图表 "
    Me.BarButtonItemCH.Id = 54
    Me.BarButtonItemCH.Name = "BarButtonItemCH"
    Me.BarButtonItemCH.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItemObject
    '
    Me.BarButtonItemObject.Caption = " 目标 "
    Me.BarButtonItemObject.Id = 55
    Me.BarButtonItemObject.Name = "BarButtonItemObject"
    Me.BarButtonItemObject.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem15
    '
    Me.BarButtonItem15.Caption = " 报表 "
    Me.BarButtonItem15.Id = 62
    Me.BarButtonItem15.Name = "BarButtonItem15"
    Me.BarButtonItem15.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarSubItem3
    '
    Me.BarSubItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarSubItem3.Caption = " 参数 "
    Me.BarSubItem3.Id = 63
    Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem16)})
    Me.BarSubItem3.Name = "BarSubItem3"
    Me.BarSubItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem16
    '
    Me.BarButtonItem16.Caption = "BarButtonItem16"
    Me.BarButtonItem16.Id = 64
    Me.BarButtonItem16.Name = "BarButtonItem16"
    '
    'BarEditItem2
    '
    Me.BarEditItem2.Caption = "BarEditItem2"
    Me.BarEditItem2.Edit = Me.RepositoryItemSearchControl1
    Me.BarEditItem2.Id = 59
    Me.BarEditItem2.Name = "BarEditItem2"
    Me.BarEditItem2.Size = New System.Drawing.Size(200, 0)
    '
    'RepositoryItemSearchControl1
    '
    Me.RepositoryItemSearchControl1.AutoHeight = False
    Me.RepositoryItemSearchControl1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
    Me.RepositoryItemSearchControl1.Name = "RepositoryItemSearchControl1"
    '
    'BarManager1
    '
    Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3, Me.Bar1})
    Me.BarManager1.DockControls.Add(Me.barDockControlTop)
    Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
    Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
    Me.BarManager1.DockControls.Add(Me.barDockControlRight)
    Me.BarManager1.Form = Me
    Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItem1, Me.SpreadsheetCommandBarSubItem1, Me.SpreadsheetCommandBarButtonItem1, Me.SpreadsheetCommandBarButtonItem2, Me.SpreadsheetCommandBarButtonItem3, Me.SpreadsheetCommandBarButtonItem4, Me.SpreadsheetCommandBarButtonItem5, Me.FunctionsFinancialItem1, Me.FunctionsLogicalItem1, Me.FunctionsTextItem1, Me.FunctionsDateAndTimeItem1, Me.FunctionsLookupAndReferenceItem1, Me.FunctionsMathAndTrigonometryItem1, Me.SpreadsheetCommandBarSubItem2, Me.FunctionsStatisticalItem1, Me.FunctionsEngineeringItem1, Me.FunctionsInformationItem1, Me.FunctionsCompatibilityItem1, Me.FunctionsWebItem1, Me.SpreadsheetCommandBarButtonItem6, Me.SpreadsheetCommandBarButtonItem7, Me.DefinedNameListItem1, Me.SpreadsheetCommandBarButtonItem8, Me.SpreadsheetCommandBarCheckItem1, Me.SpreadsheetCommandBarSubItem3, Me.SpreadsheetCommandBarCheckItem2, Me.SpreadsheetCommandBarCheckItem3, Me.SpreadsheetCommandBarButtonItem9, Me.SpreadsheetCommandBarButtonItem10, Me.BarButtonItemDo1, Me.BarButtonItemDo2, Me.BarButtonItemDo3, Me.BarButtonItemQuery, Me.BarButtonItemNew, Me.BarButtonItemDel, Me.BarButtonItemChart, Me.BarButtonItemStatus, Me.BarButtonItemSql, Me.BarSubItem1, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarSubItem2, Me.BarButtonItemConfig, Me.BarButtonItemModify, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItemSave, Me.BarButtonItemCH, Me.BarButtonItemObject, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItemRefresh, Me.BarEditItem2, Me.BarEditItem3, Me.BarStaticItem1, Me.BarButtonItem15, Me.BarSubItem3, Me.BarButtonItem16, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarCheckItem1, Me.BarButtonItem25New, Me.BarButtonItem26Mod, Me.BarButtonItem27Del, Me.BarButtonItem28Query, Me.BarButtonItem25, Me.BarButtonItem26, Me.BarSubItemMore, Me.BarButtonItemMore1, Me.BarButtonItemMore2, Me.BarButtonItemMore3, Me.BarButtonItemMore4, Me.BarButtonItemMore5, Me.BarButtonItemMore6})
    Me.BarManager1.MaxItemId = 84
    Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemSearchControl1, Me.RepositoryItemSearchControl2})
    Me.BarManager1.StatusBar = Me.Bar3
    '
    'barDockControlTop
    '
    Me.barDockControlTop.CausesValidation = False
    Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
    Me.barDockControlTop.Manager = Me.BarManager1
    Me.barDockControlTop.Size = New System.Drawing.Size(1414, 39)
    '
    'barDockControlBottom
    '
    Me.barDockControlBottom.CausesValidation = False
    Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.barDockControlBottom.Location = New System.Drawing.Point(0, 508)
    Me.barDockControlBottom.Manager = Me.BarManager1
    Me.barDockControlBottom.Size = New System.Drawing.Size(1414, 32)
    '
    'barDockControlLeft
    '
    Me.barDockControlLeft.CausesValidation = False
    Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.barDockControlLeft.Location = New System.Drawing.Point(0, 39)
    Me.barDockControlLeft.Manager = Me.BarManager1
    Me.barDockControlLeft.Size = New System.Drawing.Size(0, 469)
    '
    'barDockControlRight
    '
    Me.barDockControlRight.CausesValidation = False
    Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.barDockControlRight.Location = New System.Drawing.Point(1414, 39)
    Me.barDockControlRight.Manager = Me.BarManager1
    Me.barDockControlRight.Size = New System.Drawing.Size(0, 469)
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
    'BarEditItem3
    '
    Me.BarEditItem3.Caption = "BarEditItem3"
    Me.BarEditItem3.Edit = Me.RepositoryItemSearchControl2
    Me.BarEditItem3.Id = 60
    Me.BarEditItem3.Name = "BarEditItem3"
    '
    'RepositoryItemSearchControl2
    '
    Me.RepositoryItemSearchControl2.AutoHeight = False
    Me.RepositoryItemSearchControl2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
    Me.RepositoryItemSearchControl2.Name = "RepositoryItemSearchControl2"
    '
    'BarButtonItem21
    '
    Me.BarButtonItem21.Caption = "BarButtonItem21"
    Me.BarButtonItem21.Id = 66
    Me.BarButtonItem21.Name = "BarButtonItem21"
    '
    'BarButtonItem25New
    '
    Me.BarButtonItem25New.Caption = " 新增 "
    Me.BarButtonItem25New.Id = 71
    Me.BarButtonItem25New.ImageOptions.Image = CType(resources.GetObject("BarButtonItem25New.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItem25New.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem25New.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItem25New.Name = "BarButtonItem25New"
    Me.BarButtonItem25New.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem26Mod
    '
    Me.BarButtonItem26Mod.Caption = " 修改 "
    Me.BarButtonItem26Mod.Id = 72
    Me.BarButtonItem26Mod.ImageOptions.Image = CType(resources.GetObject("BarButtonItem26Mod.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItem26Mod.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem26Mod.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItem26Mod.Name = "BarButtonItem26Mod"
    Me.BarButtonItem26Mod.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem27Del
    '
    Me.BarButtonItem27Del.Caption = " 删除 "
    Me.BarButtonItem27Del.Id = 73
    Me.BarButtonItem27Del.ImageOptions.Image = CType(resources.GetObject("BarButtonItem27Del.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItem27Del.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem27Del.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItem27Del.Name = "BarButtonItem27Del"
    Me.BarButtonItem27Del.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem28Query
    '
    Me.BarButtonItem28Query.Caption = " 显示查询 "
    Me.BarButtonItem28Query.Id = 74
    Me.BarButtonItem28Query.ImageOptions.Image = CType(resources.GetObject("BarButtonItem28Query.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItem28Query.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem28Query.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItem28Query.Name = "BarButtonItem28Query"
    Me.BarButtonItem28Query.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BarButtonItem25
    '
    Me.BarButtonItem25.Caption = "横向"
    Me.BarButtonItem25.Id = 75
    Me.BarButtonItem25.Name = "BarButtonItem25"
    '
    'BarButtonItem26
    '
    Me.BarButtonItem26.Caption = "纵向"
    Me.BarButtonItem26.Id = 76
    Me.BarButtonItem26.Name = "BarButtonItem26"
    '
    'BarButtonItem12
    '
    Me.BarButtonItem12.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
    Me.BarButtonItem12.Caption = "页面配置"
    Me.BarButtonItem12.Id = 42
    Me.BarButtonItem12.ImageOptions.Image = CType(resources.GetObject("BarButtonItem12.ImageOptions.Image"), System.Drawing.Image)
    Me.BarButtonItem12.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem12.ImageOptions.LargeImage"), System.Drawing.Image)
    Me.BarButtonItem12.Name = "BarButtonItem12"
    '
    'OpenBill1
    '
    Me.OpenBill1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
    Me.OpenBill1.Location = New System.Drawing.Point(0, 0)
    Me.OpenBill1.Name = "OpenBill1"
    Me.OpenBill1.Size = New System.Drawing.Size(1414, 540)
    Me.OpenBill1.TabIndex = 44
    Me.OpenBill1.Visible = False
    '
    'SearchControl1
    '
    Me.SearchControl1.EditValue = ""
    Me.SearchControl1.Location = New System.Drawing.Point(44, 6)
    Me.SearchControl1.MenuManager = Me.BarManager1
    Me.SearchControl1.Name = "SearchControl1"
    Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
    Me.SearchControl1.Size = New System.Drawing.Size(183, 24)
    Me.SearchControl1.TabIndex = 49
    '
    'RadialMenu1
    '
    Me.RadialMenu1.AutoExpand = True
    Me.RadialMenu1.Glyph = CType(resources.GetObject("RadialMenu1.Glyph"), System.Drawing.Image)
    Me.RadialMenu1.Manager = Me.BarManager1
    Me.RadialMenu1.Name = "RadialMenu1"
    '
    'SplitterControl1
    '
    Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Right
    Me.SplitterControl1.Location = New System.Drawing.Point(1065, 39)
    Me.SplitterControl1.Name = "SplitterControl1"
    Me.SplitterControl1.Size = New System.Drawing.Size(6, 469)
    Me.SplitterControl1.TabIndex = 54
    Me.SplitterControl1.TabStop = False
    Me.SplitterControl1.Visible = False
    '
    'GroupControl1
    '
    Me.GroupControl1.Controls.Add(Me.DataLeft1)
    Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
    Me.GroupControl1.Location = New System.Drawing.Point(1071, 39)
    Me.GroupControl1.Name = "GroupControl1"
    Me.GroupControl1.Size = New System.Drawing.Size(343, 469)
    Me.GroupControl1.TabIndex = 55
    Me.GroupControl1.Visible = False
    '
    'DataLeft1
    '
    Me.DataLeft1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DataLeft1.Location = New System.Drawing.Point(2, 27)
    Me.DataLeft1.Name = "DataLeft1"
    Me.DataLeft1.Size = New System.Drawing.Size(339, 440)
    Me.DataLeft1.TabIndex = 0
    '
    'Timer2
    '
    Me.Timer2.Interval = 500
    '
    'PopupMenu1
    '
    Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem25New, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem26Mod), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem27Del), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem28Query)})
    Me.PopupMenu1.Manager = Me.BarManager1
    Me.PopupMenu1.Name = "PopupMenu1"
    '
    'DataTileView1
    '
    Me.DataTileView1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DataTileView1.Location = New System.Drawing.Point(0, 39)
    Me.DataTileView1.Name = "DataTileView1"
    Me.DataTileView1.Size = New System.Drawing.Size(1065, 469)
    Me.DataTileView1.TabIndex = 60
    Me.DataTileView1.Visible = False
    '
    'PopupMenu2
    '
    Me.PopupMenu2.Manager = Me.BarManager1
    Me.PopupMenu2.Name = "PopupMenu2"
    '
    'frmMainData
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(1414, 540)
    Me.Controls.Add(Me.progressPanelMain)
    Me.Controls.Add(Me.OpenBill1)
    Me.Controls.Add(Me.DataTileView1)
    Me.Controls.Add(Me.GridControl1)
    Me.Controls.Add(Me.SplitterControl1)
    Me.Controls.Add(Me.GroupControl1)
    Me.Controls.Add(Me.SearchControl1)
    Me.Controls.Add(Me.TreeList1)
    Me.Controls.Add(Me.barDockControlLeft)
    Me.Controls.Add(Me.barDockControlRight)
    Me.Controls.Add(Me.barDockControlBottom)
    Me.Controls.Add(Me.barDockControlTop)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmMainData"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "数据管理"
    CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dataview1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemSearchControl2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RadialMenu1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupControl1.ResumeLayout(False)
    CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
