' Stand-in for DevExpress.XtraGrid.Views.Grid (DevExpress WinForms suite, not served): the table view of a GridControl,
' its options (the ones that change behaviour act on the DataGridView), row/cell events and hit test.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum

    Public Class GridOptionsBehavior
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
        Public Property EditorShowMode As EditorShowMode
    End Class

    Public Class GridOptionsView
        Friend Changed As Action
        Private mShowColumnHeaders As Boolean = True
        Private mShowIndicator As Boolean = True
        Private mColumnAutoWidth As Boolean = True
        Public Property ShowColumnHeaders As Boolean
            Get
                Return mShowColumnHeaders
            End Get
            Set(value As Boolean)
                mShowColumnHeaders = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property ShowIndicator As Boolean
            Get
                Return mShowIndicator
            End Get
            Set(value As Boolean)
                mShowIndicator = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property ColumnAutoWidth As Boolean
            Get
                Return mColumnAutoWidth
            End Get
            Set(value As Boolean)
                mColumnAutoWidth = value
                Changed?.Invoke()
            End Set
        End Property
        ''' <summary>
        ''' In DevExpress, ShowGroupPanel shows the panel used for grouping. Here it is only stored,
        ''' like ShowGroupedColumns, the filter panel mode and the even and odd row flags, and none
        ''' of them changes what the DataGridView shows.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
    End Class

    Public Class GridOptionsSelection
        Friend Changed As Action
        Private mMultiSelect As Boolean
        Public Property MultiSelect As Boolean
            Get
                Return mMultiSelect
            End Get
            Set(value As Boolean)
                mMultiSelect = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Friend Changed As Action
        Private mAllowColumnMoving As Boolean = True
        Private mAllowColumnResizing As Boolean = True
        Private mAllowSort As Boolean = True
        Public Property AllowColumnMoving As Boolean
            Get
                Return mAllowColumnMoving
            End Get
            Set(value As Boolean)
                mAllowColumnMoving = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property AllowColumnResizing As Boolean
            Get
                Return mAllowColumnResizing
            End Get
            Set(value As Boolean)
                mAllowColumnResizing = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property AllowSort As Boolean
            Get
                Return mAllowSort
            End Get
            Set(value As Boolean)
                mAllowSort = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property ShowConditionalFormattingItem As Boolean
    End Class

    Public Class GridViewAppearances
        Public Sub New(view As GridView)
        End Sub
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As AppearanceObject
    End Class
    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
    End Class
    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    Public Class RowClickEventArgs
        Inherits MouseEventArgs
        Public Sub New(e As MouseEventArgs, rowHandle As Integer)
            MyBase.New(e.Button, e.Clicks, e.X, e.Y, e.Delta)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub RowClickEventHandler(sender As Object, e As RowClickEventArgs)

    Public Class IndicatorObjectInfoArgs
        Public Property DisplayText As String
        Public Property IsRowIndicator As Boolean
    End Class

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, info As IndicatorObjectInfoArgs, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Info = info
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As IndicatorObjectInfoArgs
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub RowIndicatorCustomDrawEventHandler(sender As Object, e As RowIndicatorCustomDrawEventArgs)

    Public Class GridView
        Inherits ColumnView

        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event RowClick As RowClickEventHandler
        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler
        Public Event ValidatingEditor As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventHandler
        Public Event InvalidValueException As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventHandler

        Public Sub New()
            OptionsBehavior.Changed = AddressOf ApplyOptions
            OptionsView.Changed = AddressOf ApplyOptions
            OptionsSelection.Changed = AddressOf ApplyOptions
            OptionsCustomization.Changed = AddressOf ApplyOptions
            Appearance = New GridViewAppearances(Me)
        End Sub

        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property Appearance As GridViewAppearances
        ''' <summary>
        ''' Group summaries are kept in this collection but are never computed or shown in this
        ''' stub.
        ''' </summary>
        Public ReadOnly Property GroupSummary As New GridGroupSummaryItemCollection
        Public Property GroupFormat As String = "{0}: [#image]{1} {2}"
        Public Property IndicatorWidth As Integer = -1
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        ''' <summary>
        ''' This stub never groups the rows on screen. Columns with a GroupIndex of zero or more are
        ''' only listed here in that order, while DevExpress shows them as nested group rows.
        ''' </summary>
        Public ReadOnly Property GroupedColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
            End Get
        End Property

        Friend Overrides Sub ApplyOptions()
            If Not IsShown Then Return
            Dim g As GridControl = GridControl
            g.ReadOnly = Not OptionsBehavior.Editable
            If OptionsBehavior.Editable Then
                For Each c As GridColumn In Columns
                    c.Apply()
                Next
            End If
            g.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
            g.RowHeadersVisible = OptionsView.ShowIndicator
            If IndicatorWidth > 0 Then g.RowHeadersWidth = IndicatorWidth
            g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            g.MultiSelect = OptionsSelection.MultiSelect
            g.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
            g.AllowUserToResizeColumns = OptionsCustomization.AllowColumnResizing
            For Each c As DataGridViewColumn In g.Columns
                c.SortMode = If(OptionsCustomization.AllowSort, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            Next
        End Sub

        Public Sub ExpandAllGroups()
            ' The DataGridView shows every row: no group is ever collapsed.
        End Sub

        Public Sub UpdateColumnsCustomization()
        End Sub

        Public Function CalcHitInfo(pt As Point) As ViewInfo.GridHitInfo
            Dim r As New ViewInfo.GridHitInfo
            If Not IsShown Then Return r
            Dim h As DataGridView.HitTestInfo = GridControl.HitTest(pt.X, pt.Y)
            r.RowHandle = If(h.RowIndex >= 0, h.RowIndex, Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle)
            If h.ColumnIndex >= 0 Then r.Column = ColumnOf(GridControl.Columns(h.ColumnIndex))
            r.InRowCell = h.Type = DataGridViewHitTestType.Cell
            r.InRow = h.RowIndex >= 0 AndAlso (r.InRowCell OrElse h.Type = DataGridViewHitTestType.RowHeader)
            Return r
        End Function

        Friend Overrides Sub OnGridCellMouseClick(e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 Then Return
            Dim pt As Point = GridControl.PointToClient(Control.MousePosition)
            ' Handled on these arguments is never read after the event. In DevExpress, setting it
            ' stops the view's default processing of the click.
            RaiseEvent RowClick(Me, New RowClickEventArgs(New MouseEventArgs(e.Button, e.Clicks, pt.X, pt.Y, e.Delta), e.RowIndex))
        End Sub

        ' A style handler that reads a cell's display text formats that cell again: those nested calls raise no style events.
        Private mInStyle As Boolean
        Friend Overrides Sub OnGridCellFormatting(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse mInStyle Then Return
            Dim a As New AppearanceObject
            a.BackColor = e.CellStyle.BackColor
            a.ForeColor = e.CellStyle.ForeColor
            a.Font = If(e.CellStyle.Font, GridControl.Font)
            mInStyle = True
            Try
                RaiseEvent RowStyle(Me, New RowStyleEventArgs(e.RowIndex, a))
                RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(e.RowIndex, ColumnOf(GridControl.Columns(e.ColumnIndex)), a))
            Finally
                mInStyle = False
            End Try
            If Not a.BackColor.IsEmpty Then e.CellStyle.BackColor = a.BackColor
            If Not a.ForeColor.IsEmpty Then e.CellStyle.ForeColor = a.ForeColor
            If a.Font IsNot Nothing Then e.CellStyle.Font = a.Font
        End Sub

        ' An edited cell's new text goes through ValidatingEditor; a rejected (or unreadable) value goes to InvalidValueException,
        ' which shows the error and keeps the editor open, unless its handler says to ignore it. True: the value may stand.
        Private Function ValidateEditor(value As Object, parseError As String) As Boolean
            Dim v As New DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs(value)
            RaiseEvent ValidatingEditor(Me, v)
            If v.Valid AndAlso parseError Is Nothing Then Return True
            Dim x As New DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs(If(v.Valid, parseError, v.ErrorText), value)
            RaiseEvent InvalidValueException(Me, x)
            If x.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.DisplayError Then MessageBox.Show(x.ErrorText, x.WindowCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return x.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.Ignore
        End Function

        Friend Overrides Sub OnGridCellValidating(e As DataGridViewCellValidatingEventArgs)
            If GridControl.IsCurrentCellInEditMode AndAlso Not ValidateEditor(e.FormattedValue, Nothing) Then e.Cancel = True
        End Sub

        Friend Overrides Sub OnGridDataError(e As DataGridViewDataErrorEventArgs)
            If Not GridControl.IsCurrentCellInEditMode OrElse GridControl.EditingControl Is Nothing Then Return
            If ValidateEditor(GridControl.EditingControl.Text, If(e.Exception Is Nothing, "", e.Exception.Message)) Then GridControl.CancelEdit()
        End Sub

        Friend Overrides Sub OnGridRowPostPaint(e As DataGridViewRowPostPaintEventArgs)
            If Not GridControl.RowHeadersVisible Then Return
            Dim info As New IndicatorObjectInfoArgs With {.IsRowIndicator = True, .DisplayText = ""}
            Dim a As New AppearanceObject
            Dim args As New RowIndicatorCustomDrawEventArgs(e.RowIndex, info, a)
            ' DevExpress also raises this event for indicator cells that are not rows, and it
            ' skips its own painting when Handled is set. This stub raises it only for row headers
            ' after they are painted and never reads Handled. It draws DisplayText over the header
            ' only when a handler filled it in.
            RaiseEvent CustomDrawRowIndicator(Me, args)
            If String.IsNullOrEmpty(info.DisplayText) Then Return
            Dim bounds As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, GridControl.RowHeadersWidth, e.RowBounds.Height)
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or If(a.TextOptions.HAlignment = HorzAlignment.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Right)
            TextRenderer.DrawText(e.Graphics, info.DisplayText, GridControl.RowHeadersDefaultCellStyle.Font, bounds, If(a.ForeColor.IsEmpty, GridControl.RowHeadersDefaultCellStyle.ForeColor, a.ForeColor), flags)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridHitInfo
        Public Property RowHandle As Integer = Global.DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property InRow As Boolean
        Public Property InRowCell As Boolean
    End Class
End Namespace
