<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigSnapReport
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl 重写 Dispose，以清理组件列表。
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
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.ExcelFile1 = New GALRETIX.ExcelFile()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.DataSource1 = New GALRETIX.DataSource()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.ConfigDataQuery1 = New GALRETIX.ConfigDataQuery()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.ExcelButton1 = New GALRETIX.ExcelButton()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(959, 354)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.ExcelFile1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(952, 318)
        Me.XtraTabPage1.Text = "报表文件"
        '
        'ExcelFile1
        '
        Me.ExcelFile1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelFile1.Location = New System.Drawing.Point(0, 0)
        Me.ExcelFile1.Name = "ExcelFile1"
        Me.ExcelFile1.Size = New System.Drawing.Size(952, 318)
        Me.ExcelFile1.TabIndex = 0
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.DataSource1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(952, 318)
        Me.XtraTabPage2.Text = "数据源"
        '
        'DataSource1
        '
        Me.DataSource1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataSource1.Location = New System.Drawing.Point(0, 0)
        Me.DataSource1.Name = "DataSource1"
        Me.DataSource1.Size = New System.Drawing.Size(952, 318)
        Me.DataSource1.TabIndex = 0
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.ConfigDataQuery1)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(952, 318)
        Me.XtraTabPage3.Text = " 查询配置 "
        '
        'ConfigDataQuery1
        '
        Me.ConfigDataQuery1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigDataQuery1.Location = New System.Drawing.Point(0, 0)
        Me.ConfigDataQuery1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ConfigDataQuery1.Name = "ConfigDataQuery1"
        Me.ConfigDataQuery1.Size = New System.Drawing.Size(952, 318)
        Me.ConfigDataQuery1.TabIndex = 0
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.ExcelButton1)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(952, 318)
        Me.XtraTabPage4.Text = "按钮配置"
        '
        'ExcelButton1
        '
        Me.ExcelButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelButton1.Location = New System.Drawing.Point(0, 0)
        Me.ExcelButton1.Name = "ExcelButton1"
        Me.ExcelButton1.Size = New System.Drawing.Size(952, 318)
        Me.ExcelButton1.TabIndex = 1
        '
        'ConfigSnapReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "ConfigSnapReport"
        Me.Size = New System.Drawing.Size(959, 354)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExcelFile1 As GALRETIX.ExcelFile
    Friend WithEvents DataSource1 As GALRETIX.DataSource
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConfigDataQuery1 As GALRETIX.ConfigDataQuery
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExcelButton1 As GALRETIX.ExcelButton
End Class
