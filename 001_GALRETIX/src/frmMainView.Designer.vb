<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainView))
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSql = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemConfig = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemQuery = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNew = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemModify = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarButtonItemChart = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStatus = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSave = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObject = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSearchControl1 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSearchControl2 = New DevExpress.XtraEditors.Repository.RepositoryItemSearchControl()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem25New = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem26Mod = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem27Del = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28Query = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.LayoutViewColumn1 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumn2 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumn3 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumn4 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn4 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumn5 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn5 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumn6 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn6 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumn7 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn7 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumn8 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn8 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumn9 = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn9 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.item1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.Group1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.item2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemRatingControl1 = New DevExpress.XtraEditors.Repository.RepositoryItemRatingControl()
        Me.RepositoryItemImageEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.RepositoryItemRatingControl2 = New DevExpress.XtraEditors.Repository.RepositoryItemRatingControl()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.progressPanelMain = New DevExpress.XtraWaitForm.ProgressPanel()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSearchControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Group1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRatingControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRatingControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bar1
        '
        Me.Bar1.BarName = "自定义3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem22, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSql), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemConfig)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "自定义3"
        Me.Bar1.Visible = False
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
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
        Me.BarButtonItem22.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarButtonItem22.ItemAppearance.Normal.Options.UseFont = True
        Me.BarButtonItem22.Name = "BarButtonItem22"
        Me.BarButtonItem22.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemSql
        '
        Me.BarButtonItemSql.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemSql.Caption = "Sql"
        Me.BarButtonItemSql.Id = 43
        Me.BarButtonItemSql.ImageOptions.Image = CType(resources.GetObject("BarButtonItemSql.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemSql.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemSql.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemSql.Name = "BarButtonItemSql"
        Me.BarButtonItemSql.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemConfig
        '
        Me.BarButtonItemConfig.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItemConfig.Caption = "配置"
        Me.BarButtonItemConfig.Id = 48
        Me.BarButtonItemConfig.ImageOptions.Image = CType(resources.GetObject("BarButtonItemConfig.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemConfig.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemConfig.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemConfig.Name = "BarButtonItemConfig"
        Me.BarButtonItemConfig.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem6.Caption = "BarButtonItem6"
        Me.BarButtonItem6.Id = 34
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem7.Caption = "BarButtonItem7"
        Me.BarButtonItem7.Id = 35
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem8.Caption = "BarButtonItem8"
        Me.BarButtonItem8.Id = 36
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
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
        Me.BarButtonItem17.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem17.Caption = " 确定 "
        Me.BarButtonItem17.Id = 50
        Me.BarButtonItem17.Name = "BarButtonItem17"
        Me.BarButtonItem17.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarCheckItem1.Caption = "隐藏子页面"
        Me.BarCheckItem1.Id = 70
        Me.BarCheckItem1.Name = "BarCheckItem1"
        Me.BarCheckItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "BarButtonItem20"
        Me.BarButtonItem20.Id = 65
        Me.BarButtonItem20.Name = "BarButtonItem20"
        Me.BarButtonItem20.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItem1, Me.SpreadsheetCommandBarSubItem1, Me.SpreadsheetCommandBarButtonItem1, Me.SpreadsheetCommandBarButtonItem2, Me.SpreadsheetCommandBarButtonItem3, Me.SpreadsheetCommandBarButtonItem4, Me.SpreadsheetCommandBarButtonItem5, Me.FunctionsFinancialItem1, Me.FunctionsLogicalItem1, Me.FunctionsTextItem1, Me.FunctionsDateAndTimeItem1, Me.FunctionsLookupAndReferenceItem1, Me.FunctionsMathAndTrigonometryItem1, Me.SpreadsheetCommandBarSubItem2, Me.FunctionsStatisticalItem1, Me.FunctionsEngineeringItem1, Me.FunctionsInformationItem1, Me.FunctionsCompatibilityItem1, Me.FunctionsWebItem1, Me.SpreadsheetCommandBarButtonItem6, Me.SpreadsheetCommandBarButtonItem7, Me.DefinedNameListItem1, Me.SpreadsheetCommandBarButtonItem8, Me.SpreadsheetCommandBarCheckItem1, Me.SpreadsheetCommandBarSubItem3, Me.SpreadsheetCommandBarCheckItem2, Me.SpreadsheetCommandBarCheckItem3, Me.SpreadsheetCommandBarButtonItem9, Me.SpreadsheetCommandBarButtonItem10, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItemQuery, Me.BarButtonItemNew, Me.BarButtonItemDel, Me.BarButtonItemChart, Me.BarButtonItemStatus, Me.BarButtonItemSql, Me.BarSubItem1, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarSubItem2, Me.BarButtonItemConfig, Me.BarButtonItemModify, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItemSave, Me.BarButtonItemCH, Me.BarButtonItemObject, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItemRefresh, Me.BarEditItem2, Me.BarEditItem3, Me.BarStaticItem1, Me.BarButtonItem15, Me.BarSubItem3, Me.BarButtonItem16, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarCheckItem1, Me.BarButtonItem25New, Me.BarButtonItem26Mod, Me.BarButtonItem27Del, Me.BarButtonItem28Query})
        Me.BarManager1.MaxItemId = 75
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemSearchControl1, Me.RepositoryItemSearchControl2})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1229, 39)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 607)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1229, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 39)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 568)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1229, 39)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 568)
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
        'BarButtonItemChart
        '
        Me.BarButtonItemChart.Caption = " 图表 "
        Me.BarButtonItemChart.Id = 40
        Me.BarButtonItemChart.Name = "BarButtonItemChart"
        '
        'BarButtonItemStatus
        '
        Me.BarButtonItemStatus.Caption = "BarButtonItem12"
        Me.BarButtonItemStatus.Id = 41
        Me.BarButtonItemStatus.Name = "BarButtonItemStatus"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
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
        Me.BarSubItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarSubItem2.Caption = "最多显示"
        Me.BarSubItem2.Id = 47
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = " 目标 "
        Me.BarButtonItem18.Id = 51
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = " 图表 "
        Me.BarButtonItem19.Id = 52
        Me.BarButtonItem19.Name = "BarButtonItem19"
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
        'BarButtonItem23
        '
        Me.BarButtonItem23.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarButtonItem23.Caption = " 收缩 "
        Me.BarButtonItem23.Id = 56
        Me.BarButtonItem23.Name = "BarButtonItem23"
        Me.BarButtonItem23.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarButtonItem24.Caption = " 展开 "
        Me.BarButtonItem24.Id = 57
        Me.BarButtonItem24.Name = "BarButtonItem24"
        Me.BarButtonItem24.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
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
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = " 报表 "
        Me.BarButtonItem15.Id = 62
        Me.BarButtonItem15.Name = "BarButtonItem15"
        Me.BarButtonItem15.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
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
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 39)
        Me.GridControl1.MainView = Me.LayoutView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemRatingControl1, Me.RepositoryItemImageEdit2, Me.RepositoryItemPictureEdit1, Me.RepositoryItemRatingControl2, Me.RepositoryItemMemoEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(1229, 568)
        Me.GridControl1.TabIndex = 14
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LayoutView1})
        '
        'LayoutView1
        '
        Me.LayoutView1.Appearance.FieldValue.Options.UseFont = True
        Me.LayoutView1.CardMinSize = New System.Drawing.Size(515, 281)
        Me.LayoutView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.LayoutViewColumn1, Me.LayoutViewColumn2, Me.LayoutViewColumn3, Me.LayoutViewColumn4, Me.LayoutViewColumn5, Me.LayoutViewColumn6, Me.LayoutViewColumn7, Me.LayoutViewColumn8, Me.LayoutViewColumn9})
        Me.LayoutView1.GridControl = Me.GridControl1
        Me.LayoutView1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn9})
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.OptionsBehavior.Editable = False
        Me.LayoutView1.OptionsView.ShowCardExpandButton = False
        Me.LayoutView1.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.MultiRow
        Me.LayoutView1.TemplateCard = Me.LayoutViewCard1
        '
        'LayoutViewColumn1
        '
        Me.LayoutViewColumn1.AppearanceCell.Font = New System.Drawing.Font("微软雅黑", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LayoutViewColumn1.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumn1.Caption = "合同名称"
        Me.LayoutViewColumn1.FieldName = "合同名称"
        Me.LayoutViewColumn1.Image = CType(resources.GetObject("LayoutViewColumn1.Image"), System.Drawing.Image)
        Me.LayoutViewColumn1.LayoutViewField = Me.layoutViewField_LayoutViewColumn1
        Me.LayoutViewColumn1.Name = "LayoutViewColumn1"
        Me.LayoutViewColumn1.OptionsEditForm.UseEditorColRowSpan = False
        '
        'layoutViewField_LayoutViewColumn1
        '
        Me.layoutViewField_LayoutViewColumn1.EditorPreferredWidth = 382
        Me.layoutViewField_LayoutViewColumn1.Image = CType(resources.GetObject("layoutViewField_LayoutViewColumn1.Image"), System.Drawing.Image)
        Me.layoutViewField_LayoutViewColumn1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1.Name = "layoutViewField_LayoutViewColumn1"
        Me.layoutViewField_LayoutViewColumn1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layoutViewField_LayoutViewColumn1.Size = New System.Drawing.Size(509, 52)
        Me.layoutViewField_LayoutViewColumn1.TextSize = New System.Drawing.Size(118, 48)
        '
        'LayoutViewColumn2
        '
        Me.LayoutViewColumn2.AppearanceCell.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LayoutViewColumn2.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumn2.Caption = "   客户名称"
        Me.LayoutViewColumn2.FieldName = "客户名称"
        Me.LayoutViewColumn2.LayoutViewField = Me.layoutViewField_LayoutViewColumn2
        Me.LayoutViewColumn2.Name = "LayoutViewColumn2"
        '
        'layoutViewField_LayoutViewColumn2
        '
        Me.layoutViewField_LayoutViewColumn2.EditorPreferredWidth = 382
        Me.layoutViewField_LayoutViewColumn2.Location = New System.Drawing.Point(0, 52)
        Me.layoutViewField_LayoutViewColumn2.Name = "layoutViewField_LayoutViewColumn2"
        Me.layoutViewField_LayoutViewColumn2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layoutViewField_LayoutViewColumn2.Size = New System.Drawing.Size(509, 28)
        Me.layoutViewField_LayoutViewColumn2.TextSize = New System.Drawing.Size(118, 18)
        '
        'LayoutViewColumn3
        '
        Me.LayoutViewColumn3.AppearanceCell.ForeColor = System.Drawing.Color.Green
        Me.LayoutViewColumn3.AppearanceCell.Options.UseForeColor = True
        Me.LayoutViewColumn3.Caption = "   生效日期"
        Me.LayoutViewColumn3.FieldName = "生效日期"
        Me.LayoutViewColumn3.LayoutViewField = Me.layoutViewField_LayoutViewColumn3
        Me.LayoutViewColumn3.Name = "LayoutViewColumn3"
        '
        'layoutViewField_LayoutViewColumn3
        '
        Me.layoutViewField_LayoutViewColumn3.EditorPreferredWidth = 128
        Me.layoutViewField_LayoutViewColumn3.Location = New System.Drawing.Point(254, 232)
        Me.layoutViewField_LayoutViewColumn3.Name = "layoutViewField_LayoutViewColumn3"
        Me.layoutViewField_LayoutViewColumn3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layoutViewField_LayoutViewColumn3.Size = New System.Drawing.Size(255, 28)
        Me.layoutViewField_LayoutViewColumn3.TextSize = New System.Drawing.Size(118, 18)
        '
        'LayoutViewColumn4
        '
        Me.LayoutViewColumn4.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumn4.Caption = "合同总金额"
        Me.LayoutViewColumn4.FieldName = "合同总金额"
        Me.LayoutViewColumn4.LayoutViewField = Me.layoutViewField_LayoutViewColumn4
        Me.LayoutViewColumn4.Name = "LayoutViewColumn4"
        '
        'layoutViewField_LayoutViewColumn4
        '
        Me.layoutViewField_LayoutViewColumn4.EditorPreferredWidth = 388
        Me.layoutViewField_LayoutViewColumn4.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn4.Name = "layoutViewField_LayoutViewColumn4"
        Me.layoutViewField_LayoutViewColumn4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layoutViewField_LayoutViewColumn4.Size = New System.Drawing.Size(477, 28)
        Me.layoutViewField_LayoutViewColumn4.TextSize = New System.Drawing.Size(80, 18)
        '
        'LayoutViewColumn5
        '
        Me.LayoutViewColumn5.AppearanceCell.ForeColor = System.Drawing.Color.OrangeRed
        Me.LayoutViewColumn5.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumn5.AppearanceCell.Options.UseForeColor = True
        Me.LayoutViewColumn5.Caption = "已收付款"
        Me.LayoutViewColumn5.FieldName = "已收付款"
        Me.LayoutViewColumn5.LayoutViewField = Me.layoutViewField_LayoutViewColumn5
        Me.LayoutViewColumn5.Name = "LayoutViewColumn5"
        '
        'layoutViewField_LayoutViewColumn5
        '
        Me.layoutViewField_LayoutViewColumn5.EditorPreferredWidth = 388
        Me.layoutViewField_LayoutViewColumn5.Location = New System.Drawing.Point(0, 28)
        Me.layoutViewField_LayoutViewColumn5.Name = "layoutViewField_LayoutViewColumn5"
        Me.layoutViewField_LayoutViewColumn5.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layoutViewField_LayoutViewColumn5.Size = New System.Drawing.Size(477, 28)
        Me.layoutViewField_LayoutViewColumn5.TextSize = New System.Drawing.Size(80, 18)
        '
        'LayoutViewColumn6
        '
        Me.LayoutViewColumn6.AppearanceCell.ForeColor = System.Drawing.Color.Green
        Me.LayoutViewColumn6.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumn6.AppearanceCell.Options.UseForeColor = True
        Me.LayoutViewColumn6.Caption = "发票金额"
        Me.LayoutViewColumn6.FieldName = "发票金额"
        Me.LayoutViewColumn6.LayoutViewField = Me.layoutViewField_LayoutViewColumn6
        Me.LayoutViewColumn6.Name = "LayoutViewColumn6"
        '
        'layoutViewField_LayoutViewColumn6
        '
        Me.layoutViewField_LayoutViewColumn6.EditorPreferredWidth = 388
        Me.layoutViewField_LayoutViewColumn6.Location = New System.Drawing.Point(0, 56)
        Me.layoutViewField_LayoutViewColumn6.Name = "layoutViewField_LayoutViewColumn6"
        Me.layoutViewField_LayoutViewColumn6.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layoutViewField_LayoutViewColumn6.Size = New System.Drawing.Size(477, 28)
        Me.layoutViewField_LayoutViewColumn6.TextSize = New System.Drawing.Size(80, 18)
        '
        'LayoutViewColumn7
        '
        Me.LayoutViewColumn7.AppearanceCell.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutViewColumn7.AppearanceCell.ForeColor = System.Drawing.Color.OrangeRed
        Me.LayoutViewColumn7.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumn7.AppearanceCell.Options.UseForeColor = True
        Me.LayoutViewColumn7.Caption = "   合同状态"
        Me.LayoutViewColumn7.FieldName = "合同状态"
        Me.LayoutViewColumn7.LayoutViewField = Me.layoutViewField_LayoutViewColumn7
        Me.LayoutViewColumn7.Name = "LayoutViewColumn7"
        '
        'layoutViewField_LayoutViewColumn7
        '
        Me.layoutViewField_LayoutViewColumn7.EditorPreferredWidth = 127
        Me.layoutViewField_LayoutViewColumn7.Location = New System.Drawing.Point(0, 232)
        Me.layoutViewField_LayoutViewColumn7.Name = "layoutViewField_LayoutViewColumn7"
        Me.layoutViewField_LayoutViewColumn7.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.layoutViewField_LayoutViewColumn7.Size = New System.Drawing.Size(254, 28)
        Me.layoutViewField_LayoutViewColumn7.TextSize = New System.Drawing.Size(118, 18)
        '
        'LayoutViewColumn8
        '
        Me.LayoutViewColumn8.AppearanceCell.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LayoutViewColumn8.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumn8.Caption = "   合同类型"
        Me.LayoutViewColumn8.FieldName = "合同类型"
        Me.LayoutViewColumn8.LayoutViewField = Me.layoutViewField_LayoutViewColumn8
        Me.LayoutViewColumn8.Name = "LayoutViewColumn8"
        '
        'layoutViewField_LayoutViewColumn8
        '
        Me.layoutViewField_LayoutViewColumn8.EditorPreferredWidth = 380
        Me.layoutViewField_LayoutViewColumn8.Location = New System.Drawing.Point(0, 80)
        Me.layoutViewField_LayoutViewColumn8.Name = "layoutViewField_LayoutViewColumn8"
        Me.layoutViewField_LayoutViewColumn8.Size = New System.Drawing.Size(509, 30)
        Me.layoutViewField_LayoutViewColumn8.TextSize = New System.Drawing.Size(118, 18)
        '
        'LayoutViewColumn9
        '
        Me.LayoutViewColumn9.Caption = "LayoutViewColumn9"
        Me.LayoutViewColumn9.FieldName = "ID"
        Me.LayoutViewColumn9.LayoutViewField = Me.layoutViewField_LayoutViewColumn9
        Me.LayoutViewColumn9.Name = "LayoutViewColumn9"
        '
        'layoutViewField_LayoutViewColumn9
        '
        Me.layoutViewField_LayoutViewColumn9.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn9.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn9.Name = "layoutViewField_LayoutViewColumn9"
        Me.layoutViewField_LayoutViewColumn9.Size = New System.Drawing.Size(512, 286)
        Me.layoutViewField_LayoutViewColumn9.TextSize = New System.Drawing.Size(134, 18)
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard1.HeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.item1, Me.layoutViewField_LayoutViewColumn1, Me.layoutViewField_LayoutViewColumn2, Me.layoutViewField_LayoutViewColumn7, Me.Group1, Me.item2, Me.layoutViewField_LayoutViewColumn8, Me.layoutViewField_LayoutViewColumn3})
        Me.LayoutViewCard1.Name = "LayoutViewCard1"
        Me.LayoutViewCard1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutViewCard1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutViewCard1.Text = "TemplateCard"
        '
        'item1
        '
        Me.item1.AllowHotTrack = False
        Me.item1.CustomizationFormText = "item1"
        Me.item1.Location = New System.Drawing.Point(0, 110)
        Me.item1.Name = "item1"
        Me.item1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.item1.Size = New System.Drawing.Size(509, 3)
        '
        'Group1
        '
        Me.Group1.CustomizationFormText = "Group1"
        Me.Group1.GroupBordersVisible = False
        Me.Group1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_LayoutViewColumn4, Me.layoutViewField_LayoutViewColumn5, Me.layoutViewField_LayoutViewColumn6})
        Me.Group1.Location = New System.Drawing.Point(0, 113)
        Me.Group1.Name = "Group1"
        Me.Group1.OptionsItemText.TextToControlDistance = 4
        Me.Group1.Size = New System.Drawing.Size(509, 116)
        '
        'item2
        '
        Me.item2.AllowHotTrack = False
        Me.item2.CustomizationFormText = "item2"
        Me.item2.Location = New System.Drawing.Point(0, 229)
        Me.item2.Name = "item2"
        Me.item2.Size = New System.Drawing.Size(509, 3)
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemRatingControl1
        '
        Me.RepositoryItemRatingControl1.AutoHeight = False
        Me.RepositoryItemRatingControl1.Name = "RepositoryItemRatingControl1"
        '
        'RepositoryItemImageEdit2
        '
        Me.RepositoryItemImageEdit2.AutoHeight = False
        Me.RepositoryItemImageEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit2.Name = "RepositoryItemImageEdit2"
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.ZoomAccelerationFactor = 1.0R
        '
        'RepositoryItemRatingControl2
        '
        Me.RepositoryItemRatingControl2.AutoHeight = False
        Me.RepositoryItemRatingControl2.Name = "RepositoryItemRatingControl2"
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'progressPanelMain
        '
        Me.progressPanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.progressPanelMain.Size = New System.Drawing.Size(1229, 607)
        Me.progressPanelMain.TabIndex = 27
        Me.progressPanelMain.Text = "progressPanel1"
        '
        'frmMainView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1229, 607)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.progressPanelMain)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmMainView"
        Me.Text = "frmMainView"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSearchControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Group1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRatingControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRatingControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSql As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemConfig As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemQuery As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemModify As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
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
    Friend WithEvents BarButtonItemChart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStatus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemCH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemObject As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSearchControl1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    Friend WithEvents BarEditItem3 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemSearchControl2 As DevExpress.XtraEditors.Repository.RepositoryItemSearchControl
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem25New As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem26Mod As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem27Del As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem28Query As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents LayoutView1 As DevExpress.XtraGrid.Views.Layout.LayoutView
    Friend WithEvents LayoutViewColumn2 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents LayoutViewColumn3 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents LayoutViewColumn4 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents LayoutViewColumn5 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents LayoutViewColumn6 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents LayoutViewColumn7 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemRatingControl1 As DevExpress.XtraEditors.Repository.RepositoryItemRatingControl
    Friend WithEvents RepositoryItemImageEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemRatingControl2 As DevExpress.XtraEditors.Repository.RepositoryItemRatingControl
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents LayoutViewColumn8 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Private WithEvents progressPanelMain As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents LayoutViewColumn1 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn2 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn3 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn4 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn5 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn6 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn7 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_LayoutViewColumn8 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewColumn9 As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents layoutViewField_LayoutViewColumn9 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents item1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents Group1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents item2 As DevExpress.XtraLayout.SimpleSeparator
End Class
