' Stand-in for DevExpress.XtraGrid (DevExpress WinForms suite, not served): GridControl over a DataGridView; its MainView
' (a GridView, TileView, LayoutView...) sets up the columns and answers for rows, focus, selection and events.
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    ''' <summary>
    ''' Unlike the DevExpress GridControl, which does not derive from DataGridView, this stub is a
    ''' DataGridView. Its rows, columns, hit tests and editing come from the WinForms grid, and the
    ''' views read them back from it.
    ''' </summary>
    Public Class GridControl
        Inherits DataGridView
        Implements DevExpress.XtraEditors.ISearchControlClient
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const AutoFilterRowHandle As Integer = -2147483646
        Private mMainView As BaseView

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            BackgroundColor = SystemColors.Window
            BindingContext = New BindingContext()
        End Sub

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        Public Property MenuManager As Object

        Public ReadOnly Property LevelTree As GridLevelNode
            Get
                Return New GridLevelNode With {.LevelTemplate = mMainView, .IsRootLevel = True}
            End Get
        End Property

        Public Property MainView As BaseView
            Get
                Return mMainView
            End Get
            Set(value As BaseView)
                mMainView = value
                If value Is Nothing Then Return
                If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                If value.GridControl IsNot Me Then value.GridControl = Me
                value.Attach()
            End Set
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                If mMainView Is Nothing Then MainView = New Views.Grid.GridView()
                mMainView.BeforeBind(value)
                If value Is MyBase.DataSource Then MyBase.DataSource = Nothing
                MyBase.DataSource = value
            End Set
        End Property

        ' A search control's text keeps the rows that hold it in some column (the bound table's view is filtered).
        Public Sub ApplyFindFilter(text As String) Implements DevExpress.XtraEditors.ISearchControlClient.ApplyFindFilter
            ' The DevExpress find filter is applied inside the view. This stub instead writes
            ' RowFilter on the bound DataView, so every other binding to that DataView sees the
            ' same reduced rows. Sources whose list is not a DataView are never filtered.
            If MyBase.DataSource Is Nothing Then Return
            Dim v As DataView = TryCast(CType(BindingContext(MyBase.DataSource, DataMember), CurrencyManager).List, DataView)
            If v Is Nothing Then Return
            If String.IsNullOrEmpty(text) Then
                v.RowFilter = ""
                Return
            End If
            Dim pattern As String = "'%" & System.Text.RegularExpressions.Regex.Replace(text.Replace("'", "''"), "[\[\]%*]", "[$0]") & "%'"
            v.RowFilter = String.Join(" OR ", v.Table.Columns.Cast(Of DataColumn)().Where(Function(c) c.DataType IsNot GetType(Byte())).Select(Function(c) "CONVERT([" & c.ColumnName.Replace("]", "\]") & "], 'System.String') LIKE " & pattern))
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If mMainView IsNot Nothing Then mMainView.OnGridClick(e)
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            If mMainView IsNot Nothing Then mMainView.OnGridDoubleClick(e)
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If mMainView IsNot Nothing Then mMainView.OnGridMouseDown(e)
        End Sub
        Protected Overrides Sub OnCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If mMainView IsNot Nothing Then mMainView.OnGridCellMouseClick(e)
        End Sub
        Protected Overrides Sub OnCellMouseDoubleClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseDoubleClick(e)
            If mMainView IsNot Nothing Then mMainView.OnGridCellMouseDoubleClick(e)
        End Sub
        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If mMainView IsNot Nothing Then mMainView.OnGridCurrentCellChanged()
        End Sub
        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If mMainView IsNot Nothing Then mMainView.OnGridCellValueChanged(e)
        End Sub
        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If mMainView IsNot Nothing Then mMainView.OnGridCellFormatting(e)
        End Sub
        Protected Overrides Sub OnRowPostPaint(e As DataGridViewRowPostPaintEventArgs)
            MyBase.OnRowPostPaint(e)
            If mMainView IsNot Nothing Then mMainView.OnGridRowPostPaint(e)
        End Sub
        Protected Overrides Sub OnCellValidating(e As DataGridViewCellValidatingEventArgs)
            MyBase.OnCellValidating(e)
            If mMainView IsNot Nothing Then mMainView.OnGridCellValidating(e)
        End Sub
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            MyBase.OnDataError(False, e)
            If mMainView IsNot Nothing Then mMainView.OnGridDataError(e)
        End Sub
    End Class

    Public Class ControlNavigator
        Public Property Margin As Padding
    End Class

    Public Class GridLevelNode
        Public Property LevelTemplate As BaseView
        Public Property RelationName As String
        Public ReadOnly Property Nodes As New List(Of GridLevelNode)
        Public Property IsRootLevel As Boolean
        Public ReadOnly Property HasChildren As Boolean
            Get
                Return Nodes.Count > 0
            End Get
        End Property
    End Class

    Public Class GridFormatRule
        Public Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public Property Rule As Object
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As DevExpress.Data.SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
        Public Property Tag As Object
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Property ShowInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
    End Class

    Public Class GridSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridSummaryItem)
        Public Overloads Function Add(summaryType As DevExpress.Data.SummaryItemType, fieldName As String) As GridSummaryItem
            Return Add(summaryType, fieldName, Nothing)
        End Function
        Public Overloads Function Add(summaryType As DevExpress.Data.SummaryItemType, fieldName As String, showInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn) As GridSummaryItem
            Dim s As New GridGroupSummaryItem With {.SummaryType = summaryType, .FieldName = fieldName, .ShowInGroupColumnFooter = showInGroupColumnFooter, .DisplayFormat = "{0}"}
            Add(s)
            Return s
        End Function
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits GridSummaryItemCollection
    End Class
End Namespace
