''' <summary>
''' Loads a contract document, picked from disk or from a template list, into either a PDF viewer or
''' a rich-text Snap control, and then submits it through a background job on the parent form. Both
''' loading paths set mFileType, store the loaded path in SimpleButton2.Tag, enable saving and
''' enable the parent form's ContractBase1 button. Saving exports non-PDF content to a fresh .doc in
''' the user's Temp folder before starting the job. The other buttons and menu items open report
''' views filtered by the parent form's user name or contract name. Most handlers dereference
''' mfrmContractN, so it must be assigned first.
''' </summary>
Public Class ContractFile
    Public mfrmContractN As frmContractN = Nothing
    ''' <summary>
    ''' Holds "pdf" or "", and decides which viewer shows the document and whether saving exports
    ''' the content first.
    ''' </summary>
    Dim mFileType As String = ""
    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim sFile As String = openDialogFile("Word and Pdf Files(*.doc;*.docx;*.pdf;)|*.doc;*.docx;*.pdf;", False)
            ' The lowercased path is tested as a substring, so "C:\A.PDF" selects the PDF viewer.
            ' An empty path (nothing chosen) leaves the previous type unchanged.
            If sFile.ToLower.Contains(".pdf") Then
                mFileType = "pdf"
            ElseIf sFile <> "" Then
                mFileType = ""
            End If
            If sFile <> "" Then
                MarqueeProgressBarControl1.Visible = True
                SnapControl1.Text = "正在读取文件..."
                ' These DoEvents calls let the progress bar and status text paint before the
                ' blocking load call.
                Application.DoEvents()
                Application.DoEvents()
                If mFileType = "pdf" Then
                    PdfViewer1.Visible = True
                    Application.DoEvents()
                    PdfViewer1.LoadDocument(sFile)
                Else
                    PdfViewer1.Visible = False
                    Application.DoEvents()

                    SnapControl1.LoadDocument(sFile)
                End If
                ' SimpleButton2.Tag keeps the path of the loaded file. Saving replaces it with an
                ' exported copy for non-PDF files.
                SimpleButton2.Tag = sFile
                MarqueeProgressBarControl1.Visible = False
                SimpleButton2.Enabled = True
                mfrmContractN.ContractBase1.SimpleButton1.Enabled = True
                TextEdit1.Text = "请录入合同基本属性..."
            End If
        Catch ex As Exception
            ShowError(ex, "single_sql_frmContract_01 SimpleButton1_Click_1", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' The button's caption picks the mode: the template caption opens a picker dialog, and any
        ' other caption shows a report menu.
        If SimpleButton3.Text = "合同范本" Then
            Dim o As New frmMainData
            o.Text = "合同范本"
            o.mUIID = "3f99068620ce4c3c8b617a6d1ddb6fbe"
            o.mOpenType = "new_value"
            o.Width = 960
            o.Height = 580
            o.mBooDialog = True
            o.ShowDialog()
            If o.mBooOK Then
                ' The file name comes from the focused row's CD_FILE column, whose grid name is
                ' resolved by getLangName.
                Dim sFile As String = o.dataview1.GetFocusedRowCellValue(o.getLangName(o.mDsData_01.Tables(1), "CD_FILE")).ToString
                If Not System.IO.Directory.Exists(G_PathUserDocument & "Temp\") Then
                    System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\")
                End If
                Dim sSavePath = G_PathUserDocument & "Temp\" & sFile
                MarqueeProgressBarControl1.Visible = True
                Application.DoEvents()
                ' A copy already in Temp is opened directly. Otherwise it is downloaded in the
                ' background to the same path.
                If System.IO.File.Exists(sSavePath) Then
                    openLoaclFile(sSavePath)
                Else
                    ' The file name may contain subfolders, so the target's own folder is created.
                    ' For "a\b.doc" this keeps everything up to and including "Temp\a\".
                    Dim SaveFileDir = Strings.Left(sSavePath, sSavePath.LastIndexOf("\") + 1)
                    If Not System.IO.Directory.Exists(SaveFileDir) Then
                        System.IO.Directory.CreateDirectory(SaveFileDir)
                    End If
                    SnapControl1.Text = "正在下载合同文件..."
                    Dim mNetConnector As New DatabaseBackDo
                    mNetConnector.mType = "downloadfile_frmContract_demo"
                    mNetConnector.mForm = mfrmContractN
                    ' The download job receives the target path in mSql and the template name in
                    ' mTable.
                    mNetConnector.mSql = sSavePath
                    mNetConnector.mTable = sFile
                    mNetConnector.startRunBGSearch()
                End If
            End If
        Else
            BarButtonItem1.Tag = "grid"
            PopupMenu2.ShowPopup(Cursor.Position)
        End If
    End Sub
    ''' <summary>
    ''' Follows the same loading steps as the disk-picker handler but takes a ready path, so it can
    ''' be called from other code.
    ''' </summary>
    Public Sub openLoaclFile(ByVal sFile As String)
        Try
            If sFile.ToLower.Contains(".pdf") Then
                mFileType = "pdf"
            Else
                mFileType = ""
            End If
            MarqueeProgressBarControl1.Visible = True
            SnapControl1.Text = "正在读取文件..."
            Application.DoEvents()
            Application.DoEvents()
            If mFileType = "pdf" Then
                PdfViewer1.Visible = True
                Application.DoEvents()
                PdfViewer1.LoadDocument(sFile)
            Else
                PdfViewer1.Visible = False
                Application.DoEvents()

                SnapControl1.LoadDocument(sFile)
            End If
            SimpleButton2.Tag = sFile
            MarqueeProgressBarControl1.Visible = False
            SimpleButton2.Enabled = True
            mfrmContractN.ContractBase1.SimpleButton1.Enabled = True
            TextEdit1.Text = "请录入合同基本属性..."
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        ' Runs even after an error, so the progress bar never stays visible.
        MarqueeProgressBarControl1.Visible = False
    End Sub
    Public Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If Not System.IO.Directory.Exists(G_PathUserDocument & "Temp\") Then
            System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\")
        End If
        ' A new GUID name gives each save its own file. The .doc extension matches the Doc format
        ' used for the export.
        Dim mFile = G_PathUserDocument & "Temp\" & GetNewGUID() & ".doc"
        ' A PDF is not exported, so Tag keeps the original PDF path.
        If mFileType <> "pdf" Then
            Me.SnapControl1.ExportDocument(mFile, DevExpress.XtraRichEdit.DocumentFormat.Doc)
            ' Tag is set before the job starts, so anything reading it during the job sees the
            ' exported path.
            SimpleButton2.Tag = mFile
        End If
        Dim PassThroughObj As New DatabaseBackDo
        PassThroughObj.mType = "addNewTNB_CONTRACT_FILE"
        PassThroughObj.mForm = mfrmContractN
        PassThroughObj.startRunBGSearch()
    End Sub

    Private Sub HyperlinkLabelControl1_Click(sender As Object, e As EventArgs) Handles HyperlinkLabelControl1.Click
        ' The same "grid" tag is set whichever menu is shown.
        BarButtonItem1.Tag = "grid"
        PopupMenu1.ShowPopup(Cursor.Position)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Single quotes in the user name are doubled to fit inside the quoted SQL literal, so a'b
        ' becomes a''b. Items 1 to 3 filter by user name.
        G_Main.addNewfrmReportView("", BarButtonItem1.Caption, "edb5721d5d854e45abfe799ee358a1a1", " and USER_NAME='" & Replace(mfrmContractN.mUserName, "'", "''") & "'", True)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        G_Main.addNewfrmReportView("", BarButtonItem2.Caption, "e848524aab1647f59d8bc6c13968d961", " and USER_NAME='" & Replace(mfrmContractN.mUserName, "'", "''") & "'", True)
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        G_Main.addNewfrmReportView("", BarButtonItem3.Caption, "e483b50198754b27a4b77ec023916bd8", " and USER_NAME='" & Replace(mfrmContractN.mUserName, "'", "''") & "'", True)
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ' Items 4 to 6 open the same three report ids as items 1 to 3, but filtered by the parent
        ' form's contract name.
        G_Main.addNewfrmReportView("", BarButtonItem4.Caption, "edb5721d5d854e45abfe799ee358a1a1", " and CT_NAME='" & Replace(mfrmContractN.mCT_Name, "'", "''") & "'", True)
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        G_Main.addNewfrmReportView("", BarButtonItem5.Caption, "e848524aab1647f59d8bc6c13968d961", " and CT_NAME='" & Replace(mfrmContractN.mCT_Name, "'", "''") & "'", True)
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        G_Main.addNewfrmReportView("", BarButtonItem6.Caption, "e483b50198754b27a4b77ec023916bd8", " and CT_NAME='" & Replace(mfrmContractN.mCT_Name, "'", "''") & "'", True)
    End Sub
End Class
