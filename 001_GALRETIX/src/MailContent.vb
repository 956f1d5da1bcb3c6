''' <summary>
''' Mail reading pane (frmMainMail, and frmDoc beside its mail and reminder lists): shows a received
''' mail (TNB_MAIL_R), a sent one (TNB_MAIL_S) or a reminder (VNB_REMIND) with subject, sender,
''' date and body.
''' </summary>
Public Class MailContent
    ''' <summary>The background searches hand their results to this instance.</summary>
    Public mMailContent As MailContent = Nothing
    Private Const mSqlR As String = "SELECT MR_ID, MR_SUBJECT, MR_FROM, MR_FROM_NAME, MR_TO, MR_CC, MR_DATE, MR_CONTENT, MR_CONTENT_HTML, MR_ATT_NAME FROM TNB_MAIL_R where MR_ID='"
    ''' <summary>A received mail, as MialRecevie left it after fetching its body.</summary>
    Public Sub getMailContent(ByVal sMR_ID As String)
        Dim myDatabaseBackDo As New DatabaseBackDo
        myDatabaseBackDo.mType = "single_sql_getMailContent"
        myDatabaseBackDo.mObject = mMailContent
        myDatabaseBackDo.mSql = mSqlR & Replace(sMR_ID, "'", "''") & "'"
        myDatabaseBackDo.startRunBGSearch()
    End Sub
    Public Sub showMailContent(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count = 0 Then
                recMessage.Text = ""
                Exit Sub
            End If
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            LabelSubject.Text = dr("MR_SUBJECT").ToString
            LabelFrom.Text = "发件人：" & dr("MR_FROM_NAME").ToString & " <" & dr("MR_FROM").ToString & ">    收件人：" & dr("MR_TO").ToString & "    " & dr("MR_DATE").ToString
            If dr("MR_ATT_NAME").ToString <> "" Then
                LabelAtt.Text = "附件：" & dr("MR_ATT_NAME").ToString
            Else
                LabelAtt.Text = ""
            End If
            ' The HTML body is shown where there is one, otherwise the plain text.
            If dr("MR_CONTENT_HTML").ToString <> "" Then
                recMessage.HtmlText = dr("MR_CONTENT_HTML").ToString
            Else
                recMessage.Text = dr("MR_CONTENT").ToString
            End If
        Catch ex As Exception
            ShowError(ex, "single_sql_getMailContent showMailContent", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' sType is VNB_MAIL_RS.sType: "R" a received mail, "S" a sent one, read under the received
    ''' mail's column names.
    ''' </summary>
    Public Sub getData_01(ByVal sType As String, ByVal sID As String)
        Dim myDatabaseBackDo As New DatabaseBackDo
        myDatabaseBackDo.mType = "single_sql_MailContent_01"
        myDatabaseBackDo.mObject = Me
        myDatabaseBackDo.mKey = sType
        If sType = "S" Then
            myDatabaseBackDo.mSql = "SELECT MS_ID AS MR_ID, MS_SUBJECT AS MR_SUBJECT, MS_SENDER AS MR_FROM, MS_SEND_NAME AS MR_FROM_NAME, MS_TO AS MR_TO, MS_CC AS MR_CC, '' AS MR_DATE, MS_CONTENT AS MR_CONTENT, MS_CONTENT_HTML AS MR_CONTENT_HTML, MS_ATTS AS MR_ATT_NAME FROM TNB_MAIL_S where MS_ID='" & Replace(sID, "'", "''") & "'"
        Else
            myDatabaseBackDo.mSql = mSqlR & Replace(sID, "'", "''") & "'"
        End If
        recMessage.Text = "正在读取邮件内容，请稍等 ..."
        myDatabaseBackDo.startRunBGSearch()
    End Sub
    Public Sub show_Data_01(ByVal ds As DataSet, ByVal sType As String)
        showMailContent(ds)
        If sType = "S" Then LabelFrom.Text = "已发送    " & LabelFrom.Text
    End Sub
    ''' <summary>A reminder of the document (DocRemind).</summary>
    Public Sub getData_02(ByVal sID As String)
        Dim myDatabaseBackDo As New DatabaseBackDo
        myDatabaseBackDo.mType = "single_sql_MailContent_02"
        myDatabaseBackDo.mObject = Me
        myDatabaseBackDo.mSql = "SELECT NR_ID, NR_NAME, NR_DATE, NR_CONTENT, NR_ATTS, USER_NAME_FROM, USER_NAME_TO FROM VNB_REMIND where NR_ID='" & Replace(sID, "'", "''") & "'"
        myDatabaseBackDo.startRunBGSearch()
    End Sub
    Public Sub show_Data_02(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            LabelSubject.Text = dr("NR_NAME").ToString
            LabelFrom.Text = "提醒人：" & dr("USER_NAME_FROM").ToString & "    提醒给：" & dr("USER_NAME_TO").ToString & "    " & dr("NR_DATE").ToString
            LabelAtt.Text = ""
            recMessage.Text = dr("NR_CONTENT").ToString
        Catch ex As Exception
            ShowError(ex, "single_sql_MailContent_02 show_Data_02", Nothing, False)
        End Try
    End Sub
End Class
