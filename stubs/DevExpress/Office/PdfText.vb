' Stand-in helper for the DevExpress Office exporters (DevExpress WinForms suite, not served): lays text and
' table rows out on A4 pages and writes them as PDF through PDFsharp, with fonts read from the system's font files.
Imports System.IO
Imports System.Text.RegularExpressions
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts

Namespace DevExpress.Office

    ' One printed line: one cell is a line of text; more cells (or Boxed) are a table row.
    Friend Class PdfLine
        Public Cells As String()
        Public Boxed As Boolean

        Public Sub New(ByVal boxed As Boolean, ParamArray cells As String())
            Me.Cells = cells
            Me.Boxed = boxed
        End Sub
    End Class

    Friend Class PdfText
        Public Const LinesPerPage As Integer = 50
        Private Const Width As Integer = 90
        Private Shared sReady As Boolean

        ' Width units of a character: two for wide (CJK) ones.
        Private Shared Function Units(ByVal c As Char) As Integer
            Return If(AscW(c) > &H2E7F, 2, 1)
        End Function

        ' Splits text into printed lines no wider than the given units; each with its start offset in the text.
        Public Shared Function Wrap(ByVal text As String, Optional ByVal maxUnits As Integer = Width) As List(Of KeyValuePair(Of Integer, String))
            Dim lines As New List(Of KeyValuePair(Of Integer, String))
            Dim start = 0, used = 0
            text = If(text, "").Replace(vbCr, " ")
            For i = 0 To text.Length
                If i = text.Length OrElse text(i) = ControlChars.Lf Then
                    lines.Add(New KeyValuePair(Of Integer, String)(start, text.Substring(start, i - start)))
                    start = i + 1 : used = 0
                ElseIf used + Units(text(i)) > maxUnits Then
                    lines.Add(New KeyValuePair(Of Integer, String)(start, text.Substring(start, i - start)))
                    start = i : used = Units(text(i))
                Else
                    used += Units(text(i))
                End If
            Next
            Return lines
        End Function

        ' Zero-based page of a text offset.
        Public Shared Function PageOf(ByVal text As String, ByVal offset As Integer) As Integer
            Dim lines = Wrap(text)
            Dim n = lines.FindLastIndex(Function(l) l.Key <= offset)
            Return Math.Max(0, n) \ LinesPerPage
        End Function

        Public Shared Function FromText(ByVal text As String) As List(Of PdfLine)
            Return Wrap(text).Select(Function(l) New PdfLine(False, l.Value)).ToList()
        End Function

        Public Shared Sub UseSystemFonts()
            If sReady Then Exit Sub
            sReady = True
            Try
                If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New FileFontResolver
            Catch ex As InvalidOperationException
            End Try
        End Sub

        Public Shared Function NewFont(ByVal size As Double, Optional ByVal wide As Boolean = False) As XFont
            UseSystemFonts()
            Return New XFont(If(wide, "wide", "latin"), size, XFontStyleEx.Regular)
        End Function

        ' Draws text in runs: wide (CJK) characters with the wide font, the rest with the Latin one.
        Public Shared Sub DrawText(ByVal g As XGraphics, ByVal text As String, ByVal size As Double, ByVal brush As XBrush, ByVal x As Double, ByVal y As Double)
            For Each run As Match In Regex.Matches(text, "[\u2E80-\uFFEF]+|[^\u2E80-\uFFEF]+")
                Dim font = NewFont(size, AscW(run.Value(0)) >= &H2E80)
                g.DrawString(run.Value, font, brush, x, y, XStringFormats.Default)
                x += g.MeasureString(run.Value, font).Width
            Next
        End Sub

        Public Shared Sub Preview(ByVal lines As List(Of PdfLine), ByVal font As Font)
            Using doc As New Printing.PrintDocument(), dlg As New PrintPreviewDialog
                Dim at = 0
                AddHandler doc.PrintPage, Sub(s, e)
                                              Dim y = e.MarginBounds.Top
                                              While at < lines.Count AndAlso y + font.Height <= e.MarginBounds.Bottom
                                                  e.Graphics.DrawString(String.Join("  |  ", lines(at).Cells), font, Brushes.Black, e.MarginBounds.Left, y)
                                                  y += font.Height : at += 1
                                              End While
                                              e.HasMorePages = at < lines.Count
                                          End Sub
                dlg.Document = doc
                dlg.ShowDialog()
            End Using
        End Sub

        Public Shared Sub Write(ByVal fileName As String, ByVal lines As List(Of PdfLine))
            Using doc As New PdfSharp.Pdf.PdfDocument()
                Dim gfx As XGraphics = Nothing
                Dim n = 0
                Const lineHeight As Double = 14.5, left As Double = 50, top As Double = 50, full As Double = 495
                For Each line In If(lines.Count = 0, New List(Of PdfLine) From {New PdfLine(False, "")}, lines)
                    If gfx Is Nothing OrElse n = LinesPerPage Then
                        gfx?.Dispose()
                        gfx = XGraphics.FromPdfPage(doc.AddPage())
                        n = 0
                    End If
                    Dim y = top + n * lineHeight
                    Dim w = full / line.Cells.Length
                    For c = 0 To line.Cells.Length - 1
                        Dim cellText = line.Cells(c)
                        If line.Boxed Then
                            gfx.DrawRectangle(XPens.Gray, left + c * w, y, w, lineHeight)
                            cellText = Wrap(cellText, CInt(Width / line.Cells.Length) - 1)(0).Value
                        End If
                        DrawText(gfx, cellText, 10, XBrushes.Black, left + c * w + 2, y + 11)
                    Next
                    n += 1
                Next
                gfx.Dispose()
                doc.Save(fileName)
            End Using
        End Sub
    End Class

    ' Two faces from the system's font files: one with CJK glyphs ("wide") and one with Latin ones.
    Friend Class FileFontResolver
        Implements IFontResolver

        Private Shared ReadOnly Wide As String() = {
            "/usr/share/fonts/truetype/droid/DroidSansFallbackFull.ttf",
            "/usr/share/fonts/truetype/wqy/wqy-microhei.ttc",
            Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\simhei.ttf"}

        Private Shared ReadOnly Latin As String() = {
            "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf",
            "/usr/share/fonts/truetype/liberation/LiberationSans-Regular.ttf",
            Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\arial.ttf"}

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(If(familyName = "wide", "wide", "latin"))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            For Each f In If(faceName = "wide", Wide, Latin).Concat(Latin)
                If File.Exists(f) Then Return File.ReadAllBytes(f)
            Next
            Dim any = Directory.GetFiles("/usr/share/fonts", "*.ttf", SearchOption.AllDirectories).FirstOrDefault()
            If any Is Nothing Then Throw New FileNotFoundException("No TrueType font file found for PDF output.")
            Return File.ReadAllBytes(any)
        End Function
    End Class
End Namespace
