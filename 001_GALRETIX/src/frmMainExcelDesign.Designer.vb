<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainExcelDesign
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage8 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage9 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage10 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage11 = New DevExpress.XtraTab.XtraTabPage()
        Me.ExcelFile1 = New GALRETIX.ExcelFile()
        Me.DataSource1 = New GALRETIX.DataSource()
        Me.ExcelGetData1 = New GALRETIX.ExcelGetData()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditIndex = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ExcelChooseData1 = New GALRETIX.ExcelChooseData()
        Me.ExcelLock1 = New GALRETIX.ExcelLock()
        Me.ExcelPart1 = New GALRETIX.ExcelPart()
        Me.ExcelButton1 = New GALRETIX.ExcelButton()
        Me.CreateTable1 = New GALRETIX.CreateTable()
        Me.ConfigRole1 = New GALRETIX.ConfigRole()
        Me.ConfigTools1 = New GALRETIX.ConfigTools()
        Me.WorkFlowManage1 = New GALRETIX.WorkFlowManage()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SpreadsheetControl1
        '
        Me.SpreadsheetControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetControl1.TabIndex = 0
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterControl1.Size = New System.Drawing.Size(1112, 6)
        Me.SplitterControl1.TabIndex = 5
        Me.SplitterControl1.TabStop = False
        Me.SplitterControl1.Name = "SplitterControl1"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.XtraTabControl1.Size = New System.Drawing.Size(1112, 420)
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5, Me.XtraTabPage6, Me.XtraTabPage7, Me.XtraTabPage8, Me.XtraTabPage9, Me.XtraTabPage10, Me.XtraTabPage11})
        Me.XtraTabControl1.Name = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Text = "文件"
        Me.XtraTabPage1.Controls.Add(Me.ExcelFile1)
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Text = "数据源"
        Me.XtraTabPage2.Controls.Add(Me.DataSource1)
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Text = "数据获取"
        Me.XtraTabPage3.Controls.Add(Me.ExcelGetData1)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl1)
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Text = "数据选择"
        Me.XtraTabPage4.Controls.Add(Me.ExcelChooseData1)
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Text = "单元格锁定"
        Me.XtraTabPage5.Controls.Add(Me.ExcelLock1)
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Text = "分节"
        Me.XtraTabPage6.Controls.Add(Me.ExcelPart1)
        '
        'XtraTabPage7
        '
        Me.XtraTabPage7.Name = "XtraTabPage7"
        Me.XtraTabPage7.Text = "按钮"
        Me.XtraTabPage7.Controls.Add(Me.ExcelButton1)
        '
        'XtraTabPage8
        '
        Me.XtraTabPage8.Name = "XtraTabPage8"
        Me.XtraTabPage8.Text = "建表"
        Me.XtraTabPage8.Controls.Add(Me.CreateTable1)
        '
        'XtraTabPage9
        '
        Me.XtraTabPage9.Name = "XtraTabPage9"
        Me.XtraTabPage9.Text = "角色授权"
        Me.XtraTabPage9.Controls.Add(Me.ConfigRole1)
        '
        'XtraTabPage10
        '
        Me.XtraTabPage10.Name = "XtraTabPage10"
        Me.XtraTabPage10.Text = "附件流程"
        Me.XtraTabPage10.Controls.Add(Me.ConfigTools1)
        '
        'XtraTabPage11
        '
        Me.XtraTabPage11.Name = "XtraTabPage11"
        Me.XtraTabPage11.Text = "流程设计"
        Me.XtraTabPage11.Controls.Add(Me.WorkFlowManage1)
        '
        'ExcelFile1
        '
        Me.ExcelFile1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelFile1.TabIndex = 0
        Me.ExcelFile1.Name = "ExcelFile1"
        '
        'DataSource1
        '
        Me.DataSource1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataSource1.TabIndex = 0
        Me.DataSource1.Name = "DataSource1"
        '
        'ExcelGetData1
        '
        Me.ExcelGetData1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelGetData1.TabIndex = 0
        Me.ExcelGetData1.Name = "ExcelGetData1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Size = New System.Drawing.Size(1105, 34)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEditIndex)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 8)
        Me.LabelControl1.Size = New System.Drawing.Size(75, 18)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "表序列："
        Me.LabelControl1.Name = "LabelControl1"
        '
        'ComboBoxEditIndex
        '
        Me.ComboBoxEditIndex.Location = New System.Drawing.Point(90, 5)
        Me.ComboBoxEditIndex.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxEditIndex.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditIndex.TabIndex = 1
        Me.ComboBoxEditIndex.Name = "ComboBoxEditIndex"
        '
        'ExcelChooseData1
        '
        Me.ExcelChooseData1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelChooseData1.TabIndex = 0
        Me.ExcelChooseData1.Name = "ExcelChooseData1"
        '
        'ExcelLock1
        '
        Me.ExcelLock1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelLock1.TabIndex = 0
        Me.ExcelLock1.Name = "ExcelLock1"
        '
        'ExcelPart1
        '
        Me.ExcelPart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelPart1.TabIndex = 0
        Me.ExcelPart1.Name = "ExcelPart1"
        '
        'ExcelButton1
        '
        Me.ExcelButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExcelButton1.TabIndex = 0
        Me.ExcelButton1.Name = "ExcelButton1"
        '
        'CreateTable1
        '
        Me.CreateTable1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CreateTable1.TabIndex = 0
        Me.CreateTable1.Name = "CreateTable1"
        '
        'ConfigRole1
        '
        Me.ConfigRole1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigRole1.TabIndex = 0
        Me.ConfigRole1.Name = "ConfigRole1"
        '
        'ConfigTools1
        '
        Me.ConfigTools1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ConfigTools1.TabIndex = 0
        Me.ConfigTools1.Name = "ConfigTools1"
        '
        'WorkFlowManage1
        '
        Me.WorkFlowManage1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WorkFlowManage1.TabIndex = 0
        Me.WorkFlowManage1.Name = "WorkFlowManage1"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BarManager1.MaxItemId = 2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "打开文件"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "保存文件"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1112, 30)
        Me.barDockControlTop.Name = "barDockControlTop"
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1112, 0)
        Me.barDockControlBottom.Name = "barDockControlBottom"
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 730)
        Me.barDockControlLeft.Name = "barDockControlLeft"
        '
        'barDockControlRight
        '
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 730)
        Me.barDockControlRight.Name = "barDockControlRight"
        '
        'frmMainExcelDesign
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1112, 760)
        Me.Controls.Add(Me.SpreadsheetControl1)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Name = "frmMainExcelDesign"
        Me.Text = "frmMainExcelDesign"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage8 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage9 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage10 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage11 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExcelFile1 As GALRETIX.ExcelFile
    Friend WithEvents DataSource1 As GALRETIX.DataSource
    Friend WithEvents ExcelGetData1 As GALRETIX.ExcelGetData
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEditIndex As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ExcelChooseData1 As GALRETIX.ExcelChooseData
    Friend WithEvents ExcelLock1 As GALRETIX.ExcelLock
    Friend WithEvents ExcelPart1 As GALRETIX.ExcelPart
    Friend WithEvents ExcelButton1 As GALRETIX.ExcelButton
    Friend WithEvents CreateTable1 As GALRETIX.CreateTable
    Friend WithEvents ConfigRole1 As GALRETIX.ConfigRole
    Friend WithEvents ConfigTools1 As GALRETIX.ConfigTools
    Friend WithEvents WorkFlowManage1 As GALRETIX.WorkFlowManage
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class
