' Provides two rich edit highlighters, one for SQL and one for XML. Each scans the whole document
' text with a single shared regular expression on every run. Each match becomes one coloured token
' at its character offset, and the sorted tokens go to ApplySyntaxHighlight in one call.
' ForceExecute simply reruns the full scan.
Imports System.Text.RegularExpressions
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Services

''' <summary>
''' Colours SQL in a rich edit document: keywords blue, quoted text brown, comments green. Tokens are
''' sorted with SyntaxHighlightTokenComparer and never overlap.
''' </summary>
Public Class CustomSyntaxHighlightService
    Implements ISyntaxHighlightService

    Private ReadOnly mDocument As Document
    Private Shared ReadOnly mSqlRegex As New Regex("(--[^\r\n]*|/\*.*?\*/)|('(?:[^']|'')*')|\b(select|from|where|and|or|not|in|is|null|like|between|as|on|join|inner|left|right|outer|full|cross|group|by|order|having|union|all|distinct|top|insert|into|values|update|set|delete|create|alter|drop|table|view|exec|execute|declare|begin|end|if|else|case|when|then|with|exists|asc|desc|count|sum|avg|min|max|getdate|isnull|convert|cast)\b", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

    Public Sub New(ByVal document As Document)
        mDocument = document
    End Sub

    Public Sub Execute() Implements ISyntaxHighlightService.Execute
        Dim tokens As New List(Of SyntaxHighlightToken)
        For Each m As Match In mSqlRegex.Matches(mDocument.GetText(mDocument.Range))
            ' A match that is neither a comment nor a string can only be a keyword, hence the blue
            ' default.
            Dim c As Color = IIf(m.Groups(1).Success, Color.Green, IIf(m.Groups(2).Success, Color.Brown, Color.Blue))
            tokens.Add(New SyntaxHighlightToken(m.Index, m.Length, New SyntaxHighlightProperties With {.ForeColor = c}))
        Next
        tokens.Sort(New SyntaxHighlightTokenComparer)
        mDocument.ApplySyntaxHighlight(tokens)
    End Sub

    Public Sub ForceExecute() Implements ISyntaxHighlightService.ForceExecute
        Execute()
    End Sub
End Class

''' <summary>
''' Colours XML in a rich edit control: tag names blue, attribute names red, attribute values brown,
''' comments green.
''' </summary>
Public Class CustomSyntaxHighlightServiceEx
    Implements ISyntaxHighlightService

    Private ReadOnly mRichEdit As DevExpress.XtraRichEdit.RichEditControl
    ''' <summary>
    ''' Group 3's lookahead keeps the = out of the name. For &lt;a b="1"&gt; the matches are &lt;a
    ''' blue, b red, "1" brown and &gt; blue. Quoted text outside tags also falls to group 4.
    ''' </summary>
    Private Shared ReadOnly mXmlRegex As New Regex("(<!--.*?-->)|(</?[\w:.-]+|/?>)|([\w:.-]+)(?==)|(""[^""]*""|'[^']*')", RegexOptions.Singleline)

    Public Sub New(ByVal richEdit As DevExpress.XtraRichEdit.RichEditControl)
        mRichEdit = richEdit
    End Sub

    Public Sub Execute() Implements ISyntaxHighlightService.Execute
        Dim doc As Document = mRichEdit.Document
        Dim tokens As New List(Of SyntaxHighlightToken)
        For Each m As Match In mXmlRegex.Matches(doc.GetText(doc.Range))
            ' Brown is left for group 4; only one group succeeds per match, so the order of these
            ' checks does not matter.
            Dim c As Color = Color.Brown
            If m.Groups(1).Success Then c = Color.Green
            If m.Groups(2).Success Then c = Color.Blue
            If m.Groups(3).Success Then c = Color.Red
            tokens.Add(New SyntaxHighlightToken(m.Index, m.Length, New SyntaxHighlightProperties With {.ForeColor = c}))
        Next
        tokens.Sort(New SyntaxHighlightTokenComparer)
        doc.ApplySyntaxHighlight(tokens)
    End Sub

    Public Sub ForceExecute() Implements ISyntaxHighlightService.ForceExecute
        Execute()
    End Sub
End Class
