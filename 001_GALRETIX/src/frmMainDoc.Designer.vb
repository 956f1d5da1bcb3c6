<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainDoc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainDoc))
        Me.NavigationPane1 = New DevExpress.XtraBars.Navigation.NavigationPane()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.MailDoc1 = New GALRETIX.MailDoc()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.UiData1 = New GALRETIX.UiData()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.MyDocs1 = New GALRETIX.MyDocs()
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPane1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage4.SuspendLayout()
        Me.SuspendLayout()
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
        Me.NavigationPane1.Location = New System.Drawing.Point(681, 0)
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.PageProperties.ShowExpandButton = False
        Me.NavigationPane1.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.NavigationPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage4, Me.NavigationPage3, Me.NavigationPage5, Me.NavigationPage6})
        Me.NavigationPane1.RegularSize = New System.Drawing.Size(433, 577)
        Me.NavigationPane1.SelectedPage = Me.NavigationPage1
        Me.NavigationPane1.Size = New System.Drawing.Size(433, 577)
        Me.NavigationPane1.TabIndex = 1
        Me.NavigationPane1.Text = "NavigationPane1"
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "邮件"
        Me.NavigationPage1.Controls.Add(Me.MailDoc1)
        Me.NavigationPage1.Image = CType(resources.GetObject("NavigationPage1.Image"), System.Drawing.Image)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(359, 507)
        Me.NavigationPage1.ToolTip = "邮件"
        '
        'MailDoc1
        '
        Me.MailDoc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MailDoc1.Location = New System.Drawing.Point(0, 0)
        Me.MailDoc1.Name = "MailDoc1"
        Me.MailDoc1.Size = New System.Drawing.Size(359, 507)
        Me.MailDoc1.TabIndex = 0
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "附件"
        Me.NavigationPage2.Image = CType(resources.GetObject("NavigationPage2.Image"), System.Drawing.Image)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(359, 507)
        Me.NavigationPage2.ToolTip = "附件"
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "属性"
        Me.NavigationPage3.Image = CType(resources.GetObject("NavigationPage3.Image"), System.Drawing.Image)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(359, 507)
        Me.NavigationPage3.ToolTip = "属性"
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Caption = "版本"
        Me.NavigationPage4.Controls.Add(Me.UiData1)
        Me.NavigationPage4.Image = CType(resources.GetObject("NavigationPage4.Image"), System.Drawing.Image)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(359, 507)
        Me.NavigationPage4.ToolTip = "版本"
        '
        'UiData1
        '
        Me.UiData1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiData1.Location = New System.Drawing.Point(0, 0)
        Me.UiData1.Name = "UiData1"
        Me.UiData1.Size = New System.Drawing.Size(359, 507)
        Me.UiData1.TabIndex = 0
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Caption = "区块链证书"
        Me.NavigationPage5.Image = CType(resources.GetObject("NavigationPage5.Image"), System.Drawing.Image)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(359, 523)
        Me.NavigationPage5.ToolTip = "区块链证书"
        '
        'NavigationPage6
        '
        Me.NavigationPage6.Caption = "共享"
        Me.NavigationPage6.Image = CType(resources.GetObject("NavigationPage6.Image"), System.Drawing.Image)
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Size = New System.Drawing.Size(359, 507)
        Me.NavigationPage6.ToolTip = "共享"
        '
        'MyDocs1
        '
        Me.MyDocs1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyDocs1.Location = New System.Drawing.Point(0, 0)
        Me.MyDocs1.Name = "MyDocs1"
        Me.MyDocs1.Size = New System.Drawing.Size(681, 577)
        Me.MyDocs1.TabIndex = 2
        '
        'frmMainDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1114, 577)
        Me.Controls.Add(Me.MyDocs1)
        Me.Controls.Add(Me.NavigationPane1)
        Me.Name = "frmMainDoc"
        Me.Text = "frmMainDoc"
        CType(Me.NavigationPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPane1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents NavigationPane1 As DevExpress.XtraBars.Navigation.NavigationPane
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents MailDoc1 As GALRETIX.MailDoc
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents UiData1 As GALRETIX.UiData
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents MyDocs1 As GALRETIX.MyDocs
End Class
