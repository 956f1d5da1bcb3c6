' Runs a wizard that verifies a company's identity from a photographed or opened licence image,
' then records the company and its signature image. Picking or shooting an image stores its path
' in PictureEdit1.Tag. Leaving page "3" hands that path to a DatabaseBackDo background job of type
' "do_frmCompanyCheck_getIDData". getIDData does the recognition, parsing and database insert and
' returns "OK|path|name" or an empty string. showIDData turns that string into the completion page
' and keeps a success result in mBooOK.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.IO
Public Class frmCompanyCheck
    Public mBooOK As String = "" '生成的图片路径OK|路径|公司名
    Public mUName As String = "" '联系人

    ''' <summary>
    ''' Reads fields from the parsed JSON by key, so a response without one of these keys makes its
    ''' Item lookup return Nothing and the ToString call throws.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        PictureEdit1.Image.Save("c:\11.jpg", ImageFormat.Jpeg)
        Dim aa As New MailEngine.TecentAiImage
        Dim dd As String = aa.getIDAiInfo("c:\1.jpg", 0)
        MemoEdit1.Text = dd
        Dim objR As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.JsonConvert.DeserializeObject(MemoEdit1.Text)
        Dim x As String = ""
        x = objR.Item("errormsg").ToString + vbCrLf
        x = x + objR.Item("name").ToString + vbCrLf
        x = x + objR.Item("sex").ToString + vbCrLf
        x = x + objR.Item("birth").ToString + vbCrLf
        x = x + objR.Item("address").ToString + vbCrLf
        x = x + objR.Item("id").ToString
        MsgBox(x)

    End Sub


    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            ' The DevExpress camera dialog leaves Image as Nothing when no picture is taken, and
            ' the handler then returns before touching the editor or the Tag.
            Dim mCamera As New DevExpress.XtraEditors.Camera.TakePictureDialog
            mCamera.ShowDialog()
            If mCamera.Image Is Nothing Then Exit Sub
            PictureEdit1.Image = mCamera.Image
            If Directory.Exists(G_PathUserDocument & "Temp\") = False Then
                Directory.CreateDirectory(G_PathUserDocument & "Temp\")
            End If
            ' A fresh GUID name per capture keeps earlier temp shots from being overwritten. The
            ' Tag keeps the saved path because page "3" passes a file path on, not the in-memory
            ' image.
            Dim mfilePath As String = G_PathUserDocument & "Temp\" & GetNewGUID() & ".jpg"
            PictureEdit1.Image.Save(mfilePath)
            PictureEdit1.Tag = mfilePath
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The second argument is passed as False. An empty return means nothing was chosen, so the
        ' current image and Tag are left as they are.
        Dim mFile As String = openDialogFile("图像文件(*.jpg;*.png;)|*.jpg;*.png;", False)
        If mFile <> "" Then
            PictureEdit1.Image = Image.FromFile(mFile)
            PictureEdit1.Tag = mFile
        End If
    End Sub

    '向导信息验证
    Private Sub WizardControl1_NextClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick
        ' Setting e.Handled to True cancels the move and keeps the user on the current page. Pages
        ' with other tags pass through unchecked.
        Select Case e.Page.Tag.ToString()
            Case "2"
                If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then
                    e.Handled = True
                    Exit Sub
                End If
                If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) = False Then
                    e.Handled = True
                    Exit Sub
                End If
            Case "3"
                ' The Tag is only set by the open or camera buttons, so Nothing here means no
                ' image has been supplied yet.
                If PictureEdit1.Tag Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("请将文件打开或者拍摄！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    e.Handled = True
                    Exit Sub
                Else
                    ' The animated image shows while the background job runs. The job receives the
                    ' image path through mSql and this form through mForm.
                    PictureEdit2.Image = Image.FromFile(G_StartPath & "Json\check.gif")
                    Dim mDB As New DatabaseBackDo
                    mDB.mType = "do_frmCompanyCheck_getIDData"
                    mDB.mForm = Me
                    mDB.mSql = PictureEdit1.Tag.ToString()
                    mDB.startRunBGSearch()
                End If
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Sends the image for recognition, flattens the JSON to text lines, and picks out the licence
    ''' fields by their labels. A result is produced only when the recognised name equals the
    ''' trimmed name typed on page "2". Any exception is reported and an empty string is returned.
    ''' </summary>
    Public Function getIDData(ByVal sFile As String) As String
        Dim mR As String = ""
        Try
            Dim aa As New MailEngine.TecentAiImage
            Dim JsonInfo As String = aa.getImageAiInfo(sFile)
            Dim ll As New MailEngine.LoadJosnToView
            Dim mTextInfo As String = ll.LoadJsonToText(JsonInfo)
            Dim mName As String = ""
            Dim mCardNO As String = ""
            Dim mUser As String = ""
            Dim mDate As String = ""
            Dim mPosition As String = ""
            Dim sBuf As String() = mTextInfo.Split(vbLf)
            ' Name, legal representative and address use a two-line pattern: a line containing the
            ' label sets the variable to the label itself, and the next line overwrites it with
            ' the value. The value check runs before the label check, so for the lines "名称" then
            ' "某公司", mName ends as "某公司".
            For Each s1 As String In sBuf
                If s1.IndexOf("代码") > -1 Then
                    ' Keeps the text after the two-character label. For "信用代码X1", IndexOf gives 2,
                    ' Right takes 6-2-2=2 characters, and the result is "X1".
                    mCardNO = Microsoft.VisualBasic.Right(s1, s1.Length - s1.IndexOf("代码") - 2).Replace(vbCr, "")
                End If
                If mUser = "法定代表人" Then
                    mUser = s1.Replace(vbCr, "")
                End If
                If s1.IndexOf("法定代表人") > -1 Then
                    mUser = "法定代表人"
                End If

                If mName = "名称" Then
                    mName = s1.Replace(vbCr, "")
                End If
                If s1.IndexOf("名称") > -1 Then
                    mName = "名称"
                End If

                ' A date line is recognised by the spaced " 年 " and " 月 " separators. If several
                ' lines match, the last one wins.
                If s1.IndexOf(" 年 ") > -1 And s1.IndexOf(" 月 ") > -1 Then
                    mDate = s1.Replace(vbCr, "")
                End If


                If mPosition = "住所" Then
                    mPosition = s1.Replace(vbCr, "")
                End If
                If s1.IndexOf("住所") > -1 Then
                    mPosition = "住所"
                End If

            Next
            '这里可以用名称比较
            If TextEdit1.Text.Trim = mName.Trim Then
                Dim lkMD5 As String = computeMD5andSHA1.SHA1File(sFile)
                ' The signature image path is uploaded under a new GUID name in
                ' "Contract\FormalVersion\". The stored relative path goes in the row, and the
                ' local path goes into the result for display.
                Dim mPicSignFIle As String = getCompanySign(mName, "电子章")
                Dim mPicSignFIleR As String = "Contract\FormalVersion\" & GetNewGUID() & ".png"
                DBBase.FileServer.uploadFileFromWS(sysParams, "root", mPicSignFIleR, mPicSignFIle, Nothing, "")

                ' GetStruct supplies an empty table with the TNB_AUTH_COMPANY schema, so the new
                ' row can be built with matching columns before AddNew inserts it.
                Dim DtSource As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_AUTH_COMPANY", "", Nothing)
                Dim RowNew As DataRow = DtSource.Tables(0).NewRow
                RowNew.Item("AC_ID") = GetNewGUID()
                RowNew.Item("AC_USER_ID") = sysParams(1)
                RowNew.Item("AC_NAME") = mName.Trim
                RowNew.Item("AC_NO") = mCardNO.Trim
                RowNew.Item("AC_FP") = mUser.Trim
                RowNew.Item("AC_ADD") = mPosition.Trim
                RowNew.Item("AC_TIME") = mDate.Trim
                RowNew.Item("AC_HASH") = ""
                RowNew.Item("AC_IMAGE") = mPicSignFIleR
                RowNew.Item("AC_HS") = TextEdit2.Text.Trim
                DtSource.Tables(0).Rows.Add(RowNew)
                DBBase.AppDB.AddNew(sysParams, DtSource, Nothing)
                ' showIDData splits this on "|" and loads element 1 as the picture.
                mR = "OK" + "|" + mPicSignFIle + "|" + mName
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        Return mR
    End Function

    ''' <summary>
    ''' Draws four text lines onto a template PNG and saves the result as a new PNG in the user Temp
    ''' folder. It returns that path, or an empty string after a message box if anything fails.
    ''' </summary>
    Private Function AddTextToImg(ByVal text As String, ByVal sName As String, ByVal sHash As String, ByVal sDate As String) As String
        Dim mFile As String = ""

        Try
            Dim Image1 As Image = Image.FromFile(AppDomain.CurrentDomain.BaseDirectory & "Json\kefosignOKCompany.png")
            ' 文件大小可以看你文件大小设置修改，（底板）文件路径path为重要路径
            ' 创建画板  参数1为底板宽度，参数2为底板高度
            Dim map As New Bitmap(Image1, Image1.Width, Image1.Height)
            ' 定义作画工具  并将其指向画板map；此为固定写法
            Dim g As Graphics = Graphics.FromImage(map)

            ' Each layout box is text length times 49 wide and 49 high. For a 10-character string,
            ' 490 by 49 starting at (18,25) is plenty for 9-point text.
            Dim sz As Single = 9
            Dim width As Single = text.Length * sz
            Dim left As Single = 18
            Dim top As Single = 25
            Dim wid As Single = text.Length * (sz + 40)
            Dim hei As Single = sz + 40
            '定义文字的大小  width、height根据文字的长度和大小而定
            Dim rect As RectangleF = New RectangleF(left, top, wid, hei)
            Dim font As Font = New Font("楷体", sz, FontStyle.Regular)
            '定义字体的样式
            Dim brush As Brush = New SolidBrush(Color.FromArgb(51, 98, 156))
            ' 定义字的颜色
            g.DrawString(text, font, brush, rect)
            '添加文字
            text = sName
            sz = 9
            width = text.Length * sz
            left = 18
            top = 45
            wid = text.Length * (sz + 40)
            hei = sz + 40
            rect = New RectangleF(left, top, wid, hei)
            font = New Font("楷体", sz, FontStyle.Regular)
            brush = New SolidBrush(Color.FromArgb(51, 98, 156))
            g.DrawString(text, font, brush, rect)


            ' Only the first 15 characters of the hash are drawn, followed by "...". A shorter
            ' hash is drawn whole with the dots.
            text = Microsoft.VisualBasic.Left(sHash, 15) + "..."
            sz = 9
            width = text.Length * sz
            left = 36
            top = 66
            wid = text.Length * (sz + 40)
            hei = sz + 40
            rect = New RectangleF(left, top, wid, hei)
            font = New Font("楷体", sz, FontStyle.Regular)
            brush = New SolidBrush(Color.DimGray)
            g.DrawString(text, font, brush, rect)

            ' The hash and date lines are indented to x=36 and drawn in grey. The upper two lines
            ' are drawn in blue at x=18.
            text = sDate
            sz = 9
            width = text.Length * sz
            left = 36
            top = 79
            wid = text.Length * (sz + 40)
            hei = sz + 40
            rect = New RectangleF(left, top, wid, hei)
            font = New Font("楷体", sz, FontStyle.Regular)
            brush = New SolidBrush(Color.DimGray)
            g.DrawString(text, font, brush, rect)

            Dim sPath As String = G_PathUserDocument & "Temp"
            If Directory.Exists(sPath) = False Then Directory.CreateDirectory(sPath)
            sPath = sPath & "\" & GetNewGUID() & ".png"
            map.Save(sPath, ImageFormat.Png)
            '将画板map保存生成文件  文件路径path为文件保存路径如果仅名字保存则保存在项目bin/debug目录下
            mFile = sPath
            ' 资源释放
            g.Dispose()
            map.Dispose()
            Image1.Dispose()
        Catch ex2 As Exception
            MsgBox(ex2.Message)
        End Try
        ' On failure the drawing objects are left undisposed and the caller gets an empty path.
        Return mFile
    End Function

    ''' <summary>
    ''' Success is recognised only by the "OK|" marker that getIDData produces. An empty result,
    ''' from a name mismatch or an exception, falls to the failure branch and leaves mBooOK
    ''' unchanged.
    ''' </summary>
    Public Sub showIDData(sR As String)
        If sR.IndexOf("OK|") > -1 Then
            CompletionWizardPage1.Text = "验证成功"
            mBooOK = sR
            PictureEdit2.Image = Image.FromFile(sR.Split("|")(1))
            LabelControl2.Text = "恭喜您"
            MemoEdit2.Text = "企业实名验证成功和数字签名生成成功！"
        Else
            CompletionWizardPage1.Text = "验证不成功"
            LabelControl2.Text = "验证不成功"
            LabelControl2.ForeColor = Color.DimGray
            MemoEdit2.Text = "请更换图片再次尝试！"
        End If
    End Sub
End Class
