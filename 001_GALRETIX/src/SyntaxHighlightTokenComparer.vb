' Orders syntax highlight tokens by their start position, earliest first, by subtracting one start
' from the other.
Imports DevExpress.XtraRichEdit.API.Native

Public Class SyntaxHighlightTokenComparer
    Implements IComparer(Of SyntaxHighlightToken)

    Public Function Compare(ByVal x As SyntaxHighlightToken, ByVal y As SyntaxHighlightToken) As Integer Implements IComparer(Of SyntaxHighlightToken).Compare
        Return x.Start - y.Start
    End Function
End Class
