' Stand-in for DevExpress.XtraRichEdit.API.Native and .API.Layout (DevExpress WinForms suite, not served):
' the document model over a RichTextBox's text, with tables whose cells hold text and fields.
Imports System.Text.RegularExpressions

Namespace DevExpress.XtraRichEdit.API.Native

    Public Enum SearchOptions
        None = 0
        CaseSensitive = 1
        WholeWord = 2
    End Enum

    Public Enum WidthType
        None
        Auto
        FiftiethsOfPercent
        Fixed
    End Enum

    Public Enum TableLayoutType
        Autofit
        Fixed
    End Enum

    ' A place in the document text (Cell is Nothing) or the index of an item in a table cell.
    Public Class DocumentPosition
        Friend ReadOnly Cell As TableCell
        Friend ReadOnly Offset As Integer

        Friend Sub New(ByVal cell As TableCell, ByVal offset As Integer)
            Me.Cell = cell
            Me.Offset = offset
        End Sub

        ''' <summary>
        ''' Inside a table cell this is the item index within the cell, not a document offset as in
        ''' DevExpress.
        ''' </summary>
        Public Function ToInt() As Integer
            Return Offset
        End Function
    End Class

    Public Class DocumentRange
        Friend Sub New(ByVal cell As TableCell, ByVal start As Integer, ByVal length As Integer)
            Me.Start = New DocumentPosition(cell, start)
            Me.End = New DocumentPosition(cell, start + length)
            Me.Length = length
        End Sub

        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
        Public ReadOnly Property Length As Integer
    End Class

    Public Class CharacterProperties
        Friend ReadOnly Range As DocumentRange

        Friend Sub New(ByVal range As DocumentRange)
            Me.Range = range
        End Sub

        Public Property FontName As String
    End Class

    Public Class SyntaxHighlightProperties
        Public Property ForeColor As Color?
    End Class

    Public Class SyntaxHighlightToken
        Public Sub New(ByVal start As Integer, ByVal length As Integer, ByVal properties As SyntaxHighlightProperties)
            Me.Start = start
            Me.Length = length
            Me.Properties = properties
        End Sub

        Public ReadOnly Property Start As Integer
        Public ReadOnly Property Length As Integer
        Public ReadOnly Property Properties As SyntaxHighlightProperties
    End Class

    Public Class Paragraph
        Friend Sub New(ByVal range As DocumentRange)
            Me.Range = range
        End Sub

        Public ReadOnly Property Range As DocumentRange
        ''' <summary>
        ''' This is never set here, so it is always False, unlike DevExpress, which reports whether
        ''' the paragraph is in a list.
        ''' </summary>
        Public ReadOnly Property IsInList As Boolean
    End Class

    ' Paragraphs are read from the current text at each step, so inserting into one keeps the next right.
    Public Class ParagraphCollection
        Implements IEnumerable(Of Paragraph)

        Private ReadOnly mDoc As Document

        Friend Sub New(ByVal doc As Document)
            mDoc = doc
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Paragraph) Implements IEnumerable(Of Paragraph).GetEnumerator
            Return Walk().GetEnumerator()
        End Function

        Private Iterator Function Walk() As IEnumerable(Of Paragraph)
            Dim i = 0
            Do
                Dim text = mDoc.Box.Text
                Dim start = 0
                For n = 1 To i
                    start = text.IndexOf(ControlChars.Lf, start) + 1
                    If start = 0 Then Return
                Next
                Dim stop1 = text.IndexOf(ControlChars.Lf, start)
                If stop1 < 0 Then stop1 = text.Length
                Yield New Paragraph(New DocumentRange(Nothing, start, stop1 - start))
                i += 1
            Loop
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Document
        Friend ReadOnly Box As RichTextBox
        Private mUpdates As Integer

        Friend Sub New(ByVal box As RichTextBox)
            Me.Box = box
        End Sub

        Public ReadOnly Property Tables As New TableCollection(Me)

        ' Tables and other blocks put into the text, in order, each at a text offset.
        Friend ReadOnly Blocks As New List(Of KeyValuePair(Of Integer, Object))

        ''' <summary>
        ''' This spans only the RichTextBox text. Tables made by Tables.Create stay outside it,
        ''' whereas DevExpress counts an inserted table as part of the document.
        ''' </summary>
        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(Nothing, 0, Box.TextLength)
            End Get
        End Property

        Public ReadOnly Property Selection As DocumentRange
            Get
                Return New DocumentRange(Nothing, Box.SelectionStart, Box.SelectionLength)
            End Get
        End Property

        Public ReadOnly Property Paragraphs As ParagraphCollection
            Get
                Return New ParagraphCollection(Me)
            End Get
        End Property

        Public Function GetText(ByVal range As DocumentRange) As String
            If range.Start.Cell IsNot Nothing Then Return range.Start.Cell.Text
            Return Box.Text.Substring(range.Start.Offset, Math.Min(range.Length, Box.TextLength - range.Start.Offset))
        End Function

        ''' <summary>
        ''' Inserted into a table cell, the text becomes one item and the returned range has length
        ''' 1, not the text's length as in DevExpress.
        ''' </summary>
        Public Function InsertText(ByVal position As DocumentPosition, ByVal text As String) As DocumentRange
            Return Insert(position, text, text.Length)
        End Function

        Public Function AppendText(ByVal text As String) As DocumentRange
            Return InsertText(Range.End, text)
        End Function

        ''' <summary>
        ''' HtmlToText drops the markup and formatting, while DevExpress keeps them.
        ''' </summary>
        Public Function InsertHtmlText(ByVal position As DocumentPosition, ByVal htmlText As String) As DocumentRange
            Return InsertText(position, RichEditControl.HtmlToText(htmlText))
        End Function

        ' Puts text or a field at a position: into a table cell's items, or into the document text.
        Friend Function Insert(ByVal position As DocumentPosition, ByVal item As Object, ByVal length As Integer) As DocumentRange
            If position.Cell IsNot Nothing Then
                position.Cell.Items.Insert(Math.Min(position.Offset, position.Cell.Items.Count), item)
                Return New DocumentRange(position.Cell, position.Offset, 1)
            End If
            If TypeOf item Is String Then
                Dim keep = Box.ReadOnly
                Box.ReadOnly = False
                Box.Select(position.Offset, 0)
                Box.SelectedText = CStr(item)
                Box.ReadOnly = keep
                For i = 0 To Blocks.Count - 1
                    If Blocks(i).Key >= position.Offset AndAlso Blocks(i).Key > 0 Then Blocks(i) = New KeyValuePair(Of Integer, Object)(Blocks(i).Key + length, Blocks(i).Value)
                Next
            Else
                Blocks.Add(New KeyValuePair(Of Integer, Object)(position.Offset, item))
            End If
            Return New DocumentRange(Nothing, position.Offset, length)
        End Function

        Public Function GetTableCell(ByVal position As DocumentPosition) As TableCell
            Return position.Cell
        End Function

        ''' <summary>
        ''' Only the RichTextBox text is searched, so text held in table cells is never found,
        ''' unlike DevExpress.
        ''' </summary>
        Public Function FindAll(ByVal text As String, ByVal options As SearchOptions) As DocumentRange()
            If String.IsNullOrEmpty(text) Then Return New DocumentRange() {}
            Dim pattern = Regex.Escape(text)
            If (options And SearchOptions.WholeWord) <> 0 Then pattern = "\b" & pattern & "\b"
            Dim rx As New Regex(pattern, If((options And SearchOptions.CaseSensitive) <> 0, RegexOptions.None, RegexOptions.IgnoreCase))
            Return rx.Matches(Box.Text).Cast(Of Match)().Select(Function(m) New DocumentRange(Nothing, m.Index, m.Length)).ToArray()
        End Function

        ''' <summary>
        ''' Only FontName is applied later by EndUpdateCharacters. DevExpress also sets size, style
        ''' and colour, which have no property here.
        ''' </summary>
        Public Function BeginUpdateCharacters(ByVal range As DocumentRange) As CharacterProperties
            Return New CharacterProperties(range)
        End Function

        Public Sub EndUpdateCharacters(ByVal properties As CharacterProperties)
            If String.IsNullOrEmpty(properties.FontName) Then Exit Sub
            Dim selStart = Box.SelectionStart, selLength = Box.SelectionLength
            Box.Select(properties.Range.Start.Offset, properties.Range.Length)
            Dim size = If(Box.SelectionFont IsNot Nothing, Box.SelectionFont.Size, Box.Font.Size)
            Box.SelectionFont = New Font(properties.FontName, size)
            Box.Select(selStart, selLength)
        End Sub

        ''' <summary>
        ''' Only each token's ForeColor is used, after all text is reset to the box's ForeColor.
        ''' Tokens that run past the end of the text are skipped.
        ''' </summary>
        Public Sub ApplySyntaxHighlight(ByVal tokens As List(Of SyntaxHighlightToken))
            Dim selStart = Box.SelectionStart, selLength = Box.SelectionLength
            Box.SelectAll()
            Box.SelectionColor = Box.ForeColor
            For Each tk In tokens
                If tk.Properties?.ForeColor Is Nothing OrElse tk.Start + tk.Length > Box.TextLength Then Continue For
                Box.Select(tk.Start, tk.Length)
                Box.SelectionColor = tk.Properties.ForeColor.Value
            Next
            Box.Select(selStart, selLength)
        End Sub

        ''' <summary>
        ''' Only layout is suspended: the box still repaints and raises TextChanged on each edit,
        ''' whereas DevExpress holds updates until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
            mUpdates += 1
            Box.SuspendLayout()
        End Sub

        Public Sub EndUpdate()
            mUpdates -= 1
            Box.ResumeLayout()
        End Sub
    End Class

    Public Class TableCollection
        Implements IEnumerable(Of Table)

        Private ReadOnly mDoc As Document
        Private ReadOnly mList As New List(Of Table)

        Friend Sub New(ByVal doc As Document)
            mDoc = doc
        End Sub

        Public Function Create(ByVal position As DocumentPosition, ByVal rowCount As Integer, ByVal columnCount As Integer) As Table
            Dim t As New Table(columnCount)
            For r = 1 To rowCount
                t.Rows.Append()
            Next
            mList.Add(t)
            mDoc.Insert(position, t, 0)
            Return t
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return mList.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Table
            Get
                Return mList(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Table) Implements IEnumerable(Of Table).GetEnumerator
            Return mList.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mList.GetEnumerator()
        End Function
    End Class

    Public Delegate Sub TableCellProcessorDelegate(ByVal cell As TableCell, ByVal rowIndex As Integer, ByVal cellIndex As Integer)

    Public Class Table
        Friend ReadOnly ColumnCount As Integer

        Friend Sub New(ByVal columnCount As Integer)
            Me.ColumnCount = columnCount
            Rows = New TableRowCollection(Me)
        End Sub

        Public ReadOnly Property Rows As TableRowCollection
        Public Property TableLayout As TableLayoutType
        Public Property PreferredWidthType As WidthType
        Public Property PreferredWidth As Single

        Public Function Cell(ByVal row As Integer, ByVal column As Integer) As TableCell
            Return Rows(row).Cells(column)
        End Function

        Public Sub SetPreferredWidth(ByVal width As Single, ByVal type As WidthType)
            PreferredWidth = width
            PreferredWidthType = type
        End Sub

        Public Sub ForEachCell(ByVal processor As TableCellProcessorDelegate)
            For r = 0 To Rows.Count - 1
                For c = 0 To Rows(r).Cells.Count - 1
                    processor(Rows(r).Cells(c), r, c)
                Next
            Next
        End Sub

        ' Merged cells of a row: the first takes the row's whole width.
        Public Sub MergeCells(ByVal first As TableCell, ByVal last As TableCell)
            ' Only first's row is used, so the whole row is marked merged, while DevExpress merges
            ' just the cells from first to last.
            first.Row.Merged = True
        End Sub
    End Class

    Public Class TableRowCollection
        Inherits List(Of TableRow)

        Private ReadOnly mTable As Table

        Friend Sub New(ByVal table As Table)
            mTable = table
        End Sub

        Public Function Append() As TableRow
            Dim row As New TableRow(mTable)
            Add(row)
            Return row
        End Function
    End Class

    Public Class TableRow
        Friend Merged As Boolean

        Friend Sub New(ByVal table As Table)
            For c = 1 To table.ColumnCount
                Cells.Add(New TableCell(Me))
            Next
        End Sub

        Public ReadOnly Property Cells As New List(Of TableCell)

        Public ReadOnly Property FirstCell As TableCell
            Get
                Return Cells(0)
            End Get
        End Property

        Public ReadOnly Property LastCell As TableCell
            Get
                Return Cells(Cells.Count - 1)
            End Get
        End Property

        Public ReadOnly Property Range As DocumentRange
            Get
                Return FirstCell.Range
            End Get
        End Property
    End Class

    Public Class TableCell
        ' Strings and fields (e.g. Snap fields and lists), in order.
        Friend ReadOnly Items As New List(Of Object)

        Friend Sub New(ByVal row As TableRow)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As TableRow
        Public Property PreferredWidthType As WidthType
        Public Property PreferredWidth As Single

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(Me, 0, Items.Count)
            End Get
        End Property

        Public ReadOnly Property ContentRange As DocumentRange
            Get
                Return Range
            End Get
        End Property

        Friend ReadOnly Property Text As String
            Get
                Return String.Concat(Items.OfType(Of String)())
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.API.Layout
    Public Enum LayoutType
        Page
    End Enum

    Public Class RangedLayoutElement
        Friend Sub New(ByVal pageIndex As Integer)
            Me.PageIndex = pageIndex
        End Sub

        Friend ReadOnly PageIndex As Integer
    End Class

    ' Pages as the PDF export lays them out (DevExpress.Office.PdfText).
    Public Class DocumentLayout
        Private ReadOnly mDoc As Native.Document

        Friend Sub New(ByVal doc As Native.Document)
            mDoc = doc
        End Sub

        ''' <summary>
        ''' The layout type is ignored. The page is counted with PdfText's fixed lines per page over
        ''' the plain text, not from the editor's own page layout.
        ''' </summary>
        Public Function GetElement(ByVal position As Native.DocumentPosition, ByVal type As LayoutType) As RangedLayoutElement
            Return New RangedLayoutElement(Office.PdfText.PageOf(mDoc.Box.Text, position.Offset))
        End Function

        Public Function GetPageIndex(ByVal element As RangedLayoutElement) As Integer
            Return element.PageIndex
        End Function
    End Class
End Namespace
