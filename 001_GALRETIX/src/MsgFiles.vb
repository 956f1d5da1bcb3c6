' Shows the files attached to one message as icons in a gallery and lets the user add more.
' getData_01 builds a query for the TNB_MSG_FILES rows whose MF_MSG_ID equals mNameID, newest
' first, and hands it to a DatabaseBackDo background runner along with this object. showData_01
' rebuilds the gallery from a DataSet of such rows. The upload button checks the chosen files and
' starts UploadFile1 with the same mNameID, so mNameID must be set before either the query or an
' upload.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Utils

Public Class MsgFiles
    ''' <summary>
    ''' Message id used both as the MF_MSG_ID filter in getData_01 and as the owner id passed to
    ''' UploadFile1.
    ''' </summary>
    Public Property mNameID As String = ""
    Public mfrmAddMsg As frmAddMsg = Nothing
    Public Sub getData_01()
        Dim mSql As String = ""
        ' Single quotes in the id are doubled so it stays inside the SQL string literal, e.g.
        ' O'Neil becomes 'O''Neil'; ordering by MF_UPDATE descending puts the newest attachment
        ' first.
        mSql = "select * from TNB_MSG_FILES where MF_MSG_ID='" + Replace(mNameID, "'", "''") + "' order by MF_UPDATE desc"
        Dim ado As New DatabaseBackDo
        ado.mType = "single_sql_MsgFiles_01"
        ' The runner gets a reference back to this object, together with a request tag in mType.
        ado.mObject = Me
        ado.mSql = mSql
        ado.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Empties the gallery before showData_01 adds a fresh group.
    ''' </summary>
    Private Sub ClearGalleryAndImages()
        GC.Gallery.Groups.Clear()
        For Each ig As GalleryItemGroup In GC.Gallery.Groups
            If ig.CaptionControl Is Nothing Then
                Continue For
            End If
            ig.CaptionControl.Dispose()
            ig.CaptionControl = Nothing
            For Each it As GalleryItem In ig.Items
                If it.Image Is Nothing Then
                    Continue For
                End If
                it.Image.Dispose()
                it.Image = Nothing
            Next
        Next
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            ' The gallery's Tag keeps the DataSet the current items were built from.
            GC.Tag = ds
            ' BeginUpdate pairs with the EndUpdate in the Finally block, so the gallery is
            ' unlocked even when building the items throws.
            GC.Gallery.BeginUpdate()
            Try
                ClearGalleryAndImages()
                ' With no rows the gallery stays cleared and no group or count caption is added.
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim mFileName As String = ""
                    GC.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
                    GC.Gallery.ImageSize = New Size(32, 32)
                    GC.Gallery.ShowItemText = True
                    Dim g As New GalleryItemGroup
                    ' The group caption shows the row count, e.g. 5 rows gives "共：5".
                    g.Caption = "共：" + ds.Tables(0).Rows.Count.ToString
                    GC.Gallery.Groups.Add(g)

                    For Each dr As DataRow In ds.Tables(0).Rows
                        Dim mExt As String = dr("MF_EXT").ToString
                        Dim mzSubject As String = ""
                        Dim ii As Integer = 0
                        Dim mContent As String = ""
                        ' The label is the name before its first dot, trimmed:
                        ' "QuarterlyReport.doc" gives "QuarterlyReport", which is longer than 8
                        ' characters and is cut to "Quarterl..". "memo.pdf" gives "memo", which is
                        ' short enough, so the full original name "memo.pdf" is shown.
                        mzSubject = dr("MF_NAME").ToString.Split(".".ToCharArray)(0).Trim
                        If mzSubject.Length > 8 Then
                            mzSubject = Microsoft.VisualBasic.Left(mzSubject, 8) + ".."
                        Else
                            mzSubject = dr("MF_NAME").ToString
                        End If

                        ' The extension is compared in lower case and picks the icon from
                        ' ImageList1, using indexes 0 to 4 for the listed types and 5 for every
                        ' other extension. Every branch stores MF_PATH in the item's Tag and the
                        ' full MF_NAME in its tooltip.
                        Select Case dr("MF_EXT").ToString.ToLower
                            Case ".doc"
                                ' Items.Add returns the new item's index, which is used to fetch
                                ' the item back and finish setting it up.
                                ii = g.Items.Add(New GalleryItem(ImageList1.Images(0), mContent, mzSubject))
                                Dim it As GalleryItem = g.Items(ii)
                                it.Tag = dr("MF_PATH").ToString
                                Dim t As New SuperToolTip
                                Dim t1 As New ToolTipTitleItem
                                t1.Text = dr("MF_NAME").ToString
                                t.Items.Add(t1)
                                it.SuperTip = t
                            Case ".xls", ".xlsx"
                                ii = g.Items.Add(New GalleryItem(ImageList1.Images(1), mContent, mzSubject))
                                Dim it As GalleryItem = g.Items(ii)
                                it.Tag = dr("MF_PATH").ToString
                                Dim t As New SuperToolTip
                                Dim t1 As New ToolTipTitleItem
                                t1.Text = dr("MF_NAME").ToString
                                t.Items.Add(t1)
                                it.SuperTip = t
                            Case ".jpg", ".bmp", ".tif", ".psd", ".gif", ".png"
                                ii = g.Items.Add(New GalleryItem(ImageList1.Images(2), mContent, mzSubject))
                                Dim it As GalleryItem = g.Items(ii)
                                it.Tag = dr("MF_PATH").ToString
                                Dim t As New SuperToolTip
                                Dim t1 As New ToolTipTitleItem
                                t1.Text = dr("MF_NAME").ToString
                                t.Items.Add(t1)
                                it.SuperTip = t
                            Case ".pdf"
                                ii = g.Items.Add(New GalleryItem(ImageList1.Images(3), mContent, mzSubject))
                                Dim it As GalleryItem = g.Items(ii)
                                it.Tag = dr("MF_PATH").ToString
                                Dim t As New SuperToolTip
                                Dim t1 As New ToolTipTitleItem
                                t1.Text = dr("MF_NAME").ToString
                                t.Items.Add(t1)
                                it.SuperTip = t
                            Case ".pptx", ".ppt"
                                ii = g.Items.Add(New GalleryItem(ImageList1.Images(4), mContent, mzSubject))
                                Dim it As GalleryItem = g.Items(ii)
                                it.Tag = dr("MF_PATH").ToString
                                Dim t As New SuperToolTip
                                Dim t1 As New ToolTipTitleItem
                                t1.Text = dr("MF_NAME").ToString
                                t.Items.Add(t1)
                                it.SuperTip = t
                            Case Else
                                ii = g.Items.Add(New GalleryItem(ImageList1.Images(5), mContent, mzSubject))
                                Dim it As GalleryItem = g.Items(ii)
                                it.Tag = dr("MF_PATH").ToString
                                Dim t As New SuperToolTip
                                Dim t1 As New ToolTipTitleItem
                                t1.Text = dr("MF_NAME").ToString
                                t.Items.Add(t1)
                                it.SuperTip = t
                        End Select
                    Next
                End If
            Finally
                GC.Gallery.EndUpdate()
            End Try
        Catch ex As Exception
            ' Any failure while building is reported through ShowError instead of being passed to
            ' the caller.
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Dim mOpenFileDialog As New System.Windows.Forms.OpenFileDialog
            mOpenFileDialog.Title = "请选择要加入的附件："
            mOpenFileDialog.Multiselect = True
            mOpenFileDialog.RestoreDirectory = True
            mOpenFileDialog.Filter = "所有文件 (*.*)|*.*"
            Dim mFileNames As String = ""
            If mOpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                ' Each selected file's extension is checked in lower case. The first blocked type
                ' shows a message and returns, so nothing in that selection is uploaded.
                For Each mPath In mOpenFileDialog.FileNames
                    Dim mFileInfo As New System.IO.FileInfo(mPath)
                    Select Case mFileInfo.Extension.ToLower
                        Case ".exe", ".dll", ".asp", ".aspx", ".jsp"
                            MsgBox(mFileInfo.Name + " 不允许的文件类型！", MsgBoxStyle.Information, "系统提示")
                            Return
                    End Select
                    mFileNames = mFileNames + mFileInfo.Name + ";"
                Next
                If mOpenFileDialog.FileNames.Length > 0 Then
                    ' The gallery is disabled while the upload runs.
                    GC.Enabled = False
                    ' The uploader is initialised first and started last, so every input below is
                    ' assigned before its background work begins.
                    UploadFile1.iniBackGroundSearch()
                    UploadFile1.mLocalFiles = mOpenFileDialog.FileNames
                    ' Remote folder "FileManage", type "MsgFiles" and mNameID link the uploaded
                    ' files to this message, and mObject gives the uploader a reference back to
                    ' this object.
                    UploadFile1.mRemotePath = "FileManage"
                    UploadFile1.mType = "MsgFiles"
                    UploadFile1.mNameID = mNameID
                    UploadFile1.mObject = Me
                    UploadFile1.mDs = Nothing
                    ' UploadFile1 is given a reference to itself, and its count starts at zero.
                    UploadFile1.mUploadFile = UploadFile1
                    UploadFile1.mCount = 0
                    UploadFile1.Visible = True
                    UploadFile1.startRunBGSearch()
                End If
            End If

            ' The dialog is disposed once the selection has been handed over or cancelled.
            mOpenFileDialog.Dispose()
            mOpenFileDialog = Nothing
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
