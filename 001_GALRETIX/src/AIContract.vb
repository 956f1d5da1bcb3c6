' Loads a Snap document template from a file and binds one DataTable to it as data source "1",
' then refreshes fields so merged values appear.
Imports DevExpress.Charts.Native
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Snap
Imports DevExpress.Snap.Core.API
Public Class AIContract
    Public mfrmDoc As frmDoc = Nothing
    Public Sub showContract(ByVal sFile As String, ByVal dt As DataTable)
        Try
            SnapControl1.LoadDocument(sFile)
            Application.DoEvents()
            SnapControl1.DataSources.Clear()
            Application.DoEvents()
            ' Clearing first leaves this table as the only source, so fields that name "1" resolve
            ' against dt when Update runs.
            SnapControl1.DataSources.Add(New DataSourceInfo("1", dt))
            SnapControl1.Document.Fields.Update()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
