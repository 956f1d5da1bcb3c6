<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserInfo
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Location = New System.Drawing.Point(20, 20)
        Me.PictureEdit1.Properties.NullText = " "
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(96, 96)
        Me.PictureEdit1.TabIndex = 0
        Me.PictureEdit1.Name = "PictureEdit1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(130, 24)
        Me.LabelControl1.Size = New System.Drawing.Size(90, 18)
        Me.LabelControl1.Text = "用户名称"
        Me.LabelControl1.Name = "LabelControl1"
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(220, 20)
        Me.TextEdit1.Properties.ReadOnly = True
        Me.TextEdit1.Size = New System.Drawing.Size(260, 24)
        Me.TextEdit1.Name = "TextEdit1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(130, 58)
        Me.LabelControl2.Size = New System.Drawing.Size(90, 18)
        Me.LabelControl2.Text = "用户编号"
        Me.LabelControl2.Name = "LabelControl2"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(220, 54)
        Me.TextEdit2.Properties.ReadOnly = True
        Me.TextEdit2.Size = New System.Drawing.Size(260, 24)
        Me.TextEdit2.Name = "TextEdit2"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(130, 92)
        Me.LabelControl3.Size = New System.Drawing.Size(90, 18)
        Me.LabelControl3.Text = "手机"
        Me.LabelControl3.Name = "LabelControl3"
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(220, 88)
        Me.TextEdit3.Properties.ReadOnly = True
        Me.TextEdit3.Size = New System.Drawing.Size(260, 24)
        Me.TextEdit3.Name = "TextEdit3"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(130, 126)
        Me.LabelControl4.Size = New System.Drawing.Size(90, 18)
        Me.LabelControl4.Text = "邮箱"
        Me.LabelControl4.Name = "LabelControl4"
        '
        'TextEdit4
        '
        Me.TextEdit4.Location = New System.Drawing.Point(220, 122)
        Me.TextEdit4.Properties.ReadOnly = True
        Me.TextEdit4.Size = New System.Drawing.Size(260, 24)
        Me.TextEdit4.Name = "TextEdit4"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(130, 160)
        Me.LabelControl5.Size = New System.Drawing.Size(90, 18)
        Me.LabelControl5.Text = "实名认证"
        Me.LabelControl5.Name = "LabelControl5"
        '
        'TextEdit5
        '
        Me.TextEdit5.Location = New System.Drawing.Point(220, 156)
        Me.TextEdit5.Properties.ReadOnly = True
        Me.TextEdit5.Size = New System.Drawing.Size(260, 24)
        Me.TextEdit5.Name = "TextEdit5"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(130, 194)
        Me.LabelControl6.Size = New System.Drawing.Size(90, 18)
        Me.LabelControl6.Text = "企业认证"
        Me.LabelControl6.Name = "LabelControl6"
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(220, 190)
        Me.TextEdit6.Properties.ReadOnly = True
        Me.TextEdit6.Size = New System.Drawing.Size(260, 24)
        Me.TextEdit6.Name = "TextEdit6"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(130, 228)
        Me.LabelControl7.Size = New System.Drawing.Size(90, 18)
        Me.LabelControl7.Text = "剩余签署份数"
        Me.LabelControl7.Name = "LabelControl7"
        '
        'TextEdit7
        '
        Me.TextEdit7.Location = New System.Drawing.Point(220, 224)
        Me.TextEdit7.Properties.ReadOnly = True
        Me.TextEdit7.Size = New System.Drawing.Size(260, 24)
        Me.TextEdit7.Name = "TextEdit7"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(380, 270)
        Me.SimpleButton1.Size = New System.Drawing.Size(100, 30)
        Me.SimpleButton1.TabIndex = 9
        Me.SimpleButton1.Text = "关闭"
        Me.SimpleButton1.Name = "SimpleButton1"
        '
        'frmUserInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 316)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.TextEdit1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.TextEdit2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.TextEdit3)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.TextEdit4)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.TextEdit5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.TextEdit6)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.TextEdit7)
        Me.Controls.Add(Me.SimpleButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frmUserInfo"
        Me.Text = "个人信息"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
