' Stand-in for DevExpress.XtraGrid.Views.Tile and .Layout (DevExpress WinForms suite, not served): tile and card views,
' shown as plain rows of the same GridControl; item clicks, item customizing and card hit tests work on those rows.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Tile
    Public Enum TileViewLayoutMode
        [Default]
        List
        Kanban
    End Enum

    Public Class TileViewOptionsTiles
        Public Property IndentBetweenGroups As Integer
        Public Property IndentBetweenItems As Integer
        Public Property ItemSize As Size
        Public Property LayoutMode As TileViewLayoutMode
        Public Property Orientation As Orientation
        Public Property Padding As Padding
        Public Property RowCount As Integer
    End Class

    Public Class TileViewAppearances
        Public ReadOnly Property GroupText As New AppearanceObject
        Public ReadOnly Property ItemFocused As New AppearanceObject
    End Class

    Public Class TileViewItemElement
        Inherits DevExpress.XtraEditors.TileItemElement
        Public Property Column As GridColumn
    End Class

    Public Class TileViewItem
        Public Sub New(rowHandle As Integer, elements As List(Of TileViewItemElement))
            Me.RowHandle = rowHandle
            Me.Elements = elements
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Elements As List(Of TileViewItemElement)
    End Class

    Public Class TileViewItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As TileViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileViewItem
    End Class
    Public Delegate Sub TileViewItemClickEventHandler(sender As Object, e As TileViewItemClickEventArgs)

    Public Class TileViewItemCustomizeEventArgs
        Inherits EventArgs
        Public Sub New(item As TileViewItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As TileViewItem
        Public ReadOnly Property RowHandle As Integer
            Get
                Return Item.RowHandle
            End Get
        End Property
    End Class
    Public Delegate Sub TileViewItemCustomizeEventHandler(sender As Object, e As TileViewItemCustomizeEventArgs)

    ''' <summary>
    ''' DevExpress draws tiles built from the template. This stub shows each record as a plain
    ''' read-only row of the DataGridView. Of the template, only each element's column, font and
    ''' fore colour have any effect; element text is copied but never shown.
    ''' </summary>
    Public Class TileView
        Inherits ColumnView

        Public Event ItemClick As TileViewItemClickEventHandler
        Public Event ItemDoubleClick As TileViewItemClickEventHandler
        Public Event ItemCustomize As TileViewItemCustomizeEventHandler

        Public ReadOnly Property Appearance As New TileViewAppearances
        Public ReadOnly Property OptionsTiles As New TileViewOptionsTiles
        Public ReadOnly Property TileTemplate As New List(Of TileViewItemElement)
        Public ReadOnly Property TileColumns As New List(Of DevExpress.XtraEditors.TableLayout.TableColumnDefinition)
        Public ReadOnly Property TileRows As New List(Of DevExpress.XtraEditors.TableLayout.TableRowDefinition)
        Public ReadOnly Property TileSpans As New List(Of DevExpress.XtraEditors.TableLayout.TableSpan)

        ' One item a row, its elements copied from the template.
        Private Function CreateItem(rowHandle As Integer) As TileViewItem
            Dim els As New List(Of TileViewItemElement)
            For Each t As TileViewItemElement In TileTemplate
                Dim el As New TileViewItemElement With {.Column = t.Column, .Text = t.Text}
                el.Appearance.Normal.Font = t.Appearance.Normal.Font
                el.Appearance.Normal.ForeColor = t.Appearance.Normal.ForeColor
                els.Add(el)
            Next
            Return New TileViewItem(rowHandle, els)
        End Function

        Friend Overrides Sub ApplyOptions()
            If IsShown Then GridControl.ReadOnly = True
        End Sub

        Friend Overrides Sub OnGridCellMouseClick(e As DataGridViewCellMouseEventArgs)
            If e.RowIndex >= 0 Then RaiseEvent ItemClick(Me, New TileViewItemClickEventArgs(CreateItem(e.RowIndex)))
        End Sub

        Friend Overrides Sub OnGridCellMouseDoubleClick(e As DataGridViewCellMouseEventArgs)
            If e.RowIndex >= 0 Then RaiseEvent ItemDoubleClick(Me, New TileViewItemClickEventArgs(CreateItem(e.RowIndex)))
        End Sub

        Friend Overrides Sub OnGridCellFormatting(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim item As TileViewItem = CreateItem(e.RowIndex)
            ' ItemCustomize is raised for every cell the DataGridView formats, so it fires several
            ' times per row and again on each repaint. The item given to handlers is rebuilt from
            ' the template each time, so changes made in one call do not carry over.
            RaiseEvent ItemCustomize(Me, New TileViewItemCustomizeEventArgs(item))
            Dim col As GridColumn = ColumnOf(GridControl.Columns(e.ColumnIndex))
            Dim el As TileViewItemElement = item.Elements.FirstOrDefault(Function(x) x.Column Is col AndAlso col IsNot Nothing)
            If el Is Nothing Then Return
            If el.Appearance.Normal.Font IsNot Nothing Then e.CellStyle.Font = el.Appearance.Normal.Font
            If Not el.Appearance.Normal.ForeColor.IsEmpty Then e.CellStyle.ForeColor = el.Appearance.Normal.ForeColor
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Layout
    Public Enum LayoutViewMode
        SingleRecord
        Row
        Column
        MultiRow
        MultiColumn
        Carousel
    End Enum

    Public Class LayoutViewOptionsView
        Public Property ShowCardExpandButton As Boolean = True
        Public Property ViewMode As LayoutViewMode
    End Class

    Public Class LayoutViewOptionsBehavior
        Friend Changed As Action
        Private mEditable As Boolean = True
        Public Property Editable As Boolean
            Get
                Return mEditable
            End Get
            Set(value As Boolean)
                mEditable = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    Public Class LayoutViewAppearances
        Public ReadOnly Property FieldValue As New AppearanceObject
    End Class

    Public Class LayoutViewField
        Inherits DevExpress.XtraLayout.LayoutControlItem
        Public Property EditorPreferredWidth As Integer
    End Class

    Public Class LayoutViewCard
        Inherits DevExpress.XtraLayout.LayoutControlGroup
    End Class

    ''' <summary>
    ''' DevExpress lays records out as cards according to ViewMode, CardMinSize and TemplateCard. In
    ''' this stub those are only stored, and each record stays a DataGridView row.
    ''' </summary>
    Public Class LayoutView
        Inherits ColumnView

        Public Sub New()
            OptionsBehavior.Changed = AddressOf ApplyOptions
        End Sub

        Public ReadOnly Property Appearance As New LayoutViewAppearances
        Public ReadOnly Property OptionsView As New LayoutViewOptionsView
        Public ReadOnly Property OptionsBehavior As New LayoutViewOptionsBehavior
        Public ReadOnly Property HiddenItems As New List(Of DevExpress.XtraLayout.BaseLayoutItem)
        Public Property CardMinSize As Size
        Public Property TemplateCard As LayoutViewCard

        Friend Overrides Sub ApplyOptions()
            If IsShown Then GridControl.ReadOnly = Not OptionsBehavior.Editable
        End Sub

        ' A card shows every column whose field is not among the hidden items.
        Friend Overrides Function IsColumnShown(column As GridColumn) As Boolean
            Dim c As LayoutViewColumn = TryCast(column, LayoutViewColumn)
            Return c Is Nothing OrElse c.LayoutViewField Is Nothing OrElse Not HiddenItems.Contains(c.LayoutViewField)
        End Function

        Public Function CalcHitInfo(pt As Point) As ViewInfo.LayoutViewHitInfo
            Dim r As New ViewInfo.LayoutViewHitInfo
            If Not IsShown Then Return r
            Dim h As DataGridView.HitTestInfo = GridControl.HitTest(pt.X, pt.Y)
            r.RowHandle = If(h.RowIndex >= 0, h.RowIndex, Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle)
            r.InCard = h.RowIndex >= 0
            If h.ColumnIndex >= 0 Then r.Column = ColumnOf(GridControl.Columns(h.ColumnIndex))
            Return r
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Layout.ViewInfo
    Public Class LayoutViewHitInfo
        Public Property RowHandle As Integer = Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property InCard As Boolean
    End Class
End Namespace
