' Stand-in for DevExpress.XtraGrid.Views.Base (DevExpress WinForms suite, not served): the views that show a GridControl's
' data; a view drives the GridControl's DataGridView (columns, focused row, selection, cell values, export, events).
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private mGrid As GridControl

        Public Property Name As String
        Public Property Tag As Object
        ''' <summary>
        ''' PaintStyleName is only stored here and changes nothing in how the grid is drawn.
        ''' </summary>
        Public Property PaintStyleName As String

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler

        Public Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(value As GridControl)
                mGrid = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me
            End Set
        End Property

        Public Sub Focus()
            If mGrid IsNot Nothing Then mGrid.Focus()
        End Sub

        Public ReadOnly Property DataSource As Object
            Get
                If mGrid Is Nothing Then Return Nothing
                Return mGrid.DataSource
            End Get
        End Property

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return mGrid IsNot Nothing AndAlso mGrid.MainView Is Me
            End Get
        End Property

        Friend Overridable Sub Attach()
        End Sub
        Friend Overridable Sub OnGridClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Friend Overridable Sub OnGridDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Friend Overridable Sub OnGridMouseDown(e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub
        Friend Overridable Sub OnGridCellMouseClick(e As DataGridViewCellMouseEventArgs)
        End Sub
        Friend Overridable Sub OnGridCellMouseDoubleClick(e As DataGridViewCellMouseEventArgs)
        End Sub
        Friend Overridable Sub OnGridCurrentCellChanged()
        End Sub
        Friend Overridable Sub OnGridCellValueChanged(e As DataGridViewCellEventArgs)
        End Sub
        Friend Overridable Sub OnGridCellFormatting(e As DataGridViewCellFormattingEventArgs)
        End Sub
        Friend Overridable Sub OnGridRowPostPaint(e As DataGridViewRowPostPaintEventArgs)
        End Sub
        Friend Overridable Sub OnGridCellValidating(e As DataGridViewCellValidatingEventArgs)
        End Sub
        Friend Overridable Sub OnGridDataError(e As DataGridViewDataErrorEventArgs)
        End Sub
        Friend Overridable Sub BeforeBind(dataSource As Object)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ColumnView
        Inherits BaseView
        Private mSyncing As Integer
        Private mPrevFocused As Integer = Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Private mSettingValue As Boolean
        Private mRebuilding As Boolean

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        ''' <summary>
        ''' Rules in FormatRules are never applied and ActiveFilterString never filters rows in this
        ''' stub, whereas the real view formats cells by its rules and shows only the rows matching
        ''' its filter string.
        ''' </summary>
        Public ReadOnly Property FormatRules As New List(Of GridFormatRule)
        Public Property ActiveFilterString As String = ""

        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible AndAlso IsColumnShown(c)).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property

        ''' <summary>
        ''' At most one column comes back here, the one the DataGridView is sorted by; the real view
        ''' can sort by several columns at once and lists them all.
        ''' </summary>
        Public ReadOnly Property SortedColumns As List(Of GridColumn)
            Get
                Dim r As New List(Of GridColumn)
                If IsShown AndAlso GridControl.SortedColumn IsNot Nothing Then
                    r.AddRange(Columns.Where(Function(c) c.GridCol Is GridControl.SortedColumn))
                End If
                Return r
            End Get
        End Property

        ' The DataGridView columns follow the view's columns: one bound column per GridColumn, in VisibleIndex order.
        Friend Sub SyncColumns()
            If mSyncing > 0 OrElse Not IsShown Then Return
            Dim g As GridControl = GridControl
            Dim keep As Integer = g.CurrentCellAddress.Y
            mRebuilding = True
            g.AutoGenerateColumns = False
            g.Columns.Clear()
            Dim shown As List(Of GridColumn) = VisibleColumns
            For Each c As GridColumn In shown.Concat(Columns.Where(Function(x) Not shown.Contains(x))).ToList()
                Dim dc As DataGridViewColumn
                If c.ColumnType Is GetType(Boolean) Then
                    dc = New DataGridViewCheckBoxColumn()
                ElseIf GetType(Image).IsAssignableFrom(c.ColumnType) OrElse c.ColumnType Is GetType(Byte()) Then
                    dc = New DataGridViewImageColumn()
                Else
                    dc = New DataGridViewTextBoxColumn()
                End If
                dc.DataPropertyName = c.FieldName
                dc.Name = If(c.Name, c.FieldName)
                dc.Width = Math.Max(c.Width, 2)
                c.GridCol = dc
                g.Columns.Add(dc)
                c.Apply()
            Next
            ArrangeColumns()
            ApplyOptions()
            mRebuilding = False
            If keep >= 0 Then FocusedRowHandle = keep
        End Sub

        Friend Sub ArrangeColumns()
            If mSyncing > 0 OrElse Not IsShown Then Return
            ' The grid's columns stand in VisibleIndex order (rebuilt when that order changes), hidden ones last.
            Dim shown As List(Of GridColumn) = VisibleColumns
            For i As Integer = 0 To shown.Count - 1
                If shown(i).GridCol Is Nothing OrElse shown(i).GridCol.Index <> i Then
                    SyncColumns()
                    Return
                End If
            Next
            For Each c As GridColumn In Columns
                If c.GridCol IsNot Nothing Then c.GridCol.Visible = shown.Contains(c)
            Next
        End Sub

        Friend Overridable Sub ApplyOptions()
        End Sub

        Friend Overridable Function IsColumnShown(column As GridColumn) As Boolean
            Return True
        End Function

        Friend Sub PopulateColumns(dataSource As Object)
            mSyncing += 1
            Try
                Dim i As Integer = 0
                For Each pd As PropertyDescriptor In ListBindingHelper.GetListItemProperties(dataSource)
                    Dim c As New GridColumn With {.FieldName = pd.Name, .Caption = pd.DisplayName, .ColumnType = pd.PropertyType}
                    c.mVisibleIndex = i
                    Columns.Add(c)
                    i += 1
                Next
            Finally
                mSyncing -= 1
            End Try
        End Sub

        Friend Overrides Sub BeforeBind(dataSource As Object)
            If dataSource Is Nothing Then Return
            If Columns.Count = 0 Then PopulateColumns(dataSource)
            For Each pd As PropertyDescriptor In ListBindingHelper.GetListItemProperties(dataSource)
                Dim c As GridColumn = Columns(pd.Name)
                If c IsNot Nothing Then c.ColumnType = pd.PropertyType
            Next
            SyncColumns()
        End Sub

        Friend Overrides Sub Attach()
            SyncColumns()
            mPrevFocused = FocusedRowHandle
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                If Not IsShown Then Return 0
                Return GridControl.Rows.Count - If(GridControl.AllowUserToAddRows, 1, 0)
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                If Not IsShown Then Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
                Dim r As Integer = GridControl.CurrentCellAddress.Y
                If r >= 0 Then Return r
                If RowCount > 0 Then Return 0
                Return Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
            End Get
            Set(value As Integer)
                ' Negative and out-of-range handles are ignored here; the real view also focuses
                ' negative handles, which it uses for group rows and the new-item row.
                If Not IsShown OrElse value < 0 OrElse value >= RowCount Then Return
                Dim col As GridColumn = VisibleColumns.FirstOrDefault(Function(c) c.GridCol IsNot Nothing)
                If col Is Nothing Then Return
                GridControl.CurrentCell = GridControl.Rows(value).Cells(col.GridCol.Index)
                GridControl.ClearSelection()
                GridControl.Rows(value).Selected = True
                OnGridCurrentCellChanged()
            End Set
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                If Not IsShown OrElse GridControl.CurrentCell Is Nothing Then Return VisibleColumns.FirstOrDefault()
                Return ColumnOf(GridControl.CurrentCell.OwningColumn)
            End Get
            Set(value As GridColumn)
                If Not IsShown OrElse value Is Nothing OrElse value.GridCol Is Nothing OrElse Not value.Visible Then Return
                Dim r As Integer = FocusedRowHandle
                If r >= 0 Then GridControl.CurrentCell = GridControl.Rows(r).Cells(value.GridCol.Index)
            End Set
        End Property

        Friend Function ColumnOf(dc As DataGridViewColumn) As GridColumn
            Return Columns.FirstOrDefault(Function(c) c.GridCol Is dc)
        End Function

        Friend Function GetRow(rowHandle As Integer) As Object
            If Not IsShown OrElse rowHandle < 0 OrElse rowHandle >= RowCount Then Return Nothing
            Return GridControl.Rows(rowHandle).DataBoundItem
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim v As DataRowView = TryCast(GetRow(rowHandle), DataRowView)
            If v Is Nothing Then Return Nothing
            Return v.Row
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim item As Object = GetRow(rowHandle)
            If item Is Nothing Then
                Dim c As GridColumn = Columns(fieldName)
                If c Is Nothing OrElse c.GridCol Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= RowCount Then Return Nothing
                Return GridControl.Rows(rowHandle).Cells(c.GridCol.Index).Value
            End If
            Dim v As DataRowView = TryCast(item, DataRowView)
            If v IsNot Nothing Then
                If Not v.DataView.Table.Columns.Contains(fieldName) Then Return Nothing
                Return v(fieldName)
            End If
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(fieldName, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(item)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column IsNot Nothing AndAlso column.GridCol IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < RowCount Then
                Dim f As Object = GridControl.Rows(rowHandle).Cells(column.GridCol.Index).FormattedValue
                If TypeOf f Is String Then Return CStr(f)
            End If
            Dim v As Object = GetRowCellValue(rowHandle, column)
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            Return v.ToString()
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Dim c As GridColumn = Columns(fieldName)
            If c IsNot Nothing Then Return GetRowCellDisplayText(rowHandle, c)
            Dim v As Object = GetRowCellValue(rowHandle, fieldName)
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            Return v.ToString()
        End Function

        Public Function GetFocusedDisplayText() As String
            Return GetRowCellDisplayText(FocusedRowHandle, FocusedColumn)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim item As Object = GetRow(rowHandle)
            Dim c As GridColumn = Columns(fieldName)
            mSettingValue = True
            Try
                Dim v As DataRowView = TryCast(item, DataRowView)
                If v IsNot Nothing Then
                    v(fieldName) = If(value, DBNull.Value)
                    v.EndEdit()
                ElseIf item IsNot Nothing Then
                    TypeDescriptor.GetProperties(item).Find(fieldName, True).SetValue(item, value)
                ElseIf c IsNot Nothing AndAlso c.GridCol IsNot Nothing Then
                    GridControl.Rows(rowHandle).Cells(c.GridCol.Index).Value = value
                Else
                    Return
                End If
                If IsShown Then GridControl.InvalidateRow(rowHandle)
            Finally
                mSettingValue = False
            End Try
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, c, value))
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            SetRowCellValue(rowHandle, column.FieldName, value)
        End Sub

        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Function GetSelectedRows() As Integer()
            If Not IsShown Then Return New Integer() {}
            Dim r As List(Of Integer) = GridControl.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(x) x.Index).Where(Function(i) i < RowCount).OrderBy(Function(i) i).ToList()
            If r.Count = 0 AndAlso FocusedRowHandle >= 0 Then r.Add(FocusedRowHandle)
            Return r.ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub DeleteRow(rowHandle As Integer)
            Dim v As DataRowView = TryCast(GetRow(rowHandle), DataRowView)
            If v IsNot Nothing Then
                v.Delete()
            ElseIf IsShown AndAlso rowHandle >= 0 AndAlso rowHandle < RowCount Then
                GridControl.Rows.RemoveAt(rowHandle)
            End If
        End Sub

        Public Sub BestFitColumns()
            If IsShown Then GridControl.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Public Sub ShowEditor()
            If IsShown AndAlso GridControl.CurrentCell IsNot Nothing Then GridControl.BeginEdit(True)
        End Sub

        Public Sub HideEditor()
            If IsShown Then GridControl.CancelEdit()
        End Sub

        Public Sub ExportToXls(filePath As String)
            Dim cols As List(Of GridColumn) = VisibleColumns
            Dim rows As New List(Of Object())
            For r As Integer = 0 To RowCount - 1
                Dim h As Integer = r
                rows.Add(cols.Select(Function(c) GetRowCellValue(h, c)).ToArray())
            Next
            XlsExport.Write(filePath, cols.Select(Function(c) c.GetCaption()).ToList(), rows)
        End Sub

        Friend Overrides Sub OnGridCurrentCellChanged()
            If mRebuilding Then Return
            Dim h As Integer = FocusedRowHandle
            If h = mPrevFocused Then Return
            Dim prev As Integer = mPrevFocused
            mPrevFocused = h
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, h))
        End Sub

        Friend Overrides Sub OnGridCellValueChanged(e As DataGridViewCellEventArgs)
            If mSettingValue OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c As GridColumn = ColumnOf(GridControl.Columns(e.ColumnIndex))
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(e.RowIndex, c, GridControl.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
        End Sub
    End Class
End Namespace
