' Stand-in for DevExpress.Pdf and DevExpress.XtraPdfViewer (DevExpress WinForms suite, not served): PDF files
' are opened, drawn on and saved through PDFsharp; the viewer loads, saves and prints the file it is given
' and shows the words of its pages (through PdfPig), and finds text in them.
Imports System.IO
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf.IO
Imports System.Text.RegularExpressions

Namespace DevExpress.Pdf

    Public Enum PdfStringAlignment
        Near
        Center
        Far
    End Enum

    Public Class PdfStringFormat
        Public Shared ReadOnly Property GenericTypographic As PdfStringFormat
            Get
                Return New PdfStringFormat
            End Get
        End Property

        Public Property Alignment As PdfStringAlignment
        Public Property LineAlignment As PdfStringAlignment
    End Class

    ' A page box in points.
    Public Class PdfRectangle
        Friend Sub New(ByVal width As Double, ByVal height As Double)
            Me.Width = width
            Me.Height = height
        End Sub

        Public ReadOnly Property Width As Double
        Public ReadOnly Property Height As Double
    End Class

    Public Class PdfPage
        Friend ReadOnly Page As PdfSharp.Pdf.PdfPage

        Friend Sub New(ByVal page As PdfSharp.Pdf.PdfPage)
            Me.Page = page
        End Sub

        Public ReadOnly Property CropBox As PdfRectangle
            Get
                Dim box = If(Page.CropBox.IsEmpty, Page.MediaBox, Page.CropBox)
                Return New PdfRectangle(box.Width, box.Height)
            End Get
        End Property
    End Class

    Public Class PdfDocument
        Friend Sub New(ByVal doc As PdfSharp.Pdf.PdfDocument)
            Pages = doc.Pages.Cast(Of PdfSharp.Pdf.PdfPage)().Select(Function(p) New PdfPage(p)).ToList()
        End Sub

        Public ReadOnly Property Pages As IList(Of PdfPage)
    End Class

    Public Class PdfDocumentProcessor
        Implements IDisposable

        Private mDoc As PdfSharp.Pdf.PdfDocument

        Public ReadOnly Property Document As PdfDocument

        Public Sub LoadDocument(ByVal fileName As String)
            mDoc?.Dispose()
            mDoc = PdfReader.Open(fileName, PdfDocumentOpenMode.Modify)
            _Document = New PdfDocument(mDoc)
        End Sub

        Public Function CreateGraphics() As PdfGraphics
            Return New PdfGraphics
        End Function

        Public Sub SaveDocument(ByVal fileName As String)
            mDoc.Save(fileName)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mDoc?.Dispose()
        End Sub
    End Class

    ' Drawing is kept until AddToPageForeground puts it on a page, at the given dots per inch.
    Public Class PdfGraphics
        Implements IDisposable

        Private ReadOnly mOps As New List(Of Action(Of XGraphics))
        Private ReadOnly mImages As New List(Of IDisposable)

        Public Sub DrawImage(ByVal image As Image, ByVal bounds As RectangleF)
            Dim ms As New MemoryStream
            image.Save(ms, Imaging.ImageFormat.Png)
            ms.Position = 0
            Dim ximg = XImage.FromStream(ms)
            mImages.Add(ximg)
            mOps.Add(Sub(g) g.DrawImage(ximg, bounds.X, bounds.Y, bounds.Width, bounds.Height))
        End Sub

        Public Sub DrawString(ByVal text As String, ByVal font As Font, ByVal brush As Brush, ByVal x As Single, ByVal y As Single)
            Dim color = If(TryCast(brush, SolidBrush)?.Color, System.Drawing.Color.Black)
            Dim size As Double = font.Size
            ' Uses only the font's size: the family and style are ignored, and any brush other
            ' than a SolidBrush draws black, whereas DevExpress draws with the given font and
            ' brush.
            mOps.Add(Sub(g) Office.PdfText.DrawText(g, text, size, New XSolidBrush(XColor.FromArgb(color.A, color.R, color.G, color.B)), x, y + size))
        End Sub

        Public Sub AddToPageForeground(ByVal page As PdfPage, ByVal dpiX As Single, ByVal dpiY As Single)
            Using g = XGraphics.FromPdfPage(page.Page, XGraphicsPdfPageOptions.Append)
                g.ScaleTransform(72 / dpiX, 72 / dpiY)
                For Each op In mOps
                    op(g)
                Next
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each i In mImages
                i.Dispose()
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPdfViewer

    Public Class PdfDocumentChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal documentFilePath As String)
            Me.DocumentFilePath = documentFilePath
        End Sub

        Public ReadOnly Property DocumentFilePath As String
    End Class

    Public Enum PdfTextSearchStatus
        NotFound
        Found
    End Enum

    Public Class PdfTextSearchResults
        Friend Sub New(ByVal status As PdfTextSearchStatus, ByVal pageNumber As Integer)
            Me.Status = status
            Me.PageNumber = pageNumber
        End Sub

        Public ReadOnly Property Status As PdfTextSearchStatus
        Public ReadOnly Property PageNumber As Integer
    End Class

    ' Shows the words of the current page where the file places them (text only: no pictures or lines).
    Public Class PdfViewer
        Inherits Panel

        Private mBytes As Byte()
        Private mName As String = ""
        Private mPages As New List(Of List(Of KeyValuePair(Of RectangleF, String)))
        Private mPageSizes As New List(Of SizeF)
        Private mPage As Integer

        Public Event DocumentChanged(ByVal sender As Object, ByVal e As PdfDocumentChangedEventArgs)

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.Gray
        End Sub

        ''' <summary>
        ''' This stub never reads the property, so it has no effect on Print.
        ''' </summary>
        Public Property ShowPrintStatusDialog As Boolean = True

        Public Sub LoadDocument(ByVal fileName As String)
            Dim bytes = File.ReadAllBytes(fileName)
            Dim pages As New List(Of List(Of KeyValuePair(Of RectangleF, String))), sizes As New List(Of SizeF)
            Using doc = UglyToad.PdfPig.PdfDocument.Open(bytes)
                For Each pg In doc.GetPages()
                    sizes.Add(New SizeF(CSng(pg.Width), CSng(pg.Height)))
                    pages.Add(pg.GetWords().Select(Function(w) New KeyValuePair(Of RectangleF, String)(New RectangleF(CSng(w.BoundingBox.Left), CSng(pg.Height - w.BoundingBox.Top), CSng(w.BoundingBox.Width), CSng(w.BoundingBox.Height)), w.Text)).ToList())
                Next
            End Using
            mBytes = bytes
            mName = Path.GetFileName(fileName)
            mPages = pages
            mPageSizes = sizes
            mPage = 0
            Invalidate()
            RaiseEvent DocumentChanged(Me, New PdfDocumentChangedEventArgs(fileName))
        End Sub

        Public Sub SaveDocument(ByVal fileName As String)
            File.WriteAllBytes(fileName, mBytes)
        End Sub

        ' Goes to the first page holding the text (spaces and case aside).
        Public Function FindText(ByVal text As String) As PdfTextSearchResults
            Dim key = Regex.Replace(text, "\s", "")
            For i = 0 To mPages.Count - 1
                If String.Concat(mPages(i).Select(Function(w) w.Value)).IndexOf(key, StringComparison.OrdinalIgnoreCase) >= 0 Then
                    mPage = i
                    Invalidate()
                    Return New PdfTextSearchResults(PdfTextSearchStatus.Found, i + 1)
                End If
            Next
            Return New PdfTextSearchResults(PdfTextSearchStatus.NotFound, 0)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mPages.Count = 0 Then Exit Sub
            e.Graphics.DrawString(mName & "  " & (mPage + 1) & " / " & mPages.Count, Font, Brushes.White, 4, 4)
            Dim size = mPageSizes(mPage)
            Dim scale = Math.Min((Width - 20) / size.Width, (Height - 30) / size.Height)
            Dim page As New RectangleF(10, 24, size.Width * scale, size.Height * scale)
            e.Graphics.FillRectangle(Brushes.White, page)
            For Each w In mPages(mPage)
                Using f As New Font(Font.FontFamily, Math.Max(1.0F, w.Key.Height * scale * 1.2F), GraphicsUnit.Pixel)
                    e.Graphics.DrawString(w.Value, f, Brushes.Black, page.X + w.Key.X * scale, page.Y + w.Key.Y * scale)
                End Using
            Next
        End Sub

        ' Hands the file to the system's printing (lp where there is one).
        Public Sub Print()
            If mBytes Is Nothing Then Exit Sub
            Dim tmp = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
            File.WriteAllBytes(tmp, mBytes)
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start("lp", """" & tmp & """")
            Else
                Process.Start(New ProcessStartInfo(tmp) With {.Verb = "print", .UseShellExecute = True})
            End If
        End Sub
    End Class
End Namespace
