' Composes and sends a single mail from a rich-text editor, and also shows stored sent or received
' mail. The send button checks the recipient, shows a busy state and hands the work to a
' DatabaseBackDo object with this form as its target. sendMailOne gathers the attachments, the
' sender account and the recipient addresses and calls MailEngine. sendMailOneResult then either
' reports the error or marks success and closes the form. A one-shot timer fills the editor at
' start-up, using mType to choose between a template for new mail and a database query for
' viewing.
Imports DREngine.Common
Imports DREngine.DbBase
Imports DREngine.Word

Partial Public Class frmMailNew
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents RemoveSpacingAfterParagraphItem1 As DevExpress.XtraRichEdit.UI.RemoveSpacingAfterParagraphItem
    Friend WithEvents ChangeParagraphBackColorItem1 As DevExpress.XtraRichEdit.UI.ChangeParagraphBackColorItem
    Friend WithEvents ShowParagraphFormItem1 As DevExpress.XtraRichEdit.UI.ShowParagraphFormItem
    Friend WithEvents ChangeStyleItem1 As DevExpress.XtraRichEdit.UI.ChangeStyleItem
    Friend WithEvents RepositoryItemRichEditStyleEdit1 As DevExpress.XtraRichEdit.Design.RepositoryItemRichEditStyleEdit
    Friend WithEvents ShowEditStyleFormItem1 As DevExpress.XtraRichEdit.UI.ShowEditStyleFormItem
    Friend WithEvents FindItem1 As DevExpress.XtraRichEdit.UI.FindItem
    Friend WithEvents ReplaceItem1 As DevExpress.XtraRichEdit.UI.ReplaceItem
    Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    Friend WithEvents InsertTableItem1 As DevExpress.XtraRichEdit.UI.InsertTableItem
    Friend WithEvents InsertPageBreakItem21 As DevExpress.XtraRichEdit.UI.InsertPageBreakItem2
    Friend WithEvents InsertPictureItem1 As DevExpress.XtraRichEdit.UI.InsertPictureItem
    Friend WithEvents InsertFloatingPictureItem1 As DevExpress.XtraRichEdit.UI.InsertFloatingPictureItem
    Friend WithEvents InsertBookmarkItem1 As DevExpress.XtraRichEdit.UI.InsertBookmarkItem
    Friend WithEvents InsertHyperlinkItem1 As DevExpress.XtraRichEdit.UI.InsertHyperlinkItem
    Friend WithEvents EditPageHeaderItem1 As DevExpress.XtraRichEdit.UI.EditPageHeaderItem
    Friend WithEvents EditPageFooterItem1 As DevExpress.XtraRichEdit.UI.EditPageFooterItem
    Friend WithEvents InsertPageNumberItem1 As DevExpress.XtraRichEdit.UI.InsertPageNumberItem
    Friend WithEvents InsertPageCountItem1 As DevExpress.XtraRichEdit.UI.InsertPageCountItem
    Friend WithEvents InsertTextBoxItem1 As DevExpress.XtraRichEdit.UI.InsertTextBoxItem
    Friend WithEvents InsertSymbolItem1 As DevExpress.XtraRichEdit.UI.InsertSymbolItem
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents labelStatus As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Gallery items in MailAtt1.mGroup supply the attachment list for sendMailOne, and the Load
    ''' handler gives MailAtt1 a back-reference to this form.
    ''' </summary>
    Friend WithEvents MailAtt1 As GALRETIX.MailAtt
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MarqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HyperlinkLabelControl1 As DevExpress.XtraEditors.HyperlinkLabelControl
    Private WithEvents imageList3 As System.Windows.Forms.ImageList
    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Private WithEvents lblMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit4 As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' When the caption reads the confirm text, the button only closes the form. Otherwise it
    ''' validates edtTo through DxErrorProvider1 and starts a send, leaving the button disabled
    ''' until sendMailOneResult re-enables it on failure.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If SimpleButton1.Text = "确 定" Then
            Me.Close()
        Else
            '校验收件人
            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, edtTo, edtTo.EditValue.ToString(), True) = False Then Exit Sub

            SimpleButton1.Enabled = False
            labelStatus.Text = "正在发送 ..."
            labelStatus.Visible = True
            ' DoEvents repaints the disabled button and the status label before the slower steps
            ' that follow.
            Application.DoEvents()

            Select Case mType
                Case "C", "new"
                    ' mChangOK is set before make_formal_version runs, so a retry after a failed
                    ' send does not run it a second time.
                    If mSignType = 1 And mChangOK = False Then
                        mChangOK = True
                        make_formal_version()
                    End If
            End Select

            startSendOne()
        End If
    End Sub


    Private Sub BarCheckItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        SplitContainerControl1.Collapsed = Not BarCheckItem1.Checked
    End Sub

    Private Sub frmMailNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MailAtt1.mfrmMailNew = Me
    End Sub

#Region "单个文档签字"

    ''' <summary>
    ''' Starts the send by creating a DatabaseBackDo of type "do_getSendMailOne" that targets this
    ''' form, after showing the marquee and status.
    ''' </summary>
    Public Sub startSendOne()

        SimpleButton1.Enabled = False
        labelStatus.Visible = True
        MarqueeProgressBarControl1.Visible = True
        Application.DoEvents()

        Dim DpThread As DatabaseBackDo = New DatabaseBackDo
        DpThread.mType = "do_getSendMailOne"
        DpThread.mForm = Me
        DpThread.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Returns the sender's result text, or an empty string when the decrypted account holds no
    ''' "|".
    ''' </summary>
    Public Function sendMailOne(ByVal sWatchFile As String) As String
        Dim sReturn As String = ""

        Dim sAtts As String = ""
        If MailAtt1.mGroup IsNot Nothing Then
            ' Only gallery items that have an image count as attachments. Their Tag strings are
            ' joined with a trailing ";", so tags "a.pdf" and "b.doc" give "a.pdf;b.doc;".
            For Each item As DevExpress.XtraBars.Ribbon.GalleryItem In MailAtt1.mGroup.Items
                If item.Image IsNot Nothing Then
                    sAtts = sAtts + item.Tag.ToString + ";"
                End If
            Next
        End If

        ' The account is read from config section "mail", key "ali", with sysParams(1) as the
        ' default. It is decrypted with the tag of G_Main.BarCheckItem1 and is expected to be
        ' pipe-separated.
        Dim sUsr As String = modFunction.DecryptContent(modFunction.getConfigValue("mail", "ali", modBas.sysParams(1)), G_Main.BarCheckItem1.Tag.ToString())

        ' With no "|" nothing is sent and "" is returned. sendMailOneResult treats that as a
        ' failure and shows an empty message.
        If sUsr.IndexOf("|") > -1 Then
            Dim sMailLic As String = modFunction.DecryptContent(modFunction.getConfigValue("mail", "licence", ""), G_Main.BarCheckItem1.Tag.ToString())

            ' Going by how the fields are used: str(0) is the local part, str(1) the domain
            ' starting with "@", str(2) the password and str(3) the display name.
            Dim str() As String = sUsr.Split("|".ToCharArray())

            Dim mmm As New MailEngine.MailSendOne
            If str(1).ToLower = "@aliyun.com" Then
                mmm.mSmtpServer = "smtp.aliyun.com"
                mmm.mSmtpServerPort = 110
                mmm.mSmtpSecureAuth = 2
                mmm.mSmtpFrom = str(0) + str(1)
                mmm.mSmtpFromName = str(3)
                mmm.mSmtpUser = str(0) + str(1)
                mmm.mSmtpPassword = str(2)
                mmm.mLicenseKey = sMailLic
            End If

            Dim sTo As String = ""
            Dim arr() As String = edtTo.EditValue.ToString().Split(";".ToCharArray())
            For Each sT As String In arr
                If sT.Contains("|") Then
                    sTo = sTo + sT.Split("|".ToCharArray())(1) + ";"
                End If
            Next
            ' Sends both the plain and the HTML body, the joined attachment tags, mfrmDoc.mCT_ID
            ' and the states of CheckEdit1 and CheckEdit3.
            sReturn = mmm.sendMail(sysParams, sWatchFile, sTo, edtTo.EditText, "", "", edtSubject.Text.Trim, richEditControl.Text, richEditControl.HtmlText, sAtts, mfrmDoc.mCT_ID, CheckEdit1.Checked, CheckEdit3.Checked, False)
        End If

        Return sReturn
    End Function

    Public Sub sendMailOneResult(ByVal sR As String)

        MarqueeProgressBarControl1.Visible = False
        labelStatus.Visible = False

        ' Any text other than exactly "ok" is treated as an error message and shown both in a
        ' message box and on the status label.
        If sR <> "ok" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(sR, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            labelStatus.Text = sR
            labelStatus.Visible = True
            SimpleButton1.Enabled = True
        Else
            '成功
            SimpleButton1.Text = "已发送"
            ' mBooOK is set before closing so that code holding this form can read the outcome
            ' afterwards.
            mBooOK = True
            Me.Close()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Loads the HTML into a temporary document server, puts the reply header at its start and
    ''' returns the resulting HTML. The Using block disposes the server.
    ''' </summary>
    Public Function CreateReplyMessageText(ByVal text As String, ByVal sReplyText As String, ByVal [to] As String, ByVal originalMessageDate As DateTime) As String
        Using server As New DevExpress.XtraRichEdit.RichEditDocumentServer()
            server.HtmlText = text
            QuoteReplyMessage(server, sReplyText, [to], originalMessageDate)
            Return server.HtmlText
        End Using
    End Function

    Private Sub QuoteReplyMessage(ByVal server As DevExpress.XtraRichEdit.RichEditDocumentServer, ByVal sReplyText As String, ByVal [to] As String, ByVal originalMessageDate As DateTime)
        Dim document As DevExpress.XtraRichEdit.API.Native.Document = server.Document
        Dim replyMessageFormat As String = sReplyText

        ' sReplyText acts as a composite format string, with {0} filled by the recipient and {1}
        ' by the date. "On {1}, {0} wrote:" becomes that line with both values inserted. Stray
        ' braces make String.Format throw.
        Dim replyMessage As String = String.Format(replyMessageFormat, [to], originalMessageDate)
        document.InsertText(document.Range.Start, replyMessage)
    End Sub

    Private Sub QuoteMessage(ByVal server As DevExpress.XtraRichEdit.RichEditDocumentServer)
        Dim document As DevExpress.XtraRichEdit.API.Native.Document = server.Document
        Dim paragraphs As DevExpress.XtraRichEdit.API.Native.ParagraphCollection = document.Paragraphs

        ' Adds ">> " at the start of each paragraph that is neither in a table cell nor part of a
        ' list.
        For Each item As DevExpress.XtraRichEdit.API.Native.Paragraph In paragraphs
            Dim paragraph = item
            Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = paragraph.Range
            If document.GetTableCell(range.Start) Is Nothing AndAlso Not paragraph.IsInList Then
                document.InsertText(range.Start, ">> ")
            End If
        Next item
    End Sub

    ''' <summary>
    ''' Inserts a fixed quoted-original-mail header block, built as HTML, at the start of the
    ''' editor.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Dim HTML As String = ""

        HTML = HTML + "<div><br>"

        HTML = HTML + "<br>"
        HTML = HTML + "</div>"
        HTML = HTML + "<div><br>"
        HTML = HTML + "</div>"
        HTML = HTML + "<div>------------------" + ChrW(160) + "原始邮件" + ChrW(160) + "------------------</div>"
        HTML = HTML + " <div> "
        HTML = HTML + " <div <strong> 发件人 :  </strong>" + ChrW(160) + """ZS"";&lt;sender@mail.example&gt;;</div>"
        HTML = HTML + "<div><strong>发送时间:</strong>" + ChrW(160) + "2017年10月5日(星期四) 晚上8:17</div>"
        HTML = HTML + "<div><strong>收件人:</strong>" + ChrW(160) + """张三""&lt;recipient@mail.example&gt;;</div>"
        HTML = HTML + "<div></div>"
        HTML = HTML + "<div><strong>主题:</strong>" + ChrW(160) + "回复：O2O战略与市场营销实践</div>"
        HTML = HTML + "</div>"
        HTML = HTML + "<div><br>"
        HTML = HTML + "</div>"

        richEditControl.Document.InsertHtmlText(richEditControl.Document.Range.Start, HTML)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first, so the loading below runs only once.
        Timer1.Enabled = False

        Select Case mType
            Case "C", "new"
                '加载
                If mSignType = 0 Then
                    '签章前
                    Dim str As String = "", strT As String = My.Computer.FileSystem.ReadAllText(G_StartPath + "Json\MailSend.txt", System.Text.Encoding.UTF8)
                    ' The template's empty key placeholder is replaced with a marker string that
                    ' embeds mDocID. The result is then inserted at the top of the editor.
                    Dim sKey As String = "安全密钥[=ASsdjnsu21" + mDocID + "JasdjwGFSAS]"
                    str = strT.Replace("安全密钥[]", sKey)
                    richEditControl.Document.InsertHtmlText(richEditControl.Document.Range.Start, str)
                Else
                    '签章后
                    Dim str As String = "", strT As String = My.Computer.FileSystem.ReadAllText(G_StartPath + "Json\MailState.txt", System.Text.Encoding.UTF8)
                    Dim sKey As String = "安全密钥[=ASsdjnsu21" + mDocID + "JasdjwGFSAS]"
                    str = strT.Replace("安全密钥[]", sKey)
                    richEditControl.Document.InsertHtmlText(richEditControl.Document.Range.Start, str)
                End If

            Case "ViewR", "ViewS"
                ' The view modes hide this toolbar dock, and their content comes from the database
                ' rather than a template.
                StandaloneBarDockControl4.Visible = False

                Dim sSQL As String = ""
                If mType = "ViewR" Then
                    ' Single quotes in mDocID are doubled so that the id stays within the SQL
                    ' string literal. The received table (MR_) and the sent table (MS_) return
                    ' matching column positions under different names.
                    sSQL = "select MR_TO,MR_FROM_NAME,MR_SUBJECT,MR_CONTENT,MR_CONTENT_HTML,MR_ATT_NAME from TNB_MAIL_R where MR_ID='" & Replace(mDocID, "'", "''") & "'"
                Else
                    sSQL = "select MS_TO,MS_TO_NAME,MS_SUBJECT,MS_CONTENT,MS_CONTENT_HTML,MS_ATTS from TNB_MAIL_S where MS_ID='" & Replace(mDocID, "'", "''") & "'"
                End If

                Dim dbh As DatabaseBackDo = New DatabaseBackDo
                dbh.mType = "single_sql_frmMailNew_01"
                dbh.mForm = Me
                dbh.mSql = sSQL
                ' mKey carries the mode, which is the only thing that tells the two column sets
                ' apart.
                dbh.mKey = mType 'R or S
                dbh.startRunBGSearch()
        End Select
    End Sub

End Class
