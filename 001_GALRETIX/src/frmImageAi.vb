''' <summary>
''' 图片描述器 / 智能识图 (UI_TYPE 13): shows an image opened from disk and sends it to the cloud
''' recognition of BdCloud1, whose result list stands beside it.
''' </summary>
Public Class frmImageAi
    Private Sub frmImageAi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BdCloud1.mBDCloud = BdCloud1
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim sFile As String = openDialogFile("Image Files(*.jpg;*.jpeg;*.png;*.bmp;)|*.jpg;*.jpeg;*.png;*.bmp;", False)
        If sFile = "" Then Exit Sub
        Try
            PictureEdit1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(sFile)))
            BdCloud1.getCloudOcr(sFile)
        Catch ex As Exception
            ShowError(ex, "frmImageAi SimpleButton1_Click", Me, False)
        End Try
    End Sub
End Class
