<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MailDoc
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
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition3 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition4 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan3 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan4 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement7 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement8 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MailDoc))
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.sFrom = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sSubject = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sDate = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sFlag = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sAtt = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sType = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.sRead = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.gridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.tileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.RepositoryItemImageEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemImageEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.repositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarCheckItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem4 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem5 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem6 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.barCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.barEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.repositoryItemZoomTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar()
        Me.barEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.repositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.BarCheckItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarListItem1 = New DevExpress.XtraBars.BarListItem()
        Me.panelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.imageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sFrom
        '
        Me.sFrom.Caption = "sFrom"
        Me.sFrom.FieldName = "sFrom"
        Me.sFrom.Name = "sFrom"
        Me.sFrom.Visible = True
        Me.sFrom.VisibleIndex = 0
        '
        'sSubject
        '
        Me.sSubject.Caption = "sSubject"
        Me.sSubject.FieldName = "sSubject"
        Me.sSubject.Name = "sSubject"
        Me.sSubject.Visible = True
        Me.sSubject.VisibleIndex = 1
        '
        'sDate
        '
        Me.sDate.Caption = "sDate"
        Me.sDate.FieldName = "sDate"
        Me.sDate.Name = "sDate"
        Me.sDate.Visible = True
        Me.sDate.VisibleIndex = 2
        '
        'sID
        '
        Me.sID.Caption = "sID"
        Me.sID.FieldName = "sID"
        Me.sID.Name = "sID"
        Me.sID.Visible = True
        Me.sID.VisibleIndex = 4
        '
        'sFlag
        '
        Me.sFlag.Caption = "sFlag"
        Me.sFlag.FieldName = "sFlag"
        Me.sFlag.Name = "sFlag"
        Me.sFlag.Visible = True
        Me.sFlag.VisibleIndex = 5
        '
        'sAtt
        '
        Me.sAtt.Caption = "sAtt"
        Me.sAtt.FieldName = "sAtt"
        Me.sAtt.Name = "sAtt"
        Me.sAtt.Visible = True
        Me.sAtt.VisibleIndex = 3
        '
        'sType
        '
        Me.sType.Caption = "sType"
        Me.sType.FieldName = "sType"
        Me.sType.Name = "sType"
        Me.sType.Visible = True
        Me.sType.VisibleIndex = 6
        '
        'sRead
        '
        Me.sRead.Caption = "sRead"
        Me.sRead.FieldName = "sRead"
        Me.sRead.Name = "sRead"
        Me.sRead.Visible = True
        Me.sRead.VisibleIndex = 7
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'gridControl1
        '
        Me.gridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.gridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gridControl1.Location = New System.Drawing.Point(0, 40)
        Me.gridControl1.MainView = Me.tileView1
        Me.gridControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.gridControl1.Name = "gridControl1"
        Me.gridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemImageEdit2, Me.RepositoryItemImageEdit3})
        Me.gridControl1.Size = New System.Drawing.Size(486, 619)
        Me.gridControl1.TabIndex = 14
        Me.gridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tileView1})
        '
        'tileView1
        '
        Me.tileView1.Appearance.GroupText.Font = New System.Drawing.Font("微软雅黑", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tileView1.Appearance.GroupText.Options.UseFont = True
        Me.tileView1.Appearance.ItemFocused.BackColor = System.Drawing.Color.White
        Me.tileView1.Appearance.ItemFocused.BackColor2 = System.Drawing.Color.Tomato
        Me.tileView1.Appearance.ItemFocused.BorderColor = System.Drawing.Color.White
        Me.tileView1.Appearance.ItemFocused.Options.UseBackColor = True
        Me.tileView1.Appearance.ItemFocused.Options.UseBorderColor = True
        Me.tileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.sFrom, Me.sSubject, Me.sDate, Me.sAtt, Me.sID, Me.sFlag, Me.sType, Me.sRead})
        Me.tileView1.GridControl = Me.gridControl1
        Me.tileView1.Name = "tileView1"
        Me.tileView1.OptionsTiles.IndentBetweenGroups = 0
        Me.tileView1.OptionsTiles.IndentBetweenItems = 0
        Me.tileView1.OptionsTiles.ItemSize = New System.Drawing.Size(296, 108)
        Me.tileView1.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tileView1.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tileView1.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tileView1.OptionsTiles.RowCount = 0
        TableColumnDefinition1.Length.Value = 35.0R
        TableColumnDefinition2.Length.Value = 133.0R
        TableColumnDefinition3.Length.Value = 63.0R
        TableColumnDefinition4.Length.Value = 41.0R
        Me.tileView1.TileColumns.Add(TableColumnDefinition1)
        Me.tileView1.TileColumns.Add(TableColumnDefinition2)
        Me.tileView1.TileColumns.Add(TableColumnDefinition3)
        Me.tileView1.TileColumns.Add(TableColumnDefinition4)
        TableRowDefinition1.Length.Value = 26.0R
        TableRowDefinition2.Length.Value = 10.0R
        TableRowDefinition3.Length.Value = 43.0R
        TableRowDefinition4.Length.Value = 27.0R
        Me.tileView1.TileRows.Add(TableRowDefinition1)
        Me.tileView1.TileRows.Add(TableRowDefinition2)
        Me.tileView1.TileRows.Add(TableRowDefinition3)
        Me.tileView1.TileRows.Add(TableRowDefinition4)
        TableSpan1.ColumnIndex = 1
        TableSpan1.ColumnSpan = 3
        TableSpan2.ColumnIndex = 1
        TableSpan2.ColumnSpan = 3
        TableSpan2.RowIndex = 1
        TableSpan2.RowSpan = 2
        TableSpan3.RowSpan = 2
        TableSpan4.ColumnIndex = 2
        TableSpan4.ColumnSpan = 2
        TableSpan4.RowIndex = 3
        Me.tileView1.TileSpans.Add(TableSpan1)
        Me.tileView1.TileSpans.Add(TableSpan2)
        Me.tileView1.TileSpans.Add(TableSpan3)
        Me.tileView1.TileSpans.Add(TableSpan4)
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Column = Me.sFrom
        TileViewItemElement1.ColumnIndex = 1
        TileViewItemElement1.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.Text = "sFrom"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Column = Me.sSubject
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.RowIndex = 1
        TileViewItemElement2.Text = "sSubject"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement3.Appearance.Normal.ForeColor = System.Drawing.Color.Gray
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement3.Column = Me.sDate
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 3
        TileViewItemElement3.Text = "sDate"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement4.Column = Me.sID
        TileViewItemElement4.ColumnIndex = 3
        TileViewItemElement4.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.Text = "sID"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.TextVisible = False
        TileViewItemElement5.Column = Me.sFlag
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.RowIndex = 3
        TileViewItemElement5.Text = "sFlag"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.TextVisible = False
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        TileViewItemElement6.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement6.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement6.Appearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TileViewItemElement6.Column = Me.sAtt
        TileViewItemElement6.ColumnIndex = 1
        TileViewItemElement6.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.RowIndex = 3
        TileViewItemElement6.Text = "sAtt"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.TextVisible = False
        TileViewItemElement7.Column = Me.sType
        TileViewItemElement7.ColumnIndex = 2
        TileViewItemElement7.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement7.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement7.RowIndex = 3
        TileViewItemElement7.Text = "sType"
        TileViewItemElement7.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement8.Column = Me.sRead
        TileViewItemElement8.ColumnIndex = 1
        TileViewItemElement8.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement8.RowIndex = 3
        TileViewItemElement8.Text = "sRead"
        TileViewItemElement8.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement8.TextVisible = False
        TileViewItemElement9.Image = CType(resources.GetObject("TileViewItemElement19.Image"), System.Drawing.Image)
        TileViewItemElement9.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement9.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement9.ImageSize = New System.Drawing.Size(24, 24)
        TileViewItemElement9.Text = ""
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement10.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement10.ImageSize = New System.Drawing.Size(24, 24)
        TileViewItemElement10.RowIndex = 2
        TileViewItemElement10.Text = ""
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        Me.tileView1.TileTemplate.Add(TileViewItemElement1)
        Me.tileView1.TileTemplate.Add(TileViewItemElement2)
        Me.tileView1.TileTemplate.Add(TileViewItemElement3)
        Me.tileView1.TileTemplate.Add(TileViewItemElement4)
        Me.tileView1.TileTemplate.Add(TileViewItemElement5)
        Me.tileView1.TileTemplate.Add(TileViewItemElement6)
        Me.tileView1.TileTemplate.Add(TileViewItemElement7)
        Me.tileView1.TileTemplate.Add(TileViewItemElement8)
        Me.tileView1.TileTemplate.Add(TileViewItemElement9)
        Me.tileView1.TileTemplate.Add(TileViewItemElement10)
        '
        'RepositoryItemImageEdit2
        '
        Me.RepositoryItemImageEdit2.AutoHeight = False
        Me.RepositoryItemImageEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit2.Name = "RepositoryItemImageEdit2"
        '
        'RepositoryItemImageEdit3
        '
        Me.RepositoryItemImageEdit3.AutoHeight = False
        Me.RepositoryItemImageEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit3.Name = "RepositoryItemImageEdit3"
        '
        'repositoryItemCheckEdit1
        '
        Me.repositoryItemCheckEdit1.AutoHeight = False
        Me.repositoryItemCheckEdit1.Name = "repositoryItemCheckEdit1"
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 30)
        Me.barDockControlLeft.Manager = Me.barManager1
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 629)
        '
        'barManager1
        '
        Me.barManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.barManager1.DockControls.Add(Me.barDockControlTop)
        Me.barManager1.DockControls.Add(Me.barDockControlBottom)
        Me.barManager1.DockControls.Add(Me.barDockControlLeft)
        Me.barManager1.DockControls.Add(Me.barDockControlRight)
        Me.barManager1.Form = Me
        Me.barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barCheckItem1, Me.barEditItem1, Me.barEditItem2, Me.BarCheckItem2, Me.BarStaticItem1, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarSubItem1, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarCheckItem3, Me.BarCheckItem4, Me.BarButtonItem10, Me.BarButtonItem11, Me.BarCheckItem5, Me.BarCheckItem6, Me.BarListItem1, Me.BarButtonItem12})
        Me.barManager1.MainMenu = Me.Bar1
        Me.barManager1.MaxItemId = 28
        Me.barManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repositoryItemCheckEdit1, Me.repositoryItemZoomTrackBar1, Me.repositoryItemImageComboBox1})
        Me.barManager1.TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[True]
        '
        'Bar1
        '
        Me.Bar1.BarName = "自定义3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "自定义3"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem3.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        Me.BarButtonItem3.Caption = "未读(<color=gray> 213</color>)"
        Me.BarButtonItem3.Id = 12
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem1.Caption = "发邮件"
        Me.BarButtonItem1.Id = 10
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem6.Caption = "设置"
        Me.BarButtonItem6.Id = 15
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem2.Caption = "刷新"
        Me.BarButtonItem2.Id = 11
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "全部"
        Me.BarSubItem1.Id = 16
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem12)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarCheckItem3
        '
        Me.BarCheckItem3.BindableChecked = True
        Me.BarCheckItem3.Caption = "收件箱"
        Me.BarCheckItem3.Checked = True
        Me.BarCheckItem3.Id = 20
        Me.BarCheckItem3.Name = "BarCheckItem3"
        '
        'BarCheckItem4
        '
        Me.BarCheckItem4.BindableChecked = True
        Me.BarCheckItem4.Caption = "已发送"
        Me.BarCheckItem4.Checked = True
        Me.BarCheckItem4.Id = 21
        Me.BarCheckItem4.Name = "BarCheckItem4"
        '
        'BarCheckItem5
        '
        Me.BarCheckItem5.BindableChecked = True
        Me.BarCheckItem5.Caption = "已签署"
        Me.BarCheckItem5.Checked = True
        Me.BarCheckItem5.Id = 24
        Me.BarCheckItem5.Name = "BarCheckItem5"
        '
        'BarCheckItem6
        '
        Me.BarCheckItem6.Caption = "全部"
        Me.BarCheckItem6.Id = 25
        Me.BarCheckItem6.Name = "BarCheckItem6"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "浏览全部邮件"
        Me.BarButtonItem12.Id = 27
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barManager1
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlTop.Size = New System.Drawing.Size(486, 30)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 659)
        Me.barDockControlBottom.Manager = Me.barManager1
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(486, 0)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(486, 30)
        Me.barDockControlRight.Manager = Me.barManager1
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 629)
        '
        'barCheckItem1
        '
        Me.barCheckItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barCheckItem1.BindableChecked = True
        Me.barCheckItem1.Caption = "分组："
        Me.barCheckItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.AfterText
        Me.barCheckItem1.Checked = True
        Me.barCheckItem1.Id = 4
        Me.barCheckItem1.Name = "barCheckItem1"
        '
        'barEditItem1
        '
        Me.barEditItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barEditItem1.Caption = " "
        Me.barEditItem1.Edit = Me.repositoryItemZoomTrackBar1
        Me.barEditItem1.EditValue = "190"
        Me.barEditItem1.EditWidth = 140
        Me.barEditItem1.Id = 5
        Me.barEditItem1.Name = "barEditItem1"
        Me.barEditItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'repositoryItemZoomTrackBar1
        '
        Me.repositoryItemZoomTrackBar1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.repositoryItemZoomTrackBar1.LargeChange = 10
        Me.repositoryItemZoomTrackBar1.Maximum = 200
        Me.repositoryItemZoomTrackBar1.Middle = 185
        Me.repositoryItemZoomTrackBar1.Minimum = 170
        Me.repositoryItemZoomTrackBar1.Name = "repositoryItemZoomTrackBar1"
        '
        'barEditItem2
        '
        Me.barEditItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barEditItem2.Caption = "方向："
        Me.barEditItem2.Edit = Me.repositoryItemImageComboBox1
        Me.barEditItem2.EditWidth = 129
        Me.barEditItem2.Id = 7
        Me.barEditItem2.Name = "barEditItem2"
        Me.barEditItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.barEditItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'repositoryItemImageComboBox1
        '
        Me.repositoryItemImageComboBox1.AutoHeight = False
        Me.repositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repositoryItemImageComboBox1.Name = "repositoryItemImageComboBox1"
        '
        'BarCheckItem2
        '
        Me.BarCheckItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarCheckItem2.BindableChecked = True
        Me.BarCheckItem2.Caption = "横向："
        Me.BarCheckItem2.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.AfterText
        Me.BarCheckItem2.Checked = True
        Me.BarCheckItem2.Id = 8
        Me.BarCheckItem2.Name = "BarCheckItem2"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = " "
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.Name = "BarStaticItem1"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem4.Caption = "全标已读"
        Me.BarButtonItem4.Id = 13
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "发短信"
        Me.BarButtonItem5.Id = 14
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "收件箱"
        Me.BarButtonItem7.Id = 17
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "已发送"
        Me.BarButtonItem8.Id = 18
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "已签署"
        Me.BarButtonItem9.Id = 19
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "已签署"
        Me.BarButtonItem10.Id = 22
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "全部"
        Me.BarButtonItem11.Id = 23
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarListItem1
        '
        Me.BarListItem1.Caption = "BarListItem1"
        Me.BarListItem1.Id = 26
        Me.BarListItem1.Name = "BarListItem1"
        '
        'panelControl1
        '
        Me.panelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.panelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelControl1.Location = New System.Drawing.Point(0, 30)
        Me.panelControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.panelControl1.Name = "panelControl1"
        Me.panelControl1.Size = New System.Drawing.Size(486, 10)
        Me.panelControl1.TabIndex = 13
        '
        'imageList3
        '
        Me.imageList3.ImageStream = CType(resources.GetObject("imageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList3.TransparentColor = System.Drawing.Color.Magenta
        Me.imageList3.Images.SetKeyName(0, "mail_32px_1175818.ico")
        Me.imageList3.Images.SetKeyName(1, "mail_32px_1175618.ico")
        Me.imageList3.Images.SetKeyName(2, "mail_32px_1175418.ico")
        Me.imageList3.Images.SetKeyName(3, "accept_approve_comfirm_ok_tick_yes_32px_.ico")
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'MailDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gridControl1)
        Me.Controls.Add(Me.panelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MailDoc"
        Me.Size = New System.Drawing.Size(486, 659)
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents gridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents tileView1 As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents sFrom As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sSubject As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sDate As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sAtt As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sFlag As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents RepositoryItemImageEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemImageEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents repositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Private WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Private WithEvents barManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Private WithEvents panelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents barCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Private WithEvents barEditItem1 As DevExpress.XtraBars.BarEditItem
    Private WithEvents repositoryItemZoomTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Private WithEvents barEditItem2 As DevExpress.XtraBars.BarEditItem
    Private WithEvents repositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents BarCheckItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents sType As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents sRead As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents imageList3 As System.Windows.Forms.ImageList
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem4 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem5 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem6 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarListItem1 As DevExpress.XtraBars.BarListItem
End Class
