<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KanbanBoard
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
        Me.tileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colStatus = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colCaption = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.tileView1
        Me.GridControl1.Size = New System.Drawing.Size(1008, 542)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tileView1})
        Me.GridControl1.Name = "GridControl1"
        '
        'tileView1
        '
        Me.tileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colStatus, Me.colCaption, Me.colDescription, Me.colID})
        Me.tileView1.GridControl = Me.GridControl1
        Me.tileView1.OptionsTiles.ItemSize = New System.Drawing.Size(240, 80)
        Me.tileView1.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.tileView1.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.tileView1.Name = "tileView1"
        '
        'colStatus
        '
        Me.colStatus.Caption = "Status"
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 0
        Me.colStatus.Name = "colStatus"
        '
        'colCaption
        '
        Me.colCaption.Caption = "Caption"
        Me.colCaption.FieldName = "Caption"
        Me.colCaption.Visible = True
        Me.colCaption.VisibleIndex = 1
        Me.colCaption.Name = "colCaption"
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 2
        Me.colDescription.Name = "colDescription"
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Visible = False
        Me.colID.Name = "colID"
        '
        'BarManager1
        '
        Me.BarManager1.Form = Me
        '
        'PopupMenu1
        '
        Me.PopupMenu1.Manager = Me.BarManager1
        '
        'KanbanBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Size = New System.Drawing.Size(1008, 542)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "KanbanBoard"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents tileView1 As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colCaption As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
End Class
