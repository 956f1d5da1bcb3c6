<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContractN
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
        Me.ContractFile1 = New GALRETIX.ContractFile()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.ContractBase1 = New GALRETIX.ContractBase()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.ContractData1 = New GALRETIX.ContractData()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.UiFiles1 = New GALRETIX.UiFiles()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.ContractInfo1 = New GALRETIX.ContractInfo()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.CollapsePanel = DevExpress.XtraEditors.SplitCollapsePanel.Panel2
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.Panel2
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ContractFile1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1208, 616)
        Me.SplitContainerControl1.SplitterPosition = 227
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'ContractFile1
        '
        Me.ContractFile1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContractFile1.Location = New System.Drawing.Point(0, 0)
        Me.ContractFile1.Name = "ContractFile1"
        Me.ContractFile1.Size = New System.Drawing.Size(1208, 383)
        Me.ContractFile1.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1208, 227)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.ContractBase1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1201, 191)
        Me.XtraTabPage1.Text = "基本信息"
        '
        'ContractBase1
        '
        Me.ContractBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContractBase1.Location = New System.Drawing.Point(0, 0)
        Me.ContractBase1.Name = "ContractBase1"
        Me.ContractBase1.Size = New System.Drawing.Size(1201, 191)
        Me.ContractBase1.TabIndex = 0
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.ContractData1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1201, 180)
        Me.XtraTabPage2.Text = "合同收付款数据"
        '
        'ContractData1
        '
        Me.ContractData1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContractData1.Location = New System.Drawing.Point(0, 0)
        Me.ContractData1.Name = "ContractData1"
        Me.ContractData1.Size = New System.Drawing.Size(1201, 180)
        Me.ContractData1.TabIndex = 0
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.UiFiles1)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1201, 180)
        Me.XtraTabPage3.Text = "相关附件"
        '
        'UiFiles1
        '
        Me.UiFiles1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiFiles1.Location = New System.Drawing.Point(0, 0)
        Me.UiFiles1.Name = "UiFiles1"
        Me.UiFiles1.Size = New System.Drawing.Size(1201, 180)
        Me.UiFiles1.TabIndex = 1
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.ContractInfo1)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1201, 180)
        Me.XtraTabPage4.Text = "智能识别"
        '
        'ContractInfo1
        '
        Me.ContractInfo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContractInfo1.Enabled = False
        Me.ContractInfo1.Location = New System.Drawing.Point(0, 0)
        Me.ContractInfo1.Name = "ContractInfo1"
        Me.ContractInfo1.Size = New System.Drawing.Size(1201, 180)
        Me.ContractInfo1.TabIndex = 1
        '
        'frmContractN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1208, 616)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Name = "frmContractN"
        Me.Text = "frmContractN"
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents ContractFile1 As GALRETIX.ContractFile
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ContractBase1 As GALRETIX.ContractBase
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ContractData1 As GALRETIX.ContractData
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents UiFiles1 As GALRETIX.UiFiles
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ContractInfo1 As GALRETIX.ContractInfo
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
