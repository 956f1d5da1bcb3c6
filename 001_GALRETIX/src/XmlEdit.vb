' An XML/XSL text editor pane for a form designer. The constructor replaces the rich edit
' control's syntax-highlight service with a custom one. saveData writes the editor text into one
' of two columns of the TNB_FORM_DESIGN row matching the designer's mUIID, with mType choosing the
' column.
Imports DevExpress.XtraEditors

Public Class XmlEdit
    ''' <summary>
    ''' Must be set before saving, because saveData reads the text from the designer's XmlEditXml or
    ''' XmlEditXsl pane, not from this instance.
    ''' </summary>
    Public mfrmFormDesign As frmFormDesign = Nothing
    ''' <summary>
    ''' "xml" saves to FD_XML and "xsl" to FD_XSL; any other value saves nothing but still shows the
    ''' completion message.
    ''' </summary>
    Public mType As String = ""


    Public Sub New()
        InitializeComponent()

        '--- 获得原有SyntaxHighlightService
        Dim svc As DevExpress.XtraRichEdit.Services.ISyntaxHighlightService = Me.richEditControlXml.GetService(Of DevExpress.XtraRichEdit.Services.ISyntaxHighlightService)()


        '--- 实现自己的SyntaxHighlightService
        Dim myService As CustomSyntaxHighlightServiceEx = New CustomSyntaxHighlightServiceEx(Me.richEditControlXml)


        '--- 删除原有的SyntaxHighlightService
        Me.richEditControlXml.RemoveService(GetType(DevExpress.XtraRichEdit.Services.ISyntaxHighlightService))


        '--- 添加自定义的SyntaxHighlightService
        Me.richEditControlXml.AddService(GetType(DevExpress.XtraRichEdit.Services.ISyntaxHighlightService), myService)
    End Sub

    Public Sub saveData()
        Try
            Select Case mType
                Case "xml"
                    '保存列信息
                    Dim lCDS As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_FORM_DESIGN", "", Nothing)
                    Dim lNewRow As DataRow = lCDS.Tables(0).NewRow
                    lNewRow("FD_XML") = mfrmFormDesign.XmlEditXml.richEditControlXml.Text
                    lCDS.Tables(0).Rows.Add(lNewRow)
                    DBBase.AppDB.UpdateData(sysParams, "TNB_FORM_DESIGN", "FD_UIID='" & Replace(mfrmFormDesign.mUIID, "'", "''") & "'", "FD_XML,", lCDS, Nothing)
                Case "xsl"
                    '保存列信息
                    Dim lCDS As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_FORM_DESIGN", "", Nothing)
                    Dim lNewRow As DataRow = lCDS.Tables(0).NewRow
                    lNewRow("FD_XSL") = mfrmFormDesign.XmlEditXsl.richEditControlXml.Text
                    lCDS.Tables(0).Rows.Add(lNewRow)
                    DBBase.AppDB.UpdateData(sysParams, "TNB_FORM_DESIGN", "FD_UIID='" & Replace(mfrmFormDesign.mUIID, "'", "''") & "'", "FD_XSL,", lCDS, Nothing)
            End Select
            XtraMessageBox.Show("保存完成！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Catch ex As Exception
            ' On failure the error is shown instead of the completion message.
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub
    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        saveData()

    End Sub
   
    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        richEditControlXml.ShowSearchForm()
    End Sub
End Class
