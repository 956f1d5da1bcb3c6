Imports CaptureScreenCore
Imports DevExpress.XtraTab.ViewInfo
Imports Spire.Pdf
Imports DevExpress.XtraTreeList
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.XtraTabbedMdiManager1 = New DevExpress.XtraTabbedMdi.XtraTabbedMdiManager(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItemSite = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemWX = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTask = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarEditItem3 = New DevExpress.XtraBars.BarEditItem()
        Me.BarEditItem5 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManager3 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.bar2 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem32 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem33 = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinBarSubItem2 = New DevExpress.XtraBars.SkinBarSubItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl6 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl7 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl8 = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem5 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinBarSubItem1 = New DevExpress.XtraBars.SkinBarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLinkContainerItem1 = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMdiChildrenListItem1 = New DevExpress.XtraBars.BarMdiChildrenListItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarLinkContainerItem2 = New DevExpress.XtraBars.BarLinkContainerItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItemTel = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer2 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList2 = New MainTreeList()
        Me.NavBarGroupControlContainer3 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList3 = New MainTreeList()
        Me.NavBarGroupControlContainer4 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList4 = New MainTreeList()
        Me.NavBarGroupControlContainer5 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList5 = New MainTreeList()
        Me.NavBarGroupControlContainer6 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList6 = New MainTreeList()
        Me.NavBarGroupControlContainer7 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList7 = New MainTreeList()
        Me.NavBarGroupControlContainer8 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList8 = New MainTreeList()
        Me.NavBarGroupControlContainer9 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList9 = New MainTreeList()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList10 = New MainTreeList()
        Me.NavBarGroupControlContainer10 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList11 = New MainTreeList()
        Me.NavBarGroupControlContainer11 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.MainTreeList12 = New MainTreeList()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup4 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup5 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup6 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup7 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup8 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup9 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup10 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup11 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup12 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.icEditors = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.ComMailRecevie1 = New ComMailRecevie(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.AlertControl1 = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        Me.TimerAlert = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControl1.SuspendLayout()
        Me.NavBarGroupControlContainer2.SuspendLayout()
        Me.NavBarGroupControlContainer3.SuspendLayout()
        Me.NavBarGroupControlContainer4.SuspendLayout()
        Me.NavBarGroupControlContainer5.SuspendLayout()
        Me.NavBarGroupControlContainer6.SuspendLayout()
        Me.NavBarGroupControlContainer7.SuspendLayout()
        Me.NavBarGroupControlContainer8.SuspendLayout()
        Me.NavBarGroupControlContainer9.SuspendLayout()
        Me.NavBarGroupControlContainer1.SuspendLayout()
        Me.NavBarGroupControlContainer10.SuspendLayout()
        Me.NavBarGroupControlContainer11.SuspendLayout()
        CType(Me.icEditors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        Me.RepositoryItemProgressBar1.ShowTitle = True
        '
        'DefaultLookAndFeel1
        '
        '
        'XtraTabbedMdiManager1
        '
        Me.XtraTabbedMdiManager1.MdiParent = Me
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.SkinBarSubItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarLinkContainerItem1, Me.BarButtonItemWX, Me.BarHeaderItem1, Me.BarButtonItem6, Me.BarMdiChildrenListItem1, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarSubItem1, Me.BarLinkContainerItem2, Me.BarButtonItem9, Me.BarHeaderItem2, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarStaticItem1, Me.BarStaticItem2, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarSubItem2, Me.BarButtonItem15, Me.BarSubItem3, Me.BarButtonItem16, Me.BarButtonItemTask, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarStaticItemSite, Me.BarStaticItemTel, Me.BarCheckItem1, Me.BarButtonItem30, Me.BarButtonItem32, Me.BarButtonItem33, Me.BarEditItem1, Me.BarEditItem2, Me.BarEditItem3, Me.BarEditItem5, Me.BarButtonItem5})
        Me.BarManager1.MaxItemId = 46
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemMarqueeProgressBar1})
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "状态栏"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemSite), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem11, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemWX, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem22, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemTask, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItem3, "", False, True, True, 176), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItem5, "", False, True, True, 164)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "状态栏"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarSubItem2.Caption = " 云端地址 "
        Me.BarSubItem2.Id = 23
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem15)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "BarButtonItem15"
        Me.BarButtonItem15.Id = 24
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarStaticItemSite
        '
        Me.BarStaticItemSite.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarStaticItemSite.Caption = "名称"
        Me.BarStaticItemSite.Id = 34
        Me.BarStaticItemSite.Name = "BarStaticItemSite"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem11.Caption = "版本号：v"
        Me.BarButtonItem11.Id = 17
        Me.BarButtonItem11.ImageOptions.Image = CType(resources.GetObject("BarButtonItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        Me.BarButtonItem11.Tag = "10.131"
        '
        'BarButtonItemWX
        '
        Me.BarButtonItemWX.Caption = "官方微信群 "
        Me.BarButtonItemWX.Id = 6
        Me.BarButtonItemWX.ImageOptions.Image = CType(resources.GetObject("BarButtonItemWX.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemWX.Name = "BarButtonItemWX"
        ToolTipTitleItem1.Text = "提示"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "点击可以修改个人基本信息和密码！"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BarButtonItemWX.SuperTip = SuperToolTip1
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "在线教程"
        Me.BarButtonItem22.Id = 32
        Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem22.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem22.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonItemTask
        '
        Me.BarButtonItemTask.Caption = "刷新流程"
        Me.BarButtonItemTask.Id = 27
        Me.BarButtonItemTask.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTask.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemTask.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemTask.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemTask.Name = "BarButtonItemTask"
        Me.BarButtonItemTask.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarCheckItem1.Caption = " Debug"
        Me.BarCheckItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.BarCheckItem1.Id = 36
        Me.BarCheckItem1.Name = "BarCheckItem1"
        Me.BarCheckItem1.Tag = "DEBUG_PASSWORD_PLACEHOLDER"
        Me.BarCheckItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarEditItem3
        '
        Me.BarEditItem3.Caption = "BarEditItem3"
        Me.BarEditItem3.Edit = Nothing
        Me.BarEditItem3.Id = 42
        Me.BarEditItem3.Name = "BarEditItem3"
        '
        'BarEditItem5
        '
        Me.BarEditItem5.Caption = "BarEditItem5"
        Me.BarEditItem5.Edit = Me.RepositoryItemMarqueeProgressBar1
        Me.BarEditItem5.EditValue = ""
        Me.BarEditItem5.Id = 44
        Me.BarEditItem5.Name = "BarEditItem5"
        Me.BarEditItem5.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemMarqueeProgressBar1
        '
        Me.RepositoryItemMarqueeProgressBar1.Name = "RepositoryItemMarqueeProgressBar1"
        Me.RepositoryItemMarqueeProgressBar1.ShowTitle = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1171, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 700)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1171, 35)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 700)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1171, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 700)
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(119, 0)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(1052, 32)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'BarManager3
        '
        Me.BarManager3.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.bar2})
        Me.BarManager3.DockControls.Add(Me.BarDockControl1)
        Me.BarManager3.DockControls.Add(Me.BarDockControl6)
        Me.BarManager3.DockControls.Add(Me.BarDockControl7)
        Me.BarManager3.DockControls.Add(Me.BarDockControl8)
        Me.BarManager3.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager3.Form = Me
        Me.BarManager3.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem27, Me.BarButtonItem28, Me.BarButtonItem29, Me.BarButtonItem31, Me.SkinBarSubItem2, Me.BarStaticItem4, Me.BarButtonItem23, Me.BarStaticItem5})
        Me.BarManager3.MainMenu = Me.bar2
        Me.BarManager3.MaxItemId = 9
        '
        'bar2
        '
        Me.bar2.BarName = "Main menu"
        Me.bar2.DockCol = 0
        Me.bar2.DockRow = 0
        Me.bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem4), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem5, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem32), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem33), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.SkinBarSubItem2, DevExpress.XtraBars.BarItemPaintStyle.Caption)})
        Me.bar2.OptionsBar.AllowQuickCustomization = False
        Me.bar2.OptionsBar.DrawDragBorder = False
        Me.bar2.OptionsBar.MultiLine = True
        Me.bar2.OptionsBar.UseWholeRow = True
        Me.bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.bar2.Text = "Main menu"
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarStaticItem4.Caption = "咨询热线：4000-000-000     "
        Me.BarStaticItem4.Id = 6
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem5.Caption = "开始页"
        Me.BarButtonItem5.Id = 45
        Me.BarButtonItem5.ImageOptions.Image = CType(resources.GetObject("BarButtonItem5.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem32
        '
        Me.BarButtonItem32.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem32.Caption = "最小化"
        Me.BarButtonItem32.Id = 38
        Me.BarButtonItem32.Name = "BarButtonItem32"
        '
        'BarButtonItem33
        '
        Me.BarButtonItem33.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem33.Caption = "注销"
        Me.BarButtonItem33.Id = 39
        Me.BarButtonItem33.Name = "BarButtonItem33"
        '
        'SkinBarSubItem2
        '
        Me.SkinBarSubItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.SkinBarSubItem2.Caption = "皮肤"
        Me.SkinBarSubItem2.Id = 5
        Me.SkinBarSubItem2.ImageOptions.Image = CType(resources.GetObject("SkinBarSubItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.SkinBarSubItem2.Name = "SkinBarSubItem2"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager3
        Me.BarDockControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.BarDockControl1.Size = New System.Drawing.Size(1171, 0)
        '
        'BarDockControl6
        '
        Me.BarDockControl6.CausesValidation = False
        Me.BarDockControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl6.Location = New System.Drawing.Point(0, 700)
        Me.BarDockControl6.Manager = Me.BarManager3
        Me.BarDockControl6.Margin = New System.Windows.Forms.Padding(4)
        Me.BarDockControl6.Size = New System.Drawing.Size(1171, 0)
        '
        'BarDockControl7
        '
        Me.BarDockControl7.CausesValidation = False
        Me.BarDockControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl7.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl7.Manager = Me.BarManager3
        Me.BarDockControl7.Margin = New System.Windows.Forms.Padding(4)
        Me.BarDockControl7.Size = New System.Drawing.Size(0, 700)
        '
        'BarDockControl8
        '
        Me.BarDockControl8.CausesValidation = False
        Me.BarDockControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl8.Location = New System.Drawing.Point(1171, 0)
        Me.BarDockControl8.Manager = Me.BarManager3
        Me.BarDockControl8.Margin = New System.Windows.Forms.Padding(4)
        Me.BarDockControl8.Size = New System.Drawing.Size(0, 700)
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "回复全部"
        Me.BarButtonItem27.Id = 1
        Me.BarButtonItem27.Name = "BarButtonItem27"
        Me.BarButtonItem27.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "转发"
        Me.BarButtonItem28.Id = 2
        Me.BarButtonItem28.Name = "BarButtonItem28"
        Me.BarButtonItem28.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "BarButtonItem29"
        Me.BarButtonItem29.Id = 3
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "BarButtonItem31"
        Me.BarButtonItem31.Id = 4
        Me.BarButtonItem31.Name = "BarButtonItem31"
        Me.BarButtonItem31.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Near
        Me.BarButtonItem23.Caption = "BarButtonItem23"
        Me.BarButtonItem23.Id = 7
        Me.BarButtonItem23.ImageOptions.Image = CType(resources.GetObject("BarButtonItem23.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem23.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem23.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem23.Name = "BarButtonItem23"
        ToolTipTitleItem2.Text = "提示"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "点击可以修改用户基本信息及密码！"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BarButtonItem23.SuperTip = SuperToolTip2
        Me.BarButtonItem23.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarStaticItem5
        '
        Me.BarStaticItem5.Caption = "BarStaticItem5"
        Me.BarStaticItem5.Id = 8
        Me.BarStaticItem5.Name = "BarStaticItem5"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'SkinBarSubItem1
        '
        Me.SkinBarSubItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.SkinBarSubItem1.Id = 1
        Me.SkinBarSubItem1.ImageOptions.Image = CType(resources.GetObject("SkinBarSubItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.SkinBarSubItem1.Name = "SkinBarSubItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem2.Caption = "测试1"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.ImageOptions.ImageUri.Uri = "InLineWithText"
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem3.Caption = "测试2"
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.ImageOptions.ImageUri.Uri = "Find"
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem4.Caption = "测试3"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.ImageUri.Uri = "Forward"
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarLinkContainerItem1
        '
        Me.BarLinkContainerItem1.Caption = "BarLinkContainerItem1"
        Me.BarLinkContainerItem1.Id = 5
        Me.BarLinkContainerItem1.Name = "BarLinkContainerItem1"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "                示例科技公司                 "
        Me.BarHeaderItem1.ContentHorizontalAlignment = DevExpress.XtraBars.BarItemContentAlignment.Far
        Me.BarHeaderItem1.Id = 7
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem6.Caption = " 注销 "
        Me.BarButtonItem6.Id = 8
        Me.BarButtonItem6.ImageOptions.ImageUri.Uri = "Currency"
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarMdiChildrenListItem1
        '
        Me.BarMdiChildrenListItem1.Caption = "BarMdiChildrenListItem1"
        Me.BarMdiChildrenListItem1.Id = 9
        Me.BarMdiChildrenListItem1.Name = "BarMdiChildrenListItem1"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "示例科技公司"
        Me.BarButtonItem7.Id = 10
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = " 示例科技公司"
        Me.BarButtonItem8.Id = 11
        Me.BarButtonItem8.ImageOptions.ImageUri.Uri = "ListBullets"
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "BarSubItem1"
        Me.BarSubItem1.Id = 12
        Me.BarSubItem1.ImageOptions.ImageUri.Uri = "ListBullets"
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarLinkContainerItem2
        '
        Me.BarLinkContainerItem2.Caption = "BarLinkContainerItem2"
        Me.BarLinkContainerItem2.Id = 13
        Me.BarLinkContainerItem2.ImageOptions.ImageUri.Uri = "ListBullets"
        Me.BarLinkContainerItem2.Name = "BarLinkContainerItem2"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "个人基础信息"
        Me.BarButtonItem9.Id = 14
        Me.BarButtonItem9.ImageOptions.Image = CType(resources.GetObject("BarButtonItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Caption = "示例科技公司"
        Me.BarHeaderItem2.Id = 15
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "BarButtonItem10"
        Me.BarButtonItem10.Id = 16
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "示例科技公司"
        Me.BarStaticItem1.Id = 18
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem2.Caption = "欢迎您 张三"
        Me.BarStaticItem2.Id = 19
        Me.BarStaticItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("楷体", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BarStaticItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem2.Name = "BarStaticItem2"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem12.Caption = "BarButtonItem12"
        Me.BarButtonItem12.Id = 20
        Me.BarButtonItem12.ImageOptions.Image = CType(resources.GetObject("BarButtonItem12.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem12.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem12.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem13.Caption = " 最小化 "
        Me.BarButtonItem13.Id = 21
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem14.Caption = " 云端地址 "
        Me.BarButtonItem14.Id = 22
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "最新通知：财务在线使用手册"
        Me.BarSubItem3.Id = 25
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "示例科技公司"
        Me.BarButtonItem16.Id = 26
        Me.BarButtonItem16.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem16.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "关闭"
        Me.BarButtonItem18.Id = 28
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "关闭其他"
        Me.BarButtonItem19.Id = 29
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "关闭所有"
        Me.BarButtonItem20.Id = 30
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "BarButtonItem21"
        Me.BarButtonItem21.Id = 31
        Me.BarButtonItem21.Name = "BarButtonItem21"
        Me.BarButtonItem21.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarStaticItemTel
        '
        Me.BarStaticItemTel.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarStaticItemTel.Caption = "咨询热线：4000-000-000"
        Me.BarStaticItemTel.Id = 35
        Me.BarStaticItemTel.Name = "BarStaticItemTel"
        Me.BarStaticItemTel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarButtonItem30.Caption = "咨询热线：4000-000-000"
        Me.BarButtonItem30.Id = 37
        Me.BarButtonItem30.Name = "BarButtonItem30"
        Me.BarButtonItem30.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "BarEditItem1"
        Me.BarEditItem1.Edit = Nothing
        Me.BarEditItem1.Id = 40
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "BarEditItem2"
        Me.BarEditItem2.Edit = Me.RepositoryItemProgressBar1
        Me.BarEditItem2.Id = 41
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.Appearance.GroupHeader.Options.UseTextOptions = True
        Me.NavBarControl1.Appearance.GroupHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NavBarControl1.Appearance.NavigationPaneHeader.Options.UseTextOptions = True
        Me.NavBarControl1.Appearance.NavigationPaneHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer2)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer3)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer4)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer5)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer6)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer7)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer8)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer9)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer1)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer10)
        Me.NavBarControl1.Controls.Add(Me.NavBarGroupControlContainer11)
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.ExplorerBarShowGroupButtons = False
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1, Me.NavBarGroup2, Me.NavBarGroup3, Me.NavBarGroup4, Me.NavBarGroup5, Me.NavBarGroup6, Me.NavBarGroup7, Me.NavBarGroup8, Me.NavBarGroup9, Me.NavBarGroup10, Me.NavBarGroup11, Me.NavBarGroup12})
        Me.NavBarControl1.HideGroupCaptions = True
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 119
        Me.NavBarControl1.OptionsNavPane.ShowExpandButton = False
        Me.NavBarControl1.OptionsNavPane.ShowOverflowButton = False
        Me.NavBarControl1.OptionsNavPane.ShowOverflowPanel = False
        Me.NavBarControl1.PaintStyleKind = DevExpress.XtraNavBar.NavBarViewKind.NavigationPane
        Me.NavBarControl1.ShowGroupHint = False
        Me.NavBarControl1.Size = New System.Drawing.Size(119, 700)
        Me.NavBarControl1.TabIndex = 5
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "我的应用"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.SmallIconsText
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroupControlContainer2
        '
        Me.NavBarGroupControlContainer2.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer2.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer2.Controls.Add(Me.MainTreeList2)
        Me.NavBarGroupControlContainer2.Name = "NavBarGroupControlContainer2"
        Me.NavBarGroupControlContainer2.Size = New System.Drawing.Size(237, 208)
        Me.NavBarGroupControlContainer2.TabIndex = 1
        '
        'MainTreeList2
        '
        Me.MainTreeList2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList2.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList2.Name = "MainTreeList2"
        Me.MainTreeList2.Size = New System.Drawing.Size(237, 208)
        Me.MainTreeList2.TabIndex = 1
        '
        'NavBarGroupControlContainer3
        '
        Me.NavBarGroupControlContainer3.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer3.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer3.Controls.Add(Me.MainTreeList3)
        Me.NavBarGroupControlContainer3.Name = "NavBarGroupControlContainer3"
        Me.NavBarGroupControlContainer3.Size = New System.Drawing.Size(331, 314)
        Me.NavBarGroupControlContainer3.TabIndex = 2
        '
        'MainTreeList3
        '
        Me.MainTreeList3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList3.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList3.Name = "MainTreeList3"
        Me.MainTreeList3.Size = New System.Drawing.Size(331, 314)
        Me.MainTreeList3.TabIndex = 1
        '
        'NavBarGroupControlContainer4
        '
        Me.NavBarGroupControlContainer4.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer4.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer4.Controls.Add(Me.MainTreeList4)
        Me.NavBarGroupControlContainer4.Name = "NavBarGroupControlContainer4"
        Me.NavBarGroupControlContainer4.Size = New System.Drawing.Size(331, 314)
        Me.NavBarGroupControlContainer4.TabIndex = 3
        '
        'MainTreeList4
        '
        Me.MainTreeList4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList4.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList4.Name = "MainTreeList4"
        Me.MainTreeList4.Size = New System.Drawing.Size(331, 314)
        Me.MainTreeList4.TabIndex = 1
        '
        'NavBarGroupControlContainer5
        '
        Me.NavBarGroupControlContainer5.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer5.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer5.Controls.Add(Me.MainTreeList5)
        Me.NavBarGroupControlContainer5.Name = "NavBarGroupControlContainer5"
        Me.NavBarGroupControlContainer5.Size = New System.Drawing.Size(331, 314)
        Me.NavBarGroupControlContainer5.TabIndex = 4
        '
        'MainTreeList5
        '
        Me.MainTreeList5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList5.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList5.Name = "MainTreeList5"
        Me.MainTreeList5.Size = New System.Drawing.Size(331, 314)
        Me.MainTreeList5.TabIndex = 1
        '
        'NavBarGroupControlContainer6
        '
        Me.NavBarGroupControlContainer6.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer6.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer6.Controls.Add(Me.MainTreeList6)
        Me.NavBarGroupControlContainer6.Name = "NavBarGroupControlContainer6"
        Me.NavBarGroupControlContainer6.Size = New System.Drawing.Size(331, 314)
        Me.NavBarGroupControlContainer6.TabIndex = 5
        '
        'MainTreeList6
        '
        Me.MainTreeList6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList6.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList6.Name = "MainTreeList6"
        Me.MainTreeList6.Size = New System.Drawing.Size(331, 314)
        Me.MainTreeList6.TabIndex = 1
        '
        'NavBarGroupControlContainer7
        '
        Me.NavBarGroupControlContainer7.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer7.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer7.Controls.Add(Me.MainTreeList7)
        Me.NavBarGroupControlContainer7.Name = "NavBarGroupControlContainer7"
        Me.NavBarGroupControlContainer7.Size = New System.Drawing.Size(331, 314)
        Me.NavBarGroupControlContainer7.TabIndex = 6
        '
        'MainTreeList7
        '
        Me.MainTreeList7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList7.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList7.Name = "MainTreeList7"
        Me.MainTreeList7.Size = New System.Drawing.Size(331, 314)
        Me.MainTreeList7.TabIndex = 1
        '
        'NavBarGroupControlContainer8
        '
        Me.NavBarGroupControlContainer8.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer8.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer8.Controls.Add(Me.MainTreeList8)
        Me.NavBarGroupControlContainer8.Name = "NavBarGroupControlContainer8"
        Me.NavBarGroupControlContainer8.Size = New System.Drawing.Size(331, 314)
        Me.NavBarGroupControlContainer8.TabIndex = 7
        '
        'MainTreeList8
        '
        Me.MainTreeList8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList8.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList8.Name = "MainTreeList8"
        Me.MainTreeList8.Size = New System.Drawing.Size(331, 314)
        Me.MainTreeList8.TabIndex = 1
        '
        'NavBarGroupControlContainer9
        '
        Me.NavBarGroupControlContainer9.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer9.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer9.Controls.Add(Me.MainTreeList9)
        Me.NavBarGroupControlContainer9.Name = "NavBarGroupControlContainer9"
        Me.NavBarGroupControlContainer9.Size = New System.Drawing.Size(237, 208)
        Me.NavBarGroupControlContainer9.TabIndex = 8
        '
        'MainTreeList9
        '
        Me.MainTreeList9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList9.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList9.Name = "MainTreeList9"
        Me.MainTreeList9.Size = New System.Drawing.Size(237, 208)
        Me.MainTreeList9.TabIndex = 1
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer1.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer1.Controls.Add(Me.MainTreeList10)
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(237, 208)
        Me.NavBarGroupControlContainer1.TabIndex = 9
        '
        'MainTreeList10
        '
        Me.MainTreeList10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList10.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList10.Name = "MainTreeList10"
        Me.MainTreeList10.Size = New System.Drawing.Size(237, 208)
        Me.MainTreeList10.TabIndex = 2
        '
        'NavBarGroupControlContainer10
        '
        Me.NavBarGroupControlContainer10.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer10.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer10.Controls.Add(Me.MainTreeList11)
        Me.NavBarGroupControlContainer10.Name = "NavBarGroupControlContainer10"
        Me.NavBarGroupControlContainer10.Size = New System.Drawing.Size(237, 208)
        Me.NavBarGroupControlContainer10.TabIndex = 10
        '
        'MainTreeList11
        '
        Me.MainTreeList11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList11.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList11.Name = "MainTreeList11"
        Me.MainTreeList11.Size = New System.Drawing.Size(237, 208)
        Me.MainTreeList11.TabIndex = 2
        '
        'NavBarGroupControlContainer11
        '
        Me.NavBarGroupControlContainer11.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer11.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer11.Controls.Add(Me.MainTreeList12)
        Me.NavBarGroupControlContainer11.Name = "NavBarGroupControlContainer11"
        Me.NavBarGroupControlContainer11.Size = New System.Drawing.Size(237, 208)
        Me.NavBarGroupControlContainer11.TabIndex = 11
        '
        'MainTreeList12
        '
        Me.MainTreeList12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTreeList12.Location = New System.Drawing.Point(0, 0)
        Me.MainTreeList12.Name = "MainTreeList12"
        Me.MainTreeList12.Size = New System.Drawing.Size(237, 208)
        Me.MainTreeList12.TabIndex = 2
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "NavBarGroup2"
        Me.NavBarGroup2.ControlContainer = Me.NavBarGroupControlContainer2
        Me.NavBarGroup2.GroupClientHeight = 80
        Me.NavBarGroup2.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup2.Name = "NavBarGroup2"
        Me.NavBarGroup2.Visible = False
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "NavBarGroup3"
        Me.NavBarGroup3.ControlContainer = Me.NavBarGroupControlContainer3
        Me.NavBarGroup3.GroupClientHeight = 80
        Me.NavBarGroup3.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup3.Name = "NavBarGroup3"
        Me.NavBarGroup3.Visible = False
        '
        'NavBarGroup4
        '
        Me.NavBarGroup4.Caption = "NavBarGroup4"
        Me.NavBarGroup4.ControlContainer = Me.NavBarGroupControlContainer4
        Me.NavBarGroup4.GroupClientHeight = 80
        Me.NavBarGroup4.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup4.Name = "NavBarGroup4"
        Me.NavBarGroup4.Visible = False
        '
        'NavBarGroup5
        '
        Me.NavBarGroup5.Caption = "NavBarGroup5"
        Me.NavBarGroup5.ControlContainer = Me.NavBarGroupControlContainer5
        Me.NavBarGroup5.GroupClientHeight = 80
        Me.NavBarGroup5.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup5.Name = "NavBarGroup5"
        Me.NavBarGroup5.Visible = False
        '
        'NavBarGroup6
        '
        Me.NavBarGroup6.Caption = "NavBarGroup6"
        Me.NavBarGroup6.ControlContainer = Me.NavBarGroupControlContainer6
        Me.NavBarGroup6.GroupClientHeight = 80
        Me.NavBarGroup6.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup6.Name = "NavBarGroup6"
        Me.NavBarGroup6.Visible = False
        '
        'NavBarGroup7
        '
        Me.NavBarGroup7.Caption = "NavBarGroup7"
        Me.NavBarGroup7.ControlContainer = Me.NavBarGroupControlContainer7
        Me.NavBarGroup7.GroupClientHeight = 80
        Me.NavBarGroup7.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup7.Name = "NavBarGroup7"
        Me.NavBarGroup7.Visible = False
        '
        'NavBarGroup8
        '
        Me.NavBarGroup8.Caption = "NavBarGroup8"
        Me.NavBarGroup8.ControlContainer = Me.NavBarGroupControlContainer8
        Me.NavBarGroup8.GroupClientHeight = 80
        Me.NavBarGroup8.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup8.Name = "NavBarGroup8"
        Me.NavBarGroup8.Visible = False
        '
        'NavBarGroup9
        '
        Me.NavBarGroup9.Caption = "NavBarGroup9"
        Me.NavBarGroup9.ControlContainer = Me.NavBarGroupControlContainer9
        Me.NavBarGroup9.GroupClientHeight = 80
        Me.NavBarGroup9.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup9.Name = "NavBarGroup9"
        Me.NavBarGroup9.Visible = False
        '
        'NavBarGroup10
        '
        Me.NavBarGroup10.Caption = "NavBarGroup10"
        Me.NavBarGroup10.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup10.GroupClientHeight = 80
        Me.NavBarGroup10.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup10.Name = "NavBarGroup10"
        Me.NavBarGroup10.Visible = False
        '
        'NavBarGroup11
        '
        Me.NavBarGroup11.Caption = "NavBarGroup11"
        Me.NavBarGroup11.ControlContainer = Me.NavBarGroupControlContainer10
        Me.NavBarGroup11.GroupClientHeight = 80
        Me.NavBarGroup11.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup11.Name = "NavBarGroup11"
        Me.NavBarGroup11.Visible = False
        '
        'NavBarGroup12
        '
        Me.NavBarGroup12.Caption = "NavBarGroup12"
        Me.NavBarGroup12.ControlContainer = Me.NavBarGroupControlContainer11
        Me.NavBarGroup12.GroupClientHeight = 80
        Me.NavBarGroup12.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup12.Name = "NavBarGroup12"
        Me.NavBarGroup12.Visible = False
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Location = New System.Drawing.Point(119, 32)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(6, 668)
        Me.SplitterControl1.TabIndex = 6
        Me.SplitterControl1.TabStop = False
        '
        'icEditors
        '
        Me.icEditors.ImageStream = CType(resources.GetObject("icEditors.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icEditors.InsertGalleryImage("gradientlightbluedatabar_16x16.png", "images/data%20bars/gradientlightbluedatabar_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/data%20bars/gradientlightbluedatabar_16x16.png"), 0)
        Me.icEditors.Images.SetKeyName(0, "gradientlightbluedatabar_16x16.png")
        Me.icEditors.Images.SetKeyName(1, "clock_time_wait_16p.ico")
        '
        'Timer1
        '
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem20)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Far
        Me.BarStaticItem3.Caption = "BarStaticItem3"
        Me.BarStaticItem3.Id = 33
        Me.BarStaticItem3.Name = "BarStaticItem3"
        '
        'Timer2
        '
        Me.Timer2.Interval = 30000
        '
        'TimerAlert
        '
        Me.TimerAlert.Interval = 50000
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(1171, 735)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.StandaloneBarDockControl1)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.BarDockControl7)
        Me.Controls.Add(Me.BarDockControl8)
        Me.Controls.Add(Me.BarDockControl6)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Smart.C"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControl1.ResumeLayout(False)
        Me.NavBarGroupControlContainer2.ResumeLayout(False)
        Me.NavBarGroupControlContainer3.ResumeLayout(False)
        Me.NavBarGroupControlContainer4.ResumeLayout(False)
        Me.NavBarGroupControlContainer5.ResumeLayout(False)
        Me.NavBarGroupControlContainer6.ResumeLayout(False)
        Me.NavBarGroupControlContainer7.ResumeLayout(False)
        Me.NavBarGroupControlContainer8.ResumeLayout(False)
        Me.NavBarGroupControlContainer9.ResumeLayout(False)
        Me.NavBarGroupControlContainer1.ResumeLayout(False)
        Me.NavBarGroupControlContainer10.ResumeLayout(False)
        Me.NavBarGroupControlContainer11.ResumeLayout(False)
        CType(Me.icEditors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
