<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocRemind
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocRemind))
        Dim TableColumnDefinition7 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition8 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition9 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition7 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition8 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition9 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition10 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TableSpan2 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement9 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement10 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement11 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement12 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement13 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement14 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.NR_NAME = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.NR_DATE = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.NR_CONTENT = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.NR_STATUS = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.NR_ID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.gridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.tileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemImageEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemImageEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NR_NAME
        '
        Me.NR_NAME.Caption = "NR_NAME"
        Me.NR_NAME.FieldName = "NR_NAME"
        Me.NR_NAME.Name = "NR_NAME"
        Me.NR_NAME.Visible = True
        Me.NR_NAME.VisibleIndex = 0
        '
        'NR_DATE
        '
        Me.NR_DATE.Caption = "NR_DATE"
        Me.NR_DATE.FieldName = "NR_DATE"
        Me.NR_DATE.Name = "NR_DATE"
        Me.NR_DATE.Visible = True
        Me.NR_DATE.VisibleIndex = 1
        '
        'NR_CONTENT
        '
        Me.NR_CONTENT.Caption = "NR_CONTENT"
        Me.NR_CONTENT.FieldName = "NR_CONTENT"
        Me.NR_CONTENT.Name = "NR_CONTENT"
        Me.NR_CONTENT.Visible = True
        Me.NR_CONTENT.VisibleIndex = 2
        '
        'NR_STATUS
        '
        Me.NR_STATUS.Caption = "NR_STATUS"
        Me.NR_STATUS.FieldName = "NR_STATUS"
        Me.NR_STATUS.Name = "NR_STATUS"
        Me.NR_STATUS.Visible = True
        Me.NR_STATUS.VisibleIndex = 3
        '
        'NR_ID
        '
        Me.NR_ID.Caption = "NR_ID"
        Me.NR_ID.FieldName = "NR_ID"
        Me.NR_ID.Name = "NR_ID"
        Me.NR_ID.Visible = True
        Me.NR_ID.VisibleIndex = 4
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3})
        Me.BarManager1.MaxItemId = 3
        '
        'Bar1
        '
        Me.Bar1.BarName = "工具"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItem1, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3)})
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "工具"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem1.Caption = "新提醒"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem3.Caption = "刷新"
        Me.BarButtonItem3.Id = 2
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(369, 39)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 679)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(369, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 39)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 640)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(369, 39)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 640)
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 1
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'gridControl1
        '
        Me.gridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.gridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.gridControl1.Location = New System.Drawing.Point(0, 39)
        Me.gridControl1.MainView = Me.tileView1
        Me.gridControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.gridControl1.Name = "gridControl1"
        Me.gridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemImageEdit2, Me.RepositoryItemImageEdit3})
        Me.gridControl1.Size = New System.Drawing.Size(369, 640)
        Me.gridControl1.TabIndex = 16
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
        Me.tileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.NR_NAME, Me.NR_DATE, Me.NR_CONTENT, Me.NR_STATUS, Me.NR_ID})
        Me.tileView1.GridControl = Me.gridControl1
        Me.tileView1.Name = "tileView1"
        Me.tileView1.OptionsTiles.IndentBetweenGroups = 0
        Me.tileView1.OptionsTiles.IndentBetweenItems = 0
        Me.tileView1.OptionsTiles.ItemSize = New System.Drawing.Size(248, 108)
        Me.tileView1.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tileView1.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tileView1.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.tileView1.OptionsTiles.RowCount = 0
        TableColumnDefinition7.Length.Value = 31.0R
        TableColumnDefinition8.Length.Value = 110.0R
        TableColumnDefinition9.Length.Value = 83.0R
        Me.tileView1.TileColumns.Add(TableColumnDefinition7)
        Me.tileView1.TileColumns.Add(TableColumnDefinition8)
        Me.tileView1.TileColumns.Add(TableColumnDefinition9)
        TableRowDefinition7.Length.Value = 31.0R
        TableRowDefinition8.Length.Value = 19.0R
        TableRowDefinition9.Length.Value = 26.0R
        TableRowDefinition10.Length.Value = 26.0R
        Me.tileView1.TileRows.Add(TableRowDefinition7)
        Me.tileView1.TileRows.Add(TableRowDefinition8)
        Me.tileView1.TileRows.Add(TableRowDefinition9)
        Me.tileView1.TileRows.Add(TableRowDefinition10)
        TableSpan1.ColumnIndex = 1
        TableSpan1.ColumnSpan = 2
        TableSpan2.ColumnIndex = 1
        TableSpan2.ColumnSpan = 2
        TableSpan2.RowIndex = 1
        TableSpan2.RowSpan = 2
        Me.tileView1.TileSpans.Add(TableSpan1)
        Me.tileView1.TileSpans.Add(TableSpan2)
        TileViewItemElement9.Appearance.Normal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        TileViewItemElement9.Appearance.Normal.Options.UseFont = True
        TileViewItemElement9.Column = Me.NR_NAME
        TileViewItemElement9.ColumnIndex = 1
        TileViewItemElement9.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement9.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScaleAndCrop
        TileViewItemElement9.Text = "NR_NAME"
        TileViewItemElement9.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement10.Appearance.Normal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement10.Appearance.Normal.ForeColor = System.Drawing.Color.DimGray
        TileViewItemElement10.Appearance.Normal.Options.UseFont = True
        TileViewItemElement10.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement10.Column = Me.NR_DATE
        TileViewItemElement10.ColumnIndex = 1
        TileViewItemElement10.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement10.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScaleAndCrop
        TileViewItemElement10.RowIndex = 3
        TileViewItemElement10.Text = "NR_DATE"
        TileViewItemElement10.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement11.Appearance.Normal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        TileViewItemElement11.Appearance.Normal.Options.UseFont = True
        TileViewItemElement11.Column = Me.NR_CONTENT
        TileViewItemElement11.ColumnIndex = 2
        TileViewItemElement11.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement11.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScaleAndCrop
        TileViewItemElement11.RowIndex = 2
        TileViewItemElement11.Text = "NR_CONTENT"
        TileViewItemElement11.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement12.Image = CType(resources.GetObject("TileViewItemElement4.Image"), System.Drawing.Image)
        TileViewItemElement12.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement12.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScaleAndCrop
        TileViewItemElement12.ImageSize = New System.Drawing.Size(20, 20)
        TileViewItemElement12.Text = ""
        TileViewItemElement12.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.Appearance.Normal.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TileViewItemElement13.Appearance.Normal.Options.UseFont = True
        TileViewItemElement13.Column = Me.NR_STATUS
        TileViewItemElement13.ColumnIndex = 2
        TileViewItemElement13.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement13.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScaleAndCrop
        TileViewItemElement13.RowIndex = 3
        TileViewItemElement13.Text = "NR_STATUS"
        TileViewItemElement13.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement14.Column = Me.NR_ID
        TileViewItemElement14.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.NoScaleAndCrop
        TileViewItemElement14.RowIndex = 1
        TileViewItemElement14.Text = "NR_ID"
        TileViewItemElement14.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement14.TextVisible = False
        Me.tileView1.TileTemplate.Add(TileViewItemElement9)
        Me.tileView1.TileTemplate.Add(TileViewItemElement10)
        Me.tileView1.TileTemplate.Add(TileViewItemElement11)
        Me.tileView1.TileTemplate.Add(TileViewItemElement12)
        Me.tileView1.TileTemplate.Add(TileViewItemElement13)
        Me.tileView1.TileTemplate.Add(TileViewItemElement14)
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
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
        'DocRemind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gridControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "DocRemind"
        Me.Size = New System.Drawing.Size(369, 679)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents gridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents tileView1 As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemImageEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemImageEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents NR_NAME As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents NR_DATE As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents NR_CONTENT As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents NR_STATUS As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NR_ID As DevExpress.XtraGrid.Columns.TileViewColumn

End Class
