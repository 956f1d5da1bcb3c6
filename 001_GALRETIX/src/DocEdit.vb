Imports DevExpress.Snap.Core.API
''' <summary>
''' The document area of frmDoc: one of SnapControl1 (Word), SpreadsheetControl1 (Excel) or
''' PdfViewer1 (PDF) is visible at a time; frmDoc picks it from the file's extension.
''' </summary>
Public Class DocEdit
    Public mfrmDoc As frmDoc = Nothing
    ''' <summary>Reads the contract row whose values fill the document's «fields».</summary>
    Public Sub getData_01(ByVal sCT_ID As String)
        Dim myDatabaseBackDo As New DatabaseBackDo
        myDatabaseBackDo.mType = "single_sql_frmDoc_01"
        ' The completion case reaches this control through the form.
        myDatabaseBackDo.mForm = mfrmDoc
        myDatabaseBackDo.mSql = "SELECT * FROM VNB_CONTRACT_BASE where CT_ID='" & Replace(sCT_ID, "'", "''") & "'"
        myDatabaseBackDo.startRunBGSearch()
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub
            ' The table is the only source, under the name "1" that template fields use, as in
            ' AIContract.
            SnapControl1.DataSources.Clear()
            SnapControl1.DataSources.Add(New DataSourceInfo("1", ds.Tables(0)))
            SnapControl1.Document.Fields.Update()
        Catch ex As Exception
            ShowError(ex, "single_sql_frmDoc_01 showData_01", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the page of the PDF that holds the text, such as the signer's place after signing.
    ''' </summary>
    Public Sub pdfSearchText(ByVal sText As String)
        If sText = "" Then Exit Sub
        PdfViewer1.FindText(sText)
    End Sub
    ''' <summary>修改文档: the Word document takes edits while this is checked.</summary>
    Private Sub BarCheckItem2_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem2.CheckedChanged
        SnapControl1.ReadOnly = Not BarCheckItem2.Checked
    End Sub
End Class
