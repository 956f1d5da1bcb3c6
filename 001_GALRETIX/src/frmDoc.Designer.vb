<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDoc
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
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.DocEdit1 = New GALRETIX.DocEdit()
        Me.AIContract1 = New GALRETIX.AIContract()
        Me.MailContent1 = New GALRETIX.MailContent()
        Me.NavigationPane1 = New DevExpress.XtraBars.Navigation.NavigationPane()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.DocBasic1 = New GALRETIX.DocBasic()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.MailDoc1 = New GALRETIX.MailDoc()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.DocRemind1 = New GALRETIX.DocRemind()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.DocAudit1 = New GALRETIX.DocAudit()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.DocSafe1 = New GALRETIX.DocSafe()
        Me.NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.SaveEvi1 = New GALRETIX.SaveEvi()
        Me.CaSign1 = New GALRETIX.CASign()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TextEditName = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.MarqueeProgressBarControl1 = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPane1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        Me.NavigationPage3.SuspendLayout()
        Me.NavigationPage4.SuspendLayout()
        Me.NavigationPage5.SuspendLayout()
        Me.NavigationPage6.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TextEditName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 36)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.DocEdit1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.AIContract1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.MailContent1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.NavigationPane1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.CaSign1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1264, 645)
        Me.SplitContainerControl1.SplitterPosition = 240
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'DocEdit1
        '
        Me.DocEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocEdit1.Location = New System.Drawing.Point(0, 0)
        Me.DocEdit1.Name = "DocEdit1"
        Me.DocEdit1.Size = New System.Drawing.Size(494, 445)
        Me.DocEdit1.TabIndex = 0
        '
        'AIContract1
        '
        Me.AIContract1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AIContract1.Location = New System.Drawing.Point(0, 445)
        Me.AIContract1.Name = "AIContract1"
        Me.AIContract1.Size = New System.Drawing.Size(494, 200)
        Me.AIContract1.TabIndex = 3
        Me.AIContract1.Visible = False
        '
        'MailContent1
        '
        Me.MailContent1.Dock = System.Windows.Forms.DockStyle.Right
        Me.MailContent1.Location = New System.Drawing.Point(494, 0)
        Me.MailContent1.Name = "MailContent1"
        Me.MailContent1.Size = New System.Drawing.Size(420, 645)
        Me.MailContent1.TabIndex = 2
        Me.MailContent1.Visible = False
        '
        'NavigationPane1
        '
        Me.NavigationPane1.Controls.Add(Me.NavigationPage1)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage2)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage3)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage4)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage5)
        Me.NavigationPane1.Controls.Add(Me.NavigationPage6)
        Me.NavigationPane1.Dock = System.Windows.Forms.DockStyle.Right
        Me.NavigationPane1.Location = New System.Drawing.Point(914, 0)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage3, Me.NavigationPage4, Me.NavigationPage5, Me.NavigationPage6})
        Me.NavigationPane1.RegularSize = New System.Drawing.Size(350, 645)
        Me.NavigationPane1.SelectedPage = Me.NavigationPage1
        Me.NavigationPane1.Size = New System.Drawing.Size(350, 645)
        Me.NavigationPane1.TabIndex = 1
        Me.NavigationPane1.Text = "NavigationPane1"
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "属性"
        Me.NavigationPage1.Controls.Add(Me.DocBasic1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(290, 645)
        '
        'DocBasic1
        '
        Me.DocBasic1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocBasic1.Location = New System.Drawing.Point(0, 0)
        Me.DocBasic1.Name = "DocBasic1"
        Me.DocBasic1.Size = New System.Drawing.Size(290, 645)
        Me.DocBasic1.TabIndex = 0
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "邮件"
        Me.NavigationPage2.Controls.Add(Me.MailDoc1)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(290, 645)
        '
        'MailDoc1
        '
        Me.MailDoc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MailDoc1.Location = New System.Drawing.Point(0, 0)
        Me.MailDoc1.Name = "MailDoc1"
        Me.MailDoc1.Size = New System.Drawing.Size(290, 645)
        Me.MailDoc1.TabIndex = 0
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "提醒"
        Me.NavigationPage3.Controls.Add(Me.DocRemind1)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(290, 645)
        '
        'DocRemind1
        '
        Me.DocRemind1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocRemind1.Location = New System.Drawing.Point(0, 0)
        Me.DocRemind1.Name = "DocRemind1"
        Me.DocRemind1.Size = New System.Drawing.Size(290, 645)
        Me.DocRemind1.TabIndex = 0
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Caption = "审计"
        Me.NavigationPage4.Controls.Add(Me.DocAudit1)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(290, 645)
        '
        'DocAudit1
        '
        Me.DocAudit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocAudit1.Location = New System.Drawing.Point(0, 0)
        Me.DocAudit1.Name = "DocAudit1"
        Me.DocAudit1.Size = New System.Drawing.Size(290, 645)
        Me.DocAudit1.TabIndex = 0
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Caption = "安全"
        Me.NavigationPage5.Controls.Add(Me.DocSafe1)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(290, 645)
        '
        'DocSafe1
        '
        Me.DocSafe1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocSafe1.Location = New System.Drawing.Point(0, 0)
        Me.DocSafe1.Name = "DocSafe1"
        Me.DocSafe1.Size = New System.Drawing.Size(290, 645)
        Me.DocSafe1.TabIndex = 0
        '
        'NavigationPage6
        '
        Me.NavigationPage6.Caption = "存证"
        Me.NavigationPage6.Controls.Add(Me.SaveEvi1)
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Size = New System.Drawing.Size(290, 645)
        '
        'SaveEvi1
        '
        Me.SaveEvi1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SaveEvi1.Location = New System.Drawing.Point(0, 0)
        Me.SaveEvi1.Name = "SaveEvi1"
        Me.SaveEvi1.Size = New System.Drawing.Size(290, 645)
        Me.SaveEvi1.TabIndex = 0
        '
        'CaSign1
        '
        Me.CaSign1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CaSign1.Location = New System.Drawing.Point(0, 0)
        Me.CaSign1.Name = "CaSign1"
        Me.CaSign1.Size = New System.Drawing.Size(240, 645)
        Me.CaSign1.TabIndex = 0
        Me.CaSign1.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.MarqueeProgressBarControl1)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.TextEditName)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1264, 36)
        Me.PanelControl1.TabIndex = 1
        '
        'TextEditName
        '
        Me.TextEditName.Location = New System.Drawing.Point(8, 6)
        Me.TextEditName.Name = "TextEditName"
        Me.TextEditName.Properties.ReadOnly = True
        Me.TextEditName.Size = New System.Drawing.Size(460, 24)
        Me.TextEditName.TabIndex = 0
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(476, 5)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(110, 26)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "上传文档"
        '
        'MarqueeProgressBarControl1
        '
        Me.MarqueeProgressBarControl1.EditValue = 0
        Me.MarqueeProgressBarControl1.Location = New System.Drawing.Point(596, 10)
        Me.MarqueeProgressBarControl1.Name = "MarqueeProgressBarControl1"
        Me.MarqueeProgressBarControl1.Size = New System.Drawing.Size(200, 16)
        Me.MarqueeProgressBarControl1.TabIndex = 2
        Me.MarqueeProgressBarControl1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'frmDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmDoc"
        Me.Text = "frmDoc"
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPane1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        Me.NavigationPage3.ResumeLayout(False)
        Me.NavigationPage4.ResumeLayout(False)
        Me.NavigationPage5.ResumeLayout(False)
        Me.NavigationPage6.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TextEditName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents DocEdit1 As GALRETIX.DocEdit
    Friend WithEvents AIContract1 As GALRETIX.AIContract
    Friend WithEvents MailContent1 As GALRETIX.MailContent
    Friend WithEvents NavigationPane1 As DevExpress.XtraBars.Navigation.NavigationPane
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents DocBasic1 As GALRETIX.DocBasic
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents MailDoc1 As GALRETIX.MailDoc
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents DocRemind1 As GALRETIX.DocRemind
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents DocAudit1 As GALRETIX.DocAudit
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents DocSafe1 As GALRETIX.DocSafe
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents SaveEvi1 As GALRETIX.SaveEvi
    Friend WithEvents CaSign1 As GALRETIX.CASign
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEditName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MarqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
