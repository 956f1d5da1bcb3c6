''' <summary>
''' Manages the attachment list of a mail form as a DevExpress gallery. The add button lets the user
''' pick local files and rejects a few executable and server-script types. It passes the accepted
''' paths to addFile as one semicolon-joined string, and addFile rebuilds the single gallery group
''' from that string. Paths that exist on disk are shown as local files; the rest are treated as
''' relative paths of attachments held remotely. Each item's Tag keeps its path, which the
''' double-click handler uses to open the file, downloading it first into the user's Files folder if
''' needed. mGroup is shared state: ClearGalleryAndImages resets it, addFile recreates it, and the
''' remove button and the count caption on mfrmMailNew read it.
''' </summary>
Public Class MailAtt


#Region "事件处理"


    ''' <summary>
    ''' Add button: collects the chosen files and hands them to addFile in one call.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            Dim fDia As New OpenFileDialog()
            fDia.Title = "请选择要加入的附件："
            ' Several files can be picked at once; each one is checked below before any is added.
            fDia.Multiselect = True
            fDia.RestoreDirectory = True
            fDia.Filter = "所有文件 (*.*)|*.*"

            Dim filesName As String = ""

            If (fDia.ShowDialog(Me) = DialogResult.OK) Then
                Dim files() As String = fDia.FileNames
                Dim info As System.IO.FileInfo
                Dim FileExt As String
                For Each fname In files
                    info = New System.IO.FileInfo(fname)
                    FileExt = info.Extension.ToLower
                    ' The extension check is case-insensitive because of ToLower. One blocked file
                    ' aborts the whole selection: Exit Sub leaves before addFile, so none of the
                    ' picked files are added, not even those checked earlier.
                    If FileExt = ".exe" OrElse FileExt = ".dll" _
                       OrElse FileExt = ".asp" OrElse FileExt = ".aspx" _
                       OrElse FileExt = ".jsp" Then
                        MsgBox(info.Name & " 不允许的文件类型！", MsgBoxStyle.Information, "系统提示")
                        Exit Sub
                    Else
                        ' Each accepted full path gets a trailing semicolon, e.g. two files give
                        ' "C:\a.doc;C:\b.pdf;". addFile skips the empty piece after the last
                        ' semicolon.
                        filesName = filesName & info.FullName & ";"
                    End If
                Next

                ' Stays empty when the dialog returned OK with no accepted names, so addFile is
                ' not called and the current list is kept.
                If filesName.Length > 0 Then
                    Me.addFile(filesName)
                End If
            End If

            fDia.Dispose()
            fDia = Nothing
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Right-clicking the gallery opens the popup menu at the cursor; MousePosition is in screen
    ''' coordinates, as ShowPopup expects.
    ''' </summary>
    Private Sub GC_MouseUp(sender As Object, e As MouseEventArgs) Handles GC.MouseUp
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Me.PopupMenu1.ShowPopup(MousePosition)

                ' The label is hidden on the first right-click and stays hidden afterwards.
                If Me.LabelControl1.Visible = True Then
                    Me.LabelControl1.Visible = False
                End If

            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Owner mail form. When set, its BarCheckItem1 caption shows the attachment count, e.g. "附件
    ''' (3)".
    ''' </summary>
    Public mfrmMailNew As frmMailNew = Nothing
    ''' <summary>
    ''' The only group in the gallery and the one all items are added to and removed from. It is
    ''' Nothing after ClearGalleryAndImages until addFile creates it again.
    ''' </summary>
    Public mGroup As DevExpress.XtraBars.Ribbon.GalleryItemGroup = Nothing

    ''' <summary>
    ''' Rebuilds the gallery from a semicolon-separated list of paths. Each call replaces the whole
    ''' list with the entries in sFiles.
    ''' </summary>
    Public Sub addFile(ByVal sFiles As String)

        ' Batches the changes so the gallery redraws once; the Finally block always pairs this
        ' with EndUpdate.
        GC.Gallery.BeginUpdate()

        Try

            ' Drops all previous groups and sets mGroup to Nothing before the new items are added.
            ClearGalleryAndImages()
            GC.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
            GC.Gallery.ImageSize = New Size(32, 32)

            GC.Gallery.ShowItemText = True

            ' Always true here because ClearGalleryAndImages has just reset mGroup, so a fresh
            ' untitled group is created for this call.
            If mGroup Is Nothing Then
                Dim g As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
                g.Caption = ""
                GC.Gallery.Groups.Add(g)
                mGroup = g
            End If

            ' A trailing semicolon leaves an empty last entry, which both branches below skip:
            ' File.Exists fails on it and so does the Trim check.
            Dim fname() As String = sFiles.Split(";".ToCharArray)
            For Each filename As String In fname
                ' Paths that exist on disk are local files. Any other entry is taken as a relative
                ' attachment path that OnMainGalleryDoubleClick resolves under the user's Files
                ' folder.
                If System.IO.File.Exists(filename) Then
                    Dim info As System.IO.FileInfo = New System.IO.FileInfo(filename)

                    Dim sPath As String = ""
                    Dim FileName2 As String = info.Name
                    ' The size is shown in megabytes with two decimals, e.g. 3,145,728 bytes /
                    ' 1024 / 1024 = 3, shown as "3.00M".
                    Dim sToolTips As String = "文件日期：" & info.CreationTime & vbCrLf & "文件大小：" & Format(info.Length / 1024 / 1024, "0.00").ToString & "M"

                    '文件类型
                    Select Case info.Extension.ToLower
                        ' Icon index by type: 0 Word, 1 Excel, 2 images, 3 PDF, 4 PowerPoint, 5
                        ' anything else. ImageList1 must therefore hold at least six images.
                        Case ".doc", ".docx"
                            Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(0), sPath, FileName2))
                            Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                            ' Tag keeps the path exactly as passed in; the double-click handler
                            ' reads it back to open or fetch the file.
                            GI.Tag = filename
                            Dim sT As New DevExpress.Utils.SuperToolTip

                            Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                            sT1.Text = sToolTips
                            sT.Items.Add(sT1)

                            GI.SuperTip = sT

                        Case ".xls", ".xlsx"
                            Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(1), sPath, FileName2))
                            Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                            GI.Tag = filename
                            Dim sT As New DevExpress.Utils.SuperToolTip

                            Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                            sT1.Text = sToolTips
                            sT.Items.Add(sT1)

                            GI.SuperTip = sT
                        Case ".jpg", ".bmp", ".tif", ".psd", ".gif", ".png"
                            Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(2), sPath, FileName2))
                            Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                            GI.Tag = filename
                            Dim sT As New DevExpress.Utils.SuperToolTip

                            Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                            sT1.Text = sToolTips
                            sT.Items.Add(sT1)

                            GI.SuperTip = sT
                        Case ".pdf"
                            Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(3), sPath, FileName2))
                            Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                            GI.Tag = filename
                            Dim sT As New DevExpress.Utils.SuperToolTip

                            Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                            sT1.Text = sToolTips
                            sT.Items.Add(sT1)

                            GI.SuperTip = sT
                        Case ".pptx", ".ppt"
                            Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(4), sPath, FileName2))
                            Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                            GI.Tag = filename
                            Dim sT As New DevExpress.Utils.SuperToolTip

                            Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                            sT1.Text = sToolTips
                            sT.Items.Add(sT1)

                            GI.SuperTip = sT
                        Case Else
                            Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(5), sPath, FileName2))
                            Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                            GI.Tag = filename
                            Dim sT As New DevExpress.Utils.SuperToolTip

                            Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                            sT1.Text = sToolTips
                            sT.Items.Add(sT1)

                            GI.SuperTip = sT

                    End Select

                Else
                    ' Blank entries are skipped, so they never produce gallery items.
                    If filename.Trim <> "" Then
                        Dim sPath2 As String = ""
                        ' Takes the text after the last backslash, e.g. "a\b\c.pdf" gives "c.pdf".
                        ' With no backslash, LastIndexOf returns -1, so the whole string is kept.
                        Dim sFileName_2 As String = Strings.Right(filename, filename.Length - filename.LastIndexOf("\") - 1)
                        ' There is no local file to read a date or size from, so remote entries
                        ' get an empty tooltip.
                        Dim sToolTips As String = ""

                        ' Only the last four characters are compared, e.g. "c.pdf" gives ".pdf",
                        ' which matches three-letter extensions together with their dot.
                        Dim sFileExt As String = Strings.Right(filename, 4)

                        '文件类型
                        Select Case sFileExt.ToLower
                            Case ".doc", ".docx"
                                Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(0), sPath2, sFileName_2))
                                Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                                GI.Tag = filename
                                Dim sT As New DevExpress.Utils.SuperToolTip

                                Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                                sT1.Text = sToolTips
                                sT.Items.Add(sT1)

                                GI.SuperTip = sT

                            Case ".xls", ".xlsx"
                                Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(1), sPath2, sFileName_2))
                                Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                                GI.Tag = filename
                                Dim sT As New DevExpress.Utils.SuperToolTip

                                Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                                sT1.Text = sToolTips
                                sT.Items.Add(sT1)

                                GI.SuperTip = sT
                            Case ".jpg", ".bmp", ".tif", ".psd", ".gif", ".png"
                                Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(2), sPath2, sFileName_2))
                                Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                                GI.Tag = filename
                                Dim sT As New DevExpress.Utils.SuperToolTip

                                Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                                sT1.Text = sToolTips
                                sT.Items.Add(sT1)

                                GI.SuperTip = sT
                            Case ".pdf"
                                Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(3), sPath2, sFileName_2))
                                Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                                GI.Tag = filename
                                Dim sT As New DevExpress.Utils.SuperToolTip

                                Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                                sT1.Text = sToolTips
                                sT.Items.Add(sT1)

                                GI.SuperTip = sT
                            Case ".pptx", ".ppt"
                                Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(4), sPath2, sFileName_2))
                                Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                                GI.Tag = filename
                                Dim sT As New DevExpress.Utils.SuperToolTip

                                Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                                sT1.Text = sToolTips
                                sT.Items.Add(sT1)

                                GI.SuperTip = sT
                            Case Else
                                Dim idx As Integer = mGroup.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(Me.ImageList1.Images(5), sPath2, sFileName_2))
                                Dim GI As DevExpress.XtraBars.Ribbon.GalleryItem = mGroup.Items(idx)
                                GI.Tag = filename
                                Dim sT As New DevExpress.Utils.SuperToolTip

                                Dim sT1 As New DevExpress.Utils.ToolTipTitleItem
                                sT1.Text = sToolTips
                                sT.Items.Add(sT1)

                                GI.SuperTip = sT
                        End Select
                    End If
                End If
            Next


        Finally
            ' Runs even when an exception is thrown, so the gallery never stays in update mode.
            GC.Gallery.EndUpdate()
        End Try

        ' The count is read after EndUpdate and includes both local and remote items.
        If mfrmMailNew IsNot Nothing Then
            mfrmMailNew.BarCheckItem1.Caption = "附件 (" + mGroup.Items.Count.ToString + ")"
        End If

    End Sub

    ''' <summary>
    ''' Empties the gallery and forgets mGroup so that the next addFile starts from a blank list.
    ''' </summary>
    Private Sub ClearGalleryAndImages()

        ' After this call Groups is empty, so the items of the old group are no longer shown.
        GC.Gallery.Groups.Clear()

        For Each Group As DevExpress.XtraBars.Ribbon.GalleryItemGroup In GC.Gallery.Groups
            If Group.CaptionControl IsNot Nothing Then
                Group.CaptionControl.Dispose()
                Group.CaptionControl = Nothing

                For Each CItem As DevExpress.XtraBars.Ribbon.GalleryItem In Group.Items
                    If CItem.Image IsNot Nothing Then
                        CItem.Image.Dispose()
                        CItem.Image = Nothing
                    End If
                Next
            End If
        Next

        ' Setting mGroup to Nothing makes addFile create and register a new group.
        mGroup = Nothing

    End Sub
    ''' <summary>
    ''' Remove button: deletes the checked items from the list and refreshes the count on the owner
    ''' form.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            '如果有选中项

            If Not mGroup Is Nothing Then
                ' Items are removed by walking this list of checked items rather than the group's
                ' own collection.
                Dim items As List(Of DevExpress.XtraBars.Ribbon.GalleryItem) = GC.Gallery.GetCheckedItems()

                For Each GI As DevExpress.XtraBars.Ribbon.GalleryItem In items
                    mGroup.Items.Remove(GI)
                Next

                ' Any exception, for example from an unset mfrmMailNew, is caught and ignored by
                ' the empty Catch.
                mfrmMailNew.BarCheckItem1.Caption = "附件 (" + mGroup.Items.Count.ToString + ")"

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the double-clicked attachment, fetching remote ones into the user's Files folder
    ''' first.
    ''' </summary>
    Private Sub OnMainGalleryDoubleClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles GC.Gallery.ItemDoubleClick
        Try

            Dim fileName As String = e.Item.Tag.ToString

            ' A path that exists locally is opened directly; otherwise the Tag is treated as a
            ' relative remote path.
            If System.IO.File.Exists(fileName) Then
                Call openFile(fileName)
            Else
                '如果是邮件附件 则不存在，所以将附件下载到本地再打开到用户文件夹
                If fileName.IndexOf("\") > -1 Then
                    ' Refuses relative paths that resolve outside the Files folder, such as ones
                    ' that climb out with "..", before any folder is created or any download
                    ' starts.
                    If Not IsInsideFolder(G_PathUserDocument & "Files\", G_PathUserDocument & "Files\" & fileName) Then
                        Exit Sub
                    End If

                    ' Keeps the folder part including the final backslash, e.g. "mail\12\a.pdf"
                    ' gives "mail\12\", so the local copy mirrors the remote layout.
                    Dim FTPSubPath As String = Strings.Left(fileName, fileName.LastIndexOf("\") + 1)

                    If Not System.IO.Directory.Exists(G_PathUserDocument & "Files\" & FTPSubPath) Then
                        System.IO.Directory.CreateDirectory(G_PathUserDocument & "Files\" & FTPSubPath)
                    End If

                    ' The local cache location, e.g. Files\mail\12\a.pdf under G_PathUserDocument.
                    Dim FtpDownLoadFileName As String = G_PathUserDocument & "Files\" & fileName

                    ' A file that was downloaded earlier is opened from the cache instead of being
                    ' fetched again.
                    If Not System.IO.File.Exists(FtpDownLoadFileName) Then
                        Me.DownLoadFile1.Visible = True
                        Me.DownLoadFile1.mPath = FtpDownLoadFileName
                        ' The remote address is the prefix in sysParams(7) followed by the
                        ' relative path with backslashes turned into slashes, e.g.
                        ' "mail/12/a.pdf". DownLoadFile1 writes the file to mPath.
                        Me.DownLoadFile1.startDownload(sysParams(7) & fileName.Replace("\", "/"))
                    Else
                        Call openFile(FtpDownLoadFileName)

                    End If

                End If
            End If
        Catch ex As Exception
            Call ShowError(ex, "OnMainGalleryDoubleClick")
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when path, after full resolution, lies under baseFolder. The comparison ignores
    ''' case.
    ''' </summary>
    Private Function IsInsideFolder(ByVal baseFolder As String, ByVal path As String) As Boolean
        Dim fullBase As String = System.IO.Path.GetFullPath(baseFolder)
        If Not fullBase.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then
            fullBase &= System.IO.Path.DirectorySeparatorChar
        End If
        Dim fullPath As String = System.IO.Path.GetFullPath(path)
        Return fullPath.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase)
    End Function

#End Region


End Class
