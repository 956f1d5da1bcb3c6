' Stands in for Spire.Pdf.Graphics (Spire.PDF): the image and font names PdfSign.vb gives a signature.
Namespace Spire.Pdf.Graphics
    Public Enum PdfFontFamily
        Helvetica
        Courier
        TimesRoman
        Symbol
        ZapfDingbats
    End Enum

    Public Class PdfFont
        Public ReadOnly Property FontFamily As PdfFontFamily
        Public ReadOnly Property Size As Single

        Public Sub New(ByVal fontFamily As PdfFontFamily, ByVal size As Single)
            Me.FontFamily = fontFamily
            Me.Size = size
        End Sub
    End Class

    ' An image file (BMP, PNG, JPEG) that PDFsharp draws.
    Public Class PdfImage
        Friend ReadOnly FileName As String

        Private Sub New(ByVal fileName As String)
            Me.FileName = fileName
        End Sub

        Public Shared Function FromFile(ByVal fileName As String) As PdfImage
            If Not File.Exists(fileName) Then Throw New FileNotFoundException("Image file not found.", fileName)
            Return New PdfImage(fileName)
        End Function

        ' PDFsharp reads 8-bit PNG, JPEG and BMP; other images (16-bit PNG, GIF…) go through System.Drawing first.
        Friend Function ToXImage() As PdfSharp.Drawing.XImage
            Try
                Return PdfSharp.Drawing.XImage.FromFile(FileName)
            Catch ex As InvalidOperationException
                Using bmp As New Bitmap(FileName), ms As New MemoryStream
                    bmp.Save(ms, Imaging.ImageFormat.Png)
                    Return PdfSharp.Drawing.XImage.FromStream(New MemoryStream(ms.ToArray()))
                End Using
            End Try
        End Function
    End Class
End Namespace
