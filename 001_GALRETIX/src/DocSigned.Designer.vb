<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocSigned
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.dataview1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.dataview2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DownLoadFile1 = New GALRETIX.DownLoadFile()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataview1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataview2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 40)
        Me.GridControl1.Size = New System.Drawing.Size(490, 334)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.MainView = Me.dataview1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dataview1})
        Me.GridControl1.Name = "GridControl1"
        '
        'dataview1
        '
        Me.dataview1.GridControl = Me.GridControl1
        Me.dataview1.OptionsView.ShowGroupPanel = False
        Me.dataview1.OptionsBehavior.Editable = False
        Me.dataview1.Name = "dataview1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Size = New System.Drawing.Size(490, 40)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Name = "PanelControl1"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Enabled = False
        Me.SimpleButton2.Location = New System.Drawing.Point(6, 7)
        Me.SimpleButton2.Size = New System.Drawing.Size(110, 26)
        Me.SimpleButton2.TabIndex = 0
        Me.SimpleButton2.Text = "签署"
        Me.SimpleButton2.Name = "SimpleButton2"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(126, 12)
        Me.LabelControl1.Size = New System.Drawing.Size(300, 18)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = ""
        Me.LabelControl1.Name = "LabelControl1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(0, 374)
        Me.LabelControl2.Size = New System.Drawing.Size(490, 18)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "文件版本（双击打开）"
        Me.LabelControl2.Name = "LabelControl2"
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridControl2.Location = New System.Drawing.Point(0, 392)
        Me.GridControl2.Size = New System.Drawing.Size(490, 162)
        Me.GridControl2.TabIndex = 3
        Me.GridControl2.MainView = Me.dataview2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dataview2})
        Me.GridControl2.Name = "GridControl2"
        '
        'dataview2
        '
        Me.dataview2.GridControl = Me.GridControl2
        Me.dataview2.OptionsView.ShowGroupPanel = False
        Me.dataview2.OptionsBehavior.Editable = False
        Me.dataview2.Name = "dataview2"
        '
        'DownLoadFile1
        '
        Me.DownLoadFile1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DownLoadFile1.Location = New System.Drawing.Point(0, 554)
        Me.DownLoadFile1.Size = New System.Drawing.Size(490, 17)
        Me.DownLoadFile1.TabIndex = 4
        Me.DownLoadFile1.Visible = False
        Me.DownLoadFile1.Name = "DownLoadFile1"
        '
        'DocSigned
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(490, 571)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.GridControl2)
        Me.Controls.Add(Me.DownLoadFile1)
        Me.Name = "DocSigned"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataview1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataview2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents dataview1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents dataview2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DownLoadFile1 As GALRETIX.DownLoadFile
End Class
