' Stand-in for DevExpress.Pdf and DevExpress.XtraPdfViewer (DevExpress WinForms suite, not served): PDF files
' are opened, drawn on and saved through PDFsharp; the viewer loads, saves and prints the file it is given
' and shows its name and page count (it draws no page).
Imports System.IO
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf.IO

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

    Public Class PdfPage
        Friend ReadOnly Page As PdfSharp.Pdf.PdfPage

        Friend Sub New(ByVal page As PdfSharp.Pdf.PdfPage)
            Me.Page = page
        End Sub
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

    Public Class PdfViewer
        Inherits Panel

        Private mBytes As Byte()
        Private ReadOnly mInfo As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Event DocumentChanged(ByVal sender As Object, ByVal e As PdfDocumentChangedEventArgs)

        Public Sub New()
            Controls.Add(mInfo)
        End Sub

        Public Property ShowPrintStatusDialog As Boolean = True

        Public Sub LoadDocument(ByVal fileName As String)
            Dim bytes = File.ReadAllBytes(fileName)
            Dim pages As Integer
            Using ms As New MemoryStream(bytes), doc = PdfReader.Open(ms, PdfDocumentOpenMode.Import)
                pages = doc.PageCount
            End Using
            mBytes = bytes
            mInfo.Text = Path.GetFileName(fileName) & vbLf & pages & " page(s)"
            RaiseEvent DocumentChanged(Me, New PdfDocumentChangedEventArgs(fileName))
        End Sub

        Public Sub SaveDocument(ByVal fileName As String)
            File.WriteAllBytes(fileName, mBytes)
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
