' After InitializeComponent creates the SQL rich-edit box, the constructor switches it to the
' simple view and swaps in CustomSyntaxHighlightService, built over that box's document.
Imports DevExpress.XtraRichEdit
Public Class WorkFlowDetail
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.richEditControlSql.ActiveViewType = RichEditViewType.Simple
        Me.richEditControlSql.ReplaceService(Of DevExpress.XtraRichEdit.Services.ISyntaxHighlightService)(New CustomSyntaxHighlightService(Me.richEditControlSql.Document))
    End Sub
End Class
