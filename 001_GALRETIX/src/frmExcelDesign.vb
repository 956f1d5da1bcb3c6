''' <summary>
''' Editable spreadsheet tab for a local file (data exported from a page, frmMainRes
''' addNewfrmExcelDesign): "保存" writes it back to mFile, "另存为" asks for another name.
''' </summary>
Public Class frmExcelDesign
    Public mFile As String = ""

    Private Sub frmExcelDesign_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If mFile <> "" AndAlso IO.File.Exists(mFile) Then
                SpreadsheetControl1.LoadDocument(mFile)
            End If
        Catch ex As Exception
            ShowError(ex, "frmExcelDesign_Load", Me, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If mFile = "" Then
                SpreadsheetControl1.SaveDocumentAs()
                Exit Sub
            End If
            SpreadsheetControl1.SaveDocument(mFile)
            DevExpress.XtraEditors.XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowError(ex, "frmExcelDesign", Me, False)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            SpreadsheetControl1.SaveDocumentAs()
        Catch ex As Exception
            ShowError(ex, "frmExcelDesign", Me, False)
        End Try
    End Sub
End Class
