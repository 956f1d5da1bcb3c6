<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManage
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.richEditControlSql = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.fvgridctrl = New DevExpress.XtraGrid.GridControl()
        Me.fvgridview = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigDataShow1 = New ConfigDataShow()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigDataQuery1 = New ConfigDataQuery()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigDataNew1 = New ConfigDataNew()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigDataDel1 = New ConfigDataDel()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.ExcelButton1 = New ExcelButton()
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigRole1 = New ConfigRole()
        Me.XtraTabPage8 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigTreeData1 = New ConfigTreeData()
        Me.XtraTabPage9 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigBarcode1 = New ConfigBarcode()
        Me.XtraTabPage10 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigQueryQuick1 = New ConfigQueryQuick()
        Me.XtraTabPage11 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigSublevel1 = New ConfigSublevel()
        Me.progressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroup4 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainer1 = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.NavBarGroup5 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.fvgridctrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fvgridview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraTabPage5.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        Me.XtraTabPage6.SuspendLayout()
        Me.XtraTabPage7.SuspendLayout()
        Me.XtraTabPage8.SuspendLayout()
        Me.XtraTabPage9.SuspendLayout()
        Me.XtraTabPage10.SuspendLayout()
        Me.XtraTabPage11.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1319, 576)
        Me.XtraTabControl1.TabIndex = 12
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage5, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage6, Me.XtraTabPage7, Me.XtraTabPage8, Me.XtraTabPage9, Me.XtraTabPage10, Me.XtraTabPage11})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.SplitterControl1)
        Me.XtraTabPage1.Controls.Add(Me.richEditControlSql)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage1.Text = "数据源"
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterControl1.Location = New System.Drawing.Point(251, 227)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(1061, 6)
        Me.SplitterControl1.TabIndex = 3
        Me.SplitterControl1.TabStop = False
        '
        'richEditControlSql
        '
        Me.richEditControlSql.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Draft
        Me.richEditControlSql.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.richEditControlSql.Dock = System.Windows.Forms.DockStyle.Fill
        Me.richEditControlSql.Location = New System.Drawing.Point(251, 0)
        Me.richEditControlSql.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.richEditControlSql.Name = "richEditControlSql"
        Me.richEditControlSql.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.richEditControlSql.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.richEditControlSql.Size = New System.Drawing.Size(1061, 233)
        Me.richEditControlSql.TabIndex = 1
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.fvgridctrl)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(251, 233)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1061, 307)
        Me.PanelControl2.TabIndex = 4
        '
        'fvgridctrl
        '
        Me.fvgridctrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fvgridctrl.Location = New System.Drawing.Point(2, 2)
        Me.fvgridctrl.MainView = Me.fvgridview
        Me.fvgridctrl.Name = "fvgridctrl"
        Me.fvgridctrl.Size = New System.Drawing.Size(1057, 303)
        Me.fvgridctrl.TabIndex = 12
        Me.fvgridctrl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.fvgridview})
        '
        'fvgridview
        '
        Me.fvgridview.GridControl = Me.fvgridctrl
        Me.fvgridview.Name = "fvgridview"
        Me.fvgridview.OptionsBehavior.Editable = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton6)
        Me.PanelControl1.Controls.Add(Me.SimpleButton7)
        Me.PanelControl1.Controls.Add(Me.SimpleButton5)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEdit1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(251, 540)
        Me.PanelControl1.TabIndex = 2
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(115, 277)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(110, 29)
        Me.SimpleButton2.TabIndex = 7
        Me.SimpleButton2.Text = "导入配置"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Location = New System.Drawing.Point(115, 227)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(110, 29)
        Me.SimpleButton6.TabIndex = 6
        Me.SimpleButton6.Text = "替换 dbo"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Location = New System.Drawing.Point(115, 94)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(106, 27)
        Me.SimpleButton7.TabIndex = 5
        Me.SimpleButton7.Text = "选择数据源"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(115, 182)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(110, 29)
        Me.SimpleButton5.TabIndex = 3
        Me.SimpleButton5.Text = "保存"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(115, 139)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(110, 24)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "执行"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(11, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "全局变量："
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(11, 49)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"$G_SITE | 公司编号", "$G_SITE_ALL | 公司全称", "$G_USER_NAME | 当前用户名", "$G_USER_ID | 当前用户ID", "$G_BILL_ID | 单据ID", "$G_TODAY | 服务器今天日期", "$G_YEAR | 服务器当前年 2017", "$G_MONTH | 服务器当前月 9", "$G_DAY | 服务器当前日 19", "$G_QUERY | 按钮筛选条件传入的条件"})
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(214, 24)
        Me.ComboBoxEdit1.TabIndex = 0
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.ConfigDataShow1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage2.Text = "数据显示"
        '
        'ConfigDataShow1
        '
        Me.ConfigDataShow1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigDataShow1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigDataShow1.Name = "ConfigDataShow1"
        Me.ConfigDataShow1.Size = New System.Drawing.Size(1312, 540)
        Me.ConfigDataShow1.TabIndex = 0
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.ConfigDataQuery1)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage5.Text = "查询配置"
        '
        'ConfigDataQuery1
        '
        Me.ConfigDataQuery1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigDataQuery1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigDataQuery1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ConfigDataQuery1.Name = "ConfigDataQuery1"
        Me.ConfigDataQuery1.Size = New System.Drawing.Size(1312, 540)
        Me.ConfigDataQuery1.TabIndex = 0
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.ConfigDataNew1)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage3.Text = "新增及修改"
        '
        'ConfigDataNew1
        '
        Me.ConfigDataNew1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigDataNew1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigDataNew1.Name = "ConfigDataNew1"
        Me.ConfigDataNew1.Size = New System.Drawing.Size(1312, 540)
        Me.ConfigDataNew1.TabIndex = 0
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.ConfigDataDel1)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage4.Text = "删除配置"
        '
        'ConfigDataDel1
        '
        Me.ConfigDataDel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigDataDel1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigDataDel1.Name = "ConfigDataDel1"
        Me.ConfigDataDel1.Size = New System.Drawing.Size(1312, 540)
        Me.ConfigDataDel1.TabIndex = 0
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.ExcelButton1)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage6.Text = "按钮配置"
        '
        'ExcelButton1
        '
        Me.ExcelButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelButton1.Location = New System.Drawing.Point(0, 0)
        Me.ExcelButton1.Name = "ExcelButton1"
        Me.ExcelButton1.Size = New System.Drawing.Size(1312, 540)
        Me.ExcelButton1.TabIndex = 0
        '
        'XtraTabPage7
        '
        Me.XtraTabPage7.Controls.Add(Me.ConfigRole1)
        Me.XtraTabPage7.Name = "XtraTabPage7"
        Me.XtraTabPage7.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage7.Text = " 角色权限 "
        '
        'ConfigRole1
        '
        Me.ConfigRole1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigRole1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigRole1.Name = "ConfigRole1"
        Me.ConfigRole1.Size = New System.Drawing.Size(1312, 540)
        Me.ConfigRole1.TabIndex = 0
        '
        'XtraTabPage8
        '
        Me.XtraTabPage8.Controls.Add(Me.ConfigTreeData1)
        Me.XtraTabPage8.Name = "XtraTabPage8"
        Me.XtraTabPage8.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage8.Text = " 树形汇总 "
        '
        'ConfigTreeData1
        '
        Me.ConfigTreeData1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigTreeData1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigTreeData1.Name = "ConfigTreeData1"
        Me.ConfigTreeData1.Size = New System.Drawing.Size(1312, 540)
        Me.ConfigTreeData1.TabIndex = 0
        '
        'XtraTabPage9
        '
        Me.XtraTabPage9.Controls.Add(Me.ConfigBarcode1)
        Me.XtraTabPage9.Name = "XtraTabPage9"
        Me.XtraTabPage9.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage9.Text = " 条码输入 "
        '
        'ConfigBarcode1
        '
        Me.ConfigBarcode1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigBarcode1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigBarcode1.Name = "ConfigBarcode1"
        Me.ConfigBarcode1.Size = New System.Drawing.Size(1312, 540)
        Me.ConfigBarcode1.TabIndex = 0
        '
        'XtraTabPage10
        '
        Me.XtraTabPage10.Controls.Add(Me.ConfigQueryQuick1)
        Me.XtraTabPage10.Name = "XtraTabPage10"
        Me.XtraTabPage10.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage10.Text = " 快捷查询 "
        '
        'ConfigQueryQuick1
        '
        Me.ConfigQueryQuick1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigQueryQuick1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigQueryQuick1.Name = "ConfigQueryQuick1"
        Me.ConfigQueryQuick1.Size = New System.Drawing.Size(1312, 540)
        Me.ConfigQueryQuick1.TabIndex = 0
        '
        'XtraTabPage11
        '
        Me.XtraTabPage11.Controls.Add(Me.ConfigSublevel1)
        Me.XtraTabPage11.Name = "XtraTabPage11"
        Me.XtraTabPage11.Size = New System.Drawing.Size(1312, 540)
        Me.XtraTabPage11.Text = " 子级页面 "
        '
        'ConfigSublevel1
        '
        Me.ConfigSublevel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigSublevel1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigSublevel1.Name = "ConfigSublevel1"
        Me.ConfigSublevel1.Size = New System.Drawing.Size(1312, 540)
        Me.ConfigSublevel1.TabIndex = 0
        '
        'progressPanel1
        '
        Me.progressPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressPanel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.progressPanel1.Appearance.Options.UseBackColor = True
        Me.progressPanel1.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.progressPanel1.AppearanceCaption.Options.UseFont = True
        Me.progressPanel1.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.progressPanel1.AppearanceDescription.Options.UseFont = True
        Me.progressPanel1.BarAnimationElementThickness = 2
        Me.progressPanel1.ImageHorzOffset = 20
        Me.progressPanel1.Location = New System.Drawing.Point(0, 0)
        Me.progressPanel1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.progressPanel1.Name = "progressPanel1"
        Me.progressPanel1.Size = New System.Drawing.Size(1319, 576)
        Me.progressPanel1.TabIndex = 16
        Me.progressPanel1.Text = "progressPanel1"
        Me.progressPanel1.Visible = False
        '
        'Timer1
        '
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Name = "NavBarGroup2"
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Name = "NavBarGroup3"
        '
        'NavBarGroup4
        '
        Me.NavBarGroup4.Name = "NavBarGroup4"
        '
        'NavBarGroupControlContainer1
        '
        Me.NavBarGroupControlContainer1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.NavBarGroupControlContainer1.Appearance.Options.UseBackColor = True
        Me.NavBarGroupControlContainer1.Name = "NavBarGroupControlContainer1"
        Me.NavBarGroupControlContainer1.Size = New System.Drawing.Size(303, 504)
        Me.NavBarGroupControlContainer1.TabIndex = 0
        '
        'NavBarGroup5
        '
        Me.NavBarGroup5.Caption = "NavBarGroup5"
        Me.NavBarGroup5.ControlContainer = Me.NavBarGroupControlContainer1
        Me.NavBarGroup5.Expanded = True
        Me.NavBarGroup5.GroupClientHeight = 481
        Me.NavBarGroup5.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGroup5.Name = "NavBarGroup5"
        Me.NavBarGroup5.SelectedLinkIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(11, 516)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(62, 18)
        Me.LabelControl2.TabIndex = 81
        Me.LabelControl2.Text = "复制UIID"
        '
        'frmManage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1319, 576)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.progressPanel1)
        Me.Name = "frmManage"
        Me.Text = "页面配置"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.fvgridctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fvgridview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage5.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage4.ResumeLayout(False)
        Me.XtraTabPage6.ResumeLayout(False)
        Me.XtraTabPage7.ResumeLayout(False)
        Me.XtraTabPage8.ResumeLayout(False)
        Me.XtraTabPage9.ResumeLayout(False)
        Me.XtraTabPage10.ResumeLayout(False)
        Me.XtraTabPage11.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents richEditControlSql As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents progressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer1 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents ConfigDataShow1 As ConfigDataShow
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConfigDataQuery1 As ConfigDataQuery
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents fvgridctrl As DevExpress.XtraGrid.GridControl
    Friend WithEvents fvgridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConfigDataNew1 As ConfigDataNew
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConfigDataDel1 As ConfigDataDel
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExcelButton1 As ExcelButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConfigRole1 As ConfigRole
    Friend WithEvents XtraTabPage8 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConfigTreeData1 As ConfigTreeData
    Friend WithEvents XtraTabPage9 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConfigBarcode1 As ConfigBarcode
    Friend WithEvents XtraTabPage10 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConfigQueryQuick1 As ConfigQueryQuick
    Friend WithEvents XtraTabPage11 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConfigSublevel1 As ConfigSublevel
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
