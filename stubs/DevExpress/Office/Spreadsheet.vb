' Stand-in for DevExpress.Spreadsheet and DevExpress.XtraSpreadsheet (DevExpress WinForms suite, not served):
' .xlsx workbooks through ClosedXML; the control is a DataGridView over the active worksheet's cells.
Imports System.IO
Imports ClosedXML.Excel

Namespace DevExpress.Spreadsheet

    Public Interface IWorkbook
        ReadOnly Property Worksheets As WorksheetCollection
    End Interface

    Public Class Workbook
        Implements IWorkbook

        Friend Book As XLWorkbook
        Friend Changed As Action

        Public Sub New()
            Me.New(New XLWorkbook())
        End Sub

        Friend Sub New(ByVal book As XLWorkbook)
            Me.Book = book
            If book.Worksheets.Count = 0 Then book.Worksheets.Add("Sheet1")
            Worksheets = New WorksheetCollection(Me)
        End Sub

        Public ReadOnly Property Worksheets As WorksheetCollection Implements IWorkbook.Worksheets
    End Class

    Public Class WorksheetCollection
        Implements IEnumerable(Of Worksheet)

        Private ReadOnly mBook As Workbook
        Private mActive As Integer

        Friend Sub New(ByVal book As Workbook)
            mBook = book
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Worksheet
            Get
                Return New Worksheet(mBook, mBook.Book.Worksheet(name))
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Worksheet
            Get
                Return New Worksheet(mBook, mBook.Book.Worksheet(index + 1))
            End Get
        End Property

        ''' <summary>
        ''' Setting ActiveWorksheet in this stub only repaints the control, and its columns and row
        ''' count stay as built for the sheet shown on load; the DevExpress control shows the newly
        ''' active sheet in full.
        ''' </summary>
        Public Property ActiveWorksheet As Worksheet
            Get
                Return Item(Math.Min(mActive, mBook.Book.Worksheets.Count - 1))
            End Get
            Set(value As Worksheet)
                mActive = value.Sheet.Position - 1
                mBook.Changed?.Invoke()
            End Set
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return mBook.Book.Worksheets.Select(Function(s) New Worksheet(mBook, s)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Book As Workbook
        Friend ReadOnly Sheet As IXLWorksheet
        Private Shared ReadOnly sEditors As New Runtime.CompilerServices.ConditionalWeakTable(Of IXLWorksheet, CustomCellInplaceEditorCollection)

        Friend Sub New(ByVal book As Workbook, ByVal sheet As IXLWorksheet)
            Me.Book = book
            Me.Sheet = sheet
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Sheet.Name
            End Get
        End Property

        ' Zero-based row and column, as the grid counts them.
        Public ReadOnly Property Cells(ByVal rowIndex As Integer, ByVal columnIndex As Integer) As Cell
            Get
                Return New Cell(Book, Sheet.Cell(rowIndex + 1, columnIndex + 1))
            End Get
        End Property

        Public ReadOnly Property Cells(ByVal reference As String) As Cell
            Get
                Return New Cell(Book, Sheet.Cell(reference))
            End Get
        End Property

        Public ReadOnly Property Range(ByVal reference As String) As CellRange
            Get
                Return New CellRange(Book, Sheet.Range(reference))
            End Get
        End Property

        ' The cells selected in the control showing this sheet (A1 when none shows it).
        Public Property Selection As CellRange
            Get
                Dim addr = If(Sheet.SelectedRanges.Count > 0, Sheet.SelectedRanges.First().RangeAddress.ToStringRelative(), "A1")
                Return Range(addr)
            End Get
            Set(value As CellRange)
                Sheet.SelectedRanges.RemoveAll()
                Sheet.SelectedRanges.Add(value.XRange)
            End Set
        End Property

        Public ReadOnly Property DefinedNames As New DefinedNameCollection(Me)

        Public ReadOnly Property Rows As New RowCollection(Me)

        ''' <summary>
        ''' Nothing in this stub reads these editors, so the control never shows them; in DevExpress
        ''' an editor added here appears in place of its cells.
        ''' </summary>
        Public ReadOnly Property CustomCellInplaceEditors As CustomCellInplaceEditorCollection
            Get
                Return sEditors.GetValue(Sheet, Function(s) New CustomCellInplaceEditorCollection)
            End Get
        End Property
    End Class

    ' Rows by zero-based index; the cells below move with an insert or a removal.
    Public Class RowCollection
        Private ReadOnly mSheet As Worksheet

        Friend Sub New(ByVal sheet As Worksheet)
            mSheet = sheet
        End Sub

        Public Sub Insert(ByVal rowIndex As Integer)
            mSheet.Sheet.Row(rowIndex + 1).InsertRowsAbove(1)
            mSheet.Book.Changed?.Invoke()
        End Sub

        Public Sub Remove(ByVal rowIndex As Integer)
            mSheet.Sheet.Row(rowIndex + 1).Delete()
            mSheet.Book.Changed?.Invoke()
        End Sub
    End Class

    Public Class DefinedNameCollection
        Private ReadOnly mSheet As Worksheet

        Friend Sub New(ByVal sheet As Worksheet)
            mSheet = sheet
        End Sub

        ' refersTo is "Sheet!A1:C3" (or "A1:C3" on this sheet).
        Public Sub Add(ByVal name As String, ByVal refersTo As String)
            Dim bang = refersTo.LastIndexOf("!"c)
            Dim sheet = If(bang > 0, mSheet.Book.Book.Worksheet(refersTo.Substring(0, bang).Trim("'"c, "="c)), mSheet.Sheet)
            mSheet.Sheet.DefinedNames.Add(name, sheet.Range(refersTo.Substring(bang + 1)))
        End Sub
    End Class

    ' Editors shown in place of cells (by range); kept with the open sheet.
    Public Class CustomCellInplaceEditorCollection
        Inherits List(Of KeyValuePair(Of String, Object))
    End Class

    Public Class CellRange
        Implements IEnumerable(Of Cell)

        Friend ReadOnly Book As Workbook
        Friend ReadOnly XRange As IXLRange

        Friend Sub New(ByVal book As Workbook, ByVal range As IXLRange)
            Me.Book = book
            XRange = range
        End Sub

        Public ReadOnly Property Item(ByVal rowOffset As Integer, ByVal columnOffset As Integer) As Cell
            Get
                Return New Cell(Book, XRange.Cell(rowOffset + 1, columnOffset + 1))
            End Get
        End Property

        Public ReadOnly Property TopRowIndex As Integer
            Get
                Return XRange.RangeAddress.FirstAddress.RowNumber - 1
            End Get
        End Property

        Public ReadOnly Property BottomRowIndex As Integer
            Get
                Return XRange.RangeAddress.LastAddress.RowNumber - 1
            End Get
        End Property

        Public Function GetReferenceA1() As String
            Return If(XRange.RangeAddress.FirstAddress.Equals(XRange.RangeAddress.LastAddress), XRange.RangeAddress.FirstAddress.ToStringRelative(), XRange.RangeAddress.ToStringRelative())
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Cell) Implements IEnumerable(Of Cell).GetEnumerator
            Return XRange.Cells(False).Select(Function(c) New Cell(Book, c)).GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Cell
        Friend ReadOnly XCell As IXLCell
        Private ReadOnly mBook As Workbook

        Friend Sub New(ByVal book As Workbook, ByVal cell As IXLCell)
            mBook = book
            XCell = cell
        End Sub

        Public ReadOnly Property RowIndex As Integer
            Get
                Return XCell.Address.RowNumber - 1
            End Get
        End Property

        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return XCell.Address.ColumnNumber - 1
            End Get
        End Property

        ' Nothing for an empty cell; otherwise a Double, String, Boolean or Date.
        Public Property Value As Object
            Get
                ' This stub returns a plain Object and gives Nothing for an empty cell, whereas
                ' DevExpress returns a CellValue that is empty rather than null.
                Dim v = XCell.Value
                If v.IsBlank Then Return Nothing
                If v.IsNumber Then Return v.GetNumber()
                If v.IsBoolean Then Return v.GetBoolean()
                If v.IsDateTime Then Return v.GetDateTime()
                Return v.ToString()
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    XCell.Clear(XLClearOptions.Contents)
                ElseIf TypeOf value Is String AndAlso CStr(value).StartsWith("=") Then
                    XCell.FormulaA1 = CStr(value).Substring(1)
                Else
                    XCell.Value = XLCellValue.FromObject(value)
                End If
                mBook.Changed?.Invoke()
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraSpreadsheet

    Public Class SpreadsheetCellCancelEventArgs
        Inherits CancelEventArgs

        Public Sub New(ByVal worksheet As Spreadsheet.Worksheet, ByVal cell As Spreadsheet.Cell)
            Me.Worksheet = worksheet
            Me.Cell = cell
        End Sub

        Public ReadOnly Property Worksheet As Spreadsheet.Worksheet
        Public ReadOnly Property Cell As Spreadsheet.Cell
    End Class

    Public Class SpreadsheetControl
        Inherits DataGridView

        Private mBook As Spreadsheet.Workbook

        ' Before a cell of the active sheet is edited; Cancel keeps it as it is.
        Public Shadows Event CellBeginEdit(ByVal sender As Object, ByVal e As SpreadsheetCellCancelEventArgs)

        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            Dim args As New SpreadsheetCellCancelEventArgs(ActiveWorksheet, ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex))
            RaiseEvent CellBeginEdit(Me, args)
            e.Cancel = args.Cancel
            MyBase.OnCellBeginEdit(e)
        End Sub

        Public Sub New()
            VirtualMode = True
            AllowUserToAddRows = False
            SelectionMode = DataGridViewSelectionMode.CellSelect
            RowHeadersWidth = 50
            ShowSheet(New Spreadsheet.Workbook())
        End Sub

        Public ReadOnly Property Document As Spreadsheet.IWorkbook
            Get
                Return mBook
            End Get
        End Property

        Public ReadOnly Property ActiveWorksheet As Spreadsheet.Worksheet
            Get
                Return mBook.Worksheets.ActiveWorksheet
            End Get
        End Property

        ' Through a stream, as ClosedXML takes no '.xls' name though the workbook inside is OOXML; the workbook
        ' keeps reading its stream until saved.
        Public Sub LoadDocument(ByVal fileName As String)
            ' Only OOXML content loads here; a binary .xls or a .csv file, which DevExpress opens,
            ' makes ClosedXML throw.
            ShowSheet(New Spreadsheet.Workbook(New XLWorkbook(New MemoryStream(File.ReadAllBytes(fileName)))))
        End Sub

        ''' <summary>
        ''' Always writes an .xlsx workbook whatever the extension of fileName, while DevExpress
        ''' picks the format from the extension.
        ''' </summary>
        Public Sub SaveDocument(ByVal fileName As String)
            Dim ms As New MemoryStream
            mBook.Book.SaveAs(ms)
            File.WriteAllBytes(fileName, ms.ToArray())
        End Sub

        Public Sub SaveDocumentAs()
            Using dlg As New SaveFileDialog With {.Filter = "Excel Workbook (*.xlsx)|*.xlsx"}
                If dlg.ShowDialog() = DialogResult.OK Then SaveDocument(dlg.FileName)
            End Using
        End Sub

        ' The used cells of the active sheet, one table row a row.
        Public Sub ExportToPdf(ByVal fileName As String)
            Office.PdfText.Write(fileName, SheetLines())
        End Sub

        Public Sub ShowPrintPreview()
            Office.PdfText.Preview(SheetLines(), Font)
        End Sub

        Private Function SheetLines() As List(Of Office.PdfLine)
            Dim used = ActiveWorksheet.Sheet.RangeUsed()
            Dim lines As New List(Of Office.PdfLine)
            If used Is Nothing Then Return lines
            For Each row In used.Rows()
                lines.Add(New Office.PdfLine(True, row.Cells().Select(Function(c) c.GetFormattedString()).ToArray()))
            Next
            Return lines
        End Function

        Private Sub ShowSheet(ByVal book As Spreadsheet.Workbook)
            mBook = book
            mBook.Changed = Sub() Invalidate()
            Dim used = ActiveWorksheet.Sheet.RangeUsed()
            Columns.Clear()
            ' The grid gets at least 26 columns and 100 rows, or more when the used range reaches
            ' further; DevExpress shows the whole sheet, so cells past these bounds cannot be
            ' reached in this control.
            For c = 1 To Math.Max(26, If(used Is Nothing, 0, used.RangeAddress.LastAddress.ColumnNumber))
                Columns.Add(XLHelper.GetColumnLetterFromNumber(c), XLHelper.GetColumnLetterFromNumber(c))
            Next
            RowCount = Math.Max(100, If(used Is Nothing, 0, used.RangeAddress.LastAddress.RowNumber))
            For r = 0 To RowCount - 1
                Rows(r).HeaderCell.Value = (r + 1).ToString()
            Next
        End Sub

        Protected Overrides Sub OnCellValueNeeded(e As DataGridViewCellValueEventArgs)
            e.Value = ActiveWorksheet.Sheet.Cell(e.RowIndex + 1, e.ColumnIndex + 1).GetFormattedString()
            MyBase.OnCellValueNeeded(e)
        End Sub

        Protected Overrides Sub OnCellValuePushed(e As DataGridViewCellValueEventArgs)
            Dim text = If(e.Value, "").ToString()
            Dim n As Double
            ' Typed text becomes a Double when it parses as one and an empty cell when blank, and
            ' any other text is stored as a string (a leading = makes a formula through Value);
            ' DevExpress also recognises entries such as dates.
            ActiveWorksheet.Cells(e.RowIndex, e.ColumnIndex).Value = If(Double.TryParse(text, n), CObj(n), If(text = "", Nothing, text))
            MyBase.OnCellValuePushed(e)
        End Sub

        ' The grid's selection is the sheet's selection.
        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            MyBase.OnSelectionChanged(e)
            If SelectedCells.Count = 0 OrElse mBook Is Nothing Then Exit Sub
            Dim cells = SelectedCells.Cast(Of DataGridViewCell)()
            Dim sheet = ActiveWorksheet.Sheet
            sheet.SelectedRanges.RemoveAll()
            ' A selection of several separate blocks is stored as the one rectangle around them,
            ' while DevExpress keeps each block of a multi-range selection.
            sheet.SelectedRanges.Add(sheet.Range(cells.Min(Function(c) c.RowIndex) + 1, cells.Min(Function(c) c.ColumnIndex) + 1, cells.Max(Function(c) c.RowIndex) + 1, cells.Max(Function(c) c.ColumnIndex) + 1))
        End Sub
    End Class
End Namespace
