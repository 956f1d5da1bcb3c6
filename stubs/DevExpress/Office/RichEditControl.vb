' Stand-in for DevExpress.XtraRichEdit (DevExpress WinForms suite, not served): the rich text editor
' over System.Windows.Forms.RichTextBox; .docx through DocumentFormat.OpenXml, HTML as text.
Imports System.IO
Imports System.Text.RegularExpressions
Imports DevExpress.XtraRichEdit.API.Native

Namespace DevExpress.XtraRichEdit

    Public Enum RichEditViewType
        Simple
        Draft
        PrintLayout
    End Enum

    Public Enum RichEditRulerVisibility
        Auto
        Visible
        Hidden
    End Enum

    Public Enum RichEditScrollbarVisibility
        Auto
        Visible
        Hidden
    End Enum

    Public Enum DocumentCapability
        [Default]
        Disabled
        Enabled
        Hidden
    End Enum

    Public Enum DocumentFormat
        Undefined
        PlainText
        Rtf
        Html
        OpenXml
        Doc
    End Enum

    Public Enum PrintPreviewFormKind
        [Default]
        Bars
        Ribbon
    End Enum

    Public Class RulerOptions
        Public Property Visibility As RichEditRulerVisibility
    End Class

    Public Class ScrollbarOptions
        Public Property Visibility As RichEditScrollbarVisibility
    End Class

    Public Class DocumentCapabilitiesOptions
        Public Property Bookmarks As DocumentCapability
        Public Property HeadersFooters As DocumentCapability
        Public Property Sections As DocumentCapability
    End Class

    Public Class DocumentSaveOptions
        Public Property DefaultFormat As DocumentFormat = DocumentFormat.Rtf
        Public Property CurrentFileName As String = ""
    End Class

    Public Class HtmlExportOptions
        Public Property EmbedImages As Boolean
        Public Property HtmlNumberingListExportFormat As Export.Html.HtmlNumberingListExportFormat
    End Class

    Public Class ExportOptions
        Public ReadOnly Property Html As New HtmlExportOptions
        Public ReadOnly Property Mht As New HtmlExportOptions
    End Class

    Public Class PrintingOptions
        Public Property PrintPreviewFormKind As PrintPreviewFormKind
    End Class

    ''' <summary>
    ''' Of these options, this stub reads only DocumentSaveOptions. Ruler, scrollbar, capability,
    ''' export and printing settings are stored without effect.
    ''' </summary>
    Public Class RichEditControlOptions
        Public ReadOnly Property HorizontalRuler As New RulerOptions
        Public ReadOnly Property VerticalRuler As New RulerOptions
        Public ReadOnly Property VerticalScrollbar As New ScrollbarOptions
        Public ReadOnly Property DocumentCapabilities As New DocumentCapabilitiesOptions
        Public ReadOnly Property DocumentSaveOptions As New DocumentSaveOptions
        Public ReadOnly Property Export As New ExportOptions
        Public ReadOnly Property Printing As New PrintingOptions
    End Class

    Public Class RichEditAppearance
        Public ReadOnly Property Text As New DevExpress.Utils.AppearanceObject
    End Class

    ''' <summary>
    ''' This derives from RichTextBox, so all of the RichTextBox members are exposed as well;
    ''' DevExpress's RichEditControl is not a RichTextBox.
    ''' </summary>
    Public Class RichEditControl
        Inherits RichTextBox

        Private ReadOnly mServices As New Dictionary(Of Type, Object)
        Private mDocument As Document
        Private mHtml As String
        Private mHtmlOf As String

        Public Event DocumentLoaded As EventHandler
        Public Event ContentChanged As EventHandler
        Public Event RtfTextChanged As EventHandler

        Public Sub New()
            Options = New RichEditControlOptions
        End Sub

        Protected Sub New(ByVal opts As RichEditControlOptions)
            Options = opts
        End Sub

        Public ReadOnly Property Options As RichEditControlOptions
        Public Property ActiveViewType As RichEditViewType
        Public Property MenuManager As Object
        Public ReadOnly Property Appearance As New RichEditAppearance

        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return If(MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None, DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, DevExpress.XtraEditors.Controls.BorderStyles.Default)
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                ' Every style but NoBorder becomes Fixed3D and reads back as Default, so a value
                ' such as Simple is not kept the way DevExpress keeps it.
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.Fixed3D)
            End Set
        End Property

        Public Overridable ReadOnly Property Document As Document
            Get
                If mDocument Is Nothing Then mDocument = CreateDocument()
                Return mDocument
            End Get
        End Property

        Protected Overridable Function CreateDocument() As Document
            Return New Document(Me)
        End Function

        Public Property RtfText As String
            Get
                If Type.GetType("Mono.Runtime") Is Nothing Then Return Rtf
                Return Regex.Replace(Rtf, "\\'([0-9A-Fa-f]{4})", Function(m)
                                                                   Dim c = Convert.ToInt32(m.Groups(1).Value, 16)
                                                                   Return If(c >= &H2E80 AndAlso c < &HFFF0 AndAlso Not (c >= &HA000 AndAlso c < &HAC00) AndAlso Not (c >= &HD800 AndAlso c < &HFF00), "\u" & CShort(If(c > 32767, c - 65536, c)) & "?", m.Value)
                                                               End Function)
            End Get
            Set(value As String)
                SetRtf(value)
            End Set
        End Property

        ' Mono's RichTextBox writes a closing \par that it reads back as one more line end.
        ' It also reads no double-byte code page (e.g. Chinese RTF from Word): such bytes become \u escapes first.
        Private Sub SetRtf(ByVal value As String)
            Dim cp = Regex.Match(value, "\\ansicpg(\d+)")
            If cp.Success AndAlso {"932", "936", "949", "950"}.Contains(cp.Groups(1).Value) AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
                Dim enc = System.Text.Encoding.GetEncoding(CInt(cp.Groups(1).Value))
                value = Regex.Replace(value, "(\\'[0-9A-Fa-f]{2})+", Function(m)
                                                                         Dim bytes = m.Value.Split({"\'"}, StringSplitOptions.RemoveEmptyEntries).Select(Function(h) Convert.ToByte(h, 16)).ToArray()
                                                                         Return String.Concat(enc.GetString(bytes).Select(Function(ch) "\u" & CShort(If(AscW(ch) > 32767, AscW(ch) - 65536, AscW(ch))) & "?"))
                                                                     End Function)
            End If
            Rtf = value
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Text.EndsWith(vbLf) Then
                [Select](TextLength - 1, 1)
                Dim keep = [ReadOnly]
                [ReadOnly] = False
                SelectedText = ""
                [ReadOnly] = keep
            End If
        End Sub

        ' HTML in is kept as given while the text is unchanged; otherwise HTML is made from the text.
        Public Property HtmlText As String
            Get
                If mHtml IsNot Nothing AndAlso mHtmlOf = Text Then Return mHtml
                ' The HTML made here has one p element per line and no formatting, unlike the
                ' styled HTML that DevExpress exports.
                Return TextToHtml(Text)
            End Get
            Set(value As String)
                Text = HtmlToText(value)
                mHtml = value
                mHtmlOf = Text
            End Set
        End Property

        Public Shared Function HtmlToText(ByVal html As String) As String
            If html Is Nothing Then Return ""
            Dim s = Regex.Replace(html, "<(script|style|head)[^>]*>.*?</\1>", "", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\r?\n", " ")
            s = Regex.Replace(s, "<br\s*/?>|</p>|</div>|</tr>|</li>|</h\d>", vbLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "</td>", vbTab, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]*>", "")
            Return System.Net.WebUtility.HtmlDecode(s).Replace(ChrW(160), " ").TrimEnd(ControlChars.Lf)
        End Function

        Public Shared Function TextToHtml(ByVal text As String) As String
            Dim sb As New System.Text.StringBuilder("<html><body>")
            For Each line In text.Replace(vbCr, "").Split(ControlChars.Lf)
                sb.Append("<p>").Append(System.Net.WebUtility.HtmlEncode(line)).Append("</p>")
            Next
            Return sb.Append("</body></html>").ToString()
        End Function

        Public Overridable Sub LoadDocument(ByVal fileName As String)
            Select Case Path.GetExtension(fileName).ToLowerInvariant()
                Case ".docx", ".snx"
                    ' Only paragraph text is read from .docx; formatting, tables and images are
                    ' lost, which DevExpress keeps.
                    Text = DocxText.Read(fileName)
                Case ".htm", ".html"
                    HtmlText = File.ReadAllText(fileName)
                Case ".rtf", ".doc"
                    Dim bytes = File.ReadAllBytes(fileName)
                    ' Files starting with the OLE compound file signature are refused, whereas
                    ' DevExpress reads binary .doc.
                    If bytes.Length > 1 AndAlso bytes(0) = &HD0 AndAlso bytes(1) = &HCF Then Throw New NotSupportedException("Word 97-2003 binary (.doc) cannot be read: " & fileName)
                    Dim raw = System.Text.Encoding.Default.GetString(bytes).TrimStart(ChrW(&HFEFF))
                    If raw.StartsWith("{\rtf") Then
                        SetRtf(raw)
                    Else
                        Text = raw
                    End If
                Case Else
                    Text = File.ReadAllText(fileName, System.Text.Encoding.Default)
            End Select
            Options.DocumentSaveOptions.CurrentFileName = fileName
            RaiseEvent DocumentLoaded(Me, EventArgs.Empty)
        End Sub

        Public Sub SaveDocument(ByVal fileName As String)
            Dim fmt = Options.DocumentSaveOptions.DefaultFormat
            Select Case Path.GetExtension(fileName).ToLowerInvariant()
                Case ".docx", ".snx" : fmt = DocumentFormat.OpenXml
                Case ".htm", ".html" : fmt = DocumentFormat.Html
                Case ".txt", ".xml" : fmt = DocumentFormat.PlainText
                Case ".rtf", ".doc" : fmt = DocumentFormat.Rtf
            End Select
            SaveDocument(fileName, fmt)
        End Sub

        ' .doc is written as RTF, which Word and this control both open.
        Public Sub SaveDocument(ByVal fileName As String, ByVal format As DocumentFormat)
            Select Case format
                Case DocumentFormat.OpenXml
                    ' This writes plain paragraphs with no styles or formatting, where DevExpress
                    ' writes the full document.
                    DocxText.Write(fileName, Text)
                Case DocumentFormat.Html
                    File.WriteAllText(fileName, HtmlText)
                Case DocumentFormat.PlainText
                    File.WriteAllText(fileName, Text)
                Case Else
                    File.WriteAllText(fileName, RtfText, New System.Text.UTF8Encoding(False))
            End Select
            Options.DocumentSaveOptions.CurrentFileName = fileName
        End Sub

        Public Sub ExportDocument(ByVal fileName As String, ByVal format As DocumentFormat)
            ' This does the same as SaveDocument, so it also sets CurrentFileName, which
            ' DevExpress's ExportDocument leaves unchanged.
            SaveDocument(fileName, format)
        End Sub

        Public Sub ShowSearchForm()
            ' An input box replaces DevExpress's find form. The search starts at the selection
            ' end, wraps to the start once, and Find selects the match.
            Dim what = InputBox("Find:", "Find", SelectedText)
            If what = "" Then Exit Sub
            Dim at = Find(what, SelectionStart + SelectionLength, RichTextBoxFinds.None)
            If at < 0 Then at = Find(what, 0, RichTextBoxFinds.None)
            If at < 0 Then MessageBox.Show("'" & what & "' not found.", "Find") Else Focus()
        End Sub

        Public Overloads Function GetService(Of T)() As T
            Dim svc As Object = Nothing
            ' Only services added through AddService or ReplaceService are found, and any other
            ' type gives Nothing, while DevExpress supplies its built-in services.
            mServices.TryGetValue(GetType(T), svc)
            Return CType(svc, T)
        End Function

        Public Sub ReplaceService(Of T)(ByVal service As T)
            mServices(GetType(T)) = service
            RunHighlight()
        End Sub

        Public Sub RemoveService(ByVal serviceType As Type)
            mServices.Remove(serviceType)
        End Sub

        Public Sub AddService(ByVal serviceType As Type, ByVal service As Object)
            mServices(serviceType) = service
            RunHighlight()
        End Sub

        Private mHighlighting As Boolean

        Private Sub RunHighlight()
            ' Only Execute is called, never ForceExecute. The flag drops nested runs caused by
            ' text changes that Execute itself makes.
            Dim svc = GetService(Of Services.ISyntaxHighlightService)()
            If svc Is Nothing OrElse mHighlighting Then Exit Sub
            mHighlighting = True
            Try
                svc.Execute()
            Finally
                mHighlighting = False
            End Try
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If mHighlighting Then Exit Sub
            ' Both events fire together on every text change, including loads, and not at all for
            ' changes made during highlighting.
            RunHighlight()
            RaiseEvent ContentChanged(Me, EventArgs.Empty)
            RaiseEvent RtfTextChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ' A document without a window: the same editor, never shown.
    Public Class RichEditDocumentServer
        Implements IDisposable

        ''' <summary>
        ''' A RichEditControl is created even though no window is shown, and of the DevExpress
        ''' server only Document and HtmlText are offered.
        ''' </summary>
        Private ReadOnly mEditor As New RichEditControl

        Public ReadOnly Property Document As Document
            Get
                Return mEditor.Document
            End Get
        End Property

        Public Property HtmlText As String
            Get
                Return mEditor.HtmlText
            End Get
            Set(value As String)
                mEditor.HtmlText = value
            End Set
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            mEditor.Dispose()
        End Sub
    End Class

    Friend Class DocxText
        Public Shared Function Read(ByVal fileName As String) As String
            Try
                Using doc = Global.DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Open(fileName, False)
                    Dim body = doc.MainDocumentPart.Document.Body
                    Return String.Join(vbLf, body.Descendants(Of Global.DocumentFormat.OpenXml.Wordprocessing.Paragraph)().Select(Function(p) String.Concat(p.Descendants(Of Global.DocumentFormat.OpenXml.Wordprocessing.Text)().Select(Function(t) t.Text))))
                End Using
            Catch ex As Global.DocumentFormat.OpenXml.Packaging.OpenXmlPackageException
                ' A package of another main part type (e.g. a report template): the paragraphs of its document.xml.
                Using pkg = IO.Packaging.Package.Open(fileName, FileMode.Open, FileAccess.Read)
                    Dim part = pkg.GetParts().FirstOrDefault(Function(p) p.Uri.OriginalString.EndsWith("/document.xml"))
                    If part Is Nothing Then Throw
                    Dim w As XNamespace = "http://schemas.openxmlformats.org/wordprocessingml/2006/main"
                    Using st = part.GetStream(FileMode.Open, FileAccess.Read)
                        Return String.Join(vbLf, XDocument.Load(st).Descendants(w + "p").Select(Function(p) String.Concat(p.Descendants(w + "t").Select(Function(t) t.Value))))
                    End Using
                End Using
            End Try
        End Function

        Public Shared Sub Write(ByVal fileName As String, ByVal text As String)
            Using doc = Global.DocumentFormat.OpenXml.Packaging.WordprocessingDocument.Create(fileName, Global.DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
                Dim main = doc.AddMainDocumentPart()
                Dim body As New Global.DocumentFormat.OpenXml.Wordprocessing.Body()
                For Each line In text.Replace(vbCr, "").Split(ControlChars.Lf)
                    Dim t As New Global.DocumentFormat.OpenXml.Wordprocessing.Text(line) With {.Space = Global.DocumentFormat.OpenXml.SpaceProcessingModeValues.Preserve}
                    body.AppendChild(New Global.DocumentFormat.OpenXml.Wordprocessing.Paragraph(New Global.DocumentFormat.OpenXml.Wordprocessing.Run(t)))
                Next
                main.Document = New Global.DocumentFormat.OpenXml.Wordprocessing.Document(body)
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Export.Html
    Public Enum HtmlNumberingListExportFormat
        PlainTextFormat
        HtmlFormat
    End Enum
End Namespace

Namespace DevExpress.XtraRichEdit.Services
    Public Interface ISyntaxHighlightService
        Sub Execute()
        Sub ForceExecute()
    End Interface
End Namespace
