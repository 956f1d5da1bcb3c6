<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigBarcode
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
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(20, 90)
        Me.MemoEdit1.Size = New System.Drawing.Size(900, 300)
        Me.MemoEdit1.TabIndex = 3
        Me.MemoEdit1.Name = "MemoEdit1"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(20, 16)
        Me.CheckEdit1.Size = New System.Drawing.Size(200, 22)
        Me.CheckEdit1.Properties.Caption = "启用条码输入（F11）"
        Me.CheckEdit1.TabIndex = 0
        Me.CheckEdit1.Name = "CheckEdit1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(240, 18)
        Me.LabelControl1.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "扫描后："
        Me.LabelControl1.Name = "LabelControl1"
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(320, 15)
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(200, 24)
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"显示结果", "显示结果并刷新页面"})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit1.TabIndex = 2
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(20, 60)
        Me.LabelControl2.Size = New System.Drawing.Size(600, 18)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "扫描执行的Sql（$BARCODE$ 为扫描到的条码）："
        Me.LabelControl2.Name = "LabelControl2"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(540, 12)
        Me.SimpleButton1.Size = New System.Drawing.Size(100, 29)
        Me.SimpleButton1.TabIndex = 5
        Me.SimpleButton1.Text = "保存"
        Me.SimpleButton1.Name = "SimpleButton1"
        '
        'ConfigBarcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(1000, 420)
        Me.Controls.Add(Me.MemoEdit1)
        Me.Controls.Add(Me.CheckEdit1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.ComboBoxEdit1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Name = "ConfigBarcode"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
