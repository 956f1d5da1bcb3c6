<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPicCut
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
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditX = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditY = New DevExpress.XtraEditors.SpinEdit()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.MarqueeProgressBarControl1 = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 38)
        Me.PictureEdit1.Properties.NullText = "等待任务"
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(1000, 562)
        Me.PictureEdit1.TabIndex = 0
        Me.PictureEdit1.Name = "PictureEdit1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.SpinEditX)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.SpinEditY)
        Me.PanelControl1.Controls.Add(Me.SimpleButton3)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.MarqueeProgressBarControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Size = New System.Drawing.Size(1000, 38)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Name = "PanelControl1"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(6, 5)
        Me.SimpleButton1.Size = New System.Drawing.Size(90, 28)
        Me.SimpleButton1.Text = "获取任务"
        Me.SimpleButton1.Name = "SimpleButton1"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(102, 5)
        Me.SimpleButton2.Size = New System.Drawing.Size(90, 28)
        Me.SimpleButton2.Text = "上传图片"
        Me.SimpleButton2.Name = "SimpleButton2"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(206, 10)
        Me.LabelControl2.Size = New System.Drawing.Size(40, 18)
        Me.LabelControl2.Text = "横向"
        Me.LabelControl2.Name = "LabelControl2"
        '
        'SpinEditX
        '
        Me.SpinEditX.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.SpinEditX.Location = New System.Drawing.Point(246, 7)
        Me.SpinEditX.Properties.MaxValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.SpinEditX.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditX.Size = New System.Drawing.Size(60, 24)
        Me.SpinEditX.Name = "SpinEditX"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(316, 10)
        Me.LabelControl3.Size = New System.Drawing.Size(40, 18)
        Me.LabelControl3.Text = "纵向"
        Me.LabelControl3.Name = "LabelControl3"
        '
        'SpinEditY
        '
        Me.SpinEditY.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.SpinEditY.Location = New System.Drawing.Point(356, 7)
        Me.SpinEditY.Properties.MaxValue = New Decimal(New Integer() {20, 0, 0, 0})
        Me.SpinEditY.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditY.Size = New System.Drawing.Size(60, 24)
        Me.SpinEditY.Name = "SpinEditY"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(426, 5)
        Me.SimpleButton3.Size = New System.Drawing.Size(90, 28)
        Me.SimpleButton3.Text = "保存切片"
        Me.SimpleButton3.Enabled = False
        Me.SimpleButton3.Name = "SimpleButton3"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(526, 10)
        Me.LabelControl1.Size = New System.Drawing.Size(300, 18)
        Me.LabelControl1.Text = ""
        Me.LabelControl1.Name = "LabelControl1"
        '
        'MarqueeProgressBarControl1
        '
        Me.MarqueeProgressBarControl1.EditValue = 0
        Me.MarqueeProgressBarControl1.Location = New System.Drawing.Point(836, 12)
        Me.MarqueeProgressBarControl1.Size = New System.Drawing.Size(150, 14)
        Me.MarqueeProgressBarControl1.Visible = False
        Me.MarqueeProgressBarControl1.Name = "MarqueeProgressBarControl1"
        '
        'frmPicCut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmPicCut"
        Me.Text = "frmPicCut"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditX As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditY As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MarqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
End Class
