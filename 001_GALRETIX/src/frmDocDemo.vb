''' <summary>
''' Lets the user browse contract template documents in a grouped gallery, preview one and pick one
''' to start from. getData_01 builds a SELECT over TNB_CONTRACT_DEMO and hands it to a
''' DatabaseBackDo background job; showData_01 turns a DataSet of those rows into one gallery group
''' per TYPE value, then starts a second background job with the same DataSet to cache snapshot
''' images locally. A single click loads the item's file into SnapControl1, downloading it first if
''' it is not already under G_PathUserDocument. A double click opens a new document, or in dialog
''' mode records the choice in mBooOK and mUrl and closes the form.
''' </summary>
Public Class frmDocDemo
    Dim zoomSpeedFactor As Single = 0.03F

    ''' <summary>
    ''' When True, a double-click returns the chosen file through mUrl and mBooOK and closes the
    ''' form instead of staying open.
    ''' </summary>
    Public mBooDialog As Boolean = False
    Public mUrl As String = ""
    Public mBooOK As Boolean = False
    ''' <summary>
    ''' sQuery is pasted straight after the user filter, so it must be empty or start with " and
    ''' ...". Results are ordered by CD_UPDATE, which sets the order in which groups appear.
    ''' </summary>
    Public Sub getData_01(sQuery As String)
        Dim sSql As String = ""
        ' Rows are limited to those whose CD_USER matches sysParams(1) or is 'admin'. TYPE
        ' combines CD_TYPE and CD_KIND, e.g. "Sale (Std)", and this becomes the gallery grouping
        ' key.
        sSql = "SELECT " & _
                  "  CD_ID, " & _
                  "CD_TYPE + ' (' + CD_KIND + ')' AS TYPE, " & _
                  "CD_NAME, " & _
                  "CD_FILE, " & _
                  "CD_SNAP, " & _
                  "CD_FILE_EXT, " & _
                  "CD_UPDATE, " & _
                  "CD_USER, " & _
                  "CD_FLAG, " & _
                  "CD_KIND, " & _
                  "CD_USE, " & _
                  "CD_SITE, " & _
                  "CD_REMARK " & _
                  "FROM TNB_CONTRACT_DEMO " & _
                  "where (CD_USER='" & sysParams(1).Replace("'", "''") & "' or CD_USER='admin') " & sQuery & " order by CD_UPDATE"

        ' The query runs on a background job tagged by mType, with this form passed as the owner
        ' rather than executed here.
        Dim DatabaseBackDo1 As DatabaseBackDo = New DatabaseBackDo()
        DatabaseBackDo1.mType = "single_sql_frmDocDemo_01"
        DatabaseBackDo1.mForm = Me
        DatabaseBackDo1.mSql = sSql
        DatabaseBackDo1.startRunBGSearch()
    End Sub
    Private Sub ClearGalleryAndImages()
        mainGallery.Gallery.Groups.Clear()
        For Each group As DevExpress.XtraBars.Ribbon.GalleryItemGroup In mainGallery.Gallery.Groups
            If group.CaptionControl IsNot Nothing Then
                group.CaptionControl.Dispose()
                group.CaptionControl = Nothing

                For Each item As DevExpress.XtraBars.Ribbon.GalleryItem In group.Items
                    If item.Image IsNot Nothing Then
                        item.Image.Dispose()
                        item.Image = Nothing
                    End If
                Next
            End If
        Next
    End Sub
    Public Sub showData_01(ds As DataSet)
        Try
            mainGallery.Gallery.BeginUpdate()
            Try
                ClearGalleryAndImages()
                ' Shows the total row count in the status bar, including 0 when nothing matched.
                BarStaticItem1.Caption = "共：" & ds.Tables(0).Rows.Count.ToString & " 份"
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim sTemp As String = ""
                    ' Every item shares one placeholder image, docdemo.png, loaded once; if the
                    ' file is missing, items are created with no image.
                    mainGallery.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
                    mainGallery.Gallery.ImageSize = New Size(48, 68)
                    mainGallery.Gallery.ShowItemText = True

                    Dim imageNormalItem As Image = Nothing
                    If System.IO.File.Exists(G_StartPath & "Json\docdemo.png") Then
                        imageNormalItem = Image.FromFile(G_StartPath & "Json\docdemo.png")
                    End If
                    For Each r As DataRow In ds.Tables(0).Rows

                        ' sTemp is a "|"-joined list of TYPE values already seen, so each distinct
                        ' TYPE creates exactly one group, at its first row's position.
                        If sTemp.IndexOf(r("TYPE").ToString & "|") = -1 Then
                            sTemp = sTemp & r("TYPE").ToString & "|"
                            Dim group As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
                            group.Caption = r("TYPE").ToString
                            mainGallery.Gallery.Groups.Add(group)
                            ' Selects every row of this TYPE at once, doubling any quote so the
                            ' filter expression stays valid.
                            For Each dr0 As DataRow In ds.Tables(0).Select("TYPE='" & r("TYPE").ToString.Replace("'", "''") & "'")
                                Dim sExt As String = ""
                                Dim sName As String = ""
                                Dim sDesc As String = ""
                                Dim sTag As String = ""

                                sExt = dr0("CD_FILE_EXT").ToString
                                sName = dr0("CD_NAME").ToString
                                sDesc = r("TYPE").ToString
                                ' sysParams(7) serves as the base URL: backslashes in CD_SNAP
                                ' become "/" so "a\b.png" yields base + "a/b.png".
                                sTag = sysParams(7) & dr0("CD_SNAP").ToString.Replace("\", "/")
                                Dim iRecno As Integer = 0
                                iRecno = group.Items.Add(New DevExpress.XtraBars.Ribbon.GalleryItem(imageNormalItem, sName, sDesc))
                                Dim galleryItem1 As DevExpress.XtraBars.Ribbon.GalleryItem = group.Items(iRecno)
                                ' The click handlers split this tag on "|" and use only the part
                                ' before it, the CD_FILE path.
                                galleryItem1.Tag = dr0("CD_FILE").ToString & "|" & sTag
                                Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
                                Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
                                toolTipTitleItem1.Text = dr0("CD_REMARK").ToString
                                superToolTip1.Items.Add(toolTipTitleItem1)
                                galleryItem1.SuperTip = superToolTip1
                            Next
                        End If

                    Next
                End If
            Finally
                mainGallery.Gallery.EndUpdate()
            End Try
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

        ' Runs even when loading failed and the catch above reported it, so snapshot caching is
        ' queued for whatever DataSet arrived.
        Dim DatabaseBackDo1 As DatabaseBackDo = New DatabaseBackDo()
        DatabaseBackDo1.mType = "dowith_downloadDemoView"
        DatabaseBackDo1.mForm = Me
        DatabaseBackDo1.mObject = ds
        DatabaseBackDo1.startRunBGSearch()

        ' Hides the busy panel that the double-click handler shows.
        progressPanelMain.Visible = False
    End Sub
    ''' <summary>
    ''' Clears the preview tag, then loads the full list with no extra filter.
    ''' </summary>
    Private Sub frmDocDemo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SnapControl1.Tag = ""
        getData_01("")
    End Sub

    ''' <summary>
    ''' Downloads each row's CD_SNAP image into Temp\Snap under G_PathUserDocument, skipping files
    ''' already present. Any exception ends the loop silently, so rows after a failure are not
    ''' processed. sResult is never assigned, so the return value is always empty.
    ''' </summary>
    Public Function downloadDemoView(ds As DataSet) As String
        Dim sResult As String = ""

        Try
            For Each r As DataRow In ds.Tables(0).Rows
                Dim sPath As String = ""

                Dim sFileUrl As String = sysParams(7) & r("CD_SNAP").ToString.Replace("\", "/")
                sPath = G_PathUserDocument & "Temp\Snap\"
                If Not IO.Directory.Exists(sPath) Then
                    IO.Directory.CreateDirectory(sPath)
                End If
                ' Keeps only the text after the last backslash: for "a\b\x.png", length 9 and last
                ' "\" at 3 give Right(s, 5) = "x.png". Without a backslash the whole value is
                ' used.
                Dim sPathFile As String = sPath & Microsoft.VisualBasic.Right(r("CD_SNAP").ToString, r("CD_SNAP").ToString.Length - r("CD_SNAP").ToString.LastIndexOf("\") - 1)
                If Not System.IO.File.Exists(sPathFile) Then
                    Dim imageItem As Image = Nothing
                    ' The response stream is decoded as an image and re-saved, so the cached file
                    ' is written in the format Image.Save picks, not copied byte for byte.
                    Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(sFileUrl)
                    Using response As System.Net.WebResponse = request.GetResponse()
                        Dim stream As System.IO.Stream = response.GetResponseStream()
                        imageItem = Image.FromStream(stream)
                        imageItem.Save(sPathFile)
                        imageItem.Dispose()
                    End Using
                End If
            Next

        Catch ex As Exception
        End Try

        Return sResult
    End Function

    ''' <summary>
    ''' Previews the clicked item. Items whose CD_FILE has no backslash do nothing beyond updating
    ''' the status caption.
    ''' </summary>
    Private Sub OnMainGalleryClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles mainGallery.Gallery.ItemClick
        Try
            Dim sTag As String = e.Item.Tag.ToString
            BarStaticItem2.Caption = e.Item.Caption & " (" & e.Item.Description & ")"

            If sTag.IndexOf("|") > -1 Then
                Dim b() As String = sTag.Split("|".ToCharArray)
                Dim sName As String = b(0)
                If sName.IndexOf("\") > -1 Then
                    Dim sPath As String = ""
                    ' Takes the folder part including the trailing slash, e.g. "tpl\c.docx" gives
                    ' "tpl\", so the matching subfolder exists under Files before the file is
                    ' written there.
                    sPath = Microsoft.VisualBasic.Left(sName, sName.LastIndexOf("\") + 1)
                    If Not IO.Directory.Exists(G_PathUserDocument & "Files\" & sPath) Then
                        IO.Directory.CreateDirectory(G_PathUserDocument & "Files\" & sPath)
                    End If

                    Dim sPathFile As String = G_PathUserDocument & "Files\" & sName
                    ' A missing file is handed to the DownLoadFile2 control with its local target
                    ' path and this form. Only an already cached file is opened directly here.
                    If Not System.IO.File.Exists(sPathFile) Then
                        DownLoadFile2.Visible = True
                        DownLoadFile2.mPath = sPathFile
                        DownLoadFile2.mfrmDocDemo = Me
                        DownLoadFile2.startDownload(sysParams(7) & sName.Replace("\", "/"))
                    Else
                        openDoc(sPathFile)
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "OnMainGalleryClick", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the file into the preview control; failures are reported rather than thrown to the
    ''' caller.
    ''' </summary>
    Public Sub openDoc(sFile As String)
        Try
            SnapControl1.LoadDocument(sFile)
        Catch ex As Exception
            ShowError(ex, "openDoc", Nothing, False)
        End Try
    End Sub
    Private Sub OnMainGalleryDoubleClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles mainGallery.Gallery.ItemDoubleClick
        Try
            Dim sTag As String = e.Item.Tag.ToString

            If sTag.IndexOf("|") > -1 Then
                Dim b() As String = sTag.Split("|".ToCharArray)
                progressPanelMain.Visible = True
                Application.DoEvents()
                Dim sName As String = b(0)
                ' Called for every double-clicked tagged item before the backslash check, with Not
                ' mBooDialog passed through.
                G_Main.addNewfrmDoc("新建合同", "", Not mBooDialog, "", sName)
                If sName.IndexOf("\") > -1 Then
                    ' In dialog mode the caller reads mBooOK and mUrl after the form closes; mUrl
                    ' holds the relative CD_FILE path, not a local file path.
                    If mBooDialog Then
                        mBooOK = True
                        mUrl = sName
                        Me.Close()
                    Else
                        Dim sPath As String = ""
                        sPath = Microsoft.VisualBasic.Left(sName, sName.LastIndexOf("\") + 1)
                        If Not IO.Directory.Exists(G_PathUserDocument & "Files\" & sPath) Then
                            IO.Directory.CreateDirectory(G_PathUserDocument & "Files\" & sPath)
                        End If

                        Dim sPathFile As String = G_PathUserDocument & "Files\" & sName

                    End If
                End If
                ' Not reached when Me.Close() runs in dialog mode or an exception occurs, leaving
                ' the panel as it was.
                progressPanelMain.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "OnMainGalleryClick", Nothing, False)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ' Filters by a substring of CD_NAME taken from BarEditItem1, doubling quotes; an empty box
        ' matches every name.
        getData_01(" and CD_NAME like '%" & Convert.ToString(BarEditItem1.EditValue).Replace("'", "''") & "%'")
    End Sub

End Class
