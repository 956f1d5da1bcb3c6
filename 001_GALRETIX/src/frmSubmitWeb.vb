' Renders a bill as an HTML page and turns it into a JPEG for upload. When the timer fires,
' makeView fills a local HTML template with the parent form's XML and XSL, writes it to a temp
' file, shows it in the browser control and stores its path in the control's Tag. saveImage then
' snapshots that page to a JPEG named after the parent's bill ID and hands it to a background job
' for upload.
Imports System.Drawing.Bitmap
Imports System.Drawing
Imports System.Drawing.Imaging

Public Class frmSubmitWeb
    '定义一个父窗体类，用来赋值
    Public mfrmForm As frmForm = Nothing
    Private mBooUpload As Boolean = False '是否需要上传

    '初始化信息
    Private Sub makeView(ByVal sXml As String, ByVal sXsl As String)
        Try
            Dim sHtmlModel As String

            Dim sFilePathHtml As String '实体路径
            sFilePathHtml = G_PathUserDocument + "Temp\View\" + GetNewGUID() + ".html"
            ' The XSL goes through the parent form's GetXslPrintContent before it is embedded in
            ' the page.
            sXsl = mfrmForm.GetXslPrintContent(sXsl)
            Dim sHtmlSource As String = My.Computer.FileSystem.ReadAllText(G_PathUserDocument + "Temp\View\js\Model.html", System.Text.Encoding.Default)
            sHtmlModel = sHtmlSource
            Dim sTempLateXmlCoded As String '模板数据源
            Dim sDisplayXslCoded As String '显示XSL
            Dim sSaveDataXmlCoded As String '保存的数据源
            ' HTML-encoding keeps the XML and XSL markup from breaking the template's own markup
            ' when they replace the placeholders.
            sTempLateXmlCoded = Web.HttpUtility.HtmlEncode(sXml)
            sDisplayXslCoded = Web.HttpUtility.HtmlEncode(sXsl)
            Dim sSaveDataXml As String = ""

            sSaveDataXml = sXml
            sSaveDataXmlCoded = Web.HttpUtility.HtmlEncode(sSaveDataXml)
            sHtmlModel = sHtmlModel.Replace("$TempLate_Xml$", sTempLateXmlCoded)
            sHtmlModel = sHtmlModel.Replace("$Display_Xsl$", sDisplayXslCoded)
            sHtmlModel = sHtmlModel.Replace("$SaveData_Xml$", sSaveDataXmlCoded)
            My.Computer.FileSystem.WriteAllText(sFilePathHtml, sHtmlModel, False, System.Text.Encoding.UTF8)

            ' Tag passes the page path to saveImage, so it must be set before saveImage runs.
            WebBrowserExt1.Tag = sFilePathHtml
            WebBrowserExt1.Navigate(sFilePathHtml)

            '保存bmp图片
            saveImage()
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    '保存数据
    Private Sub saveData()
        Dim bg As New DatabaseBackDo

        bg.mType = "uploadBillImage"
        bg.mForm = Me
        bg.startRunBGSearch()

    End Sub
    '是否上传bmp图片
    Public Sub showUpload(ByVal booR As Boolean)
        mBooUpload = booR
    End Sub

    '保存到图片
    Public Function saveImage() As Boolean '保存到图片
        Dim booRes As Boolean = False
        Dim sPathTemp As String = ""
        Dim sPathTempUser As String = ""
        sPathTemp = G_PathUserDocument + "Temp\" & GetNewGUID() & "\"
        If System.IO.Directory.Exists(sPathTemp) = False Then
            System.IO.Directory.CreateDirectory(sPathTemp)
        End If

        Dim sPathTempFile As String
        sPathTempFile = sPathTemp + mfrmForm.mBIll_ID_IniNew + ".jpg"
        Try
            Dim W2J As New WebToJpg
            Dim btpImage As Bitmap = W2J.StartSnap(WebBrowserExt1.Tag.ToString)
            Dim ms As New System.IO.MemoryStream
            btpImage.Save(sPathTempFile, System.Drawing.Imaging.ImageFormat.Jpeg)

            '上传文件到云存储平台
            Dim bg As New DatabaseBackDo
            bg.mType = "uploadfile_frmSubmitWeb_01"
            bg.mSql = sPathTempFile
            ' mSql holds the local JPEG path and mTable the remote name, for example the site
            ' number, then BillJpg, then the bill ID with a .jpg ending.
            bg.mTable = My.Settings.SiteNo + "\BillJpg\" + mfrmForm.mBIll_ID_IniNew + ".jpg"
            bg.mForm = Me
            bg.startRunBGSearch()
        Catch ex As Exception
            booRes = False
            ShowError(ex, "sHtml2Jpg", Nothing, False)
        End Try

        Return booRes
    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so the view is built only once.
        Timer1.Enabled = False
        makeView(mfrmForm.mXml, mfrmForm.mXsl)

    End Sub
End Class
