<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWord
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.richEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
        Me.progressPanelMain = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.SnapControl1 = New DevExpress.Snap.SnapControl()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'richEditControl1
        '
        Me.richEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Draft
        Me.richEditControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.richEditControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.richEditControl1.Location = New System.Drawing.Point(0, 0)
        Me.richEditControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.richEditControl1.Name = "richEditControl1"
        Me.richEditControl1.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.richEditControl1.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.richEditControl1.ReadOnly = True
        Me.richEditControl1.Size = New System.Drawing.Size(900, 529)
        Me.richEditControl1.TabIndex = 16
        '
        'progressPanelMain
        '
        Me.progressPanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressPanelMain.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.progressPanelMain.Appearance.Options.UseBackColor = True
        Me.progressPanelMain.AppearanceCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.progressPanelMain.AppearanceCaption.Options.UseFont = True
        Me.progressPanelMain.AppearanceDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.progressPanelMain.AppearanceDescription.Options.UseFont = True
        Me.progressPanelMain.BarAnimationElementThickness = 2
        Me.progressPanelMain.Caption = "请耐心等待..."
        Me.progressPanelMain.ContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.progressPanelMain.ImageHorzOffset = 20
        Me.progressPanelMain.Location = New System.Drawing.Point(0, 0)
        Me.progressPanelMain.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.progressPanelMain.Name = "progressPanelMain"
        Me.progressPanelMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.progressPanelMain.Size = New System.Drawing.Size(900, 529)
        Me.progressPanelMain.TabIndex = 26
        Me.progressPanelMain.Text = "progressPanel1"
        '
        'SnapControl1
        '
        Me.SnapControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SnapControl1.Location = New System.Drawing.Point(0, 0)
        Me.SnapControl1.Name = "SnapControl1"
        Me.SnapControl1.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.SnapControl1.Options.SnapMailMergeVisualOptions.DataSourceName = Nothing
        Me.SnapControl1.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.SnapControl1.ReadOnly = True
        Me.SnapControl1.Size = New System.Drawing.Size(900, 529)
        Me.SnapControl1.TabIndex = 27
        '
        'frmWord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 529)
        Me.Controls.Add(Me.progressPanelMain)
        Me.Controls.Add(Me.SnapControl1)
        Me.Controls.Add(Me.richEditControl1)
        Me.Name = "frmWord"
        Me.Text = "frmWord"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Timer1 As Timer
    Friend WithEvents richEditControl1 As DevExpress.XtraRichEdit.RichEditControl
    Private WithEvents progressPanelMain As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents SnapControl1 As DevExpress.Snap.SnapControl
End Class
