' Shows mFile in one of two editors, chosen by its extension, on the first tick of Timer1. A name
' ending in .xml, in any letter case, is read as plain text into richEditControl1, and the Snap
' control is hidden. Any other file loads into SnapControl1, its name is put in front of the
' caption, and the rich editor is hidden. Each path hides the progress panel, and double-clicking
' the panel also dismisses it.
Imports System.IO
Imports System.Text
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpreadsheet
Public Class frmWord
    Public Property mFile As String = ""
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Try
            If mFile <> "" Then
                ' Right takes only the last four characters, so "Data.XML" gives ".xml", and a
                ' name shorter than four characters is compared whole.
                Dim LastFour = Strings.Right(mFile, 4).ToLower
                If LastFour = ".xml" Then
                    Dim txt = File.ReadAllText(mFile, Encoding.Default)
                    richEditControl1.Text = txt
                    SnapControl1.Visible = False
                    progressPanelMain.Visible = False
                Else
                    SnapControl1.LoadDocument(mFile)
                    Dim FileSz = Path.GetFileName(mFile)
                    If String.IsNullOrEmpty(FileSz) Then
                        Text = Text
                    Else
                        Text = FileSz & Convert.ToString(" - ") & Text
                    End If
                    richEditControl1.Visible = False
                    progressPanelMain.Visible = False
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub richEditControl1_DocumentLoaded(sender As Object, e As EventArgs) Handles richEditControl1.DocumentLoaded
        Try
            If richEditControl1.Options.DocumentSaveOptions.CurrentFileName = "" Then
                Exit Sub
            End If
            Dim FileSz = Path.GetFileName(richEditControl1.Options.DocumentSaveOptions.CurrentFileName)
            If String.IsNullOrEmpty(FileSz) Then
                Text = Text
            Else
                Text = FileSz & Convert.ToString(" - ") & Text
            End If
            Dim rnge = richEditControl1.Document.Range
            ' The whole document range is updated, so every character gets the new font, and the
            ' BeginUpdateCharacters call must be paired with EndUpdateCharacters for the change to
            ' apply.
            Dim props = richEditControl1.Document.BeginUpdateCharacters(rnge)
            props.FontName = "新宋体"
            richEditControl1.Document.EndUpdateCharacters(props)
            If progressPanelMain.Visible Then
                progressPanelMain.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try

    End Sub

    Private Sub progressPanelMain_Click(sender As Object, e As EventArgs) Handles progressPanelMain.Click
    End Sub

    Private Sub progressPanelMain_DoubleClick(sender As Object, e As EventArgs) Handles progressPanelMain.DoubleClick
        progressPanelMain.Visible = False
    End Sub
End Class
