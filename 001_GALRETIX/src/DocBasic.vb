''' <summary>
''' Implements the document panel's toolbar and button handlers, each acting on the parent frmDoc
''' held in mfrmDoc, so that field must be set before any handler runs. DocEdit1 shows one of three
''' viewers (Snap document, spreadsheet or PDF), and the print, save-as and signing handlers test
''' each viewer's Visible flag to pick the one in use. Signing first needs a mail setting, prompting
''' frmMailConfig when it is empty. The visible document is then saved to a temporary file and
''' attached to a frmMailNew dialog. On success, the signed list is refreshed and frmDoc.mSignType
''' is updated.
''' </summary>
Public Class DocBasic
    Public mfrmDoc As frmDoc = Nothing
    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub ButtonEdit1_Click(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ButtonEdit2_Click(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ButtonEdit3_Click(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ButtonEditType_Click(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub ButtonEditStatus_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub ButtonEditStatus_Click(sender As Object, e As EventArgs)
        Try

        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub MemoEdit1_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub LabelControl3_Click(sender As Object, e As EventArgs) Handles LabelControl3.Click
        Try
            ' An empty mail setting opens the config dialog; if it is confirmed, the handler calls
            ' itself once more so the check passes and the real flow runs. If the dialog is
            ' cancelled, it just exits.
            If getConfigValue("mail", "ali", sysParams(1)) = "" Then
                Dim mfrmMailConfig As New frmMailConfig
                mfrmMailConfig.ShowDialog()
                If mfrmMailConfig.booOK Then
                    LabelControl3_Click(Nothing, Nothing)
                End If
                Exit Sub
            End If

            Dim mfrmMail As New frmMailNew
            mfrmMail.Text = "发起签署"
            mfrmMail.mfrmDoc = mfrmDoc
            mfrmMail.BarCheckItem1.Checked = True
            ' Sign types 5 and 3 leave the checkbox as it is. Type 2 locks it on and type 1 locks
            ' it off, so an ongoing sign mode cannot be switched from here.
            Select Case mfrmDoc.mSignType
                Case 5
                Case 3
                Case 2
                    mfrmMail.CheckEdit3.Checked = True
                    mfrmMail.CheckEdit3.Enabled = False
                Case 1
                    mfrmMail.CheckEdit3.Checked = False
                    mfrmMail.CheckEdit3.Enabled = False
            End Select
            Dim mPlanNo As String
            ' A new GUID folder per call lets two exports of the same document name coexist
            ' without overwriting.
            Dim mPath As String = G_PathUserDocument & "Temp\" & GetNewGUID() & "\"
            If Not IO.Directory.Exists(mPath) Then IO.Directory.CreateDirectory(mPath)
            mPlanNo = mfrmDoc.TextEditName.Text.Trim
            ' The name is cut at its first dot, e.g. "plan.v2.docx" becomes "plan". The extension
            ' is then taken from the source path instead.
            If mPlanNo.IndexOf(".") > -1 Then
                mPlanNo = Microsoft.VisualBasic.Left(mPlanNo, mPlanNo.IndexOf("."))
            End If
            ' SnapControl1.Tag holds the source file path and is used for all three viewers, e.g.
            ' Tag "D:\x\a.xlsx" with name "plan" gives "<temp>\plan.xlsx".
            Dim mSaveFile As String = mPath & mPlanNo & IO.Path.GetExtension(mfrmDoc.DocEdit1.SnapControl1.Tag.ToString)
            If mfrmDoc.DocEdit1.SnapControl1.Visible Then
                mfrmDoc.DocEdit1.SnapControl1.SaveDocument(mSaveFile)
            ElseIf mfrmDoc.DocEdit1.SpreadsheetControl1.Visible Then
                mfrmDoc.DocEdit1.SpreadsheetControl1.SaveDocument(mSaveFile)
            ElseIf mfrmDoc.DocEdit1.PdfViewer1.Visible Then
                ' The PDF viewer is not re-saved; the source file from Tag is copied over any file
                ' of the same name.
                IO.File.Copy(mfrmDoc.DocEdit1.SnapControl1.Tag.ToString, mSaveFile, True)
            End If
            mfrmMail.MailAtt1.Tag = mSaveFile
            ' addFile takes a semicolon-terminated list, so the single path gets a trailing ";".
            mfrmMail.MailAtt1.addFile(mSaveFile & ";")
            mfrmMail.MailAtt1.LabelControl1.Visible = False
            mfrmMail.CheckEdit1.Enabled = False
            mfrmMail.mDocID = mfrmDoc.mCT_ID
            mfrmMail.mType = "new"
            mfrmMail.mSignType = 1
            mfrmMail.edtSubject.Focus()
            mfrmMail.Timer1.Enabled = True
            mfrmMail.ShowDialog()
            ' mBooOK is set only when the dialog finished sending. The checkbox state then becomes
            ' the new sign mode, and mode 2 disables the sign button with the label "joint signing
            ' in progress".
            If mfrmMail.mBooOK Then
                mfrmDoc.DocBasic1.DocSigned1.getData_01()
                If mfrmMail.CheckEdit3.Checked Then
                    mfrmDoc.mSignType = 2
                    mfrmDoc.DocBasic1.SimpleButton1.Text = "正在进行联名签署"
                    mfrmDoc.DocBasic1.SimpleButton1.Enabled = False
                Else
                    mfrmDoc.mSignType = 1
                End If

            End If

        Catch ex As Exception
            ShowError(ex, "BarButtonItem1_ItemClick")
        End Try
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItemShowAi.CheckedChanged
        mfrmDoc.showContract()
    End Sub


    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        mfrmDoc.DocEdit1.SnapControl1.Visible = True
        mfrmDoc.DocEdit1.SpreadsheetControl1.Visible = False
        mfrmDoc.DocEdit1.PdfViewer1.Visible = False
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Spreadsheet and Snap open a print preview, while the PDF viewer prints directly.
        If mfrmDoc.DocEdit1.SpreadsheetControl1.Visible Then
            mfrmDoc.DocEdit1.SpreadsheetControl1.ShowPrintPreview()
        ElseIf mfrmDoc.DocEdit1.PdfViewer1.Visible Then
            mfrmDoc.DocEdit1.PdfViewer1.Print()
        ElseIf mfrmDoc.DocEdit1.SnapControl1.Visible Then
            mfrmDoc.DocEdit1.SnapControl1.ShowPrintPreview()
        End If

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Unlike the label handler, this one continues after a confirmed config instead of
        ' re-entering.
        If getConfigValue("mail", "ali", sysParams(1)) = "" Then
            Dim mfrmMailConfig As New frmMailConfig
            mfrmMailConfig.ShowDialog()
            If Not mfrmMailConfig.booOK Then Exit Sub
        End If
        ' G_CA_Count of -1 skips the quota check; otherwise a value below 1 (e.g. 0) stops with a
        ' message that the signing count is used up and must be purchased.
        If Not G_CA_Count = -1 And G_CA_Count < 1 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("您已经使用完签署次数，请先购买后再试！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        ' Expands the navigation pane, shows both split panels with the splitter at 240 and shows
        ' CaSign1. BarButtonItem7 does the same without the mail and quota checks.
        mfrmDoc.NavigationPane1.State = DevExpress.XtraBars.Navigation.NavigationPaneState.Expanded
        mfrmDoc.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        mfrmDoc.SplitContainerControl1.SplitterPosition = 240
        mfrmDoc.SplitContainerControl1.Collapsed = False
        mfrmDoc.CaSign1.Visible = True
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            If mfrmDoc.DocEdit1.SpreadsheetControl1.Visible Then
                ' The spreadsheet uses its own Save As dialog. The other viewers use
                ' saveDialogFile, where an empty result means the user cancelled and nothing is
                ' written.
                mfrmDoc.DocEdit1.SpreadsheetControl1.SaveDocumentAs()
            ElseIf mfrmDoc.DocEdit1.PdfViewer1.Visible Then
                Dim mFileName As String = saveDialogFile("Pdf Files(*.pdf;)|*.pdf;")
                If mFileName <> "" Then mfrmDoc.DocEdit1.PdfViewer1.SaveDocument(mFileName)
            ElseIf mfrmDoc.DocEdit1.SnapControl1.Visible Then
                Dim mFileName As String = saveDialogFile("Doc Files(*.doc;)|*.doc;")
                ' The Snap document is exported in the binary .doc format, whatever its source
                ' extension was.
                If mFileName <> "" Then mfrmDoc.DocEdit1.SnapControl1.ExportDocument(mFileName, DevExpress.XtraRichEdit.DocumentFormat.Doc)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        ' Toggles the editor toolbar, so each click flips it between shown and hidden.
        mfrmDoc.DocEdit1.StandaloneBarDockControl1.Visible = Not (mfrmDoc.DocEdit1.StandaloneBarDockControl1.Visible)
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        mfrmDoc.NavigationPane1.State = DevExpress.XtraBars.Navigation.NavigationPaneState.Expanded
        mfrmDoc.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        mfrmDoc.SplitContainerControl1.SplitterPosition = 240
        mfrmDoc.SplitContainerControl1.Collapsed = False
        mfrmDoc.CaSign1.Visible = True
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick

    End Sub
End Class
