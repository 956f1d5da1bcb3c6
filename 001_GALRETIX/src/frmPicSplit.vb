' The form previews a chosen JPG or PNG with a red grid that splits it into the columns and rows
' set in SpinEditX and SpinEditY, then cuts it into equal tiles, saves them to a new folder and
' shows them in a gallery. The chosen file path is kept in PictureEdit1.Tag, which is the shared
' state: the spin handlers redraw the grid from it and the split button reads it, so a file must
' be chosen before tiles can be made. Clicking a gallery item shows its image in the preview, and
' the mouse wheel zooms it.
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon
Imports System.IO
Public Class frmPicSplit
    '缩放图片的比例因子:如：0.02即缩放10△时会增加0.2
    Private zoomSpeedFactor As Single = 0.03
    ''' <summary>
    ''' 滑轮缩放
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub pictureEdit1_MouseWheel(ByVal sender As Object,
       ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureEdit1.MouseWheel
        '减去乘以因子是向后滚动放大，加上乘以因子是向前滚动缩小,基于实际使用设置
        Try
            ' The zoom changes by Delta times the factor, so a wheel notch reporting 120 changes
            ' ZoomPercent by 3.6.
            Me.PictureEdit1.Properties.ZoomPercent += e.Delta * zoomSpeedFactor
            Dim ea As DevExpress.Utils.DXMouseEventArgs = DevExpress.Utils.DXMouseEventArgs.GetMouseArgs(e)
            ' Marking the event handled keeps the control from also running its own wheel
            ' behaviour, so only the zoom applies.
            ea.Handled = True
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' 读入图片
    ''' </summary>
    ''' <param name="sFile"></param>
    ''' <remarks></remarks>
    Private Sub ImgLoad(ByVal sFile As String)
        Try
            ' The grid is drawn on this in-memory bitmap, so the file on disk is left unchanged.
            Dim myBitmap As New Bitmap(sFile)
            Dim finalImage As Graphics = Graphics.FromImage(myBitmap)
            '裁成N等分
            '先填X
            For iii As Integer = 0 To Convert.ToInt32(SpinEditX.Value) - 1
                For jj As Integer = 0 To Convert.ToInt32(SpinEditY.Value) - 1
                    ' Cell sizes are floats, e.g. 1000 px over 3 columns gives 333.33; drawing
                    ' each rectangle one pixel smaller keeps the last column's right edge at 999,
                    ' inside the bitmap.
                    Dim w As Single = myBitmap.Width / Convert.ToSingle(SpinEditX.Value)
                    Dim h As Single = myBitmap.Height / Convert.ToSingle(SpinEditY.Value)
                    finalImage.DrawRectangle(Pens.Red, iii * w, jj * h, w - 1, h - 1)
                Next
            Next
            Me.PictureEdit1.Image = myBitmap
        Catch ex As Exception
            ShowError(ex, "ImgLoad", Me, False)
        End Try
    End Sub

    Private Sub SpinEditX_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditX.EditValueChanged
        ' Until a file has been chosen the Tag is empty, so there is nothing to redraw.
        If Me.PictureEdit1.Tag Is Nothing Then Return
        ImgLoad(Me.PictureEdit1.Tag.ToString)
    End Sub

    Private Sub SpinEditY_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEditY.EditValueChanged
        If Me.PictureEdit1.Tag Is Nothing Then Return
        ImgLoad(Me.PictureEdit1.Tag.ToString)
    End Sub
    ''' <summary>
    ''' 生成图片到画廊
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Each split goes into a fresh GUID-named folder, so tiles from earlier splits are not
            ' listed in this gallery.
            Dim strpath As String = G_PathUserDocument & "Temp" & "\" & GetNewGUID()
            If Not System.IO.Directory.Exists(strpath) Then
                System.IO.Directory.CreateDirectory(strpath)
            End If
            Dim myBitmap As New Bitmap(Me.PictureEdit1.Tag.ToString)
            ' Division here yields a Double that is rounded to Integer, e.g. 1000 / 3 gives 333
            ' and leaves one pixel column uncovered, while 999 / 2 = 499.5 rounds to 500.
            Dim iWidth As Integer = myBitmap.Width / Convert.ToInt32(SpinEditX.Value)
            Dim iHeight As Integer = myBitmap.Height / Convert.ToInt32(SpinEditY.Value)
            ' One tile bitmap is reused for every cell and cleared before each draw.
            Dim myBitmap2 As New Bitmap(iWidth, iHeight)
            Dim canvas As Graphics = Graphics.FromImage(myBitmap2)
            '设置输出质量
            canvas.InterpolationMode = Drawing2D.InterpolationMode.High
            canvas.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

            For iii As Integer = 0 To Convert.ToInt32(SpinEditX.Value) - 1
                For jj As Integer = 0 To Convert.ToInt32(SpinEditY.Value) - 1
                    '清楚画布
                    canvas.Clear(Color.Transparent)
                    '把原始图像绘制成上面所设置宽高的缩小图
                    canvas.DrawImage(myBitmap, New Rectangle(0, 0, iWidth, iHeight), New Rectangle(iii * iWidth, jj * iHeight, iWidth, iHeight), GraphicsUnit.Pixel)
                    '取得文件后缀
                    Dim str As String = System.IO.Path.GetExtension(Me.PictureEdit1.Tag.ToString)
                    ' Tiles are numbered column by column as column × rows + row + 1, e.g. with 2
                    ' rows the top cell of the second column is 3; the source extension is kept.
                    Dim savePath As String = Convert.ToString(strpath & "\" & CStr(iii * Convert.ToInt32(SpinEditY.Value) + jj + 1)) & str
                    myBitmap2.Save(savePath)

                Next

            Next
            Dim dir As DirectoryInfo = New DirectoryInfo(strpath)
            '加载画廊
            ClearGalleryAndImages()
            GC1.Gallery.ShowGroupCaption = False
            GC1.Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
            GC1.Gallery.ImageSize = New Size(128, 128)
            GC1.Gallery.ShowItemText = True
            Dim group1 As GalleryItemGroup = New GalleryItemGroup()
            group1.Caption = "公共文档"
            GC1.Gallery.Groups.Add(group1)
            Dim ii As Integer = 1
            ' The first item is the whole original, captioned as the original image; its Tag holds
            ' the bitmap so clicking it shows it.
            Dim _Index As Integer = group1.Items.Add(New GalleryItem(myBitmap, "原图", ""))
            Dim _galleryItem As GalleryItem = group1.Items(_Index)
            _galleryItem.Tag = myBitmap
            ' Captions count up in the order GetFiles returns the files rather than being read
            ' from the file names.
            For Each item As FileInfo In dir.GetFiles("*.*")
                Dim _myBitmap As Image = Image.FromFile(item.FullName)
                Dim ii_Index As Integer = group1.Items.Add(New GalleryItem(_myBitmap, ii.ToString, ""))
                Dim galleryItem As GalleryItem = group1.Items(ii_Index)
                galleryItem.Tag = _myBitmap
                ii = ii + 1
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub ClearGalleryAndImages()
        GC1.Gallery.Groups.Clear()
        Dim group As GalleryItemGroup
        For Each group In GC1.Gallery.Groups

            If group.CaptionControl IsNot Nothing Then
                group.CaptionControl.Dispose()
                group.CaptionControl = Nothing


                Dim item As GalleryItem

                For Each item In group.Items
                    If item.Image IsNot Nothing Then
                        item.Image.Dispose()
                        item.Image = Nothing
                    End If
                Next
            End If
        Next

    End Sub
    Private Sub OnMainGalleryDoubleClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles GC1.Gallery.ItemClick
        Try

            ' The Tag holds an Image, either the original or a tile, shown without a grid;
            ' changing a spin editor afterwards redraws the gridded original from the stored path.
            Me.PictureEdit1.Image = e.Item.Tag

        Catch ex As Exception
            ShowError(ex, "OnMainGalleryDoubleClick", Nothing, False)
        End Try
    End Sub
    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        Try
            Dim strFile As String = openDialogFile("图片文件 (*.jpg;*.png;)|*.jpg;*.png;", False)
            ' An empty result leaves the current picture and path as they are.
            If Not strFile = "" Then
                Me.PictureEdit1.Tag = strFile
                ImgLoad(strFile)
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub
End Class
