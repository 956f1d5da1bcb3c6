' Part of the Spire.PDF stand-in: reads the text of a PDF page from its content stream (the text-showing
' operators, their fonts' ToUnicode maps and widths), each character with its place on the page, for
' PdfPageBase.FindText and the Word output. Plain: good enough for text drawn in runs.
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects

Namespace Spire.Pdf
    Friend Class PageGlyph
        Public Text As String
        Public X As Single      ' left, from the page's left edge
        Public Y As Single      ' top of the em box, from the page's top edge (Spire's origin)
        Public Size As Single   ' em size on the page
    End Class

    Friend Class PageFont
        Public TwoByte As Boolean
        Public ToUnicode As New Dictionary(Of Integer, String)
        Public Widths As New Dictionary(Of Integer, Double)
        Public DefaultWidth As Double = 500

        Public Sub New(ByVal font As PdfDictionary)
            If font Is Nothing Then Exit Sub
            Dim subtype = font.Elements.GetName("/Subtype")
            If subtype = "/Type0" Then
                TwoByte = True
                DefaultWidth = 1000
                Dim descendants = font.Elements.GetArray("/DescendantFonts")
                Dim cid = If(descendants Is Nothing OrElse descendants.Elements.Count = 0, Nothing, descendants.Elements.GetDictionary(0))
                If cid IsNot Nothing Then
                    If cid.Elements.ContainsKey("/DW") Then DefaultWidth = cid.Elements.GetReal("/DW")
                    ReadCidWidths(cid.Elements.GetArray("/W"))
                End If
            Else
                Dim first = font.Elements.GetInteger("/FirstChar")
                Dim w = font.Elements.GetArray("/Widths")
                If w IsNot Nothing Then
                    For i = 0 To w.Elements.Count - 1
                        Widths(first + i) = w.Elements.GetReal(i)
                    Next
                End If
                Dim descriptor = font.Elements.GetDictionary("/FontDescriptor")
                If descriptor IsNot Nothing AndAlso descriptor.Elements.ContainsKey("/MissingWidth") Then DefaultWidth = descriptor.Elements.GetReal("/MissingWidth")
                ' Among standard fonts without a Widths array, only Courier gets its fixed 600
                ' width. Helvetica, Times and the rest use 500 for every character, although their
                ' standard metrics vary per glyph, so positions along a line drift.
                If font.Elements.GetName("/BaseFont").StartsWith("/Courier") Then DefaultWidth = 600
            End If
            Dim map = font.Elements.GetDictionary("/ToUnicode")
            If map IsNot Nothing AndAlso map.Stream IsNot Nothing Then ReadCMap(Encoding.ASCII.GetString(map.Stream.UnfilteredValue))
        End Sub

        ' /W [c [w1 w2 …] cFirst cLast w …]
        Private Sub ReadCidWidths(ByVal w As PdfArray)
            If w Is Nothing Then Exit Sub
            Dim i = 0
            While i < w.Elements.Count - 1
                Dim c = w.Elements.GetInteger(i)
                Dim list = w.Elements.GetArray(i + 1)
                If list IsNot Nothing Then
                    For k = 0 To list.Elements.Count - 1
                        Widths(c + k) = list.Elements.GetReal(k)
                    Next
                    i += 2
                ElseIf i + 2 < w.Elements.Count Then
                    Dim last = w.Elements.GetInteger(i + 1)
                    Dim width = w.Elements.GetReal(i + 2)
                    For k = c To Math.Min(last, c + 65535)
                        Widths(k) = width
                    Next
                    i += 3
                Else
                    Exit While
                End If
            End While
        End Sub

        ' bfchar: <code> <unicode>; bfrange: <lo> <hi> <unicode> or <lo> <hi> [<u1> <u2> …]
        Private Sub ReadCMap(ByVal cmap As String)
            For Each block As Match In Regex.Matches(cmap, "beginbfchar(.*?)endbfchar", RegexOptions.Singleline)
                For Each m As Match In Regex.Matches(block.Groups(1).Value, "<([0-9A-Fa-f]+)>\s*<([0-9A-Fa-f]*)>")
                    ToUnicode(Convert.ToInt32(m.Groups(1).Value, 16)) = HexToText(m.Groups(2).Value)
                Next
            Next
            For Each block As Match In Regex.Matches(cmap, "beginbfrange(.*?)endbfrange", RegexOptions.Singleline)
                For Each m As Match In Regex.Matches(block.Groups(1).Value, "<([0-9A-Fa-f]+)>\s*<([0-9A-Fa-f]+)>\s*(<[0-9A-Fa-f]*>|\[[^\]]*\])")
                    Dim lo = Convert.ToInt32(m.Groups(1).Value, 16)
                    Dim hi = Convert.ToInt32(m.Groups(2).Value, 16)
                    Dim target = m.Groups(3).Value
                    If target.StartsWith("[") Then
                        Dim k = lo
                        For Each u As Match In Regex.Matches(target, "<([0-9A-Fa-f]*)>")
                            ToUnicode(k) = HexToText(u.Groups(1).Value)
                            k += 1
                        Next
                    Else
                        Dim start = HexToText(target.Trim("<"c, ">"c))
                        If start.Length = 0 Then Continue For
                        For c = lo To Math.Min(hi, lo + 65535)
                            ToUnicode(c) = start.Substring(0, start.Length - 1) & ChrW(AscW(start(start.Length - 1)) + c - lo)
                        Next
                    End If
                Next
            Next
        End Sub

        Private Shared Function HexToText(ByVal hex As String) As String
            Dim sb As New StringBuilder
            For i = 0 To hex.Length - 4 Step 4
                sb.Append(ChrW(Convert.ToInt32(hex.Substring(i, 4), 16)))
            Next
            Return sb.ToString()
        End Function

        Public Function Decode(ByVal bytes As String) As List(Of KeyValuePair(Of String, Double))
            Dim result As New List(Of KeyValuePair(Of String, Double))
            ' Every Type0 font is read as fixed two-byte codes. That holds for Identity-H and
            ' Identity-V, but not for CMaps with one-byte or mixed-length codes, which PDF allows.
            Dim stepBy = If(TwoByte, 2, 1)
            For i = 0 To bytes.Length - stepBy Step stepBy
                Dim code = If(TwoByte, (AscW(bytes(i)) And 255) * 256 + (AscW(bytes(i + 1)) And 255), AscW(bytes(i)) And 255)
                Dim chars As String = Nothing
                If Not ToUnicode.TryGetValue(code, chars) Then
                    ' Without a ToUnicode entry, a simple font's code is read as Windows-1252,
                    ' ignoring the font's /Encoding and /Differences. A Type0 code is taken as the
                    ' Unicode code point itself, though under Identity-H it is a glyph id.
                    chars = If(TwoByte, ChrW(code).ToString(), Encoding.GetEncoding(1252).GetString({CByte(code)}))
                End If
                Dim width As Double
                If Not Widths.TryGetValue(code, width) Then width = DefaultWidth
                result.Add(New KeyValuePair(Of String, Double)(chars, width))
            Next
            Return result
        End Function
    End Class

    Friend Class PageText
        ' The page's characters in the order they are drawn.
        Public Shared Function Read(ByVal page As PdfPage) As List(Of PageGlyph)
            Dim glyphs As New List(Of PageGlyph)
            Dim box = page.MediaBox
            Dim resources = page.Elements.GetDictionary("/Resources")
            Dim fontDict = If(resources Is Nothing, Nothing, resources.Elements.GetDictionary("/Font"))
            Dim fonts As New Dictionary(Of String, PageFont)
            Dim ctm = {1.0, 0, 0, 1.0, 0, 0}
            Dim stack As New Stack(Of Double())
            Dim tm = {1.0, 0, 0, 1.0, 0, 0}
            Dim tlm = {1.0, 0, 0, 1.0, 0, 0}
            Dim font As PageFont = New PageFont(Nothing)
            Dim size = 12.0, leading = 0.0, charSpace = 0.0, wordSpace = 0.0, scale = 1.0, rise = 0.0

            Dim show = Sub(bytes As String)
                           For Each g In font.Decode(bytes)
                               Dim m = Multiply(Multiply({size * scale, 0, 0, size, 0, rise}, tm), ctm)
                               Dim em = Math.Sqrt(m(2) * m(2) + m(3) * m(3))
                               ' Word spacing is added whenever the decoded text is a space, also
                               ' for two-byte fonts, whereas PDF applies Tw only to the
                               ' single-byte code 32. Text always advances horizontally, and
                               ' vertical writing is not handled.
                               Dim advance = (g.Value / 1000.0 * size + charSpace + If(g.Key = " ", wordSpace, 0)) * scale
                               glyphs.Add(New PageGlyph With {.Text = g.Key, .X = CSng(m(4) - box.X1), .Y = CSng(box.Y2 - m(5) - em), .Size = CSng(em)})
                               tm = Multiply({1.0, 0, 0, 1.0, advance, 0}, tm)
                           Next
                       End Sub
            Dim nextLine = Sub(tx As Double, ty As Double)
                               tlm = Multiply({1.0, 0, 0, 1.0, tx, ty}, tlm)
                               tm = CType(tlm.Clone(), Double())
                           End Sub

            ' Only the page's own content is read: form XObjects drawn with Do are not entered.
            ' The rendering mode Tr is ignored, so invisible text counts like visible text.
            For Each item In ContentReader.ReadContent(page)
                Dim op = TryCast(item, COperator)
                If op Is Nothing Then Continue For
                Dim args = op.Operands
                Select Case op.Name
                    Case "q" : stack.Push(CType(ctm.Clone(), Double()))
                    ' Q restores only the CTM. The text state (font, size, Tc, Tw, Tz, TL, Ts),
                    ' which PDF also saves with q, keeps whatever the last operators set.
                    Case "Q" : If stack.Count > 0 Then ctm = stack.Pop()
                    Case "cm" : ctm = Multiply(Numbers(args), ctm)
                    Case "BT" : tm = {1.0, 0, 0, 1.0, 0, 0} : tlm = CType(tm.Clone(), Double())
                    Case "Tf"
                        Dim name = TryCast(args(0), CName)?.Name
                        If name IsNot Nothing AndAlso Not fonts.TryGetValue(name, font) Then
                            font = New PageFont(If(fontDict Is Nothing, Nothing, fontDict.Elements.GetDictionary(name)))
                            fonts(name) = font
                        End If
                        size = Number(args(1))
                    Case "Tc" : charSpace = Number(args(0))
                    Case "Tw" : wordSpace = Number(args(0))
                    Case "Tz" : scale = Number(args(0)) / 100
                    Case "TL" : leading = Number(args(0))
                    Case "Ts" : rise = Number(args(0))
                    Case "Td" : nextLine(Number(args(0)), Number(args(1)))
                    Case "TD" : leading = -Number(args(1)) : nextLine(Number(args(0)), Number(args(1)))
                    Case "Tm" : tlm = Numbers(args) : tm = CType(tlm.Clone(), Double())
                    Case "T*" : nextLine(0, -leading)
                    Case "Tj" : show(TryCast(args(0), CString)?.Value)
                    Case "'" : nextLine(0, -leading) : show(TryCast(args(0), CString)?.Value)
                    Case """" : wordSpace = Number(args(0)) : charSpace = Number(args(1)) : nextLine(0, -leading) : show(TryCast(args(2), CString)?.Value)
                    Case "TJ"
                        For Each part In CType(args(0), CArray)
                            If TypeOf part Is CString Then
                                show(CType(part, CString).Value)
                            Else
                                tm = Multiply({1.0, 0, 0, 1.0, -Number(part) / 1000.0 * size * scale, 0}, tm)
                            End If
                        Next
                End Select
            Next
            Return glyphs
        End Function

        ' Text lines: a new line where the next character starts lower than the one before.
        Public Shared Function Lines(ByVal glyphs As List(Of PageGlyph)) As List(Of String)
            Dim result As New List(Of String)
            Dim line As New StringBuilder
            Dim lastY As Single = Single.NaN
            For Each g In glyphs
                If Not Single.IsNaN(lastY) AndAlso Math.Abs(g.Y - lastY) > g.Size / 2 Then
                    result.Add(line.ToString())
                    line.Clear()
                End If
                line.Append(g.Text)
                lastY = g.Y
            Next
            If line.Length > 0 Then result.Add(line.ToString())
            Return result
        End Function

        Private Shared Function Number(ByVal o As CObject) As Double
            If TypeOf o Is CInteger Then Return CType(o, CInteger).Value
            If TypeOf o Is CReal Then Return CType(o, CReal).Value
            Return 0
        End Function

        Private Shared Function Numbers(ByVal args As CSequence) As Double()
            Return {Number(args(0)), Number(args(1)), Number(args(2)), Number(args(3)), Number(args(4)), Number(args(5))}
        End Function

        ' a × b for matrices [a b c d e f].
        Private Shared Function Multiply(ByVal a As Double(), ByVal b As Double()) As Double()
            Return {a(0) * b(0) + a(1) * b(2), a(0) * b(1) + a(1) * b(3),
                    a(2) * b(0) + a(3) * b(2), a(2) * b(1) + a(3) * b(3),
                    a(4) * b(0) + a(5) * b(2) + b(4), a(4) * b(1) + a(5) * b(3) + b(5)}
        End Function
    End Class
End Namespace
