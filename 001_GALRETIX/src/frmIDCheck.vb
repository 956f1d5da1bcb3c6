' Runs an ID-card verification wizard: the user enters a name and opens or photographs the
' portrait side of an ID card, and the image's file path is kept in PictureEdit1.Tag. On the page
' tagged "2", Next starts a DatabaseBackDo background job, handing it this form and that path.
' getIDData recognizes the card with TecentAiImage, checks the ID number and the name, draws the
' name onto a stamp image, uploads it, inserts a TNB_AUTH_USER row and returns "OK|<png
' path>|<name>". showIDData takes a result in that format, fills in the completion page and keeps
' a successful result in mBooOK.
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports MailEngine
Imports DBBase

Public Class frmIDCheck
    ''' <summary>
    ''' Stays "" until showIDData receives a result containing "OK|"; it then holds that whole
    ''' string, so callers can read it after the wizard closes.
    ''' </summary>
    Public mBooOK As String = ""
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        PictureEdit1.Image.Save("c:\11.jpg", Imaging.ImageFormat.Jpeg)


        ' Sends a fixed file to recognition, shows the raw JSON in MemoEdit1, then parses that
        ' memo text rather than the returned string.
        Dim taif As New TecentAiImage
        Dim mr As String = taif.getIDAiInfo("c:\1.jpg", 0)
        MemoEdit1.Text = mr

        Dim jr As Newtonsoft.Json.Linq.JObject = JsonConvert.DeserializeObject(MemoEdit1.Text)

        Dim d1 As String = jr("errormsg").ToString & vbCrLf _
        & jr("name").ToString & vbCrLf _
        & jr("sex").ToString & vbCrLf _
        & jr("birth").ToString & vbCrLf _
        & jr("address").ToString & vbCrLf _
        & jr("id").ToString

        MsgBox(d1)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try

            ' A failure from the camera dialog, the folder creation or the save goes to ShowError,
            ' and Tag keeps its previous value.
            Dim mCamera As New DevExpress.XtraEditors.Camera.TakePictureDialog
            mCamera.ShowDialog()
            PictureEdit1.Image = mCamera.Image
            If Not IO.Directory.Exists(G_PathUserDocument & "Temp\") Then
                IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\")
            End If
            ' A new GUID name gives each capture its own file under Temp; Tag then holds that
            ' path, which NextClick checks for and passes to the background job.
            Dim sfile As String = G_PathUserDocument & "Temp\" & GetNewGUID() & ".jpg"
            PictureEdit1.Image.Save(sfile)
            PictureEdit1.Tag = sfile
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' An empty return means no file was chosen, so the previous image and Tag stay as they
        ' were; Image.FromFile keeps the chosen file open while the image is in use.
        Dim sFile As String = openDialogFile("图像文件(*.jpg;*.png;)|*.jpg;*.png;", False)
        If sFile <> "" Then
            PictureEdit1.Image = Image.FromFile(sFile)
            PictureEdit1.Tag = sFile
        End If
    End Sub


    Private Sub WizardControl1_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick
        ' Each wizard page's Tag holds "1", "2" or "3"; setting e.Handled to True keeps the wizard
        ' on the current page.
        Dim tagV As String = e.Page.Tag.ToString
        Select Case tagV
            Case "1"

            Case "2"
                If TextEdit1.Text.Trim = "" Then
                    XtraMessageBox.Show("请输入您的真实姓名！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Handled = True
                    Exit Sub
                End If

                ' Tag, not Image, is the readiness test, because both loading paths set Tag to a
                ' file on disk that recognition can read.
                If PictureEdit1.Tag Is Nothing Then
                    XtraMessageBox.Show("请将您的身份证有人像的一面文件打开或者拍摄！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Handled = True
                    Exit Sub
                End If

                ' check.gif shows as a waiting image until showIDData replaces it; the job gets
                ' the image path through mSql and this form through mForm.
                PictureEdit2.Image = Image.FromFile(G_StartPath & "Json\check.gif")
                Dim vObj As New DatabaseBackDo
                vObj.mType = "do_frmIDCheck_getIDData"
                vObj.mForm = Me
                vObj.mSql = PictureEdit1.Tag.ToString
                vObj.startRunBGSearch()
            Case "3"
                Me.Close()
        End Select

    End Sub

    ''' <summary>
    ''' Returns "" unless errormsg is "OK" in any case, IDCheck.CheckIDCard accepts the id and the
    ''' recognized name equals TextEdit1 once both are trimmed; any exception is shown through
    ''' ShowError.
    ''' </summary>
    Public Function getIDData(ByVal sFile As String) As String
        Dim mR As String = ""
        Try
            Dim taif As New TecentAiImage
            Dim mr1 As String = taif.getIDAiInfo(sFile, 0)

            Dim jr As Newtonsoft.Json.Linq.JObject = JsonConvert.DeserializeObject(mr1)


            If jr("errormsg").ToString.ToUpper = "OK" Then
                ' And, not AndAlso, so the name comparison runs even when the ID check fails.
                If IDCheck.CheckIDCard(jr("id").ToString) And (jr("name").ToString.Trim = TextEdit1.Text.Trim) Then
                    Dim sHash As String = computeMD5andSHA1.SHA1File(sFile)
                    Dim sP As String = AddTextToImg(jr("name").ToString)
                    ' This relative server path, not the local png, is stored in AU_IMAGE.
                    Dim sAiImage As String = "Contract\FormalVersion\" & GetNewGUID() & ".png"
                    DBBase.FileServer.uploadFileFromWS(sysParams, "root", sAiImage, sP, Nothing, "")

                    ' The new row is built on the TNB_AUTH_USER structure from GetStruct, with
                    ' SU_USER_ID taken from sysParams(1).
                    Dim vDS As DataSet = AppDB.GetStruct(sysParams, "TNB_AUTH_USER", "", Nothing)
                    Dim AR As DataRow = vDS.Tables(0).NewRow
                    AR("AU_ID") = GetNewGUID()
                    AR("SU_USER_ID") = sysParams(1)
                    AR("AU_NAME") = jr("name").ToString.Trim
                    AR("AU_SEX") = jr("sex").ToString.Trim
                    AR("AU_BIRTH") = jr("birth").ToString.Trim
                    AR("AU_ADDRESS") = jr("address").ToString.Trim
                    AR("AU_IDNO") = jr("id").ToString.Trim
                    AR("AU_HASH") = ""
                    AR("AU_IMAGE") = sAiImage

                    vDS.Tables(0).Rows.Add(AR)
                    Dim vDSR As DataSet = AppDB.AddNew(sysParams, vDS, Nothing)
                    ' mR is set before getPgfFile and addPayData run, so if either throws, the
                    ' catch shows the error and the "OK|..." result is still returned.
                    mR = "OK|" & sP & "|" & jr("name").ToString
                    Dim sSignImageFile1 As String = SZCA.getPgfFile(vDSR, "Natural", "Year", "")

                    ModContractData.addPayData("赠送", 365, 5, "实名验证成功", sysParams(1), 0, "", "", 1)
                End If

            End If
        Catch E As Exception
            ShowError(E, "", Nothing, False)
        End Try
        Return mR
    End Function
    ''' <summary>
    ''' Draws text onto Json\my.png in red bold size 11, using a left offset chosen by length: 2
    ''' characters give x=23 and y=34, 3 give x=12, 4 give x=5, and any other length gives x=0.
    ''' </summary>
    Private Function AddTextToImg(ByVal text As String) As String
        ' 根据文字创建图片
        Dim mRpng As String = ""
        Try
            Dim OriImage = Image.FromFile(System.AppDomain.CurrentDomain.BaseDirectory & "Json\my.png") '要处理的图片 
            Dim newImage = New Bitmap(OriImage, OriImage.Width, OriImage.Height) '目标图片
            Dim g As Graphics = Graphics.FromImage(newImage)

            '写字
            Dim tfontW As Double = 11 '字体宽    
            Dim tfontWIndex As Double '实际文字宽
            Dim tfontH As Double = 12 '字体高(最高偏移，防止越走溢出) 
            Dim qfontX As Double '字体x轴位置（为了居中）  
            Dim qfontY As Double '字体y轴位置 
            tfontWIndex = text.Length * tfontW

            '计算位置
            qfontY = 33
            Select Case text.Length
                Case 2
                    qfontX = 12 + 11
                    qfontY += 1
                Case 3
                    qfontX = 12
                Case 4
                    qfontX = 5
            End Select

            Dim drawRectangle As RectangleF
            Dim drawFont As Font
            Dim wfW As Long
            Dim hfH As Long

            ' The box is 51 wide per character and 51 high, so a 3-character name gets a 153 by 51
            ' box starting at (12, 33).
            wfW = text.Length * (tfontW + 40)
            hfH = tfontW + 40

            drawRectangle = New RectangleF(qfontX, qfontY, wfW, hfH)


            drawFont = New Font("楷体", CSng(tfontW), FontStyle.Bold) '字体
            Dim drawBrush As Brush = New SolidBrush(Color.Red) '单一颜色
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            g.DrawString(text, drawFont, drawBrush, drawRectangle) '在图片指定位置填写文字 


            '保存
            Dim vImageFile As String = G_PathUserDocument & "Temp"
            If Not IO.Directory.Exists(vImageFile) Then IO.Directory.CreateDirectory(vImageFile)
            vImageFile &= "\" & GetNewGUID() & ".png"
            ' The path is taken before Save, so if the save fails the exception is swallowed and
            ' the path of a file that was never written is returned; earlier failures return "".
            mRpng = vImageFile
            newImage.Save(vImageFile, Imaging.ImageFormat.Png) '保存到本地

            g.Dispose()
            drawBrush.Dispose()
            newImage.Dispose()
            OriImage.Dispose()
        Catch ex As Exception
        End Try
        Return mRpng 
    End Function

    ''' <summary>
    ''' Draws three lines on Json\kefosignOK.png, all at x=36: the text in size 11 blue at y=26,
    ''' then the first 15 hash characters in size 9 gray at y=53, then the date in size 9 gray at
    ''' y=66.
    ''' </summary>
    Private Function AddTextToImg(ByVal text As String, ByVal sHash As String, ByVal sDate As String) As String
        ' 根据文字创建图片
        Dim mRpng As String = ""
        Try
            Dim OriImage = Image.FromFile(System.AppDomain.CurrentDomain.BaseDirectory & "Json\kefosignOK.png") '要处理的图片 
            Dim newImage = New Bitmap(OriImage, OriImage.Width, OriImage.Height) '目标图片
            Dim g As Graphics = Graphics.FromImage(newImage)

            '写字
            Dim tfontW As Double = 11 '字体宽    
            Dim tfontWIndex As Double '实际文字宽
            Dim tfontH As Double = 12 '字体高(最高偏移，防止越走溢出) 
            Dim qfontX As Double '字体x轴位置（为了居中）  
            Dim qfontY As Double '字体y轴位置 
            tfontWIndex = text.Length * tfontW

            '计算位置
            qfontX = 36
            qfontY = 26

            Dim drawRectangle As RectangleF
            Dim drawFont As Font
            Dim wfW As Long
            Dim hfH As Long

            wfW = text.Length * (tfontW + 40)
            hfH = tfontW + 40

            drawRectangle = New RectangleF(qfontX, qfontY, wfW, hfH)


            drawFont = New Font("楷体", CSng(tfontW), FontStyle.Regular) '字体
            Dim drawBrush As Brush = New SolidBrush(Color.FromArgb(51, 98, 156)) '单一颜色
            g.DrawString(text, drawFont, drawBrush, drawRectangle) '在图片指定位置填写文字 

            '写Hash
            text = Microsoft.VisualBasic.Left(sHash, 15) & "..."
            tfontW = 9
            tfontWIndex = text.Length * tfontW
            qfontX = 36
            qfontY = 53

            wfW = text.Length * (tfontW + 40)
            hfH = tfontW + 40

            drawRectangle = New RectangleF(qfontX, qfontY, wfW, hfH)


            drawFont = New Font("楷体", CSng(tfontW), FontStyle.Regular) '字体
            drawBrush = New SolidBrush(Color.DimGray) '单一颜色
            g.DrawString(text, drawFont, drawBrush, drawRectangle) '在图片指定位置填写文字 

            '写日期
            text = sDate
            tfontW = 9
            tfontWIndex = text.Length * tfontW
            qfontX = 36
            qfontY = 66

            wfW = text.Length * (tfontW + 40)
            hfH = tfontW + 40

            drawRectangle = New RectangleF(qfontX, qfontY, wfW, hfH)


            drawFont = New Font("楷体", CSng(tfontW), FontStyle.Regular) '字体
            drawBrush = New SolidBrush(Color.DimGray) '单一颜色
            g.DrawString(text, drawFont, drawBrush, drawRectangle) '在图片指定位置填写文字 


            '保存
            Dim vImageFile As String = G_PathUserDocument & "Temp"
            If Not IO.Directory.Exists(vImageFile) Then IO.Directory.CreateDirectory(vImageFile)
            vImageFile &= "\" & GetNewGUID() & ".png"


            newImage.Save(vImageFile, Imaging.ImageFormat.Png) '保存到本地
            ' Unlike the one-argument overload, the path is set only after a successful save, and
            ' errors appear in a message box with "" returned.
            mRpng = vImageFile
            g.Dispose()
            drawBrush.Dispose()
            newImage.Dispose()
            OriImage.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return mRpng
    End Function
    ''' <summary>
    ''' 接收验证结果
    ''' </summary>
    Public Sub showIDData(ByVal sR As String)
        ' "OK|" can match anywhere in the string, and "" takes the failure branch; on success,
        ' element 1 of the split is the local png path from getIDData.
        If sR.IndexOf("OK|") > -1 Then
            CompletionWizardPage1.Text = "验证成功"
            mBooOK = sR
            PictureEdit2.Image = Image.FromFile(sR.Split("|")(1))
            LabelControl2.Text = "恭喜您"
            MemoEdit2.Text = "个人实名验证成功和数字签名生成成功！"
        Else
            CompletionWizardPage1.Text = "验证不成功"
            LabelControl2.Text = "验证不成功"
            LabelControl2.ForeColor = Color.DimGray
            MemoEdit2.Text = "请更换图片再次尝试！"
        End If
    End Sub
End Class
