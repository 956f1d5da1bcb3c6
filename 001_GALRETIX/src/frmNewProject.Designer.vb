<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewProject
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
        Me.KanbanProject1 = New GALRETIX.KanbanProject()
        Me.SuspendLayout()
        '
        'KanbanProject1
        '
        Me.KanbanProject1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KanbanProject1.Location = New System.Drawing.Point(0, 0)
        Me.KanbanProject1.Name = "KanbanProject1"
        Me.KanbanProject1.Size = New System.Drawing.Size(843, 430)
        Me.KanbanProject1.TabIndex = 0
        '
        'frmNewProject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(843, 430)
        Me.Controls.Add(Me.KanbanProject1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmNewProject"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmNewProject"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents KanbanProject1 As KanbanProject
End Class
