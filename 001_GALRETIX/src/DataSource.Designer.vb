<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataSource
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataSource))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.fvgridctrl = New DevExpress.XtraGrid.GridControl()
        Me.fvgridview = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.richEditControlSql = New DevExpress.XtraRichEdit.RichEditControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fvgridctrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fvgridview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.PictureBox2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton6)
        Me.PanelControl1.Controls.Add(Me.SimpleButton5)
        Me.PanelControl1.Controls.Add(Me.SimpleButton3)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEdit1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(186, 372)
        Me.PanelControl1.TabIndex = 3
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(20, 225)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(110, 29)
        Me.SimpleButton2.TabIndex = 79
        Me.SimpleButton2.Text = "导入配置"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(158, 6)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 78
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Location = New System.Drawing.Point(20, 123)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(106, 25)
        Me.SimpleButton6.TabIndex = 4
        Me.SimpleButton6.Text = "替换 dbo"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.Location = New System.Drawing.Point(20, 186)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(110, 29)
        Me.SimpleButton5.TabIndex = 3
        Me.SimpleButton5.Text = "保存"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(20, 90)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(106, 27)
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Text = "选择数据源"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(20, 154)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(110, 26)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "执行"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(20, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "全局变量："
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(20, 49)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"$G_SITE | 公司编号", "$G_SITE_ALL | 公司全称", "$G_USER_NAME | 当前用户名", "$G_USER_ID | 当前用户ID", "$G_BILL_ID | 单据ID", "$G_TODAY | 服务器今天日期", "$G_YEAR | 服务器当前年 2017", "$G_MONTH | 服务器当前月 9", "$G_DAY | 服务器当前日 19", "$G_QUERY | 按钮筛选条件传入的条件"})
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(137, 24)
        Me.ComboBoxEdit1.TabIndex = 0
        '
        'fvgridctrl
        '
        Me.fvgridctrl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.fvgridctrl.Location = New System.Drawing.Point(186, 227)
        Me.fvgridctrl.MainView = Me.fvgridview
        Me.fvgridctrl.Name = "fvgridctrl"
        Me.fvgridctrl.Size = New System.Drawing.Size(779, 145)
        Me.fvgridctrl.TabIndex = 13
        Me.fvgridctrl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.fvgridview})
        '
        'fvgridview
        '
        Me.fvgridview.GridControl = Me.fvgridctrl
        Me.fvgridview.Name = "fvgridview"
        Me.fvgridview.OptionsBehavior.Editable = False
        Me.fvgridview.OptionsView.ShowGroupPanel = False
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterControl1.Location = New System.Drawing.Point(186, 221)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(779, 6)
        Me.SplitterControl1.TabIndex = 14
        Me.SplitterControl1.TabStop = False
        '
        'richEditControlSql
        '
        Me.richEditControlSql.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Draft
        Me.richEditControlSql.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.richEditControlSql.Dock = System.Windows.Forms.DockStyle.Fill
        Me.richEditControlSql.Location = New System.Drawing.Point(186, 0)
        Me.richEditControlSql.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.richEditControlSql.Name = "richEditControlSql"
        Me.richEditControlSql.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.richEditControlSql.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.richEditControlSql.Size = New System.Drawing.Size(779, 221)
        Me.richEditControlSql.TabIndex = 15
        '
        'Timer1
        '
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(20, 337)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(62, 18)
        Me.LabelControl2.TabIndex = 80
        Me.LabelControl2.Text = "复制UIID"
        '
        'DataSource
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.richEditControlSql)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.fvgridctrl)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "DataSource"
        Me.Size = New System.Drawing.Size(965, 372)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fvgridctrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fvgridview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents fvgridctrl As DevExpress.XtraGrid.GridControl
    Friend WithEvents fvgridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents richEditControlSql As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
