<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UploadFile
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
        Me.marqueeProgressBarControl1 = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.marqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'marqueeProgressBarControl1
        '
        Me.marqueeProgressBarControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.marqueeProgressBarControl1.EditValue = ""
        Me.marqueeProgressBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.marqueeProgressBarControl1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.marqueeProgressBarControl1.Name = "marqueeProgressBarControl1"
        Me.marqueeProgressBarControl1.Properties.MarqueeAnimationSpeed = 20
        Me.marqueeProgressBarControl1.Properties.ShowTitle = True
        Me.marqueeProgressBarControl1.Size = New System.Drawing.Size(857, 23)
        Me.marqueeProgressBarControl1.TabIndex = 11
        '
        'UploadFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.marqueeProgressBarControl1)
        Me.Name = "UploadFile"
        Me.Size = New System.Drawing.Size(857, 23)
        CType(Me.marqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents marqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
