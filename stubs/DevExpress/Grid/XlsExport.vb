' Part of the DevExpress grid stand-in (DevExpress WinForms suite, not served): writes what a grid or tree list shows to
' an Excel workbook through ClosedXML (Office Open XML content, whatever the file's extension).
Namespace DevExpress.XtraGrid
    Friend Module XlsExport
        Friend Sub Write(filePath As String, captions As List(Of String), rows As List(Of Object()))
            Using wb As New ClosedXML.Excel.XLWorkbook()
                Dim ws As ClosedXML.Excel.IXLWorksheet = wb.Worksheets.Add("Sheet1")
                For c As Integer = 0 To captions.Count - 1
                    ws.Cell(1, c + 1).Value = captions(c)
                    ws.Cell(1, c + 1).Style.Font.Bold = True
                Next
                For r As Integer = 0 To rows.Count - 1
                    For c As Integer = 0 To rows(r).Length - 1
                        ws.Cell(r + 2, c + 1).Value = ToCell(rows(r)(c))
                    Next
                Next
                Using fs As New IO.FileStream(filePath, IO.FileMode.Create, IO.FileAccess.Write)
                    wb.SaveAs(fs)
                End Using
            End Using
        End Sub

        Private Function ToCell(v As Object) As ClosedXML.Excel.XLCellValue
            If v Is Nothing OrElse v Is DBNull.Value Then Return ClosedXML.Excel.Blank.Value
            If TypeOf v Is Boolean Then Return CBool(v)
            If TypeOf v Is Date Then Return CDate(v)
            If TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then Return CDbl(v)
            Return v.ToString()
        End Function
    End Module
End Namespace
