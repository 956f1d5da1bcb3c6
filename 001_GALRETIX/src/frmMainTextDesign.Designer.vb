<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainTextDesign
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.DataSource1 = New GALRETIX.DataSource()
        Me.ExcelButton1 = New GALRETIX.ExcelButton()
        Me.ConfigRole1 = New GALRETIX.ConfigRole()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        Me.XtraTabControl1.Name = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Text = "数据源"
        Me.XtraTabPage1.Controls.Add(Me.DataSource1)
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Text = "按钮"
        Me.XtraTabPage2.Controls.Add(Me.ExcelButton1)
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Text = "角色授权"
        Me.XtraTabPage3.Controls.Add(Me.ConfigRole1)
        '
        'DataSource1
        '
        Me.DataSource1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataSource1.TabIndex = 0
        Me.DataSource1.Name = "DataSource1"
        '
        'ExcelButton1
        '
        Me.ExcelButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelButton1.TabIndex = 0
        Me.ExcelButton1.Name = "ExcelButton1"
        '
        'ConfigRole1
        '
        Me.ConfigRole1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigRole1.TabIndex = 0
        Me.ConfigRole1.Name = "ConfigRole1"
        '
        'frmMainTextDesign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1112, 600)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Name = "frmMainTextDesign"
        Me.Text = "frmMainTextDesign"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DataSource1 As GALRETIX.DataSource
    Friend WithEvents ExcelButton1 As GALRETIX.ExcelButton
    Friend WithEvents ConfigRole1 As GALRETIX.ConfigRole
End Class
