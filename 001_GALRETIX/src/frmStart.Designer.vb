<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
    '可使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.RecentItemControl1 = New DevExpress.XtraBars.Ribbon.RecentItemControl()
        Me.RecentControlItemControlContainer2 = New DevExpress.XtraBars.Ribbon.RecentControlItemControlContainer()
        Me.RecentControlItemControlContainer1 = New DevExpress.XtraBars.Ribbon.RecentControlItemControlContainer()
        Me.RecentStackPanel2 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentStackPanel1 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentTabItem1 = New DevExpress.XtraBars.Ribbon.RecentTabItem()
        Me.RecentStackPanel3 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentControlContainerItem2 = New DevExpress.XtraBars.Ribbon.RecentControlContainerItem()
        Me.RecentTabItem2 = New DevExpress.XtraBars.Ribbon.RecentTabItem()
        Me.RecentStackPanel4 = New DevExpress.XtraBars.Ribbon.RecentStackPanel()
        Me.RecentLabelItem1 = New DevExpress.XtraBars.Ribbon.RecentLabelItem()
        Me.RecentSeparatorItem1 = New DevExpress.XtraBars.Ribbon.RecentSeparatorItem()
        Me.RecentLabelItem2 = New DevExpress.XtraBars.Ribbon.RecentLabelItem()
        Me.RecentHyperlinkItem1 = New DevExpress.XtraBars.Ribbon.RecentHyperlinkItem()
        Me.RecentHyperlinkItem2 = New DevExpress.XtraBars.Ribbon.RecentHyperlinkItem()
        Me.RecentControlContainerItem1 = New DevExpress.XtraBars.Ribbon.RecentControlContainerItem()
        Me.RecentPinItem2 = New DevExpress.XtraBars.Ribbon.RecentPinItem()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.RecentItemControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RecentItemControl1.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RecentItemControl1
        '
        Me.RecentItemControl1.Appearances.Title.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.RecentItemControl1.Appearances.Title.Options.UseFont = True
        Me.RecentItemControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RecentItemControl1.Controls.Add(Me.RecentControlItemControlContainer2)
        Me.RecentItemControl1.Controls.Add(Me.RecentControlItemControlContainer1)
        Me.RecentItemControl1.DefaultContentPanel = Me.RecentStackPanel2
        Me.RecentItemControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecentItemControl1.Location = New System.Drawing.Point(0, 0)
        Me.RecentItemControl1.MainPanel = Me.RecentStackPanel1
        Me.RecentItemControl1.Name = "RecentItemControl1"
        Me.RecentItemControl1.SelectedTab = Me.RecentTabItem2
        Me.RecentItemControl1.Size = New System.Drawing.Size(1249, 725)
        Me.RecentItemControl1.TabIndex = 0
        Me.RecentItemControl1.Title = "欢迎使用示例财务引擎"
        '
        'RecentControlItemControlContainer2
        '
        Me.RecentControlItemControlContainer2.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.RecentControlItemControlContainer2.Appearance.Options.UseBackColor = True
        Me.RecentControlItemControlContainer2.Name = "RecentControlItemControlContainer2"
        Me.RecentControlItemControlContainer2.Size = New System.Drawing.Size(785, 20)
        Me.RecentControlItemControlContainer2.TabIndex = 2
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
        Me.RecentStackPanel1.Items.AddRange(New DevExpress.XtraBars.Ribbon.RecentItemBase() {Me.RecentTabItem1, Me.RecentTabItem2, Me.RecentLabelItem1, Me.RecentSeparatorItem1, Me.RecentLabelItem2, Me.RecentHyperlinkItem1, Me.RecentHyperlinkItem2, Me.RecentControlContainerItem1})
        Me.RecentStackPanel1.Name = "RecentStackPanel1"
        Me.RecentStackPanel1.SelectedItem = Me.RecentTabItem2
        '
        'RecentTabItem1
        '
        Me.RecentTabItem1.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentTabItem1.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentTabItem1.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecentTabItem1.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentTabItem1.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentTabItem1.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentTabItem1.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentTabItem1.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentTabItem1.Caption = "企业公告"
        Me.RecentTabItem1.Name = "RecentTabItem1"
        Me.RecentTabItem1.TabPanel = Me.RecentStackPanel3
        '
        'RecentStackPanel3
        '
        Me.RecentStackPanel3.Appearance.Font = New System.Drawing.Font("微软雅黑", 15.0!)
        Me.RecentStackPanel3.Appearance.Options.UseFont = True
        Me.RecentStackPanel3.Caption = "企业公告"
        Me.RecentStackPanel3.Items.AddRange(New DevExpress.XtraBars.Ribbon.RecentItemBase() {Me.RecentControlContainerItem2})
        Me.RecentStackPanel3.Name = "RecentStackPanel3"
        Me.RecentStackPanel3.SelectedItem = Nothing
        '
        'RecentControlContainerItem2
        '
        Me.RecentControlContainerItem2.ControlContainer = Me.RecentControlItemControlContainer2
        Me.RecentControlContainerItem2.Name = "RecentControlContainerItem2"
        '
        'RecentTabItem2
        '
        Me.RecentTabItem2.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentTabItem2.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentTabItem2.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentTabItem2.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentTabItem2.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentTabItem2.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentTabItem2.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentTabItem2.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentTabItem2.Caption = "个人消息"
        Me.RecentTabItem2.Name = "RecentTabItem2"
        Me.RecentTabItem2.TabPanel = Me.RecentStackPanel4
        '
        'RecentStackPanel4
        '
        Me.RecentStackPanel4.Appearance.Font = New System.Drawing.Font("微软雅黑", 15.0!)
        Me.RecentStackPanel4.Appearance.Options.UseFont = True
        Me.RecentStackPanel4.Caption = "个人消息"
        Me.RecentStackPanel4.Name = "RecentStackPanel4"
        Me.RecentStackPanel4.SelectedItem = Nothing
        '
        'RecentLabelItem1
        '
        Me.RecentLabelItem1.Caption = Nothing
        Me.RecentLabelItem1.Name = "RecentLabelItem1"
        '
        'RecentSeparatorItem1
        '
        Me.RecentSeparatorItem1.Name = "RecentSeparatorItem1"
        '
        'RecentLabelItem2
        '
        Me.RecentLabelItem2.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RecentLabelItem2.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentLabelItem2.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 9.0!)
        Me.RecentLabelItem2.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentLabelItem2.Caption = "使用帮助"
        Me.RecentLabelItem2.Name = "RecentLabelItem2"
        '
        'RecentHyperlinkItem1
        '
        Me.RecentHyperlinkItem1.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentHyperlinkItem1.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentHyperlinkItem1.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentHyperlinkItem1.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentHyperlinkItem1.Appearances.ItemPressed.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentHyperlinkItem1.Appearances.ItemPressed.Options.UseFont = True
        Me.RecentHyperlinkItem1.Appearances.ItemSelected.Font = New System.Drawing.Font("微软雅黑", 10.8!)
        Me.RecentHyperlinkItem1.Appearances.ItemSelected.Options.UseFont = True
        Me.RecentHyperlinkItem1.Caption = "操作手册"
        Me.RecentHyperlinkItem1.Name = "RecentHyperlinkItem1"
        '
        'RecentHyperlinkItem2
        '
        Me.RecentHyperlinkItem2.Caption = "新增公告"
        Me.RecentHyperlinkItem2.Name = "RecentHyperlinkItem2"
        '
        'RecentControlContainerItem1
        '
        Me.RecentControlContainerItem1.ControlContainer = Me.RecentControlItemControlContainer1
        Me.RecentControlContainerItem1.Name = "RecentControlContainerItem1"
        '
        'RecentPinItem2
        '
        Me.RecentPinItem2.Appearances.ItemHovered.Font = New System.Drawing.Font("微软雅黑", 10.0!)
        Me.RecentPinItem2.Appearances.ItemHovered.Options.UseFont = True
        Me.RecentPinItem2.Appearances.ItemNormal.Font = New System.Drawing.Font("微软雅黑", 10.0!)
        Me.RecentPinItem2.Appearances.ItemNormal.Options.UseFont = True
        Me.RecentPinItem2.Caption = "关于全资子公司获得高新技术企业认证"
        Me.RecentPinItem2.Description = "证券简称：示例股份 证券代码： 000000 公告编号： 2017-009"
        Me.RecentPinItem2.Name = "RecentPinItem2"
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.InsertGalleryImage("newmail_16x16.png", "images/mail/newmail_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/mail/newmail_16x16.png"), 0)
        Me.ImageCollection1.Images.SetKeyName(0, "newmail_16x16.png")
        Me.ImageCollection1.InsertGalleryImage("attachment_16x16.png", "images/mail/attachment_16x16.png", DevExpress.Images.ImageResourceCache.Default.GetImage("images/mail/attachment_16x16.png"), 1)
        Me.ImageCollection1.Images.SetKeyName(1, "attachment_16x16.png")
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1249, 725)
        Me.Controls.Add(Me.RecentItemControl1)
        Me.Name = "frmStart"
        Me.Text = "frmStart"
        CType(Me.RecentItemControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RecentItemControl1.ResumeLayout(False)
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RecentItemControl1 As DevExpress.XtraBars.Ribbon.RecentItemControl
    Friend WithEvents RecentStackPanel2 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentStackPanel1 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentTabItem1 As DevExpress.XtraBars.Ribbon.RecentTabItem
    Friend WithEvents RecentStackPanel3 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentTabItem2 As DevExpress.XtraBars.Ribbon.RecentTabItem
    Friend WithEvents RecentStackPanel4 As DevExpress.XtraBars.Ribbon.RecentStackPanel
    Friend WithEvents RecentSeparatorItem1 As DevExpress.XtraBars.Ribbon.RecentSeparatorItem
    Friend WithEvents RecentLabelItem2 As DevExpress.XtraBars.Ribbon.RecentLabelItem
    Friend WithEvents RecentHyperlinkItem1 As DevExpress.XtraBars.Ribbon.RecentHyperlinkItem
    Friend WithEvents RecentLabelItem1 As DevExpress.XtraBars.Ribbon.RecentLabelItem
    Friend WithEvents RecentControlContainerItem1 As DevExpress.XtraBars.Ribbon.RecentControlContainerItem
    Friend WithEvents RecentPinItem2 As DevExpress.XtraBars.Ribbon.RecentPinItem
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents RecentControlContainerItem2 As DevExpress.XtraBars.Ribbon.RecentControlContainerItem
    Friend WithEvents RecentControlItemControlContainer2 As DevExpress.XtraBars.Ribbon.RecentControlItemControlContainer
    Friend WithEvents RecentControlItemControlContainer1 As DevExpress.XtraBars.Ribbon.RecentControlItemControlContainer
    Friend WithEvents RecentHyperlinkItem2 As DevExpress.XtraBars.Ribbon.RecentHyperlinkItem
End Class
