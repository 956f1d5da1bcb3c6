''' <summary>
''' Picture tab (frmMainRes.addNewfrmImage): shows mImage when the caller passes one, else the
''' picture file mFile.
''' </summary>
Public Class frmImage
    Public mFile As String = ""
    Public mImage As System.Drawing.Image = Nothing

    Private Sub frmImage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If mImage IsNot Nothing Then
                PictureEdit1.Image = mImage
            ElseIf mFile <> "" AndAlso IO.File.Exists(mFile) Then
                ' Read through a stream so the file is not kept locked while the tab is open.
                Using fs As New IO.FileStream(mFile, IO.FileMode.Open, IO.FileAccess.Read)
                    PictureEdit1.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(New IO.BinaryReader(fs).ReadBytes(CInt(fs.Length))))
                End Using
            End If
        Catch ex As Exception
            ShowError(ex, "frmImage_Load", Me, False)
        End Try
    End Sub
End Class
