' Shows a PDF file in a viewer form and can open a temporary copy of it outside the form. The
' caller sets mFile, and Timer1 then loads it into the viewer on its first tick. The viewer's
' DocumentChanged handler then puts the file name in front of the window caption and hides the
' progress panel. The button copies mFile into the user document Temp folder and passes that copy
' to the shell.
Imports System.IO
Imports DevExpress.XtraPdfViewer
Public Class frmPdf
    Public Property mFile As String = ""
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first means it ticks once, so the document loads only once.
        Timer1.Enabled = False
        Try
            If mFile <> "" Then
                PdfViewer1.LoadDocument(mFile)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub pdfViewer1_DocumentChanged(sender As Object, e As PdfDocumentChangedEventArgs) Handles PdfViewer1.DocumentChanged
        Try
            If e.DocumentFilePath = "" Then
                Exit Sub
            End If
            Dim FileSz = Path.GetFileName(e.DocumentFilePath)
            If String.IsNullOrEmpty(FileSz) Then
                Text = Text
            Else
                Text = FileSz & Convert.ToString(" - ") & Text
            End If
            If progressPanelMain.Visible Then
                progressPanelMain.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "pdfViewer1_DocumentChanged", Me)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If Not Directory.Exists(G_PathUserDocument & "Temp\") Then
            Directory.CreateDirectory(G_PathUserDocument & "Temp\")
        End If
        ' A new GUID name makes each copy distinct, so File.Copy without overwrite does not fail
        ' on an existing file.
        Dim url = G_PathUserDocument & "Temp\" & GetNewGUID() & ".pdf"
        File.Copy(mFile, url)
        System.Diagnostics.Process.Start(url)
    End Sub
End Class
