' Stand-in for DevExpress.XtraEditors' input box, camera dialog and data-bar format rule (DevExpress WinForms
' suite, not served).
Namespace DevExpress.XtraEditors
    Public Class XtraInputBox
        ' Asks for one line of text; gives back what was typed, or "" when cancelled.
        Public Shared Function Show(prompt As String, title As String, defaultResponse As String) As String
            Using f As New Form With {.Text = title, .StartPosition = FormStartPosition.CenterParent, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False, .ClientSize = New Size(360, 110)}
                Dim lbl As New Label With {.Text = prompt, .Location = New Point(12, 12), .AutoSize = True}
                Dim box As New TextBox With {.Text = defaultResponse, .Location = New Point(12, 36), .Width = 336}
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(192, 72)}
                Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(273, 72)}
                f.Controls.AddRange({lbl, box, ok, cancel})
                f.AcceptButton = ok
                f.CancelButton = cancel
                Return If(f.ShowDialog() = DialogResult.OK, box.Text, "")
            End Using
        End Function
    End Class

    Public Class FormatConditionRuleDataBar
        Public Property PredefinedName As String
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Camera
    ' Takes a picture from a camera device. None can be reached from here, so the dialog says so and
    ' gives back Cancel with no Image.
    Public Class TakePictureDialog
        Inherits Component
        Public Property Image As Image
        Public Property Caption As String = "Take Picture"
        Public Function ShowDialog() As DialogResult
            Image = Nothing
            MessageBox.Show("No camera device was found.", Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return DialogResult.Cancel
        End Function
    End Class
End Namespace
