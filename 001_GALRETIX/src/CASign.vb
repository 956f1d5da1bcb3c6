' Lets the user build a list of signers for the open contract, preview a stamped signature and
' then create the signing request, which runs as a chain of stages. SimpleButton2_Click adds
' "id|email|mobile|name|text|page;" entries to edtTo, and SimpleButton1_Click exports the document
' to PDF and starts a DatabaseBackDo job typed "CASign_addNewSign". addNewSign uploads the file
' and writes the contract, file and per-signer rows, returning "OK|localPath" or an error message.
' showData01 stores that string in SimpleButton1.Tag and starts the SMS job; showData02 either
' starts the mail job or goes straight to showData04. showData03 and showData04 read the saved Tag
' rather than their own argument.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraWaitForm
Imports DBBase
Public Class CASign

    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Owning document form; every method reads contract fields and controls from it, so it must be
    ''' set before any button is used.
    ''' </summary>
    Public mfrmDoc As frmDoc = Nothing

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' edtTo.EditValue is the ";"-terminated signer list; an empty string means no signer has
        ' been added yet.
        If edtTo.EditValue.ToString() = "" Then
            XtraMessageBox.Show("请先增加签署人！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If (MessageBox.Show("您确定要进行建立签署吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Return
        End If

        ' The progress panel's Description is updated by each later stage, so it reports the whole
        ' chain, not just this click.
        progressPanelMain.Description = "开始签署、正在转换和处理签名文件..."
        If (progressPanelMain.Visible = False) Then
            progressPanelMain.Visible = True
        End If

        ' Disabling the button stops a second submission while the background job runs; it is not
        ' re-enabled anywhere in this class.
        SimpleButton1.Enabled = False
        SimpleButton1.Text = "请稍等..."
        Application.DoEvents()

        ' A fresh GUID folder per run means the export or File.Copy below never meets an existing
        ' file of the same name.
        Dim path As String = G_PathUserDocument & "Temp\" & GetNewGUID() & "\"
        If (System.IO.Directory.Exists(path) = False) Then
            System.IO.Directory.CreateDirectory(path)
        End If
        ' Characters / \ . ? and spaces are stripped from the contract name, so "A/B v1.2" becomes
        ' "ABv12.pdf".
        Dim sWatchFile As String = path & mfrmDoc.mCT_NAME.Replace("/", "").Replace("\", "").Replace(".", "").Replace("?", "").Replace(" ", "") & ".pdf"

        ' The last four characters of the Tag, lowercased, pick the source: "x.DOCX" gives "docx",
        ' while three-letter extensions keep their dot (".doc", ".xls", ".pdf"). For any other
        ' ending nothing is written to sWatchFile.
        Dim sTypeD As String = Microsoft.VisualBasic.Right(mfrmDoc.DocEdit1.SnapControl1.Tag.ToString(), 4).ToLower()
        If (sTypeD = ".doc" OrElse sTypeD = "docx") Then
            mfrmDoc.DocEdit1.SnapControl1.ExportToPdf(sWatchFile)

        ElseIf (sTypeD = "xlsx" OrElse sTypeD = ".xls") Then
            mfrmDoc.DocEdit1.SpreadsheetControl1.ExportToPdf(sWatchFile)
        ElseIf (sTypeD = ".pdf") Then
            System.IO.File.Copy(mfrmDoc.SimpleButton1.Tag.ToString(), sWatchFile)
        End If

        ' The exported PDF path travels as mKey; the job type string selects the next stage, and
        ' its result string is what showData01 tests for "OK|".
        Dim mDoBack As New DatabaseBackDo()
        mDoBack.mType = "CASign_addNewSign"
        mDoBack.mKey = sWatchFile
        mDoBack.mForm = mfrmDoc
        mDoBack.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Returns "OK|" plus the local PDF path on success, or the exception message on failure, which
    ''' showData01 shows to the user.
    ''' </summary>
    Public Function addNewSign(ByVal sLocal As String) As String
        Dim mReturn As String = ""
        Try
            ' The server copy gets its own GUID name under the site's Contract folder, separate
            ' from the local temp file name.
            Dim sLocalTarget As String = My.Settings.SiteNo & "\Contract\" & GALRETIX.GetNewGUID & ".pdf"
            FileServer.uploadFileFromWS(sysParams, "root", sLocalTarget, sLocal)

            ' Any currently active file row for this contract is switched off first, so the row
            ' inserted below is the only one with CTF_IS_USE=1. Single quotes in the ID are
            ' doubled for the SQL literal.
            Dim sSql As String = "update TNB_CONTRACT_FILE set CTF_IS_USE=0 where CTF_CTID='" + mfrmDoc.mCT_ID.Replace("'", "''") + "' and CTF_IS_USE=1"
            Dim dsReturn As DataSet = AppDB.getDataSet(sysParams, sSql)

            sSql = "update TNB_CONTRACT set CT_SIGN_TYPE=1 where CT_ID='" + mfrmDoc.mCT_ID.Replace("'", "''") + "'"
            dsReturn = AppDB.getDataSet(sysParams, sSql)

            ' GetStruct supplies an empty table with the target schema, so NewRow has the right
            ' columns for AddNew.
            Dim dsN As DataSet = AppDB.GetStruct(sysParams, "TNB_CONTRACT_FILE")
            Dim drW As DataRow = dsN.Tables(0).NewRow
            drW("CTF_ID") = GetNewGUID()
            drW("CTF_CTID") = mfrmDoc.mCT_ID
            drW("CTF_URL") = sLocalTarget
            drW("CTF_REMARK") = "开始签署"
            drW("CTF_NAME") = mfrmDoc.mCT_NAME
            drW("CTF_USER") = sysParams(1)
            drW("CTF_VERSION") = ""
            drW("CTF_IS_USE") = 1
            drW("CTF_NO") = mfrmDoc.mCT_NO

            dsN.Tables(0).Rows.Add(drW)
            AppDB.AddNew(sysParams, dsN)

            'SC_ID,SC_DOC_ID,SC_MOBILE,SC_EMAIL,SC_CODE,SC_FLAG,SC_CONTENT,SC_FILE,SC_HASH_01

            Dim dsS As DataSet = AppDB.GetStruct(sysParams, "TNB_SAFE_CODE")
            ' iIndex numbers the signer rows 0, 1, 2… in token order and is stored as
            ' SC_SIGN_INDEX.
            Dim iIndex As Int32 = 0
            Dim sCreateMobile As String = ""
            ' Each token splits into 0 id, 1 email, 2 mobile, 3 name, 4 signature text, 5 page.
            ' The empty piece after the final ";" has no "|" and is skipped.
            For Each sData In edtTo.EditValue.ToString().Split(";")
                If (sData.Contains("|")) Then
                    Dim mItem As String() = sData.Split("|")
                    Dim drF As DataRow = dsS.Tables(0).NewRow
                    drF("SC_ID") = GetNewGUID()
                    drF("SC_DOC_ID") = mfrmDoc.mCT_ID
                    drF("SC_MOBILE") = mItem(2)
                    drF("SC_EMAIL") = mItem(1)
                    drF("SC_CODE") = ""
                    drF("SC_FLAG") = 1
                    drF("SC_CONTENT") = ""
                    drF("SC_FILE") = sLocalTarget
                    drF("SC_HASH_01") = ""
                    drF("SC_SIGN_NAME") = mItem(3)
                    drF("SC_MERGE") = 0
                    ' When CheckEdit1 is checked the stop date is left empty and DateEdit1 is
                    ' ignored.
                    If (CheckEdit1.Checked = True) Then
                        drF("SC_STOP_DATE") = ""
                    Else
                        drF("SC_STOP_DATE") = DateEdit1.EditValue.ToString()
                    End If

                    If (CheckEdit6.Checked = True) Then
                        drF("SC_AGREE_UNKNOW") = 0
                    Else
                        drF("SC_AGREE_UNKNOW") = 1
                    End If

                    ' CheckEdit2 gives order type 0 and CheckEdit3 gives 1; with neither checked
                    ' the type is 2.
                    If (CheckEdit2.Checked = True) Then
                        drF("SC_ORDER_TYPE") = 0
                    ElseIf (CheckEdit3.Checked = True) Then
                        drF("SC_ORDER_TYPE") = 1
                    Else
                        drF("SC_ORDER_TYPE") = 2
                    End If

                    drF("SC_SIGN_TEXT") = mItem(4)
                    drF("SC_SIGN_MYSELF") = 0
                    ' CInt throws if the page part is not numeric; the Catch then turns the
                    ' message into the return value.
                    drF("SC_SIGN_PAGE") = CInt(mItem(5))
                    drF("SC_SIGN_INDEX") = iIndex
                    ' Every row records the first signer's mobile as SC_CREATE_MOBILE, e.g.
                    ' signers with mobiles A and B both store A.
                    If (iIndex = 0) Then
                        sCreateMobile = mItem(2)
                    End If
                    drF("SC_CREATE_MOBILE") = sCreateMobile

                    dsS.Tables(0).Rows.Add(drF)
                    iIndex += 1
                End If
            Next
            ' The sign date is stamped only when at least one signer row was built and saved.
            If (dsS.Tables(0).Rows.Count > 0) Then
                AppDB.AddNew(sysParams, dsS)
                Dim sSqlK As String = "update TNB_CONTRACT set CT_SIGN_TYPE=1,CT_SIGN_DATE=getdate() where CT_ID='" + mfrmDoc.mCT_ID.Replace("'", "''") + "'"
                AppDB.getDataSet(sysParams, sSqlK)
            End If
            mReturn = "OK|" & sLocal

        Catch ex As Exception
            ShowError(ex)
            mReturn = ex.Message
        End Try
        Return mReturn

    End Function

    ''' <summary>
    ''' sR is kept in SimpleButton1.Tag because showData02, showData03, showData04 and sendMailOne
    ''' read the "OK|path" result from there.
    ''' </summary>
    Public Sub showData01(sR As String)
        SimpleButton1.Tag = sR
        If (sR.Contains("OK|")) Then
            progressPanelMain.Description = "文件处理完成、开始发送短信通知..."
            Dim sRM As String = ""
            ' Builds a comma-terminated list of signer mobiles (token field 2), e.g. "m1,m2," for
            ' two signers.
            For Each sData In edtTo.EditValue.ToString().Split(";")
                If (sData.Contains("|")) Then
                    Dim mItem As String() = sData.Split("|")
                    sRM += mItem(2) & ","
                End If
            Next
            Dim sName = ""
            ' The sender shown in the message is the real name when one is set, otherwise the
            ' login name.
            If (G_USER_NAME_REAL = "") Then
                sName = G_USER_NAME
            Else
                sName = G_USER_NAME_REAL
            End If
            Dim mDoBack As New DatabaseBackDo()
            mDoBack.mType = "send_smsali_CASign_02"
            mDoBack.mForm = mfrmDoc
            ' Pipe-delimited payload for the SMS job; the mobile list is its last field.
            mDoBack.mSql = "链签|<SMS_TEMPLATE_ID>|name|" & sName & "|||" & sRM
            mDoBack.startRunBGSearch()
        Else
            XtraMessageBox.Show("保存失败！" & vbCrLf & sR, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' sR is not used; whether mail is sent depends only on the "mail"/"ali" config value for the
    ''' current user. Any exception here is swallowed, which would stop the chain.
    ''' </summary>
    Public Sub showData02(sR As String)
        Try
            Dim sIsUseCustomMailConfig As String = getConfigValue("mail", "ali", sysParams(1)).Trim
            If (sIsUseCustomMailConfig <> "") Then
                progressPanelMain.Description = "短信发送完成、开始发送邮件邮件通知..."
                Dim mDoBack As New DatabaseBackDo()
                mDoBack.mType = "dowith_CASign_03"
                mDoBack.mForm = mfrmDoc
                mDoBack.startRunBGSearch()

            Else
                ' With no mail configuration the mail stage is skipped and the saved result goes
                ' straight to the final stage.
                showData04(SimpleButton1.Tag.ToString())
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Sends one mail per signer and returns the result of the last send, or "" when the decrypted
    ''' account has no "|" or there are no signers.
    ''' </summary>
    Public Function sendMailOne(sWatchFile As String) As String
        Dim sReturn As String = ""


        ' Takes the local PDF path from the "OK|path" result saved in the Tag; a ";" is appended
        ' after it.
        Dim sFile As String = SimpleButton1.Tag.ToString().Split("|")(1) & ";"


        ' The decrypted account is pipe-delimited: user part, domain, password, display name. The
        ' decryption key comes from G_Main.BarCheckItem1.Tag.
        Dim sAccount As String = DecryptContent(getConfigValue("mail", "ali", sysParams(1)), G_Main.BarCheckItem1.Tag.ToString)
        If (sAccount.IndexOf("|") > -1) Then

            Dim sKey = DecryptContent(getConfigValue("mail", "licence", ""), G_Main.BarCheckItem1.Tag.ToString)
            Dim mItem = sAccount.Split("|")
            Dim mSmtpServer As New MailEngine.MailSendOne

            ' SMTP settings are filled in only when the domain field equals "@aliyun.com"; for any
            ' other domain mSmtpServer keeps its defaults.
            If (mItem(1).ToLower() = "@aliyun.com") Then
                mSmtpServer.mSmtpServer = "smtp.aliyun.com"
                mSmtpServer.mSmtpServerPort = 110
                mSmtpServer.mSmtpSecureAuth = 2
                mSmtpServer.mSmtpFrom = mItem(0) & mItem(1)
                mSmtpServer.mSmtpFromName = mItem(3)
                mSmtpServer.mSmtpUser = mItem(0) & mItem(1)
                mSmtpServer.mSmtpPassword = mItem(2)
                mSmtpServer.mLicenseKey = sKey
            End If


            ' These lists build up across the loop, so the nth send receives the values of signers
            ' 1 to n, each followed by ";".
            Dim returnMail As String = ""
            Dim returnMobile As String = ""
            Dim returnName As String = ""

            Dim sName = ""
            If (G_USER_NAME_REAL = "") Then
                sName = G_USER_NAME
            Else
                sName = G_USER_NAME_REAL
            End If

            For Each sData In edtTo.EditValue.ToString().Split(";")
                If (sData.Contains("|")) Then
                    returnMail += sData.Split("|")(2) & ";"
                    returnMobile += sData.Split("|")(1) & ";"
                    returnName += sData.Split("|")(3) & ";"

                    Dim SubjectStr As String = ""
                    SubjectStr = "【链签】您收到一份来自 " & sName & " 的签署文件，请您及时处理！"
                    ' The template file is re-read for every signer, and its placeholders are
                    ' filled with the contract ID, sender, file name and signer field.
                    Dim sContent As String = My.Computer.FileSystem.ReadAllText(G_StartPath & "Json\MailSendSign.txt", System.Text.Encoding.UTF8)
                    Dim sContentKeyReplace As String = "安全密钥[=<KEY_PREFIX>" + mfrmDoc.mCT_ID + "<KEY_SUFFIX>]"
                    sContent = sContent.Replace("安全密钥[]", sContentKeyReplace)
                    sContent = sContent.Replace("$From$", G_USER_NAME_REAL)
                    sContent = sContent.Replace("$File$", mfrmDoc.mCT_NAME)
                    sContent = sContent.Replace("$Mobile$", sData.Split("|")(2))

                    sReturn = mSmtpServer.sendMail(sysParams, sWatchFile, returnMobile, returnName, "", "", SubjectStr, "", sContent, sFile, mfrmDoc.mCT_ID)
                End If
            Next
        End If
        Return sReturn
    End Function

    ''' <summary>
    ''' Ignores sR and passes the result saved by showData01, so the final stage gets the "OK|path"
    ''' string.
    ''' </summary>
    Public Sub showData03(sR As String)
        showData04(SimpleButton1.Tag.ToString())
    End Sub

    ''' <summary>
    ''' Expects "OK|path". On success it locks the editor UI, loads the signed PDF and refreshes the
    ''' signed list and the start form; otherwise it shows sR as the error.
    ''' </summary>
    Public Sub showData04(sR As String)
        progressPanelMain.Description = "恭喜！签署建立成功！"
        Application.DoEvents()
        Try
            If (sR.Contains("OK|")) Then
                mfrmDoc.DocBasic1.Panel1.Visible = False
                mfrmDoc.DocEdit1.BarCheckItem2.Visibility = BarItemVisibility.Never
                mfrmDoc.DocEdit1.BarStaticItem5.Visibility = BarItemVisibility.Never

                mfrmDoc.DocBasic1.DocSigned1.getData_01()
                ' The part after "|" is the local PDF path produced in SimpleButton1_Click.
                mfrmDoc.DocEdit1.PdfViewer1.LoadDocument(sR.Split("|")(1))
                mfrmDoc.DocEdit1.PdfViewer1.Visible = True
                mfrmDoc.NavigationPane1.State = DevExpress.XtraBars.Navigation.NavigationPaneState.Default

                mfrmDoc.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
                mfrmDoc.SplitContainerControl1.SplitterPosition = 240
                mfrmDoc.SplitContainerControl1.Collapsed = True

                ' The start form is optional; it is refreshed only when it is open.
                If (G_Main.mfrmStartC IsNot Nothing) Then
                    G_Main.mfrmStartC.getData_01()
                End If

            Else
                XtraMessageBox.Show("保存失败！" & vbCrLf & sR, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a preview: exports the document, stamps a preview company image plus the signature
    ''' text onto the page in TextEdit2, then opens the result in a PDF form. Any error, including a
    ''' non-numeric page, is silently ignored.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            If (mfrmDoc IsNot Nothing) Then
                If (TextEdit1.Text.Trim() = "") Then
                    XtraMessageBox.Show("签名处文字不能为空！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                ' Preview files go to a shared Temp\Sign folder, with a GUID file name per
                ' preview.
                If (System.IO.Directory.Exists(G_PathUserDocument & "Temp\Sign\") = False) Then
                    System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\Sign\")
                End If
                Dim sTarget As String = G_PathUserDocument & "Temp\Sign\" & GetNewGUID() & ".pdf"

                Dim sTypeD As String = Microsoft.VisualBasic.Right(mfrmDoc.DocEdit1.SnapControl1.Tag.ToString(), 4).ToLower()
                If (sTypeD = ".doc" OrElse sTypeD = "docx") Then
                    mfrmDoc.DocEdit1.SnapControl1.ExportToPdf(sTarget)

                ElseIf (sTypeD = "xlsx" OrElse sTypeD = ".xls") Then
                    mfrmDoc.DocEdit1.SpreadsheetControl1.ExportToPdf(sTarget)
                ElseIf (sTypeD = ".pdf") Then
                    ' For PDF sources the original file is used directly instead of a copy.
                    sTarget = mfrmDoc.DocEdit1.SnapControl1.Tag.ToString()
                End If

                Dim sCompanyImg As String = getCompanySign("示例科技有限公司", "仅预览")
                Dim sFileCret As String = AppDomain.CurrentDomain.BaseDirectory & "Certificate\gdca_download_user@mail.example.pfx"
                Dim sWatchFile As String = PdfSign.setSignName(sTarget, sFileCret, "<CERT_PASSWORD>", sCompanyImg, TextEdit1.Text.Trim(), 90, 90, 0, 0, CInt(TextEdit2.Text))

                Dim fmrDocPdfView = G_Main.addNewfrmPdf(mfrmDoc.TextEditName.Text, sWatchFile)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Opens a modal data picker. On OK it stores the focused user as "id|email|mobile|name" in
    ''' ButtonEdit1.Tag and shows the name. Column names are resolved through getLangName because
    ''' the grid's captions may be localized.
    ''' </summary>
    Private Sub ButtonEdit1_Click(sender As Object, e As EventArgs) Handles ButtonEdit1.Click
        Try

            Dim _frmMainData As New frmMainData
            _frmMainData.Text = "选取数据"
            _frmMainData.mUIID = "0791fae82c26474085dbfe9a91c42b13"
            _frmMainData.mOpenType = "diy"
            _frmMainData.Width = 884
            _frmMainData.Height = 462
            _frmMainData.MaximizeBox = True
            _frmMainData.FormBorderStyle = FormBorderStyle.SizableToolWindow
            _frmMainData.ShowInTaskbar = False
            _frmMainData.mBooDialog = True
            _frmMainData.ShowDialog()
            If (_frmMainData.mBooOK = True) Then
                ButtonEdit1.Tag = _frmMainData.dataview1.GetFocusedRowCellValue(_frmMainData.getLangName(_frmMainData.mDsData_01.Tables(1), "USER_ID")).ToString() + "|" + _frmMainData.dataview1.GetFocusedRowCellValue(_frmMainData.getLangName(_frmMainData.mDsData_01.Tables(1), "USER_EMAIL")).ToString() + "|" + _frmMainData.dataview1.GetFocusedRowCellValue(_frmMainData.getLangName(_frmMainData.mDsData_01.Tables(1), "USER_MOBIL")).ToString() + "|" + _frmMainData.dataview1.GetFocusedRowCellValue(_frmMainData.getLangName(_frmMainData.mDsData_01.Tables(1), "USER_NAME")).ToString()
                ButtonEdit1.Text = _frmMainData.dataview1.GetFocusedRowCellValue(_frmMainData.getLangName(_frmMainData.mDsData_01.Tables(1), "USER_NAME")).ToString()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds one signer token after checking that a signer is chosen and that the signature text
    ''' occurs in the document exactly as typed.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        Try
            If (ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text)) Then
                If (mfrmDoc.DocEdit1.SnapControl1.Text.Contains(TextEdit1.Text)) Then
                    If (ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text)) Then
                        ' Every match is mapped to its layout page. GetPageIndex is zero-based, so
                        ' 1 is added to compare with the page typed in TextEdit2.
                        Dim rangesToPurge As DevExpress.XtraRichEdit.API.Native.DocumentRange() = mfrmDoc.DocEdit1.SnapControl1.Document.FindAll(TextEdit1.Text, DevExpress.XtraRichEdit.API.Native.SearchOptions.None)
                        Dim iCount As Int32 = 0
                        For i As Int32 = 0 To rangesToPurge.Length - 1
                            Dim headerItem As DevExpress.XtraRichEdit.API.Layout.RangedLayoutElement = mfrmDoc.DocEdit1.SnapControl1.DocumentLayout.GetElement(rangesToPurge(i).Start, DevExpress.XtraRichEdit.API.Layout.LayoutType.Page)
                            Dim pageIndex As Integer = mfrmDoc.DocEdit1.SnapControl1.DocumentLayout.GetPageIndex(headerItem) + 1
                            If (pageIndex = CInt(TextEdit2.Text)) Then
                                iCount += 1
                            End If
                        Next
                        ' More than one match on the target page is rejected because the anchor
                        ' text must be unique there; zero matches on that page, with matches
                        ' elsewhere, still passes.
                        If (iCount > 1) Then
                            XtraMessageBox.Show("文档里当前页面有 " & iCount.ToString & " 处相同的文字！" & vbCrLf & "可以选择如：甲方签字：", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return
                        End If
                        edtTo.Properties.BeginUpdate()
                        ' An identical signer/text/page entry is not added twice.
                        If (edtTo.EditValue.ToString().Contains(ButtonEdit1.Tag.ToString() & "|" & TextEdit1.Text.ToString() & "|" & TextEdit2.Text.ToString() & ";") = False) Then
                            ' The token label's ordinal comes from the current entry count plus
                            ' one: "" splits into 1 piece, giving "1.Name", and "a;" splits into
                            ' 2, giving "2.Name".
                            edtTo.Properties.Tokens.AddToken(edtTo.EditValue.ToString().Split(";").Length.ToString & "." & ButtonEdit1.Text, ButtonEdit1.Tag.ToString() & "|" & TextEdit1.Text.ToString() & "|" & TextEdit2.Text.ToString())
                            edtTo.EditValue = edtTo.EditValue.ToString() & ButtonEdit1.Tag.ToString() & "|" & TextEdit1.Text.ToString() & "|" & TextEdit2.Text.ToString() & ";"
                        End If
                        edtTo.Properties.EndUpdate()
                        ' Only the text and signer are cleared; the page number stays for the next
                        ' entry.
                        TextEdit1.Text = ""
                        ButtonEdit1.Text = ""
                    End If
                Else
                    XtraMessageBox.Show("文档里没有发现 " & TextEdit1.Text & " 这些文字！" & vbCrLf & "可以选择如：甲方签字：", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checking CheckEdit1 hides LayoutControlItem3; addNewSign likewise stores no stop date when
    ''' CheckEdit1 is checked.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        If (CheckEdit1.Checked = True) Then
            LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

    End Sub
End Class
