<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKanbanTask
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.KanbanTask1 = New GALRETIX.KanbanTask()
        Me.SuspendLayout()
        '
        'KanbanTask1
        '
        Me.KanbanTask1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KanbanTask1.Location = New System.Drawing.Point(0, 0)
        Me.KanbanTask1.Name = "KanbanTask1"
        Me.KanbanTask1.Size = New System.Drawing.Size(497, 616)
        Me.KanbanTask1.TabIndex = 0
        '
        'frmKanbanTask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 616)
        Me.Controls.Add(Me.KanbanTask1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmKanbanTask"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmKanbanTask"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KanbanTask1 As KanbanTask
End Class
