' Stand-in for DevExpress.XtraEditors.TableLayout (DevExpress WinForms suite, not served): the row, column and
' span definitions that a tile view's designer sets; they are stored as given.
Namespace DevExpress.XtraEditors.TableLayout
    Public Enum TableDefinitionLengthType
        [Default] = 0
        Pixel = 1
        Star = 2
    End Enum

    Public Class TableDefinitionLength
        Public Property Value As Double
        Public Property Type As TableDefinitionLengthType
    End Class

    Public Class TableColumnDefinition
        Public ReadOnly Property Length As New TableDefinitionLength
    End Class

    Public Class TableRowDefinition
        Public ReadOnly Property Length As New TableDefinitionLength
    End Class

    Public Class TableSpan
        Public Property RowIndex As Integer
        Public Property ColumnIndex As Integer
        Public Property RowSpan As Integer = 1
        Public Property ColumnSpan As Integer = 1
    End Class
End Namespace

Namespace DevExpress.Utils
    Public Enum EditorShowMode
        [Default] = 0
        MouseDown = 1
        MouseUp = 2
        Click = 3
        MouseDownFocused = 4
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ExceptionMode
        DisplayError = 0
        ThrowException = 1
        NoAction = 2
        Ignore = 3
    End Enum

    Public Class InvalidValueExceptionEventArgs
        Inherits EventArgs
        Public Sub New(errorText As String, value As Object)
            Me.ErrorText = errorText
            Me.Value = value
        End Sub
        Public Property ErrorText As String
        Public Property WindowCaption As String
        Public Property ExceptionMode As ExceptionMode
        Public Property Value As Object
    End Class
    Public Delegate Sub InvalidValueExceptionEventHandler(sender As Object, e As InvalidValueExceptionEventArgs)
End Namespace
