<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UiDiagram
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
        Me.components = New System.ComponentModel.Container()
        Me.DiagramControl1 = New DevExpress.XtraDiagram.DiagramControl()
        Me.progressPanelMain = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.OpenBill1 = New GALRETIX.OpenBill()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DiagramControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DiagramControl1
        '
        Me.DiagramControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DiagramControl1.Location = New System.Drawing.Point(0, 0)
        Me.DiagramControl1.Name = "DiagramControl1"
        Me.DiagramControl1.OptionsBehavior.SelectedStencils = New DevExpress.Diagram.Core.StencilCollection(New String() {"BasicShapes", "BasicFlowchartShapes"})
        Me.DiagramControl1.OptionsBehavior.SnapToGrid = False
        Me.DiagramControl1.OptionsBehavior.SnapToItems = False
        Me.DiagramControl1.OptionsView.ShowGrid = False
        Me.DiagramControl1.OptionsView.ShowRulers = False
        Me.DiagramControl1.Size = New System.Drawing.Size(815, 335)
        Me.DiagramControl1.TabIndex = 5
        Me.DiagramControl1.Text = "DiagramControl1"
        '
        'progressPanelMain
        '
        Me.progressPanelMain.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.progressPanelMain.Appearance.Options.UseBackColor = True
        Me.progressPanelMain.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.progressPanelMain.AppearanceCaption.Options.UseFont = True
        Me.progressPanelMain.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.progressPanelMain.AppearanceDescription.Options.UseFont = True
        Me.progressPanelMain.Caption = "请耐心等待..."
        Me.progressPanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.progressPanelMain.ImageHorzOffset = 20
        Me.progressPanelMain.Location = New System.Drawing.Point(0, 0)
        Me.progressPanelMain.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.progressPanelMain.Name = "progressPanelMain"
        Me.progressPanelMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.progressPanelMain.Size = New System.Drawing.Size(815, 335)
        Me.progressPanelMain.TabIndex = 45
        Me.progressPanelMain.Text = "progressPanel1"
        '
        'OpenBill1
        '
        Me.OpenBill1.Location = New System.Drawing.Point(153, 111)
        Me.OpenBill1.Name = "OpenBill1"
        Me.OpenBill1.Size = New System.Drawing.Size(508, 112)
        Me.OpenBill1.TabIndex = 46
        Me.OpenBill1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'UiDiagram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.OpenBill1)
        Me.Controls.Add(Me.progressPanelMain)
        Me.Controls.Add(Me.DiagramControl1)
        Me.Name = "UiDiagram"
        Me.Size = New System.Drawing.Size(815, 335)
        CType(Me.DiagramControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DiagramControl1 As DevExpress.XtraDiagram.DiagramControl
    Private WithEvents progressPanelMain As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents OpenBill1 As OpenBill
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
