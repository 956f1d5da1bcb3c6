' Stands in for Spire.Pdf's PdfDocument and PdfPageBase (Spire.PDF): open, find text, save signed, save as
' Word, handing on to PDFsharp (PdfSharp.Pdf) and the Open XML SDK.
Imports PdfSharp.Pdf.IO
Imports DocumentFormat.OpenXml.Packaging
Imports W = DocumentFormat.OpenXml.Wordprocessing

Namespace Spire.Pdf
    Public Enum FileFormat
        PDF
        DOC
        DOCX
    End Enum

    Public Class PdfDocument
        Friend Doc As PdfSharp.Pdf.PdfDocument
        Friend Signature As Security.PdfSignature   ' the signature made on this document, applied on save
        Private mPages As List(Of PdfPageBase)

        Public Sub New()
        End Sub

        Public Sub New(ByVal fileName As String)
            LoadFromFile(fileName)
        End Sub

        Public Sub LoadFromFile(ByVal fileName As String)
            Close()
            Doc = PdfReader.Open(fileName, PdfDocumentOpenMode.Modify)
            mPages = Doc.Pages.Cast(Of PdfSharp.Pdf.PdfPage)().Select(Function(p, i) New PdfPageBase(p, i)).ToList()
        End Sub

        Public ReadOnly Property Pages As IList(Of PdfPageBase)
            Get
                If Doc Is Nothing Then Throw New InvalidOperationException("No document is loaded.")
                Return mPages.AsReadOnly()
            End Get
        End Property

        Public Sub SaveToFile(ByVal fileName As String)
            SaveToFile(fileName, FileFormat.PDF)
        End Sub

        Public Sub SaveToFile(ByVal fileName As String, ByVal format As FileFormat)
            If Doc Is Nothing Then Throw New InvalidOperationException("No document is loaded.")
            If format = FileFormat.PDF Then
                If Signature IsNot Nothing Then Signature.Apply()
                Signature = Nothing
                Doc.Save(fileName)
            Else
                ' Only text reaches the Word file: images, fonts, tables and positions are
                ' dropped, whereas Spire.PDF's conversion keeps the layout. DOC gets the same
                ' .docx package rather than the binary Word format.
                SaveAsWord(fileName)
            End If
        End Sub

        ' A .docx package (for DOC too) holding the text of every page, a paragraph a line, a page break between pages.
        Private Sub SaveAsWord(ByVal fileName As String)
            Using word = WordprocessingDocument.Create(fileName, DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
                Dim main = word.AddMainDocumentPart()
                Dim body As New W.Body()
                For Each page In mPages
                    If page.Index > 0 Then body.AppendChild(New W.Paragraph(New W.Run(New W.Break() With {.Type = W.BreakValues.Page})))
                    For Each line In PageText.Lines(PageText.Read(page.Page))
                        body.AppendChild(New W.Paragraph(New W.Run(New W.Text(line) With {.Space = DocumentFormat.OpenXml.SpaceProcessingModeValues.Preserve})))
                    Next
                Next
                main.Document = New W.Document(body)
                main.Document.Save()
            End Using
        End Sub

        Public Sub Close()
            If Doc IsNot Nothing Then Doc.Dispose()
            Doc = Nothing
            Signature = Nothing
        End Sub
    End Class

    Public Class PdfPageBase
        Friend ReadOnly Page As PdfSharp.Pdf.PdfPage
        Friend ReadOnly Index As Integer

        Friend Sub New(ByVal page As PdfSharp.Pdf.PdfPage, ByVal index As Integer)
            Me.Page = page
            Me.Index = index
        End Sub

        ' The page size in points.
        Public ReadOnly Property ActualSize As SizeF
            Get
                Return New SizeF(CSng(Page.MediaBox.Width), CSng(Page.MediaBox.Height))
            End Get
        End Property

        ' Every place where the text is drawn, white space in the page left out; Position is the top-left of the
        ' first character (origin at the page's top-left).
        Public Function FindText(ByVal text As String) As General.Find.PdfTextFindCollection
            Dim finds As New List(Of General.Find.PdfTextFind)
            Dim wanted = text.Replace(" ", "")
            If wanted <> "" Then
                Dim glyphs = PageText.Read(Page).Where(Function(g) g.Text.Trim() <> "").ToList()
                Dim chars As New StringBuilder
                Dim owner As New List(Of Integer)
                For i = 0 To glyphs.Count - 1
                    chars.Append(glyphs(i).Text)
                    owner.AddRange(Enumerable.Repeat(i, glyphs(i).Text.Length))
                Next
                Dim all = chars.ToString()
                Dim at = all.IndexOf(wanted, StringComparison.Ordinal)
                While at >= 0
                    Dim first = glyphs(owner(at))
                    finds.Add(New General.Find.PdfTextFind(New PointF(first.X, first.Y)))
                    at = all.IndexOf(wanted, at + wanted.Length, StringComparison.Ordinal)
                End While
            End If
            Return New General.Find.PdfTextFindCollection(finds.ToArray())
        End Function
    End Class
End Namespace

Namespace Spire.Pdf.General.Find
    Public Class PdfTextFind
        Public ReadOnly Property Position As PointF

        Friend Sub New(ByVal position As PointF)
            Me.Position = position
        End Sub
    End Class

    Public Class PdfTextFindCollection
        Public ReadOnly Property Finds As PdfTextFind()

        Friend Sub New(ByVal finds As PdfTextFind())
            Me.Finds = finds
        End Sub
    End Class
End Namespace
