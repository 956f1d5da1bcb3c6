' Backs a mail-composing form: it fills the recipient token editor, subject and rich-text body
' from a stored mail row, and lets the user add recipients from a multi-select data picker. It can
' also turn the document shown in mfrmDoc into a PDF file path and swap it in as the form's single
' tracked attachment, held in MailAtt1.Tag. The recipient editor's EditValue is a ";"-separated
' list with a trailing ";". The picker, the loader and the signer-list builder all rely on that
' format. The PDF helpers below stamp a signature image and an optional signer list onto every
' page of a PDF, or draw text onto an image.
Imports System.IO
Imports DevExpress.Pdf
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports EvWinLocalization
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmMailNew
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Token values are either a plain address from show_Data_01 or "mobile|mail" from the picker;
    ''' the semicolon list in EditValue is what make_formal_version splits.
    ''' </summary>
    Friend WithEvents edtTo As DevExpress.XtraEditors.TokenEdit
    Friend WithEvents edtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents richEditControl As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton

    '作为模版的 doc frm
    Public mfrmDoc As frmDoc
    Public mBooOK As Boolean

    ''' <summary>
    ''' Only the first row of the first table is used; an empty table leaves the fields untouched.
    ''' Any exception is swallowed, and the button caption is still set afterwards.
    ''' </summary>
    Public Sub show_Data_01(ByVal ds As DataSet, sType As String)
        Try

            If ds.Tables(0).Rows.Count > 0 Then
                Dim row As DataRow = ds.Tables(0).Rows(0)

                ' "ViewR" reads the MR_ columns; any other type reads the MS_ columns.
                If sType = "ViewR" Then

                    edtTo.Properties.BeginUpdate()
                    edtTo.Properties.Tokens.AddToken(row("MR_FROM_NAME").ToString(), row("MR_TO").ToString())
                    edtTo.Properties.EndUpdate()
                    edtTo.EditValue = row("MR_TO").ToString() & ";"
                    edtSubject.Text = row("MR_SUBJECT").ToString()
                    ' Non-empty HTML content wins; otherwise the plain text column fills the body.
                    If row("MR_CONTENT_HTML").ToString() = "" Then
                        richEditControl.Text = row("MR_CONTENT").ToString()
                    Else
                        richEditControl.HtmlText = row("MR_CONTENT_HTML").ToString()
                    End If
                Else

                    edtTo.Properties.BeginUpdate()
                    ' Semicolons are stripped from the stored address so the single trailing ";"
                    ' added below is the only separator.
                    edtTo.Properties.Tokens.AddToken(row("MS_TO_NAME").ToString(), row("MS_TO").ToString().Replace(";", ""))
                    edtTo.Properties.EndUpdate()
                    edtTo.EditValue = row("MS_TO").ToString().Replace(";", "") & ";"
                    edtSubject.Text = row("MS_SUBJECT").ToString()
                    If row("MS_CONTENT_HTML").ToString() = "" Then
                        richEditControl.Text = row("MS_CONTENT").ToString()
                    Else
                        richEditControl.HtmlText = row("MS_CONTENT_HTML").ToString()
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
        SimpleButton1.Text = "确 定"

    End Sub


    Private Sub edtTo_SelectedItemsChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles edtTo.SelectedItemsChanged

    End Sub

    Private Sub HyperlinkLabelControl1_Click(sender As Object, e As EventArgs) Handles HyperlinkLabelControl1.Click
        Try
            Dim dfm As New frmMainData
            dfm.Text = "选取数据"
            dfm.mUIID = "0791fae82c26474085dbfe9a91c42b13"
            dfm.mOpenType = "diy"
            dfm.mMul = True
            dfm.Width = 884
            dfm.Height = 462
            dfm.MaximizeBox = True
            dfm.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
            dfm.ShowInTaskbar = False
            dfm.mBooDialog = True
            ' The picker runs modally; nothing changes unless it reports OK through mBooOK.
            dfm.ShowDialog()
            If Not dfm.mBooOK Then
                Exit Sub
            End If
            ' The three lists are built from the same selected-row handles, so index i lines up a
            ' name with its mail and mobile.
            Dim rowsHandleList As List(Of Integer) = dfm.dataview1.GetSelectedRows().ToList()
            Dim names As List(Of String) = rowsHandleList.Select(Function(x) dfm.dataview1.GetRowCellValue(x, "姓名或公司名称").ToString()).ToList()
            Dim mails As List(Of String) = rowsHandleList.Select(Function(x) dfm.dataview1.GetRowCellValue(x, "EMAIL").ToString()).ToList()

            Dim mobiles As List(Of String) = rowsHandleList.Select(Function(x) dfm.dataview1.GetRowCellValue(x, "手机号码").ToString()).ToList()

            Dim i As Integer = 0
            Dim s As String = ""
            edtTo.Properties.BeginUpdate()
            For Each sName As String In names
                Try

                    If sName.Trim() <> "" Then
                        Dim sValue As String = mobiles(i) & "|" & mails(i)
                        If Not edtTo.EditValue.ToString().Contains(sValue & ";") Then
                            edtTo.Properties.Tokens.AddToken(sName, sValue)
                            s = s & sValue & ";"
                        End If

                    End If
                Catch ex As Exception
                    XtraMessageBox.Show("请通过点击 收件人 选取，不能直接输入！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End Try
                ' The index advances even for skipped or blank names, keeping it in step with the
                ' mails and mobiles lists.
                i = i + 1
            Next
            edtTo.Properties.EndUpdate()
            ' Newly added values are appended after the existing EditValue, keeping earlier
            ' recipients and the ";"-terminated format.
            s = edtTo.EditValue.ToString() & s
            edtTo.EditValue = s
            LabelControl2.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub edtTo_BeforeShowPopupPanel(sender As Object, e As TokenEditBeforeShowPopupPanelEventArgs) Handles edtTo.BeforeShowPopupPanel
        ' Shows the hovered token's display text and its stored value in the two labels.
        LabelControl1.Text = e.Description
        lblMail.Text = e.Value.ToString
    End Sub


    '制作一个正式版的 7、将office转为pdf（可编辑） 
    Public Function make_formal_version() As String

        Dim sR As String = ""
        Try

            ' Each call gets a fresh GUID folder under the user's Temp directory, so names from
            ' earlier calls never collide.
            If Not Directory.Exists(modBas.G_PathUserDocument & "Temp\") Then
                Directory.CreateDirectory(modBas.G_PathUserDocument & "Temp\")
            End If
            Dim sPath As String = modBas.G_PathUserDocument & "Temp\" & modFunction.GetNewGUID() & "\"
            If Not Directory.Exists(sPath) Then
                Directory.CreateDirectory(sPath)
            End If

            Dim sDocName As String = mfrmDoc.TextEditName.Text.Trim()

            ' The name is cut at the first dot, e.g. "Report.v2.docx" becomes "Report".
            If sDocName.IndexOf(".") > -1 Then sDocName = Strings.Left(sDocName, sDocName.IndexOf("."))
            Dim sDocNamePdf As String = sPath & sDocName & ".pdf" '原始文档转为pdf
            ' The type comes from the last four characters of the Snap control's Tag, lower-cased.
            ' Word types export through the Snap control, Excel types through the spreadsheet
            ' control, and ".pdf" uses the Tag path itself. Any other ending leaves the first path
            ' unwritten.
            Dim sType As String = Strings.Right(mfrmDoc.DocEdit1.SnapControl1.Tag.ToString(), 4).ToLower()
            If sType = ".doc" OrElse sType = "docx" Then
                mfrmDoc.DocEdit1.SnapControl1.ExportToPdf(sDocNamePdf)
            ElseIf sType = "xlsx" OrElse sType = ".xls" Then
                mfrmDoc.DocEdit1.SpreadsheetControl1.ExportToPdf(sDocNamePdf)
            ElseIf sType = ".pdf" Then
                sDocNamePdf = mfrmDoc.DocEdit1.SnapControl1.Tag.ToString()
            End If
            ' A second GUID folder holds the formal PDF path, so it differs from the converted
            ' source path even though the file names match.
            sPath = modBas.G_PathUserDocument & "Temp\" & modFunction.GetNewGUID() & "\"
            If Not Directory.Exists(sPath) Then
                Directory.CreateDirectory(sPath)
            End If
            Dim sFormalPdf As String = sPath & sDocName & ".pdf" '正式版


            Dim sMsgSign As String = ""
            If Me.CheckEdit3.Checked Then
                Dim iAdd As Integer = 0
                ' Because EditValue ends with ";", Split yields one empty trailing element, and
                ' the loop stops at Length - 2. For "a;b;c;d;e;" that gives 6 elements and indices
                ' 0 to 4.
                For i As Integer = 0 To Me.edtTo.EditValue.ToString.Split(";").Length - 2
                    iAdd = iAdd + 1
                    ' A line break follows every fourth signer. In the five-recipient example it
                    ' comes after index 3, then e starts the next line.
                    If iAdd = 4 Then
                        iAdd = 0
                        ' The display name comes from EditText split on "," at the same index as
                        ' the value, so both lists are assumed to be in the same order.
                        sMsgSign = sMsgSign & Me.edtTo.EditText.Split(",")(i) & "(" & Me.edtTo.EditValue.ToString.Split(";")(i) & ");" & vbCrLf
                    Else
                        sMsgSign = sMsgSign & Me.edtTo.EditText.Split(",")(i) & "(" & Me.edtTo.EditValue.ToString.Split(";")(i) & ");"
                    End If
                Next
            End If
            Dim sMd5 As String = computeMD5andSHA1.SHA1File(sDocNamePdf)

            ' sR is assigned before the attachment swap, so a failure there still returns the
            ' path; a failure earlier returns "".
            sR = sFormalPdf

            '删除原来的文件
            For Each gItem As DevExpress.XtraBars.Ribbon.GalleryItem In MailAtt1.GC.Gallery.GetAllItems()
                ' Removes the gallery items tagged with the previously tracked path, so only one
                ' formal version stays attached.
                If gItem.Tag.ToString = Me.MailAtt1.Tag.ToString Then
                    Me.MailAtt1.mGroup.Items.Remove(gItem)
                End If
            Next
            Me.MailAtt1.Tag = sFormalPdf

            ' addFile is given the path with a trailing ";", matching the semicolon-list format it
            ' receives here.
            Me.MailAtt1.addFile(sFormalPdf & ";")
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        Return sR
    End Function

    '只是显示 没有保存数据库
    Public Sub show_formal_version(sR As String)


        ' Performs the same attachment swap as the end of make_formal_version for a path that
        ' already exists, without creating files; errors are ignored.
        Try
            '删除原来的文件
            For Each gItem As DevExpress.XtraBars.Ribbon.GalleryItem In MailAtt1.GC.Gallery.GetAllItems()
                If gItem.Tag.ToString = Me.MailAtt1.Tag.ToString Then
                    Me.MailAtt1.mGroup.Items.Remove(gItem)
                End If
            Next
            Me.MailAtt1.Tag = sR

            Me.MailAtt1.addFile(sR & ";")
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' 添加文字水印
    ''' </summary>
    ''' <param name="text">水印文字内容</param>
    ''' <param name="fileName">PDF文件路径</param>
    Private Sub AddWatermark(ByVal text As String, ByVal fileName As String, ByVal resultFileName As String, ByVal sSignUsers As String, ByVal sSignPng As String)
        ' Opens fileName, adds foreground graphics to each page, and saves the result to
        ' resultFileName. The source file is not overwritten unless both paths are the same.
        Using pdfProcessor As New PdfDocumentProcessor()

            Dim fontFamilyName As String = "微软雅黑"
            Dim fontSize As Integer = 32

            Dim format As PdfStringFormat = PdfStringFormat.GenericTypographic
            format.Alignment = PdfStringAlignment.Center
            format.LineAlignment = PdfStringAlignment.Center

            pdfProcessor.LoadDocument(fileName)

            Using brush As New SolidBrush(System.Drawing.Color.FromArgb(63, Color.Black))
                Using font As New Font(fontFamilyName, fontSize)
                    For Each page As PdfPage In pdfProcessor.Document.Pages
                        Using graph As PdfGraphics = pdfProcessor.CreateGraphics()

                            ' The signature image is drawn at merge index 0. Adding it at 72 dpi
                            ' makes one graphics unit equal one PDF point.
                            DrawGraphics(graph, sSignPng, 0)
                            graph.AddToPageForeground(page, 72, 72)
                        End Using

                        ' The signer text is a separate graphics layer added at 120 dpi, so it
                        ' uses a different scale from the image layer. An empty string skips it.
                        If sSignUsers <> "" Then
                            Using graph As PdfGraphics = pdfProcessor.CreateGraphics()

                                Dim brush2 As SolidBrush = Brushes.Black
                                Using rFTemp As Font = New System.Drawing.Font("楷体", 8, FontStyle.Regular)
                                    graph.DrawString(sSignUsers, rFTemp, brush2, 5, 5)
                                End Using
                                graph.AddToPageForeground(page, 120, 120)
                            End Using
                        End If

                    Next page
                End Using
            End Using

            pdfProcessor.SaveDocument(resultFileName)
        End Using
    End Sub

    Private Sub DrawGraphics(ByVal graph As PdfGraphics, ByVal sSignPng As String, ByVal iMergeCount As Integer)

        ' The image is drawn at half its pixel size at x = 2. Each merge index moves it down 45
        ' units; index 2 gives y = 40 + 90 = 130.
        Using bitmap As New Bitmap(sSignPng)
            Dim width As Single = bitmap.Width
            Dim height As Single = bitmap.Height
            Dim Y As Single = 40 + iMergeCount * 45

            graph.DrawImage(bitmap, New RectangleF(2, Y, width / 2, height / 2))
        End Using

    End Sub

    ''' <summary>
    ''' Draws a fixed image and three fixed lines of text at set positions; the file and texts do
    ''' not depend on any argument.
    ''' </summary>
    Private Sub DrawGraphics(ByVal graph As PdfGraphics)

        Using bitmap As New Bitmap("c:\velmeria.png")
            Dim width As Single = bitmap.Width
            Dim height As Single = bitmap.Height

            graph.DrawImage(bitmap, New RectangleF(20, 40, width / 2, height / 2))
        End Using

        Dim brush As Brush = Brushes.Black
        Using font As New Font("Times New Roman", 32, FontStyle.Bold)
            graph.DrawString("PDF Document Processor", font, brush, 180, 150)
        End Using

        Using font As New Font("Arial", 20)
            graph.DrawString("Display, Print and Export PDF Documents", font, brush, 168, 230)
        End Using

        Using font As New Font("Arial", 10)
            graph.DrawString("The PDF Document Processor is a non-visual component that provides the application programming interface of the PDF Viewer.", font, brush, 16, 300)
        End Using

    End Sub


    Private Sub AddTextToImg(ByVal text As String)

        ' Empty text returns at once, so no file is read or written.
        If text = String.Empty Then
            Return
        End If
        Dim image As Image = Image.FromFile("c:\1.jpg")
        Dim bitmap As New Bitmap(image, image.Width, image.Height)
        Dim grap As Graphics = Graphics.FromImage(bitmap)
        '设置字体大小、高度和文字显示区域
        Dim fontSize As Single = 40
        '计算文字长度
        Dim textLength As Single = text.Length * fontSize
        Dim rectX As Single = 120
        Dim rectY As Single = 200
        ' The box is 80 units wide per character and 80 tall, e.g. 5 characters give 400 by 80 at
        ' (120, 200). Text beyond the box is clipped by DrawString.
        Dim rectWidth As Single = text.Length * (fontSize + 40)
        Dim rectHeight As Single = fontSize + 40
        Dim rectF As New RectangleF(rectX, rectY, rectWidth, rectHeight)
        '设置字体、颜色样式等
        Dim font As New Font("微软雅黑", fontSize, FontStyle.Bold)
        Dim brush As Brush = New SolidBrush(Color.DodgerBlue)
        grap.DrawString(text, font, brush, rectF)

        ' The result is always saved to this fixed path as JPEG, replacing any earlier output.
        Dim newImg As String = "c:\ok.jpg"
        ''将合成之后的图片保存到本地 

        bitmap.Save(newImg, System.Drawing.Imaging.ImageFormat.Jpeg)
        ''释放资源
        grap.Dispose()
        bitmap.Dispose()

        image.Dispose()
    End Sub

    Private Sub LabelControl2_Click(sender As Object, e As EventArgs) Handles LabelControl2.Click
        ' Clicking the hint label opens the same recipient picker; the handler ignores its sender
        ' and event arguments.
        Me.HyperlinkLabelControl1_Click(Nothing, Nothing)
    End Sub
End Class
