''' <summary>
''' Plain spreadsheet viewer tab (frmMainRes.addNewfrmExcel). With a URL the file is downloaded to
''' mFile first (DownLoadFile hands it back through openFile); without one mFile is opened as is.
''' </summary>
Public Class frmExcel
    Public mFile As String = ""
    Public mUrl As String = ""

    Private Sub frmExcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If mUrl <> "" Then
                DownLoadFile1.mPath = mFile
                DownLoadFile1.mfrmExcel = Me
                DownLoadFile1.Visible = True
                DownLoadFile1.startDownload(mUrl)
            ElseIf mFile <> "" Then
                openFile(mFile)
            End If
        Catch ex As Exception
            ShowError(ex, "frmExcel_Load", Me, False)
        End Try
    End Sub

    Public Sub openFile(ByVal sFile As String)
        Try
            DownLoadFile1.Visible = False
            SpreadsheetControl1.LoadDocument(sFile)
        Catch ex As Exception
            ShowError(ex, "frmExcel.openFile", Me, False)
        End Try
    End Sub
End Class
