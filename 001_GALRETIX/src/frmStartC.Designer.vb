<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartC))
        Me.RecentItemControl1 = New DevExpress.XtraBars.Ribbon.RecentItemControl()
        Me.RecentControlItemControlContainer2 = New DevExpress.XtraBars.Ribbon.RecentControlItemControlContainer()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.RatingControl1 = New DevExpress.XtraEditors.RatingControl()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.RecentControlItemControlContainer1 = New DevExpress.XtraBars.Ribbon.RecentControlItemControlContainer()
        Me.RecentStackPanel2 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentStackPanel1 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentControlContainerItem2 = New DevExpress.XtraBars.Ribbon.RecentControlContainerItem()
        Me.RecentTabItem3 = New DevExpress.XtraBars.Ribbon.RecentTabItem()
        Me.RecentStackPanel5 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentTabItem4 = New DevExpress.XtraBars.Ribbon.RecentTabItem()
        Me.RecentStackPanel7 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentTabItem5 = New DevExpress.XtraBars.Ribbon.RecentTabItem()
        Me.RecentStackPanel8 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentTabItem1 = New DevExpress.XtraBars.Ribbon.RecentTabItem()
        Me.RecentStackPanel3 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentTabItem2 = New DevExpress.XtraBars.Ribbon.RecentTabItem()
        Me.RecentStackPanel6 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentSeparatorItem3 = New DevExpress.XtraBars.Ribbon.RecentSeparatorItem()
        Me.RecentLabelItem1 = New DevExpress.XtraBars.Ribbon.RecentLabelItem()
        Me.RecentHyperlinkItem1 = New DevExpress.XtraBars.Ribbon.RecentHyperlinkItem()
        Me.RecentHyperlinkItem2 = New DevExpress.XtraBars.Ribbon.RecentHyperlinkItem()
        Me.RecentSeparatorItem2 = New DevExpress.XtraBars.Ribbon.RecentSeparatorItem()
        Me.RecentControlContainerItem1 = New DevExpress.XtraBars.Ribbon.RecentControlContainerItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.RecentStackPanel4 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        CType(Me.RecentItemControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RecentItemControl1.SuspendLayout()
        Me.RecentControlItemControlContainer2.SuspendLayout()
        CType(Me.RatingControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RecentItemControl1
        '
        Me.RecentItemControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RecentItemControl1.Controls.Add(Me.RecentControlItemControlContainer2)
        Me.RecentItemControl1.Controls.Add(Me.RecentControlItemControlContainer1)
        Me.RecentItemControl1.DefaultContentPanel = Me.RecentStackPanel2
        Me.RecentItemControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecentItemControl1.Location = New System.Drawing.Point(0, 0)
        Me.RecentItemControl1.MainPanel = Me.RecentStackPanel1
        Me.RecentItemControl1.Name = "RecentItemControl1"
        Me.RecentItemControl1.SelectedTab = Me.RecentTabItem1
        Me.RecentItemControl1.Size = New System.Drawing.Size(1266, 797)
        Me.RecentItemControl1.TabIndex = 0
        Me.RecentItemControl1.Title = " "
        '
        'RecentControlItemControlContainer2
        '
        Me.RecentControlItemControlContainer2.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.RecentControlItemControlContainer2.Appearance.Options.UseBackColor = True
        Me.RecentControlItemControlContainer2.Controls.Add(Me.LabelControl1)
        Me.RecentControlItemControlContainer2.Controls.Add(Me.SimpleButton1)
        Me.RecentControlItemControlContainer2.Controls.Add(Me.SimpleButton8)
        Me.RecentControlItemControlContainer2.Controls.Add(Me.SimpleButton7)
        Me.RecentControlItemControlContainer2.Controls.Add(Me.RatingControl1)
        Me.RecentControlItemControlContainer2.Controls.Add(Me.PictureEdit1)
        Me.RecentControlItemControlContainer2.Name = "RecentControlItemControlContainer2"
        Me.RecentControlItemControlContainer2.Size = New System.Drawing.Size(335, 147)
        Me.RecentControlItemControlContainer2.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("微软雅黑", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(153, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(76, 25)
        Me.LabelControl1.TabIndex = 7
        Me.LabelControl1.Text = "演示公司"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(261, 51)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(23, 23)
        Me.SimpleButton1.TabIndex = 12
        Me.SimpleButton1.ToolTip = "邮件设置"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.SimpleButton8.ImageOptions.Image = CType(resources.GetObject("SimpleButton8.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton8.Location = New System.Drawing.Point(232, 51)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(23, 23)
        Me.SimpleButton8.TabIndex = 11
        Me.SimpleButton8.ToolTip = "数字证书"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.SimpleButton7.Location = New System.Drawing.Point(151, 47)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(78, 30)
        Me.SimpleButton7.TabIndex = 10
        Me.SimpleButton7.Text = "未认证"
        '
        'RatingControl1
        '
        Me.RatingControl1.Location = New System.Drawing.Point(153, 99)
        Me.RatingControl1.Name = "RatingControl1"
        Me.RatingControl1.Rating = New Decimal(New Integer() {0, 0, 0, 0})
        Me.RatingControl1.Size = New System.Drawing.Size(87, 16)
        Me.RatingControl1.TabIndex = 8
        Me.RatingControl1.Text = "RatingControl1"
        Me.RatingControl1.Visible = False
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureEdit1.EditValue = CType(resources.GetObject("PictureEdit1.EditValue"), Object)
        Me.PictureEdit1.Location = New System.Drawing.Point(59, 3)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.OptionsMask.MaskType = DevExpress.XtraEditors.Controls.PictureEditMaskType.[Default]
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(75, 77)
        Me.PictureEdit1.TabIndex = 6
        '
        'RecentControlItemControlContainer1
        '
        Me.RecentControlItemControlContainer1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.RecentControlItemControlContainer1.Appearance.Options.UseBackColor = True
        Me.RecentControlItemControlContainer1.Name = "RecentControlItemControlContainer1"
        Me.RecentControlItemControlContainer1.Size = New System.Drawing.Size(335, 20)
        Me.RecentControlItemControlContainer1.TabIndex = 3
        '
        'RecentStackPanel2
        '
        Me.RecentStackPanel2.Name = "RecentStackPanel2"
        Me.RecentStackPanel2.SelectedItem = Nothing
        '
        'RecentStackPanel1
        '
        Me.RecentStackPanel1.Items.AddRange(New DevExpress.XtraBars.Ribbon.RecentItemBase() {Me.RecentControlContainerItem2, Me.RecentTabItem3, Me.RecentTabItem4, Me.RecentTabItem5, Me.RecentTabItem1, Me.RecentTabItem2, Me.RecentSeparatorItem3, Me.RecentLabelItem1, Me.RecentHyperlinkItem1, Me.RecentHyperlinkItem2, Me.RecentSeparatorItem2, Me.RecentControlContainerItem1})
        Me.RecentStackPanel1.Name = "RecentStackPanel1"
        Me.RecentStackPanel1.SelectedItem = Me.RecentTabItem1
        '
        'RecentControlContainerItem2
        '
        Me.RecentControlContainerItem2.ClientHeight = 147
        Me.RecentControlContainerItem2.ControlContainer = Me.RecentControlItemControlContainer2
        Me.RecentControlContainerItem2.Name = "RecentControlContainerItem2"
        '
        'RecentTabItem3
        '
        Me.RecentTabItem3.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem3.Appearances.ItemHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem3.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentTabItem3.Appearances.ItemHovered.Options.UseForeColor = True
        Me.RecentTabItem3.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem3.Appearances.ItemNormal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem3.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentTabItem3.Appearances.ItemNormal.Options.UseForeColor = True
        Me.RecentTabItem3.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem3.Appearances.ItemPressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem3.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentTabItem3.Appearances.ItemPressed.Options.UseForeColor = True
        Me.RecentTabItem3.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem3.Appearances.ItemSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem3.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentTabItem3.Appearances.ItemSelected.Options.UseForeColor = True
        Me.RecentTabItem3.Caption = "已完成"
        Me.RecentTabItem3.Name = "RecentTabItem3"
        Me.RecentTabItem3.TabPanel = Me.RecentStackPanel5
        '
        'RecentStackPanel5
        '
        Me.RecentStackPanel5.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RecentStackPanel5.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.RecentStackPanel5.Appearance.Options.UseFont = True
        Me.RecentStackPanel5.Appearance.Options.UseForeColor = True
        Me.RecentStackPanel5.Caption = "已完成"
        Me.RecentStackPanel5.Name = "RecentStackPanel5"
        Me.RecentStackPanel5.SelectedItem = Nothing
        '
        'RecentTabItem4
        '
        Me.RecentTabItem4.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem4.Appearances.ItemHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem4.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentTabItem4.Appearances.ItemHovered.Options.UseForeColor = True
        Me.RecentTabItem4.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem4.Appearances.ItemNormal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem4.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentTabItem4.Appearances.ItemNormal.Options.UseForeColor = True
        Me.RecentTabItem4.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem4.Appearances.ItemPressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem4.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentTabItem4.Appearances.ItemPressed.Options.UseForeColor = True
        Me.RecentTabItem4.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem4.Appearances.ItemSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem4.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentTabItem4.Appearances.ItemSelected.Options.UseForeColor = True
        Me.RecentTabItem4.Caption = "我已签署"
        Me.RecentTabItem4.Name = "RecentTabItem4"
        Me.RecentTabItem4.TabPanel = Me.RecentStackPanel7
        '
        'RecentStackPanel7
        '
        Me.RecentStackPanel7.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RecentStackPanel7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.RecentStackPanel7.Appearance.Options.UseFont = True
        Me.RecentStackPanel7.Appearance.Options.UseForeColor = True
        Me.RecentStackPanel7.Caption = "我已签署"
        Me.RecentStackPanel7.Name = "RecentStackPanel7"
        Me.RecentStackPanel7.SelectedItem = Nothing
        '
        'RecentTabItem5
        '
        Me.RecentTabItem5.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem5.Appearances.ItemHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem5.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentTabItem5.Appearances.ItemHovered.Options.UseForeColor = True
        Me.RecentTabItem5.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem5.Appearances.ItemNormal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem5.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentTabItem5.Appearances.ItemNormal.Options.UseForeColor = True
        Me.RecentTabItem5.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem5.Appearances.ItemPressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem5.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentTabItem5.Appearances.ItemPressed.Options.UseForeColor = True
        Me.RecentTabItem5.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem5.Appearances.ItemSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem5.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentTabItem5.Appearances.ItemSelected.Options.UseForeColor = True
        Me.RecentTabItem5.Caption = "我发起的"
        Me.RecentTabItem5.Name = "RecentTabItem5"
        Me.RecentTabItem5.TabPanel = Me.RecentStackPanel8
        '
        'RecentStackPanel8
        '
        Me.RecentStackPanel8.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RecentStackPanel8.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.RecentStackPanel8.Appearance.Options.UseFont = True
        Me.RecentStackPanel8.Appearance.Options.UseForeColor = True
        Me.RecentStackPanel8.Caption = "我发起的"
        Me.RecentStackPanel8.Name = "RecentStackPanel8"
        Me.RecentStackPanel8.SelectedItem = Nothing
        '
        'RecentTabItem1
        '
        Me.RecentTabItem1.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem1.Appearances.ItemHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem1.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentTabItem1.Appearances.ItemHovered.Options.UseForeColor = True
        Me.RecentTabItem1.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem1.Appearances.ItemNormal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem1.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentTabItem1.Appearances.ItemNormal.Options.UseForeColor = True
        Me.RecentTabItem1.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem1.Appearances.ItemPressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem1.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentTabItem1.Appearances.ItemPressed.Options.UseForeColor = True
        Me.RecentTabItem1.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem1.Appearances.ItemSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem1.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentTabItem1.Appearances.ItemSelected.Options.UseForeColor = True
        Me.RecentTabItem1.Caption = "待自己签署"
        Me.RecentTabItem1.Name = "RecentTabItem1"
        Me.RecentTabItem1.TabPanel = Me.RecentStackPanel3
        '
        'RecentStackPanel3
        '
        Me.RecentStackPanel3.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RecentStackPanel3.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.RecentStackPanel3.Appearance.Options.UseFont = True
        Me.RecentStackPanel3.Appearance.Options.UseForeColor = True
        Me.RecentStackPanel3.Caption = "待自己签署"
        Me.RecentStackPanel3.Name = "RecentStackPanel3"
        Me.RecentStackPanel3.SelectedItem = Nothing
        '
        'RecentTabItem2
        '
        Me.RecentTabItem2.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem2.Appearances.ItemHovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem2.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentTabItem2.Appearances.ItemHovered.Options.UseForeColor = True
        Me.RecentTabItem2.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem2.Appearances.ItemNormal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem2.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentTabItem2.Appearances.ItemNormal.Options.UseForeColor = True
        Me.RecentTabItem2.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem2.Appearances.ItemPressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem2.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentTabItem2.Appearances.ItemPressed.Options.UseForeColor = True
        Me.RecentTabItem2.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentTabItem2.Appearances.ItemSelected.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.RecentTabItem2.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentTabItem2.Appearances.ItemSelected.Options.UseForeColor = True
        Me.RecentTabItem2.Caption = "待他人签署"
        Me.RecentTabItem2.Name = "RecentTabItem2"
        Me.RecentTabItem2.TabPanel = Me.RecentStackPanel6
        '
        'RecentStackPanel6
        '
        Me.RecentStackPanel6.Appearance.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RecentStackPanel6.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.RecentStackPanel6.Appearance.Options.UseFont = True
        Me.RecentStackPanel6.Appearance.Options.UseForeColor = True
        Me.RecentStackPanel6.Caption = "待他人签署"
        Me.RecentStackPanel6.Name = "RecentStackPanel6"
        Me.RecentStackPanel6.SelectedItem = Nothing
        '
        'RecentSeparatorItem3
        '
        Me.RecentSeparatorItem3.Name = "RecentSeparatorItem3"
        '
        'RecentLabelItem1
        '
        Me.RecentLabelItem1.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RecentLabelItem1.Appearances.ItemHovered.ForeColor = System.Drawing.Color.DimGray
        Me.RecentLabelItem1.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentLabelItem1.Appearances.ItemHovered.Options.UseForeColor = True
        Me.RecentLabelItem1.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RecentLabelItem1.Appearances.ItemNormal.ForeColor = System.Drawing.Color.DimGray
        Me.RecentLabelItem1.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentLabelItem1.Appearances.ItemNormal.Options.UseForeColor = True
        Me.RecentLabelItem1.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RecentLabelItem1.Appearances.ItemPressed.ForeColor = System.Drawing.Color.DimGray
        Me.RecentLabelItem1.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentLabelItem1.Appearances.ItemPressed.Options.UseForeColor = True
        Me.RecentLabelItem1.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RecentLabelItem1.Appearances.ItemSelected.ForeColor = System.Drawing.Color.DimGray
        Me.RecentLabelItem1.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentLabelItem1.Appearances.ItemSelected.Options.UseForeColor = True
        Me.RecentLabelItem1.Caption = "剩余合同签署份数: 0"
        Me.RecentLabelItem1.Name = "RecentLabelItem1"
        '
        'RecentHyperlinkItem1
        '
        Me.RecentHyperlinkItem1.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentHyperlinkItem1.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentHyperlinkItem1.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentHyperlinkItem1.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentHyperlinkItem1.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentHyperlinkItem1.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentHyperlinkItem1.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentHyperlinkItem1.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentHyperlinkItem1.Caption = "立即购买"
        Me.RecentHyperlinkItem1.Name = "RecentHyperlinkItem1"
        '
        'RecentHyperlinkItem2
        '
        Me.RecentHyperlinkItem2.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentHyperlinkItem2.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentHyperlinkItem2.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentHyperlinkItem2.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentHyperlinkItem2.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentHyperlinkItem2.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentHyperlinkItem2.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.2!)
        Me.RecentHyperlinkItem2.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentHyperlinkItem2.Caption = "使用教程"
        Me.RecentHyperlinkItem2.Name = "RecentHyperlinkItem2"
        '
        'RecentSeparatorItem2
        '
        Me.RecentSeparatorItem2.Name = "RecentSeparatorItem2"
        '
        'RecentControlContainerItem1
        '
        Me.RecentControlContainerItem1.ControlContainer = Me.RecentControlItemControlContainer1
        Me.RecentControlContainerItem1.Name = "RecentControlContainerItem1"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "bullet_white.png")
        Me.ImageCollection1.Images.SetKeyName(1, "bullet_orange.png")
        Me.ImageCollection1.Images.SetKeyName(2, "bullet_yellow.png")
        Me.ImageCollection1.Images.SetKeyName(3, "bullet_green.png")
        Me.ImageCollection1.Images.SetKeyName(4, "ok2.png")
        Me.ImageCollection1.Images.SetKeyName(5, "ok1.png")
        Me.ImageCollection1.Images.SetKeyName(6, "sign_check_11.png")
        Me.ImageCollection1.Images.SetKeyName(7, "sign_check_1.png")
        '
        'RecentStackPanel4
        '
        Me.RecentStackPanel4.Caption = "RecentTabItem4"
        Me.RecentStackPanel4.Name = "RecentStackPanel4"
        Me.RecentStackPanel4.SelectedItem = Nothing
        '
        'frmStartC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1266, 797)
        Me.Controls.Add(Me.RecentItemControl1)
        Me.Name = "frmStartC"
        Me.Text = "frmStartC"
        CType(Me.RecentItemControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RecentItemControl1.ResumeLayout(False)
        Me.RecentControlItemControlContainer2.ResumeLayout(False)
        Me.RecentControlItemControlContainer2.PerformLayout()
        CType(Me.RatingControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RecentItemControl1 As DevExpress.XtraBars.Ribbon.RecentItemControl
    Friend WithEvents RecentStackPanel2 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentStackPanel1 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentTabItem1 As DevExpress.XtraBars.Ribbon.RecentTabItem
    Friend WithEvents RecentStackPanel3 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentTabItem2 As DevExpress.XtraBars.Ribbon.RecentTabItem
    Friend WithEvents RecentLabelItem1 As DevExpress.XtraBars.Ribbon.RecentLabelItem
    Friend WithEvents RecentHyperlinkItem1 As DevExpress.XtraBars.Ribbon.RecentHyperlinkItem
    Friend WithEvents RecentSeparatorItem2 As DevExpress.XtraBars.Ribbon.RecentSeparatorItem
    Friend WithEvents RecentControlItemControlContainer2 As DevExpress.XtraBars.Ribbon.RecentControlItemControlContainer
    Friend WithEvents RecentControlContainerItem2 As DevExpress.XtraBars.Ribbon.RecentControlContainerItem
    Friend WithEvents RatingControl1 As DevExpress.XtraEditors.RatingControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents RecentTabItem3 As DevExpress.XtraBars.Ribbon.RecentTabItem
    Friend WithEvents RecentStackPanel5 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentStackPanel6 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentSeparatorItem3 As DevExpress.XtraBars.Ribbon.RecentSeparatorItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RecentStackPanel4 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentTabItem4 As DevExpress.XtraBars.Ribbon.RecentTabItem
    Friend WithEvents RecentStackPanel7 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentTabItem5 As DevExpress.XtraBars.Ribbon.RecentTabItem
    Friend WithEvents RecentStackPanel8 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentHyperlinkItem2 As DevExpress.XtraBars.Ribbon.RecentHyperlinkItem
    Friend WithEvents RecentControlContainerItem1 As DevExpress.XtraBars.Ribbon.RecentControlContainerItem
    Friend WithEvents RecentControlItemControlContainer1 As DevExpress.XtraBars.Ribbon.RecentControlItemControlContainer
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
