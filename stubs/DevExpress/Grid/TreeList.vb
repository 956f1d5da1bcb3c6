' Stand-in for DevExpress.XtraTreeList (DevExpress WinForms suite, not served): TreeList over a TreeView; a bound table
' becomes a tree through KeyFieldName / ParentFieldName, and each node answers for its record's values.
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTreeList
    Public Class FocusedNodeChangedEventArgs
        Inherits EventArgs
        Public Sub New(node As TreeListNode, oldNode As TreeListNode)
            Me.Node = node
            Me.OldNode = oldNode
        End Sub
        Public ReadOnly Property Node As TreeListNode
        Public ReadOnly Property OldNode As TreeListNode
    End Class
    Public Delegate Sub FocusedNodeChangedEventHandler(sender As Object, e As FocusedNodeChangedEventArgs)

    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class TreeListOptionsMenu
        Public Property ShowConditionalFormattingItem As Boolean
    End Class

    Public Class TreeListOptionsView
        Private ReadOnly mTree As TreeList
        Friend Sub New(tree As TreeList)
            mTree = tree
        End Sub
        Public Property ShowCheckBoxes As Boolean
            Get
                Return mTree.CheckBoxes
            End Get
            Set(value As Boolean)
                mTree.CheckBoxes = value
            End Set
        End Property
        ''' <summary>
        ''' ShowColumns and ShowIndicator are only stored here and change nothing on screen; the
        ''' real TreeList hides its column headers or its row indicator when they are set to False.
        ''' </summary>
        Public Property ShowColumns As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class

    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize, DevExpress.XtraEditors.ISearchControlClient
        Private mDataSource As Object
        Private mKeyFieldName As String = "ID"
        Private mParentFieldName As String = "ParentID"
        Private mOldNode As TreeListNode
        Private mBuilding As Boolean
        Private mFindText As String = ""

        Public Event FocusedNodeChanged As FocusedNodeChangedEventHandler

        Public Sub New()
            Columns = New TreeListColumnCollection(Me)
            OptionsView = New TreeListOptionsView(Me)
            HideSelection = False
            FullRowSelect = True
        End Sub

        Public ReadOnly Property Columns As TreeListColumnCollection
        Public ReadOnly Property OptionsView As TreeListOptionsView
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior
        Public ReadOnly Property OptionsMenu As New TreeListOptionsMenu
        ''' <summary>
        ''' Rules added to FormatRules are never applied in this stub, whereas the real TreeList
        ''' paints nodes according to its conditional formatting rules.
        ''' </summary>
        Public ReadOnly Property FormatRules As New List(Of StyleFormatConditions.TreeListFormatRule)
        ''' <summary>
        ''' IndicatorWidth is only stored here and has no effect on layout, unlike the real
        ''' TreeList, where it sizes the indicator panel.
        ''' </summary>
        Public Property IndicatorWidth As Integer = -1
        Public Property SelectImageList As Object

        Public Shadows ReadOnly Property Nodes As TreeListNodes
            Get
                Return New TreeListNodes(MyBase.Nodes)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                Dim oldList As IBindingList = TryCast(ListBindingHelper.GetList(mDataSource), IBindingList)
                If oldList IsNot Nothing Then RemoveHandler oldList.ListChanged, AddressOf OnListChanged
                mDataSource = value
                Dim newList As IBindingList = TryCast(ListBindingHelper.GetList(value), IBindingList)
                If newList IsNot Nothing Then AddHandler newList.ListChanged, AddressOf OnListChanged
                If Columns.Count = 0 AndAlso value IsNot Nothing Then
                    For Each pd As PropertyDescriptor In ListBindingHelper.GetListItemProperties(value)
                        Columns.Add(New TreeListColumn With {.FieldName = pd.Name, .Caption = pd.DisplayName})
                    Next
                End If
                RefreshDataSource()
            End Set
        End Property

        Public Property KeyFieldName As String
            Get
                Return mKeyFieldName
            End Get
            Set(value As String)
                mKeyFieldName = value
                RefreshDataSource()
            End Set
        End Property

        Public Property ParentFieldName As String
            Get
                Return mParentFieldName
            End Get
            Set(value As String)
                mParentFieldName = value
                RefreshDataSource()
            End Set
        End Property

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If Not mBuilding Then RefreshDataSource()
        End Sub

        ' Builds the nodes: a record whose parent field holds another record's key becomes that record's child.
        Friend Sub RefreshDataSource()
            Dim focusedKey As Object = If(FocusedNode Is Nothing, Nothing, FocusedNode.GetValue(mKeyFieldName))
            Dim refocus As TreeListNode = Nothing
            BeginUpdate()
            mBuilding = True
            Try
                MyBase.Nodes.Clear()
                mOldNode = Nothing
                If mDataSource Is Nothing Then Return
                Dim list As IList = TryCast(ListBindingHelper.GetList(mDataSource), IList)
                If list Is Nothing Then Return
                Dim byKey As New Dictionary(Of String, TreeListNode)
                Dim all As New List(Of TreeListNode)
                For Each item As Object In list
                    Dim n As New TreeListNode(Me, item)
                    all.Add(n)
                    Dim k As Object = n.GetValue(mKeyFieldName)
                    If k IsNot Nothing AndAlso k IsNot DBNull.Value AndAlso Not byKey.ContainsKey(k.ToString()) Then byKey.Add(k.ToString(), n)
                Next
                For Each n As TreeListNode In all
                    Dim p As Object = n.GetValue(mParentFieldName)
                    Dim parent As TreeListNode = Nothing
                    If p IsNot Nothing AndAlso p IsNot DBNull.Value AndAlso byKey.TryGetValue(p.ToString(), parent) AndAlso parent IsNot n Then
                        parent.Nodes.Add(n)
                    Else
                        MyBase.Nodes.Add(n)
                    End If
                Next
                If mFindText <> "" Then Prune(MyBase.Nodes)
                For Each n As TreeListNode In all
                    n.Text = n.RowText()
                    If n.TreeView Is Nothing Then Continue For
                    If refocus Is Nothing AndAlso focusedKey IsNot Nothing AndAlso Equals(n.GetValue(mKeyFieldName), focusedKey) Then refocus = n
                Next
            Finally
                mBuilding = False
                EndUpdate()
            End Try
            If refocus IsNot Nothing Then
                mOldNode = refocus
                SelectedNode = refocus
            ElseIf MyBase.Nodes.Count > 0 Then
                SelectedNode = MyBase.Nodes(0)
            End If
            OnAfterSelect(New TreeViewEventArgs(SelectedNode))
        End Sub

        ' A search control's text keeps the nodes whose shown values hold it, with their parents.
        Public Sub ApplyFindFilter(text As String) Implements DevExpress.XtraEditors.ISearchControlClient.ApplyFindFilter
            mFindText = If(text, "")
            RefreshDataSource()
            If mFindText <> "" Then ExpandAll()
        End Sub

        Private Function Prune(nodes As TreeNodeCollection) As Boolean
            Dim any As Boolean = False
            For Each n As TreeListNode In nodes.OfType(Of TreeListNode)().ToList()
                If Prune(n.Nodes.Inner) OrElse n.RowText().IndexOf(mFindText, StringComparison.OrdinalIgnoreCase) >= 0 Then
                    any = True
                Else
                    n.Remove()
                End If
            Next
            Return any
        End Function

        Friend Sub RefreshTexts()
            For Each n As TreeListNode In AllNodes()
                n.Text = n.RowText()
            Next
        End Sub

        Friend Function AllNodes() As List(Of TreeListNode)
            Dim r As New List(Of TreeListNode)
            Dim walk As Action(Of TreeNodeCollection) = Nothing
            walk = Sub(c As TreeNodeCollection)
                       For Each n As TreeNode In c
                           Dim t As TreeListNode = TryCast(n, TreeListNode)
                           If t IsNot Nothing Then r.Add(t)
                           walk(n.Nodes)
                       Next
                   End Sub
            walk(MyBase.Nodes)
            Return r
        End Function

        Friend Function IsKeyField(fieldName As String) As Boolean
            Return String.Equals(fieldName, mKeyFieldName, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(fieldName, mParentFieldName, StringComparison.OrdinalIgnoreCase)
        End Function

        Public Property FocusedNode As TreeListNode
            Get
                Return TryCast(SelectedNode, TreeListNode)
            End Get
            Set(value As TreeListNode)
                SelectedNode = value
            End Set
        End Property

        ''' <summary>
        ''' Always the first visible column in this stub, with no setter; the real TreeList tracks
        ''' the column of the focused cell and lets code change it.
        ''' </summary>
        Public ReadOnly Property FocusedColumn As TreeListColumn
            Get
                Return Columns.VisibleColumns.FirstOrDefault()
            End Get
        End Property

        Public Function GetColumnByColumnHandle(columnHandle As Integer) As TreeListColumn
            If columnHandle < 0 OrElse columnHandle >= Columns.Count Then Return Nothing
            Return Columns(columnHandle)
        End Function

        Public Function GetDataRecordByNode(node As TreeListNode) As Object
            If node Is Nothing Then Return Nothing
            Return node.Record
        End Function

        Public Function GetRowCellValue(node As TreeListNode, column As TreeListColumn) As Object
            If node Is Nothing Then Return Nothing
            Return node.GetValue(column)
        End Function

        Public Function GetRowCellValue(node As TreeListNode, fieldName As String) As Object
            If node Is Nothing Then Return Nothing
            Return node.GetValue(fieldName)
        End Function

        Public Sub DeleteNode(node As TreeListNode)
            If node Is Nothing Then Return
            Dim v As DataRowView = TryCast(node.Record, DataRowView)
            node.Remove()
            If v IsNot Nothing Then v.Delete()
        End Sub

        ''' <summary>
        ''' An empty body here; the real TreeList resizes its columns to fit their content.
        ''' </summary>
        Public Sub BestFitColumns()
        End Sub

        Public Sub ExportToXls(filePath As String)
            Dim cols As List(Of TreeListColumn) = Columns.VisibleColumns
            Dim rows As New List(Of Object())
            For Each n As TreeListNode In AllNodes()
                Dim node As TreeListNode = n
                rows.Add(cols.Select(Function(c) node.GetValue(c)).ToArray())
            Next
            DevExpress.XtraGrid.XlsExport.Write(filePath, cols.Select(Function(c) c.GetCaption()).ToList(), rows)
        End Sub

        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            If mBuilding Then Return
            Dim n As TreeListNode = FocusedNode
            If n Is mOldNode Then Return
            Dim old As TreeListNode = mOldNode
            mOldNode = n
            RaiseEvent FocusedNodeChanged(Me, New FocusedNodeChangedEventArgs(n, old))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNode
        Inherits TreeNode
        Private ReadOnly mTree As TreeList

        Public Sub New(tree As TreeList, record As Object)
            mTree = tree
            Me.Record = record
        End Sub

        Friend ReadOnly Property Record As Object

        Public Shadows ReadOnly Property Nodes As TreeListNodes
            Get
                Return New TreeListNodes(MyBase.Nodes)
            End Get
        End Property

        Public ReadOnly Property HasChildren As Boolean
            Get
                Return MyBase.Nodes.Count > 0
            End Get
        End Property

        Public ReadOnly Property ParentNode As TreeListNode
            Get
                Return TryCast(Parent, TreeListNode)
            End Get
        End Property

        Public Property SelectImageIndex As Integer
            Get
                Return SelectedImageIndex
            End Get
            Set(value As Integer)
                SelectedImageIndex = value
            End Set
        End Property

        ''' <summary>
        ''' Only Checked and Unchecked exist in this stub: setting Indeterminate leaves the node
        ''' unchecked, and reading never gives it back, whereas a real TreeListNode keeps the
        ''' Indeterminate state.
        ''' </summary>
        Public Property CheckState As CheckState
            Get
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = (value = CheckState.Checked)
            End Set
        End Property

        Public Function GetValue(fieldName As String) As Object
            Dim v As DataRowView = TryCast(Record, DataRowView)
            If v IsNot Nothing Then
                If Not v.DataView.Table.Columns.Contains(fieldName) Then Return Nothing
                Return v(fieldName)
            End If
            If Record Is Nothing Then Return Nothing
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(Record).Find(fieldName, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(Record)
        End Function

        Public Function GetValue(column As TreeListColumn) As Object
            If column Is Nothing Then Return Nothing
            Return GetValue(column.FieldName)
        End Function

        Public Function GetValue(columnIndex As Integer) As Object
            Return GetValue(mTree.GetColumnByColumnHandle(columnIndex))
        End Function

        Public Function GetDisplayText(fieldName As String) As String
            Return ToText(GetValue(fieldName))
        End Function

        Public Function GetDisplayText(column As TreeListColumn) As String
            Return ToText(GetValue(column))
        End Function

        Public Function GetDisplayText(columnIndex As Integer) As String
            Return ToText(GetValue(columnIndex))
        End Function

        Private Shared Function ToText(v As Object) As String
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            Return v.ToString()
        End Function

        Friend Function RowText() As String
            Return String.Join("  |  ", mTree.Columns.VisibleColumns.Where(Function(c) Not mTree.IsKeyField(c.FieldName)).Select(Function(c) GetDisplayText(c)))
        End Function
    End Class

    Public Class TreeListNodes
        Implements IEnumerable(Of TreeListNode)
        Private ReadOnly mNodes As TreeNodeCollection
        Friend Sub New(nodes As TreeNodeCollection)
            mNodes = nodes
        End Sub
        Friend ReadOnly Property Inner As TreeNodeCollection
            Get
                Return mNodes
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mNodes.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As TreeListNode
            Get
                Return TryCast(mNodes(index), TreeListNode)
            End Get
        End Property
        Friend Sub Add(node As TreeListNode)
            mNodes.Add(node)
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of TreeListNode) Implements IEnumerable(Of TreeListNode).GetEnumerator
            Return mNodes.OfType(Of TreeListNode)().ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListColumn
        Private mCaption As String
        Private mVisible As Boolean = True
        Friend Tree As TreeList
        Public Property Name As String
        Public Property FieldName As String
        ''' <summary>
        ''' Width is only stored here, and VisibleIndex neither orders nor hides columns, since
        ''' VisibleColumns filters by Visible alone in collection order; in the real TreeList,
        ''' VisibleIndex sets the shown order and a value of -1 hides the column.
        ''' </summary>
        Public Property Width As Integer = 75
        Public Property VisibleIndex As Integer
        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Tree IsNot Nothing Then Tree.RefreshTexts()
            End Set
        End Property
        Public ReadOnly Property ColumnHandle As Integer
            Get
                If Tree Is Nothing Then Return -1
                Return Tree.Columns.IndexOf(Me)
            End Get
        End Property
        Public Function GetCaption() As String
            If String.IsNullOrEmpty(mCaption) Then Return FieldName
            Return mCaption
        End Function
        Public Function GetTextCaption() As String
            Return GetCaption()
        End Function
    End Class

    Public Class TreeListColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of TreeListColumn)
        Private ReadOnly mTree As TreeList
        Friend Sub New(tree As TreeList)
            mTree = tree
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As TreeListColumn
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Friend ReadOnly Property VisibleColumns As List(Of TreeListColumn)
            Get
                Return Me.Where(Function(c) c.Visible).ToList()
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As TreeListColumn)
            item.Tree = mTree
            MyBase.InsertItem(index, item)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.StyleFormatConditions
    Public Class TreeListFormatRule
        Public Property Column As TreeListColumn
        Public Property Rule As Object
    End Class
End Namespace
