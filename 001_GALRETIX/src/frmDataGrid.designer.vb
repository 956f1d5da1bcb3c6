<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDataGrid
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataGrid))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.navBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.nbgEmployees = New DevExpress.XtraNavBar.NavBarGroup()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.ButtonEdit2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.fvgridctrl = New DevExpress.XtraGrid.GridControl()
        Me.fvgridview = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.icEditors = New DevExpress.Utils.ImageCollection(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SnapDockManager1 = New DevExpress.Snap.Extensions.SnapDockManager(Me.components)
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.FieldListDockPanel1 = New DevExpress.Snap.Extensions.UI.FieldListDockPanel()
        Me.FieldListDockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.ReportExplorerDockPanel1 = New DevExpress.Snap.Extensions.UI.ReportExplorerDockPanel()
        Me.ReportExplorerDockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.SnapControl1 = New DevExpress.Snap.SnapControl()
        Me.SnapDocumentManager1 = New DevExpress.Snap.Extensions.SnapDocumentManager(Me.components)
        Me.TabbedView1 = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        Me.NoDocumentsView1 = New DevExpress.XtraBars.Docking2010.Views.NoDocuments.NoDocumentsView(Me.components)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.navBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fvgridctrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fvgridview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icEditors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SnapDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.FieldListDockPanel1.SuspendLayout()
        Me.ReportExplorerDockPanel1.SuspendLayout()
        CType(Me.SnapDocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoDocumentsView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.ProgressBar1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 588)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1075, 30)
        Me.PanelControl1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(233, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(49, 7)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(178, 18)
        Me.ProgressBar1.TabIndex = 0
        '
        'navBarControl1
        '
        Me.navBarControl1.ActiveGroup = Me.nbgEmployees
        Me.navBarControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.navBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.nbgEmployees})
        Me.navBarControl1.Location = New System.Drawing.Point(848, 0)
        Me.navBarControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.navBarControl1.Name = "navBarControl1"
        Me.navBarControl1.NavigationPaneGroupClientHeight = 320
        Me.navBarControl1.OptionsNavPane.ExpandedWidth = 227
        Me.navBarControl1.OptionsNavPane.ShowGroupImageInHeader = True
        Me.navBarControl1.OptionsNavPane.ShowOverflowPanel = False
        Me.navBarControl1.OptionsNavPane.ShowSplitter = False
        Me.navBarControl1.Size = New System.Drawing.Size(227, 588)
        Me.navBarControl1.TabIndex = 6
        Me.navBarControl1.Text = "navBarControl1"
        Me.navBarControl1.View = New DevExpress.XtraNavBar.ViewInfo.SkinNavigationPaneViewInfoRegistrator()
        '
        'nbgEmployees
        '
        Me.nbgEmployees.Caption = "Employees"
        Me.nbgEmployees.Expanded = True
        Me.nbgEmployees.Name = "nbgEmployees"
        Me.nbgEmployees.NavigationPaneVisible = False
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.SplitterControl1.Location = New System.Drawing.Point(842, 0)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(6, 588)
        Me.SplitterControl1.TabIndex = 7
        Me.SplitterControl1.TabStop = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.ButtonEdit2)
        Me.PanelControl2.Controls.Add(Me.ButtonEdit1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(842, 36)
        Me.PanelControl2.TabIndex = 9
        '
        'ButtonEdit2
        '
        Me.ButtonEdit2.Location = New System.Drawing.Point(470, 7)
        Me.ButtonEdit2.Name = "ButtonEdit2"
        Me.ButtonEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ButtonEdit2.Size = New System.Drawing.Size(100, 22)
        Me.ButtonEdit2.TabIndex = 1
        '
        'ButtonEdit1
        '
        Me.ButtonEdit1.Location = New System.Drawing.Point(32, 8)
        Me.ButtonEdit1.Name = "ButtonEdit1"
        Me.ButtonEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ButtonEdit1.Size = New System.Drawing.Size(100, 22)
        Me.ButtonEdit1.TabIndex = 0
        '
        'fvgridctrl
        '
        Me.fvgridctrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fvgridctrl.Location = New System.Drawing.Point(0, 36)
        Me.fvgridctrl.MainView = Me.fvgridview
        Me.fvgridctrl.Name = "fvgridctrl"
        Me.fvgridctrl.Size = New System.Drawing.Size(842, 552)
        Me.fvgridctrl.TabIndex = 10
        Me.fvgridctrl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.fvgridview})
        '
        'fvgridview
        '
        Me.fvgridview.GridControl = Me.fvgridctrl
        Me.fvgridview.Name = "fvgridview"
        Me.fvgridview.OptionsBehavior.Editable = False
        '
        'icEditors
        '
        Me.icEditors.ImageStream = CType(resources.GetObject("icEditors.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icEditors.Images.SetKeyName(0, "Low16x16.png")
        Me.icEditors.Images.SetKeyName(1, "High16x16.png")
        Me.icEditors.Images.SetKeyName(2, "Task_16x16.png")
        Me.icEditors.Images.SetKeyName(3, "Report_16x16.png")
        '
        'Timer1
        '
        '
        'SnapDockManager1
        '
        Me.SnapDockManager1.Form = Me
        Me.SnapDockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1})
        Me.SnapDockManager1.SnapControl = Me.SnapControl1
        Me.SnapDockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl"})
        '
        'panelContainer1
        '
        Me.panelContainer1.Controls.Add(Me.FieldListDockPanel1)
        Me.panelContainer1.Controls.Add(Me.ReportExplorerDockPanel1)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.panelContainer1.ID = New System.Guid("6e8f6619-6c34-42d2-ae64-8c26629b193e")
        Me.panelContainer1.Location = New System.Drawing.Point(1075, 0)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(200, 200)
        Me.panelContainer1.Size = New System.Drawing.Size(200, 618)
        Me.panelContainer1.Text = "panelContainer1"
        '
        'FieldListDockPanel1
        '
        Me.FieldListDockPanel1.Controls.Add(Me.FieldListDockPanel1_Container)
        Me.FieldListDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.FieldListDockPanel1.ID = New System.Guid("1286f58f-a653-441d-8a47-8d8786222988")
        Me.FieldListDockPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FieldListDockPanel1.Name = "FieldListDockPanel1"
        Me.FieldListDockPanel1.OriginalSize = New System.Drawing.Size(200, 200)
        Me.FieldListDockPanel1.Size = New System.Drawing.Size(200, 309)
        Me.FieldListDockPanel1.SnapControl = Me.SnapControl1
        '
        'FieldListDockPanel1_Container
        '
        Me.FieldListDockPanel1_Container.Location = New System.Drawing.Point(7, 28)
        Me.FieldListDockPanel1_Container.Name = "FieldListDockPanel1_Container"
        Me.FieldListDockPanel1_Container.Size = New System.Drawing.Size(188, 274)
        Me.FieldListDockPanel1_Container.TabIndex = 0
        '
        'ReportExplorerDockPanel1
        '
        Me.ReportExplorerDockPanel1.Controls.Add(Me.ReportExplorerDockPanel1_Container)
        Me.ReportExplorerDockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.ReportExplorerDockPanel1.ID = New System.Guid("15cc2ea0-f325-4d1f-b6de-2be7a1250df0")
        Me.ReportExplorerDockPanel1.Location = New System.Drawing.Point(0, 309)
        Me.ReportExplorerDockPanel1.Name = "ReportExplorerDockPanel1"
        Me.ReportExplorerDockPanel1.OriginalSize = New System.Drawing.Size(200, 200)
        Me.ReportExplorerDockPanel1.Size = New System.Drawing.Size(200, 309)
        Me.ReportExplorerDockPanel1.SnapControl = Me.SnapControl1
        '
        'ReportExplorerDockPanel1_Container
        '
        Me.ReportExplorerDockPanel1_Container.Location = New System.Drawing.Point(7, 28)
        Me.ReportExplorerDockPanel1_Container.Name = "ReportExplorerDockPanel1_Container"
        Me.ReportExplorerDockPanel1_Container.Size = New System.Drawing.Size(188, 276)
        Me.ReportExplorerDockPanel1_Container.TabIndex = 0
        '
        'SnapControl1
        '
        Me.SnapControl1.Location = New System.Drawing.Point(515, 102)
        Me.SnapControl1.Name = "SnapControl1"
        Me.SnapControl1.Options.SnapMailMergeVisualOptions.DataSourceName = Nothing
        Me.SnapControl1.Size = New System.Drawing.Size(583, 352)
        Me.SnapControl1.TabIndex = 12
        Me.SnapControl1.Text = "SnapControl1"
        '
        'SnapDocumentManager1
        '
        Me.SnapDocumentManager1.ClientControl = Me.SnapControl1
        Me.SnapDocumentManager1.View = Me.NoDocumentsView1
        Me.SnapDocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.TabbedView1, Me.NoDocumentsView1})
        '
        'TabbedView1
        '
        '
        '
        '
        Me.TabbedView1.RootContainer.Element = Nothing
        '
        'frmDataGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1275, 618)
        Me.Controls.Add(Me.SnapControl1)
        Me.Controls.Add(Me.fvgridctrl)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.navBarControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.panelContainer1)
        Me.Name = "frmDataGrid"
        Me.Text = "frmDataGrid"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.navBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fvgridctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fvgridview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icEditors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SnapDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.FieldListDockPanel1.ResumeLayout(False)
        Me.ReportExplorerDockPanel1.ResumeLayout(False)
        CType(Me.SnapDocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoDocumentsView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents navBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Private WithEvents nbgEmployees As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents fvgridctrl As DevExpress.XtraGrid.GridControl
    Friend WithEvents fvgridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Private WithEvents icEditors As DevExpress.Utils.ImageCollection
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ButtonEdit2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SnapDockManager1 As DevExpress.Snap.Extensions.SnapDockManager
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents FieldListDockPanel1 As DevExpress.Snap.Extensions.UI.FieldListDockPanel
    Friend WithEvents FieldListDockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents ReportExplorerDockPanel1 As DevExpress.Snap.Extensions.UI.ReportExplorerDockPanel
    Friend WithEvents ReportExplorerDockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents SnapControl1 As DevExpress.Snap.SnapControl
    Friend WithEvents SnapDocumentManager1 As DevExpress.Snap.Extensions.SnapDocumentManager
    Friend WithEvents NoDocumentsView1 As DevExpress.XtraBars.Docking2010.Views.NoDocuments.NoDocumentsView
    Friend WithEvents TabbedView1 As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
End Class
