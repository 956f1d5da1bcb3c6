<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractBase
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
        Me.CtChart1 = New GALRETIX.CTChart()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonEdit1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonEdit2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonEdit3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditSTRING_01 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditSTRING_01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CtChart1
        '
        Me.CtChart1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtChart1.Location = New System.Drawing.Point(861, 0)
        Me.CtChart1.Size = New System.Drawing.Size(340, 191)
        Me.CtChart1.TabIndex = 20
        Me.CtChart1.Visible = False
        Me.CtChart1.Name = "CtChart1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 14)
        Me.LabelControl1.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl1.Text = "合同名称"
        Me.LabelControl1.Name = "LabelControl1"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(84, 10)
        Me.TextEdit1.Size = New System.Drawing.Size(300, 24)
        Me.TextEdit1.TabIndex = 0
        Me.TextEdit1.Name = "TextEdit1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(400, 14)
        Me.LabelControl2.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl2.Text = "合同编号"
        Me.LabelControl2.Name = "LabelControl2"
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(474, 10)
        Me.TextEdit3.Size = New System.Drawing.Size(200, 24)
        Me.TextEdit3.TabIndex = 1
        Me.TextEdit3.Name = "TextEdit3"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 48)
        Me.LabelControl3.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl3.Text = "合同类型"
        Me.LabelControl3.Name = "LabelControl3"
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(84, 44)
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(140, 24)
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"收款合同", "付款合同"})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEdit1.TabIndex = 2
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(232, 46)
        Me.CheckEdit1.Properties.Caption = "收款"
        Me.CheckEdit1.Size = New System.Drawing.Size(70, 22)
        Me.CheckEdit1.TabIndex = 3
        Me.CheckEdit1.Visible = False
        Me.CheckEdit1.Name = "CheckEdit1"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(308, 46)
        Me.CheckEdit2.Properties.Caption = "付款"
        Me.CheckEdit2.Size = New System.Drawing.Size(70, 22)
        Me.CheckEdit2.TabIndex = 4
        Me.CheckEdit2.Visible = False
        Me.CheckEdit2.Name = "CheckEdit2"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(400, 48)
        Me.LabelControl4.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl4.Text = "合同金额"
        Me.LabelControl4.Name = "LabelControl4"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(474, 44)
        Me.TextEdit2.Size = New System.Drawing.Size(200, 24)
        Me.TextEdit2.TabIndex = 5
        Me.TextEdit2.Name = "TextEdit2"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 82)
        Me.LabelControl5.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl5.Text = "合同对方"
        Me.LabelControl5.Name = "LabelControl5"
        '
        'ButtonEdit1
        '
        Me.ButtonEdit1.Location = New System.Drawing.Point(84, 78)
        Me.ButtonEdit1.Size = New System.Drawing.Size(300, 24)
        Me.ButtonEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit1.TabIndex = 6
        Me.ButtonEdit1.Name = "ButtonEdit1"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(400, 82)
        Me.LabelControl6.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl6.Text = "签订日期"
        Me.LabelControl6.Name = "LabelControl6"
        '
        'DateEdit1
        '
        Me.DateEdit1.Location = New System.Drawing.Point(474, 78)
        Me.DateEdit1.Size = New System.Drawing.Size(200, 24)
        Me.DateEdit1.TabIndex = 7
        Me.DateEdit1.Name = "DateEdit1"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(10, 116)
        Me.LabelControl7.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl7.Text = "合同状态"
        Me.LabelControl7.Name = "LabelControl7"
        '
        'ButtonEdit2
        '
        Me.ButtonEdit2.Location = New System.Drawing.Point(84, 112)
        Me.ButtonEdit2.Size = New System.Drawing.Size(140, 24)
        Me.ButtonEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit2.TabIndex = 8
        Me.ButtonEdit2.Name = "ButtonEdit2"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(232, 116)
        Me.LabelControl8.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl8.Text = "项目"
        Me.LabelControl8.Name = "LabelControl8"
        '
        'ButtonEdit3
        '
        Me.ButtonEdit3.Location = New System.Drawing.Point(270, 112)
        Me.ButtonEdit3.Size = New System.Drawing.Size(114, 24)
        Me.ButtonEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ButtonEdit3.TabIndex = 9
        Me.ButtonEdit3.Name = "ButtonEdit3"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(400, 116)
        Me.LabelControl9.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl9.Text = "其他"
        Me.LabelControl9.Name = "LabelControl9"
        '
        'TextEditSTRING_01
        '
        Me.TextEditSTRING_01.Location = New System.Drawing.Point(474, 112)
        Me.TextEditSTRING_01.Size = New System.Drawing.Size(200, 24)
        Me.TextEditSTRING_01.TabIndex = 10
        Me.TextEditSTRING_01.Name = "TextEditSTRING_01"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(10, 150)
        Me.LabelControl10.Size = New System.Drawing.Size(70, 18)
        Me.LabelControl10.Text = "备注"
        Me.LabelControl10.Name = "LabelControl10"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(84, 146)
        Me.MemoEdit1.Size = New System.Drawing.Size(590, 24)
        Me.MemoEdit1.Size = New System.Drawing.Size(590, 36)
        Me.MemoEdit1.TabIndex = 11
        Me.MemoEdit1.Name = "MemoEdit1"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Enabled = False
        Me.SimpleButton1.Location = New System.Drawing.Point(690, 10)
        Me.SimpleButton1.Size = New System.Drawing.Size(100, 28)
        Me.SimpleButton1.TabIndex = 12
        Me.SimpleButton1.Text = "保存"
        Me.SimpleButton1.Name = "SimpleButton1"
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'ContractBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(1201, 191)
        Me.Controls.Add(Me.CtChart1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TextEdit3)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.ComboBoxEdit1)
        Me.Controls.Add(Me.CheckEdit1)
        Me.Controls.Add(Me.CheckEdit2)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TextEdit2)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.ButtonEdit1)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.DateEdit1)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.ButtonEdit2)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.ButtonEdit3)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.TextEditSTRING_01)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.MemoEdit1)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Name = "ContractBase"
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditSTRING_01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CtChart1 As GALRETIX.CTChart
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonEdit2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonEdit3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEditSTRING_01 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
End Class
