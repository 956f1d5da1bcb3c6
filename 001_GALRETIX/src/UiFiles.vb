''' <summary>
''' Shows a file list as an icon gallery and lets the user open or upload files. getData_01 builds a
''' query on VNB_FILE_LIST, filtered by mDocID or else by mFID, and hands it to a DatabaseBackDo
''' background run with this object attached. showData_01 rebuilds the gallery from a DataSet with
''' one group per FL_NAME_ID, and stores each file's FL_PATH in the item's Tag. Double-clicking an
''' item reads that Tag and either opens a local copy under G_PathUserDocument or downloads the file
''' first. The upload button passes mFID, mDocID and mAllowNew to frmAddFile and then starts
''' UploadFile1 with this object attached.
''' </summary>
Public Class UiFiles
    Public mUiFiles As UiFiles = Nothing
    ''' <summary>
    ''' Optional tab page; when it is set, showData_01 appends the row count to its caption.
    ''' </summary>
    Public mXtraTabPage As DevExpress.XtraTab.XtraTabPage = Nothing
    ''' <summary>
    ''' File-name id filter; getData_01 uses it only when mDocID is empty, and it is also passed to
    ''' frmAddFile.
    ''' </summary>
    Public mFID As String = ""
    ''' <summary>
    ''' Document id filter; when it is not empty it takes precedence over mFID in getData_01.
    ''' </summary>
    Public mDocID As String = ""
    ''' <summary>
    ''' Not read here; it is only forwarded to frmAddFile when an upload starts.
    ''' </summary>
    Public mAllowNew As Boolean = False
    Public mfrmMainExcel As frmMainExcel = Nothing
    ''' <summary>
    ''' Fills the gallery with two fixed groups of three items each, all using the first ImageList
    ''' image, with no database access.
    ''' </summary>
    Public Sub getData1()

        Dim image1 As Image = ImageList1.Images.Item(0)
        Dim image2 As Image = ImageList1.Images.Item(0)
        Dim image3 As Image = ImageList1.Images.Item(0)
        Dim image4 As Image = ImageList1.Images.Item(0)
        Dim image5 As Image = ImageList1.Images.Item(0)
        Dim image6 As Image = ImageList1.Images.Item(0)
        ' Same layout settings as showData_01, so both views render items at 32x32 with their text
        ' shown.
        GC.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        GC.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        GC.Gallery.ShowItemText = True
        Dim group1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        group1.Caption = "公共文档"
        GC.Gallery.Groups.Add(group1)
        Dim group2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        group2.Caption = "私有文档"
        GC.Gallery.Groups.Add(group2)
        group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(image1, "BMW", ""))
        group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(image2, "Ford", ""))
        group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(image3, "Mercedec-Benz", ""))
        group2.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(image4, "Anne Dodsworth", ""))
        group2.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(image5, "Hanna Moos", ""))
        group2.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(image6, "Janet Leverling", ""))

    End Sub
    Public Sub getData_01()
        Dim sqlstr As String = ""
        ' Filter precedence: a document id wins, then a file-name id, and with both empty every
        ' row is listed, newest FN_CDATE first.
        If mDocID = "" Then
            If mFID = "" Then
                sqlstr = "select * from VNB_FILE_LIST where 1=1 order by FN_CDATE desc"
            Else
                ' Single quotes are doubled so that a value such as O'Brien stays inside the SQL
                ' string literal.
                sqlstr = "select * from VNB_FILE_LIST where FL_NAME_ID='" + mFID.Replace("'", "''") + "' order by FN_CDATE desc"
            End If
        Else
            sqlstr = "select * from VNB_FILE_LIST where FN_DOC_ID='" + mDocID.Replace("'", "''") + "' order by FN_CDATE desc"
        End If
        ' The query runs in the background under the type key "single_sql_Start5_01", with this
        ' object passed along as mObject.
        Dim mDatabaseBackDo As DatabaseBackDo = New DatabaseBackDo
        mDatabaseBackDo.mType = "single_sql_Start5_01"
        mDatabaseBackDo.mObject = Me
        mDatabaseBackDo.mSql = sqlstr
        mDatabaseBackDo.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Removes every group from the gallery so that showData_01 can rebuild it from scratch.
    ''' </summary>
    Private Sub ClearGalleryAndImages()

        GC.Gallery.Groups.Clear()
        For Each galleryGroup As DevExpress.XtraBars.Ribbon.GalleryItemGroup In GC.Gallery.Groups
            If galleryGroup.CaptionControl IsNot Nothing Then
                galleryGroup.CaptionControl.Dispose()
                galleryGroup.CaptionControl = Nothing
                For Each galleryItem As DevExpress.XtraBars.Ribbon.GalleryItem In galleryGroup.Items
                    If galleryItem.Image IsNot Nothing Then
                        galleryItem.Image.Dispose()
                        galleryItem.Image = Nothing
                    End If
                Next
            End If
        Next

    End Sub
    Public Sub showData_01(ds As DataSet)
        Try
            ' BeginUpdate suspends repainting while groups are rebuilt, and the inner Finally
            ' guarantees the matching EndUpdate even if a row throws.
            GC.Gallery.BeginUpdate()
            Try
                ClearGalleryAndImages()

                ' With an empty table the gallery stays cleared and the tab caption is left
                ' unchanged.
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim tmp1 As String = ""
                    GC.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
                    GC.Gallery.ImageSize = New System.Drawing.Size(32, 32)
                    GC.Gallery.ShowItemText = True

                    If Not mXtraTabPage Is Nothing Then
                        ' The count is appended to whatever caption is already there, so a tab
                        ' named "Files" with 3 rows becomes "Files(3)", and a later call adds
                        ' another suffix.
                        mXtraTabPage.Text += "(" + ds.Tables(0).Rows.Count.ToString + ")"
                    End If

                    For Each mRow As DataRow In ds.Tables(0).Rows
                        ' tmp1 is a "|"-separated list of ids already grouped, so each FL_NAME_ID
                        ' creates a group only on its first row. Groups follow the query's
                        ' FN_CDATE descending order, and each caption comes from that first row's
                        ' FN_NAME.
                        If tmp1.IndexOf(mRow("FL_NAME_ID").ToString + "|") = -1 Then
                            tmp1 += mRow("FL_NAME_ID").ToString + "|"
                            Dim group1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
                            group1.Caption = mRow("FN_NAME").ToString
                            GC.Gallery.Groups.Add(group1)
                            ' Collects every row that shares this FL_NAME_ID, so all of a group's
                            ' files are added at once rather than as the outer loop reaches them.
                            Dim mRows() As DataRow = ds.Tables(0).Select("FL_NAME_ID='" + mRow("FL_NAME_ID").ToString + "'")
                            For Each mRow2 As DataRow In mRows
                                Dim tmp_flext As String = mRow2("FL_EXT").ToString
                                Dim tmp_flid As String = ""
                                ' The short name is the text before the first dot, trimmed. If it
                                ' is longer than 8 characters it is cut to 8 plus "..", so
                                ' "QuarterlyReport.xlsx" shows "Quarterl..". Otherwise the full
                                ' name with its extension is shown, so "memo.doc" stays
                                ' "memo.doc".
                                Dim tmp_flname As String = mRow2("FL_NAME").ToString.Split(".".ToCharArray)(0).Trim
                                If tmp_flname.Length > 8 Then
                                    tmp_flname = Microsoft.VisualBasic.Left(tmp_flname, 8) + ".."
                                Else
                                    tmp_flname = mRow2("FL_NAME").ToString
                                End If
                                ' The lowercased extension picks the icon index: 0 for .doc, 1 for
                                ' Excel, 2 for images, 3 for .pdf, 4 for PowerPoint and 5 for
                                ' anything else. Matching is exact, so ".docx" falls to index 5,
                                ' and the ImageList must hold at least six images.
                                Select Case mRow2("FL_EXT").ToString.ToLower()
                                    Case ".doc"
                                        ' The caption argument is the empty tmp_flid, and the
                                        ' short name goes in the description; Add returns the
                                        ' index that is used to fetch the new item back.
                                        Dim iCnt As Integer = group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(ImageList1.Images.Item(0), tmp_flid, tmp_flname))
                                        Dim mObject = group1.Items.Item(iCnt)
                                        ' The Tag carries the relative FL_PATH that
                                        ' OnMainGalleryDoubleClick later resolves to a local file
                                        ' or a download URL.
                                        mObject.Tag = mRow2("FL_PATH").ToString
                                        Dim mSuperTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
                                        Dim Item1 As New DevExpress.Utils.ToolTipTitleItem()
                                        ' The tooltip shows the full file name and FL_UPDATE on
                                        ' two lines.
                                        Item1.Text = mRow2("FL_NAME").ToString + "" + vbCrLf + mRow2("FL_UPDATE").ToString
                                        mSuperTip1.Items.Add(Item1)
                                        mObject.SuperTip = mSuperTip1
                                    Case ".xls", ".xlsx"
                                        Dim iCnt As Integer = group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(ImageList1.Images.Item(1), tmp_flid, tmp_flname))
                                        Dim mObject = group1.Items.Item(iCnt)
                                        mObject.Tag = mRow2("FL_PATH").ToString
                                        Dim mSuperTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
                                        Dim Item1 As New DevExpress.Utils.ToolTipTitleItem()
                                        Item1.Text = mRow2("FL_NAME").ToString + "" + vbCrLf + mRow2("FL_UPDATE").ToString
                                        mSuperTip1.Items.Add(Item1)
                                        mObject.SuperTip = mSuperTip1
                                    Case ".jpg", ".bmp", ".tif", ".psd", ".gif", ".png"
                                        Dim iCnt As Integer = group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(ImageList1.Images.Item(2), tmp_flid, tmp_flname))
                                        Dim mObject = group1.Items.Item(iCnt)
                                        mObject.Tag = mRow2("FL_PATH").ToString
                                        Dim mSuperTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
                                        Dim Item1 As New DevExpress.Utils.ToolTipTitleItem()
                                        Item1.Text = mRow2("FL_NAME").ToString + "" + vbCrLf + mRow2("FL_UPDATE").ToString
                                        mSuperTip1.Items.Add(Item1)
                                        mObject.SuperTip = mSuperTip1
                                    Case ".pdf"
                                        Dim iCnt As Integer = group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(ImageList1.Images.Item(3), tmp_flid, tmp_flname))
                                        Dim mObject = group1.Items.Item(iCnt)
                                        mObject.Tag = mRow2("FL_PATH").ToString
                                        Dim mSuperTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
                                        Dim Item1 As New DevExpress.Utils.ToolTipTitleItem()
                                        Item1.Text = mRow2("FL_NAME").ToString + "" + vbCrLf + mRow2("FL_UPDATE").ToString
                                        mSuperTip1.Items.Add(Item1)
                                        mObject.SuperTip = mSuperTip1
                                    Case ".pptx", ".ppt"
                                        Dim iCnt As Integer = group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(ImageList1.Images.Item(4), tmp_flid, tmp_flname))
                                        Dim mObject = group1.Items.Item(iCnt)
                                        mObject.Tag = mRow2("FL_PATH").ToString
                                        Dim mSuperTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
                                        Dim Item1 As New DevExpress.Utils.ToolTipTitleItem()
                                        Item1.Text = mRow2("FL_NAME").ToString + "" + vbCrLf + mRow2("FL_UPDATE").ToString
                                        mSuperTip1.Items.Add(Item1)
                                        mObject.SuperTip = mSuperTip1
                                    Case Else
                                        Dim iCnt As Integer = group1.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(ImageList1.Images.Item(5), tmp_flid, tmp_flname))
                                        Dim mObject = group1.Items.Item(iCnt)
                                        mObject.Tag = mRow2("FL_PATH").ToString
                                        Dim mSuperTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
                                        Dim Item1 As New DevExpress.Utils.ToolTipTitleItem()
                                        Item1.Text = mRow2("FL_NAME").ToString + "" + vbCrLf + mRow2("FL_UPDATE").ToString
                                        mSuperTip1.Items.Add(Item1)
                                        mObject.SuperTip = mSuperTip1
                                End Select
                            Next
                        End If
                    Next
                End If
            Finally
                GC.Gallery.EndUpdate()
            End Try
        Catch ex As Exception
            ' Any failure while building, including a missing ImageList index, is reported here,
            ' and the gallery keeps whatever was added before the error.
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
        ' The progress panel is hidden after both success and a reported error.
        progressPanelMain.Visible = False
    End Sub
    Private Sub OnMainGalleryDoubleClick(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles GC.Gallery.ItemDoubleClick
        Try
            Dim tmp_path As String = e.Item.Tag.ToString
            ' Only paths that contain a backslash are handled; a bare file name makes the
            ' double-click do nothing.
            If tmp_path.IndexOf("\") > -1 Then
                ' Keeps the directory part, including the last backslash, so "FileManage\2\a.pdf"
                ' gives "FileManage\2\", which is created under G_PathUserDocument + "Files\"
                ' before any download writes there.
                Dim tmp_path1 As String = Microsoft.VisualBasic.Left(tmp_path, tmp_path.LastIndexOf("\") + 1)
                If System.IO.Directory.Exists(G_PathUserDocument + "Files\" + tmp_path1) = False Then
                    System.IO.Directory.CreateDirectory(G_PathUserDocument + "Files\" + tmp_path1)
                End If
                Dim filename = G_PathUserDocument + "Files\" + tmp_path
                ' A file that is already cached is opened directly; otherwise DownLoadFile1 is
                ' given the local target path and fetches the file from sysParams(7) plus the same
                ' path with forward slashes, such as "FileManage/2/a.pdf".
                If System.IO.File.Exists(filename) = False Then
                    DownLoadFile1.Visible = True
                    DownLoadFile1.mPath = filename
                    Dim newurl = sysParams(7) + tmp_path.Replace("\", "/")
                    DownLoadFile1.startDownload(newurl)
                Else
                    openFile(filename)
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "OnMainGalleryDoubleClick", Nothing, False)
        End Try
    End Sub
    Private Sub GC_MouseUp(sender As Object, e As MouseEventArgs) Handles GC.MouseUp
        Try
            ' Only the right button opens the context menu, placed at the cursor's screen
            ' position.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                PopupMenu1.ShowPopup(MousePosition)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' 文件上传
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' The dialog receives the same filters as this view, so a new file can be filed under
            ' the current document or name id.
            Dim frm As frmAddFile = New frmAddFile
            frm.mFID = Me.mFID
            frm.mDocID = Me.mDocID
            frm.mAllowNew = Me.mAllowNew
            frm.ShowDialog()
            If frm.mOK = True Then
                ' The gallery is disabled before the upload starts, so items cannot be opened
                ' while it runs.
                GC.Enabled = False
                ' The uploader is initialised first and then given its settings, so the values set
                ' below are in place when startRunBGSearch runs.
                UploadFile1.iniBackGroundSearch()
                ' The selected local files are read from the dialog's ButtonEdit1.Tag as a String
                ' array, and the target name id from SimpleButton1.Tag.
                UploadFile1.mLocalFiles = CType(frm.ButtonEdit1.Tag, String())
                UploadFile1.mRemotePath = "FileManage"
                UploadFile1.mType = "Start5"
                UploadFile1.mNameID = frm.SimpleButton1.Tag.ToString
                UploadFile1.mObject = Me
                UploadFile1.mDs = Nothing
                UploadFile1.mUploadFile = UploadFile1
                ' The counter is reset to zero for each new upload batch.
                UploadFile1.mCount = 0
                UploadFile1.Visible = True
                UploadFile1.startRunBGSearch()
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub

End Class
