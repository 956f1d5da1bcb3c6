''' <summary>
''' Edits the mail account settings kept in the user's config. On load it decrypts the saved string
''' and splits it on "|" into four text boxes. Saving joins the trimmed boxes with "|", encrypts the
''' result with the key in G_Main.BarCheckItem1.Tag, stores it under "mail"/"ali" for the current
''' user, writes name plus domain to TNB_USER.USER_EMAIL_AUTH, sets booOK and closes the form.
''' </summary>
Public Class frmMailConfig
    Public booOK As Boolean = False
    Private Sub frmMailConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sMailString As String = modFunction.DecryptContent(modFunction.getConfigValue("mail", "ali", modBas.sysParams(1)), G_Main.BarCheckItem1.Tag.ToString())
        If sMailString.IndexOf("|") > -1 Then
            ' Strings saved by this form end in "|", so the split yields five parts, with the last
            ' one empty.
            Dim ss() As String = sMailString.Split("|")
            TextEdit1.Text = ss(0)
            TextEdit2.Text = ss(1)
            TextEdit3.Text = ss(2)
            TextEdit4.Text = ss(3)
            SimpleButton1.Focus()
        End If

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        ' E.g. "abc", "@aliyun.com", "pw" and "x" become "abc|@aliyun.com|pw|x|".
        Dim Str As String = TextEdit1.Text.Trim + "|" + TextEdit2.Text.Trim + "|" + TextEdit3.Text.Trim + "|" + TextEdit4.Text.Trim() + "|"
        Str = modFunction.EncryptContent(Str, G_Main.BarCheckItem1.Tag.ToString())
        modFunction.saveConfigValue("mail", "ali", Str, modBas.sysParams(1), True)

        ' Single quotes are doubled so that values containing them cannot end the SQL literals
        ' early.
        Dim sSql As String = "update TNB_USER set USER_EMAIL_AUTH='" + (TextEdit1.Text.Trim + TextEdit2.Text.Trim).Replace("'", "''") + "' where USER_ID='" + modBas.sysParams(1).Replace("'", "''") + "'"
        DBBase.AppDB.getDataSet(modBas.sysParams, sSql)
        ' Tells the code that opened the form that a save happened, since closing the form alone
        ' does not show this.
        booOK = True
        DevExpress.XtraEditors.XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub HyperlinkLabelControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HyperlinkLabelControl1.Click
        Try
            ' A failure to open the browser is ignored.
            System.Diagnostics.Process.Start("https://mailsso.mxhichina.com/aliyun/register?lang=zh_CN")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        ' The fields in Panel1 can be edited only while CheckEdit1 is checked.
        Panel1.Enabled = CheckEdit1.Checked
    End Sub
End Class
