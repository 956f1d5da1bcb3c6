' Stand-in for DevExpress.Snap and DevExpress.Snap.Core.API (DevExpress WinForms suite, not served): a report
' document over the rich text editor. Its data sources fill «Field» marks in the text, and its lists, tables and
' fields are laid out over the data (groups, sorting, filters, summaries) when it is previewed or exported to PDF.
Imports System.Text.RegularExpressions
Imports DevExpress.Office
Imports DevExpress.Snap.Core.API
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Namespace DevExpress.Snap

    Public Class SnapMailMergeVisualOptions
        Public Property DataSourceName As Object
    End Class

    Public Class SnapControlOptions
        Inherits RichEditControlOptions

        Public ReadOnly Property SnapMailMergeVisualOptions As New SnapMailMergeVisualOptions
    End Class

    Public Class SnapControl
        Inherits RichEditControl

        Public Sub New()
            MyBase.New(New SnapControlOptions)
        End Sub

        Public Shadows ReadOnly Property Options As SnapControlOptions
            Get
                Return CType(MyBase.Options, SnapControlOptions)
            End Get
        End Property

        Public ReadOnly Property DataSources As New List(Of DataSourceInfo)

        Public Shadows ReadOnly Property Document As SnapDocument
            Get
                Return CType(MyBase.Document, SnapDocument)
            End Get
        End Property

        Protected Overrides Function CreateDocument() As Document
            Return New SnapDocument(Me, Me)
        End Function

        Public ReadOnly Property DocumentLayout As New XtraRichEdit.API.Layout.DocumentLayout(Document)

        Public Overrides Sub LoadDocument(ByVal fileName As String)
            Document.Blocks.Clear()
            MyBase.LoadDocument(fileName)
        End Sub

        ''' <summary>
        ''' The stub ignores raiseEvents and raises no event, while the library's overload can raise
        ''' its document-closing event before it clears the document.
        ''' </summary>
        Public Sub CreateNewDocument(ByVal raiseEvents As Boolean)
            Document.Blocks.Clear()
            Clear()
        End Sub

        Public Sub ExportToPdf(ByVal fileName As String)
            PdfText.Write(fileName, Document.Layout())
        End Sub

        Public Sub ShowPrintPreview()
            PdfText.Preview(Document.Layout(), Font)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Snap.Core.API

    Public Enum SummaryRunning
        None
        Group
        Report
    End Enum

    Public Class DataSourceInfo
        Public Sub New(ByVal dataSourceName As String, ByVal dataSource As Object)
            Me.DataSourceName = dataSourceName
            Me.DataSource = dataSource
        End Sub

        Public ReadOnly Property DataSourceName As String
        Public ReadOnly Property DataSource As Object
    End Class

    Public Class FieldCollection
        Private ReadOnly mDoc As SnapDocument

        Friend Sub New(ByVal doc As SnapDocument)
            mDoc = doc
        End Sub

        ' Puts the first data row's values in place of the «Field» marks of the text.
        Public Sub Update()
            Dim row = mDoc.Rows(Nothing, Nothing).FirstOrDefault()
            If row Is Nothing Then Exit Sub
            Dim box = mDoc.Box
            For Each m As Match In Regex.Matches(box.Text, "«([^»]+)»").Cast(Of Match)().Reverse()
                Dim name = m.Groups(1).Value.Split("."c).Last()
                If Not row.Table.Columns.Contains(name) Then Continue For
                box.Select(m.Index, m.Length)
                Dim keep = box.ReadOnly
                box.ReadOnly = False
                box.SelectedText = row(name).ToString()
                box.ReadOnly = keep
            Next
        End Sub
    End Class

    Public Class SnapDocument
        Inherits Document

        Private ReadOnly mControl As SnapControl

        Friend Sub New(ByVal box As RichTextBox, ByVal control As SnapControl)
            MyBase.New(box)
            mControl = control
            Fields = New FieldCollection(Me)
        End Sub

        Public ReadOnly Property Fields As FieldCollection
        Public Property DataSource As Object

        Public Function CreateSnList(ByVal position As DocumentPosition, ByVal name As String) As SnapList
            Dim list As New SnapList(Me, name)
            Insert(position, list, 0)
            Return list
        End Function

        Public Function CreateSnText(ByVal position As DocumentPosition, ByVal dataFieldName As String) As SnapText
            Dim f As New SnapText(dataFieldName)
            Insert(position, f, 0)
            Return f
        End Function

        Public Function CreateSnImage(ByVal position As DocumentPosition, ByVal dataFieldName As String) As SnapImage
            Dim f As New SnapImage(dataFieldName)
            Insert(position, f, 0)
            Return f
        End Function

        Public Function CreateSnCheckBox(ByVal position As DocumentPosition, ByVal dataFieldName As String) As SnapCheckBox
            Dim f As New SnapCheckBox(dataFieldName)
            Insert(position, f, 0)
            Return f
        End Function

        Friend Function NewPart() As SnapDocument
            Return New SnapDocument(New RichTextBox, mControl)
        End Function

        ' The rows a list shows: the parent row's child rows by relation, or the first data source's rows.
        Friend Function Rows(ByVal member As String, ByVal parent As DataRow) As IEnumerable(Of DataRow)
            If parent IsNot Nothing AndAlso Not String.IsNullOrEmpty(member) Then Return parent.GetChildRows(member)
            Dim src = If(DataSource, mControl?.DataSources.Select(Function(d) d.DataSource).FirstOrDefault())
            Dim ds = TryCast(src, DataSet)
            If ds IsNot Nothing Then src = If(Not String.IsNullOrEmpty(member) AndAlso ds.Tables.Contains(member), ds.Tables(member), If(ds.Tables.Count > 0, ds.Tables(0), Nothing))
            If TypeOf src Is DataView Then Return CType(src, DataView).Cast(Of DataRowView)().Select(Function(v) v.Row)
            If TypeOf src Is DataTable Then Return CType(src, DataTable).Rows.Cast(Of DataRow)()
            Return Enumerable.Empty(Of DataRow)()
        End Function

        ' The whole document over its data, as printed lines.
        Friend Function Layout() As List(Of PdfLine)
            Dim lines = Render(Nothing, Nothing)
            If Not Blocks.Any(Function(b) TypeOf b.Value Is SnapList) AndAlso mControl IsNot Nothing Then
                For Each info In mControl.DataSources
                    Dim t = TryCast(info.DataSource, DataTable)
                    If t Is Nothing Then Continue For
                    lines.Add(New PdfLine(False, ""))
                    lines.Add(New PdfLine(True, t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray()))
                    For Each r As DataRow In t.Rows
                        lines.Add(New PdfLine(True, r.ItemArray.Select(Function(v) v.ToString()).ToArray()))
                    Next
                Next
            End If
            Return lines
        End Function

        Friend Function Render(ByVal row As DataRow, ByVal rows As IList(Of DataRow)) As List(Of PdfLine)
            Dim lines As New List(Of PdfLine)
            Dim text = Box.Text
            Dim at = 0
            For Each b In Blocks.OrderBy(Function(x) x.Key)
                Dim cut = Math.Min(b.Key, text.Length)
                If cut > at Then lines.AddRange(PdfText.FromText(text.Substring(at, cut - at)))
                at = Math.Max(at, cut)
                RenderItem(b.Value, row, rows, lines)
            Next
            If at < text.Length Then lines.AddRange(PdfText.FromText(text.Substring(at)))
            Return lines
        End Function

        Private Sub RenderItem(ByVal item As Object, ByVal row As DataRow, ByVal rows As IList(Of DataRow), ByVal lines As List(Of PdfLine))
            If TypeOf item Is Table Then
                For Each r In CType(item, Table).Rows
                    If r.Merged Then
                        For Each part In r.FirstCell.Items
                            If TypeOf part Is SnapList Then CType(part, SnapList).Render(row, lines) Else lines.Add(New PdfLine(False, Value(part, row, rows)))
                        Next
                    Else
                        lines.Add(New PdfLine(True, r.Cells.Select(Function(c) String.Concat(c.Items.Select(Function(p) Value(p, row, rows)))).ToArray()))
                    End If
                Next
            ElseIf TypeOf item Is SnapList Then
                CType(item, SnapList).Render(row, lines)
            Else
                lines.Add(New PdfLine(False, Value(item, row, rows)))
            End If
        End Sub

        Private Shared Function Value(ByVal item As Object, ByVal row As DataRow, ByVal rows As IList(Of DataRow)) As String
            Dim field = TryCast(item, SnapField)
            If field Is Nothing Then Return If(item, "").ToString()
            Return field.Text(row, rows)
        End Function
    End Class

    Public MustInherit Class SnapField
        Friend ReadOnly FieldName As String

        Friend Sub New(ByVal fieldName As String)
            Me.FieldName = fieldName
        End Sub

        ''' <summary>
        ''' The stub's BeginUpdate and EndUpdate do nothing, so changes take effect at once, while
        ''' the library batches changes made between these two calls and applies them at EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub

        Friend Overridable Function Text(ByVal row As DataRow, ByVal rows As IList(Of DataRow)) As String
            If row Is Nothing OrElse Not row.Table.Columns.Contains(FieldName) Then Return ""
            Return row(FieldName).ToString()
        End Function
    End Class

    Public Class SnapText
        Inherits SnapField

        Friend Sub New(ByVal fieldName As String)
            MyBase.New(fieldName)
        End Sub

        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryFunc As Object
        Public Property FormatString As String

        ' A summary (Sum, Min, Max, Average, Count) over the group's or report's rows, or the row's value.
        Friend Overrides Function Text(ByVal row As DataRow, ByVal rows As IList(Of DataRow)) As String
            Dim v As Object
            If SummaryRunning <> SummaryRunning.None AndAlso rows IsNot Nothing Then
                Dim nums = rows.Where(Function(r) r.Table.Columns.Contains(FieldName) AndAlso Not IsDBNull(r(FieldName))).Select(Function(r) Val(r(FieldName).ToString())).ToList()
                Select Case If(SummaryFunc, "").ToString()
                    Case "Sum" : v = nums.Sum()
                    Case "Min" : v = If(nums.Count = 0, 0, nums.Min())
                    Case "Max" : v = If(nums.Count = 0, 0, nums.Max())
                    Case "Average" : v = If(nums.Count = 0, 0, nums.Average())
                    Case Else : v = rows.Count
                End Select
            ElseIf row IsNot Nothing AndAlso row.Table.Columns.Contains(FieldName) Then
                v = row(FieldName)
            Else
                Return ""
            End If
            If Not String.IsNullOrEmpty(FormatString) AndAlso TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(FormatString, Nothing)
            Return v.ToString()
        End Function
    End Class

    Public Class SnapImage
        Inherits SnapField

        Friend Sub New(ByVal fieldName As String)
            MyBase.New(fieldName)
        End Sub

        Friend Overrides Function Text(ByVal row As DataRow, ByVal rows As IList(Of DataRow)) As String
            Return If(MyBase.Text(row, rows) = "", "", "[image]")
        End Function
    End Class

    Public Class SnapCheckBox
        Inherits SnapField

        Friend Sub New(ByVal fieldName As String)
            MyBase.New(fieldName)
        End Sub

        Friend Overrides Function Text(ByVal row As DataRow, ByVal rows As IList(Of DataRow)) As String
            Dim s = MyBase.Text(row, rows)
            Return If(s = "", "", If(s = "True", "[x]", "[ ]"))
        End Function
    End Class

    Public Class SnapListGroupParam
        Public Sub New(ByVal fieldName As String, ByVal sortOrder As Object)
            Me.FieldName = fieldName
            Me.SortOrder = sortOrder
        End Sub

        Public ReadOnly Property FieldName As String
        Public ReadOnly Property SortOrder As Object

        Friend ReadOnly Property Descending As Boolean
            Get
                Return If(SortOrder, "").ToString() = "Descending"
            End Get
        End Property
    End Class

    Public Class SnapListGroupInfo
        Private ReadOnly mList As SnapList

        Friend Sub New(ByVal list As SnapList, ByVal param As SnapListGroupParam)
            mList = list
            Me.Param = param
        End Sub

        Friend ReadOnly Param As SnapListGroupParam
        Public ReadOnly Property Header As SnapDocument
        Public ReadOnly Property Footer As SnapDocument

        Public Function CreateHeader() As SnapDocument
            _Header = mList.Owner.NewPart()
            Return Header
        End Function

        Public Function CreateFooter() As SnapDocument
            _Footer = mList.Owner.NewPart()
            Return Footer
        End Function
    End Class

    Public Class SnapListGroups
        Inherits List(Of SnapListGroupInfo)

        Private ReadOnly mList As SnapList

        Friend Sub New(ByVal list As SnapList)
            mList = list
        End Sub

        Public Function CreateSnapListGroupInfo(ByVal param As SnapListGroupParam) As SnapListGroupInfo
            Return New SnapListGroupInfo(mList, param)
        End Function
    End Class

    Public Class SnapList
        Friend ReadOnly Owner As SnapDocument

        Friend Sub New(ByVal owner As SnapDocument, ByVal name As String)
            Me.Owner = owner
            Me.Name = name
            ListHeader = owner.NewPart()
            RowTemplate = owner.NewPart()
            ListFooter = owner.NewPart()
            Groups = New SnapListGroups(Me)
        End Sub

        Public ReadOnly Property Name As String
        Public Property DataMember As String
        Public ReadOnly Property ListHeader As SnapDocument
        Public ReadOnly Property RowTemplate As SnapDocument
        Public ReadOnly Property ListFooter As SnapDocument
        Public ReadOnly Property Groups As SnapListGroups
        Public ReadOnly Property Sorting As New List(Of SnapListGroupParam)
        Public ReadOnly Property Filters As New List(Of String)

        ''' <summary>
        ''' The stub's BeginUpdate and EndUpdate do nothing, so list settings such as DataMember,
        ''' Groups, Sorting and Filters take effect at once, while the library batches changes made
        ''' between these two calls and applies them at EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub

        ''' <summary>
        ''' The stub's body is empty and the level argument is ignored, so no table style reaches
        ''' the rendered lines, while the library applies its table styles to the list's tables.
        ''' </summary>
        Public Sub ApplyTableStyles(ByVal level As Integer)
        End Sub

        ' Header, then each group (header, rows, footer) in sort order, then the footer with the report summaries.
        Friend Sub Render(ByVal parent As DataRow, ByVal lines As List(Of PdfLine))
            Dim rows = Owner.Rows(DataMember, parent).ToList()
            For Each f In Filters
                If rows.Count = 0 Then Exit For
                Dim v As New DataView(rows(0).Table, f.Replace("==", "="), "", DataViewRowState.CurrentRows)
                Dim keep = New HashSet(Of DataRow)(v.Cast(Of DataRowView)().Select(Function(x) x.Row))
                rows = rows.Where(Function(r) keep.Contains(r)).ToList()
            Next
            Dim keys = Groups.Select(Function(g) g.Param).Concat(Sorting).ToList()
            If keys.Count > 0 Then
                Dim ordered As IOrderedEnumerable(Of DataRow) = Nothing
                For Each k In keys
                    Dim name = k.FieldName
                    Dim key As Func(Of DataRow, Object) = Function(r) If(r.Table.Columns.Contains(name), r(name), Nothing)
                    If ordered Is Nothing Then
                        ordered = If(k.Descending, rows.OrderByDescending(key), rows.OrderBy(key))
                    Else
                        ordered = If(k.Descending, ordered.ThenByDescending(key), ordered.ThenBy(key))
                    End If
                Next
                rows = ordered.ToList()
            End If
            lines.AddRange(ListHeader.Render(Nothing, rows))
            RenderGroups(rows, 0, lines)
            lines.AddRange(ListFooter.Render(Nothing, rows))
        End Sub

        Private Sub RenderGroups(ByVal rows As List(Of DataRow), ByVal level As Integer, ByVal lines As List(Of PdfLine))
            If level = Groups.Count Then
                For Each r In rows
                    lines.AddRange(RowTemplate.Render(r, rows))
                Next
                Exit Sub
            End If
            Dim g = Groups(level)
            For Each part In rows.GroupBy(Function(r) If(r.Table.Columns.Contains(g.Param.FieldName), r(g.Param.FieldName).ToString(), ""))
                Dim partRows = part.ToList()
                If g.Header IsNot Nothing Then lines.AddRange(g.Header.Render(partRows(0), partRows))
                RenderGroups(partRows, level + 1, lines)
                If g.Footer IsNot Nothing Then lines.AddRange(g.Footer.Render(partRows(0), partRows))
            Next
        End Sub
    End Class
End Namespace
