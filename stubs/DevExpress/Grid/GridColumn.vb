' Stand-in for DevExpress.XtraGrid.Columns (DevExpress WinForms suite, not served): grid columns; each drives one DataGridView column of its view's grid.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Private ReadOnly mColumn As GridColumn
        Private mAllowEdit As Boolean = True
        Friend Sub New(column As GridColumn)
            mColumn = column
        End Sub
        Public Property AllowEdit As Boolean
            Get
                Return mAllowEdit
            End Get
            Set(value As Boolean)
                mAllowEdit = value
                mColumn.Apply()
            End Set
        End Property
    End Class

    Public Class OptionsColumnEditForm
        Public Property UseEditorColRowSpan As Boolean
    End Class

    Public Class GridColumn
        Inherits Component
        Private mCaption As String
        Friend mVisibleIndex As Integer = -1
        Private mWidth As Integer = 75
        Private mGroupIndex As Integer = -1
        Friend mView As ColumnView
        Friend GridCol As DataGridViewColumn

        Public Sub New()
            OptionsColumn = New OptionsColumn(Me)
        End Sub

        Public Property Name As String
        Public Property Tag As Object
        Public Property FieldName As String
        Public ReadOnly Property OptionsColumn As OptionsColumn
        Public ReadOnly Property OptionsEditForm As New OptionsColumnEditForm
        ''' <summary>
        ''' Cell appearance and Image are stored only and never reach the DataGridView column, while
        ''' DevExpress paints cells and header with them.
        ''' </summary>
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        Public Property Image As Image
        ''' <summary>
        ''' Summary items are kept but never computed or drawn here, unlike the DevExpress grid.
        ''' </summary>
        Public ReadOnly Property Summary As New List(Of GridColumnSummaryItem)

        Public ReadOnly Property View As ColumnView
            Get
                Return mView
            End Get
        End Property

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                Apply()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                If value Then
                    VisibleIndex = If(mView Is Nothing, 0, mView.VisibleColumns.Count)
                Else
                    VisibleIndex = -1
                End If
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return mVisibleIndex
            End Get
            Set(value As Integer)
                If mView Is Nothing Then
                    mVisibleIndex = value
                    Return
                End If
                ' As in the grid: the column takes that place among the visible ones, which are numbered again from 0.
                Dim shown As List(Of GridColumn) = mView.VisibleColumns
                shown.Remove(Me)
                mVisibleIndex = -1
                If value >= 0 Then shown.Insert(Math.Min(value, shown.Count), Me)
                For i As Integer = 0 To shown.Count - 1
                    shown(i).mVisibleIndex = i
                Next
                mView.ArrangeColumns()
            End Set
        End Property

        Public Property Width As Integer
            Get
                If GridCol IsNot Nothing Then Return GridCol.Width
                Return mWidth
            End Get
            Set(value As Integer)
                mWidth = value
                If GridCol IsNot Nothing Then GridCol.Width = Math.Max(value, 2)
            End Set
        End Property

        ' Rows of one group stand together: the grid sorts on a grouped column.
        Public Property GroupIndex As Integer
            Get
                Return mGroupIndex
            End Get
            Set(value As Integer)
                mGroupIndex = value
                ' Only the sort is done: no group rows are drawn as in the DevExpress grid, and
                ' setting -1 leaves the sort in place.
                If value >= 0 Then SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            End Set
        End Property

        Public ReadOnly Property ColumnHandle As Integer
            Get
                If mView Is Nothing Then Return -1
                Return mView.Columns.IndexOf(Me)
            End Get
        End Property

        Public Property ColumnType As Type = GetType(Object)

        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
            Get
                If GridCol Is Nothing OrElse GridCol.DataGridView Is Nothing OrElse GridCol.DataGridView.SortedColumn IsNot GridCol Then Return DevExpress.Data.ColumnSortOrder.None
                Return If(GridCol.DataGridView.SortOrder = System.Windows.Forms.SortOrder.Descending, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
            End Get
            Set(value As DevExpress.Data.ColumnSortOrder)
                ' Setting None does nothing here, while DevExpress clears the column's sort; the
                ' DataGridView also sorts on one column at a time, where DevExpress can keep
                ' several.
                If GridCol Is Nothing OrElse GridCol.DataGridView Is Nothing OrElse value = DevExpress.Data.ColumnSortOrder.None Then Return
                GridCol.DataGridView.Sort(GridCol, If(value = DevExpress.Data.ColumnSortOrder.Descending, System.ComponentModel.ListSortDirection.Descending, System.ComponentModel.ListSortDirection.Ascending))
            End Set
        End Property

        Public Function GetCaption() As String
            If String.IsNullOrEmpty(mCaption) Then Return FieldName
            Return mCaption
        End Function

        Public Function GetTextCaption() As String
            Return GetCaption()
        End Function

        Friend Sub Apply()
            If GridCol Is Nothing Then Return
            GridCol.HeaderText = GetCaption()
            GridCol.ReadOnly = Not OptionsColumn.AllowEdit
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly mView As ColumnView
        Friend Sub New(view As ColumnView)
            mView = view
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                For Each c As GridColumn In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(columns As GridColumn())
            For Each c As GridColumn In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.mView = mView
            mView.SyncColumns()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c As GridColumn In Me
                c.mView = Nothing
            Next
            MyBase.ClearItems()
            mView.SyncColumns()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).mView = Nothing
            MyBase.RemoveItem(index)
            mView.SyncColumns()
        End Sub
    End Class

    Public Class TileViewColumn
        Inherits GridColumn
    End Class

    Public Class LayoutViewColumn
        Inherits GridColumn
        Public Sub New()
            mVisibleIndex = 0
        End Sub
        Public Property LayoutViewField As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    End Class
End Namespace
