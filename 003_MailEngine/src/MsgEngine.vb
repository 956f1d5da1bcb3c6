' Processes due reminders. It reads unsent VNB_REMIND rows whose date has passed, groups them by
' creator and delivers them by SMS, email or both. Afterwards it disables or reschedules each row
' in TNB_REMIND. dowithMsgService handles each creator once and switches sysParams(1) to that
' creator, so config lookups and MailSendOne log rows carry that user. sendMail builds a
' MailSendOne from the creator's decrypted mail setting and the shared licence, both fetched
' through getConfigValue.
Imports DBBase.AppDB
Imports DBBase.FileServer
Imports System.Data.SqlClient
Imports System.IO '文件读取
Imports System.Security.Cryptography '文件安全码
Imports System.Text


Imports System.Threading.Thread
Imports System.Text.RegularExpressions '引入正则匹配
Imports System.Drawing.Imaging
Public Class MsgEngine
    ''' <summary>
    ''' sRC stays empty, and every exception is swallowed, so a failure part way leaves later
    ''' creators unprocessed and their rows still due.
    ''' </summary>
    Function dowithMsgService(ByVal sysParams() As String, ByVal sWatchFile As String) As String
        Dim sRC As String = ""
        Try
            '1:条件满足发送短信
            Dim sql As String = "SELECT NR_CREATER,NR_ATTS,NR_SMS_DATE,NR_MAIL_DATE,NR_ID, NR_CTID, NR_NAME, NR_DATE, NR_TO, NR_MAIL, NR_MOBILE,NR_REPEAT, NR_TYPE, NR_FLAG, NR_TIPS_TYPE, NR_STATUS, NR_RESULT,NR_DOWITH, NR_CONTENT FROM VNB_REMIND where NR_DATE < getdate() and NR_FLAG=0 "
            Dim ds As DataSet = getDataSet(sysParams, sql)
            Dim s1 As String = ""

            For Each dr As DataRow In ds.Tables(0).Rows

                ' s1 collects "creator|" markers so each creator is handled on its first row;
                ' after "u1|u2|", later rows of u1 or u2 are skipped.
                If s1.IndexOf(dr("NR_CREATER").ToString & "|") = -1 Then
                    s1 &= dr("NR_CREATER").ToString & "|"
                    ' This changes the caller's array, so after the loop sysParams(1) holds the
                    ' last creator processed.
                    sysParams(1) = dr("NR_CREATER").ToString
                    ' The channel comes from the creator's first due row and applies to all of
                    ' that creator's rows.
                    Dim s As String = dr("NR_TIPS_TYPE").ToString
                    Select Case s
                        Case "0" '短信
                            Dim s3 As String = ""
                            For Each r As DataRow In ds.Tables(0).Select("NR_CREATER='" & dr("NR_CREATER").ToString.Replace("'", "''") & "'")
                                Dim aliSend As New AliSmsSend
                                ' Content is cut to 139 characters. Each status overwrites the
                                ' watch file, so only the last one remains.
                                Dim sSend As String = aliSend.sendSms(sysParams, r("NR_MOBILE").ToString, Left(r("NR_CONTENT").ToString, 139), "智能合同", "SMS_123673086", "")
                                My.Computer.FileSystem.WriteAllText(sWatchFile, "发送短信：" & sSend, False, System.Text.Encoding.UTF8)
                            Next
                        Case "1" '邮件
                            sendMail(sysParams, sWatchFile, ds, dr("NR_CREATER").ToString)

                        Case "2" '邮件+短信
                            Dim s3 As String = ""
                            For Each r As DataRow In ds.Tables(0).Select("NR_CREATER='" & dr("NR_CREATER").ToString.Replace("'", "''") & "'")
                                Dim aliSend As New AliSmsSend
                                Dim sSend As String = aliSend.sendSms(sysParams, r("NR_MOBILE").ToString, Left(r("NR_CONTENT").ToString, 139), "智能合同", "SMS_123673086", "")
                                My.Computer.FileSystem.WriteAllText(sWatchFile, "发送短信：" & sSend, False, System.Text.Encoding.UTF8)
                            Next

                            sendMail(sysParams, sWatchFile, ds, dr("NR_CREATER").ToString)

                    End Select
                    '2:执行后续动作
                    For Each drT As DataRow In ds.Tables(0).Select("NR_CREATER='" & dr("NR_CREATER").ToString.Replace("'", "''") & "'")
                        Dim s2 As String = drT("NR_REPEAT").ToString
                        Select Case s2
                            ' "0" is one-shot and is switched off with NR_FLAG -1. "1" and "2"
                            ' move NR_DATE to one day from now. Any other value leaves the row
                            ' due, so it is selected again.
                            Case "0" '单次
                                Dim sableSql As String = "update TNB_REMIND set NR_FLAG=-1 where NR_ID='" & drT("NR_ID").ToString.Replace("'", "''") & "'" '停止发送
                                getDataSet(sysParams, sableSql)
                            Case "1"
                                Dim sableSql As String = "update TNB_REMIND set NR_DATE=dateadd(d, 1, getdate()) where NR_ID='" & drT("NR_ID").ToString.Replace("'", "''") & "'"
                                getDataSet(sysParams, sableSql)
                            Case "2"
                                Dim sableSql As String = "update TNB_REMIND set NR_DATE=dateadd(d, 1, getdate()) where NR_ID='" & drT("NR_ID").ToString.Replace("'", "''") & "'"
                                getDataSet(sysParams, sableSql)

                        End Select

                    Next
                End If

            Next
        Catch ex As Exception

        End Try
        Return sRC
    End Function
    ''' <summary>
    ''' If the decrypted setting has no "|", nothing is sent for this creator.
    ''' </summary>
    Private Sub sendMail(ByVal sysParams() As String, ByVal sWatchFile As String, ByVal ds As DataSet, ByVal sUser As String)
        Try
            Dim s As String = basFunction.DecryptContent(getConfigValue(sysParams, sWatchFile, "mail", "ali", sysParams(1)), "YOUR_CONFIG_KEY")
            If s.IndexOf("|") > -1 Then
                Dim sLic As String = basFunction.DecryptContent(getConfigValue(sysParams, sWatchFile, "mail", "licence", ""), "YOUR_CONFIG_KEY")
                ' The fields are local part, domain (including the @), password and display name;
                ' the sender and login are field 0 joined to field 1.
                Dim ss() As String = s.Split("|".ToCharArray)
                Dim m As New MailSendOne
                ' The settings apply only for the one domain checked here; otherwise the
                ' MailSendOne defaults remain.
                If ss(1).ToLower = "@aliyun.com" Then
                    m.mSmtpServer = "smtp.aliyun.com"
                    m.mSmtpServerPort = 110
                    m.mSmtpSecureAuth = 2
                    m.mSmtpFrom = ss(0) & ss(1)
                    m.mSmtpFromName = ss(3)

                    m.mSmtpUser = ss(0) & ss(1)
                    m.mSmtpPassword = ss(2)

                    m.mLicenseKey = sLic
                End If
                ' One MailSendOne serves all of this creator's rows, so its Smtp object is created
                ' once and reused.
                For Each dr As DataRow In ds.Tables(0).Select("NR_CREATER='" & sUser.Replace("'", "''") & "'")
                    Dim sAtts As String = dr("NR_ATTS").ToString
                    Dim sAtt As String = ""
                    For Each s1 As String In sAtts.Split(";".ToCharArray)
                        If s1.Trim <> "" Then
                            ' Each path is prefixed with the root in sysParams(3), with slashes
                            ' turned into backslashes and a semicolon added, so "docs/a.pdf"
                            ' becomes root & "docs\a.pdf;".
                            sAtt &= sysParams(3) & s1.Replace("/", "\") & ";"
                        End If
                    Next
                    m.sendMail(sysParams, sWatchFile, dr("NR_MAIL").ToString, "", "", "", dr("NR_NAME").ToString, dr("NR_CONTENT").ToString, "", sAtt, "", False, False, False)
                    My.Computer.FileSystem.WriteAllText(sWatchFile, "发送邮件：" & dr("NR_MAIL").ToString, False, System.Text.Encoding.UTF8)

                Next
            End If
        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(sWatchFile, ex.Message, False, System.Text.Encoding.UTF8)
        End Try
    End Sub
    ''' <summary>
    ''' Matches only rows whose CV_USER equals sUser, and sUser must also be empty or the current
    ''' user. "licence" is read with "" and the mail setting with the creator. Returns the first
    ''' row's CV_VALUE, or an empty string when nothing matches or the query fails.
    ''' </summary>
    Private Function getConfigValue(ByVal sysParams() As String, ByVal sWatchFile As String, ByVal sType As String, ByVal sKey As String, ByVal sUser As String) As String
        Dim s As String = ""
        Try
            Dim sql As String = "select CV_TYPE,CV_KEY,CV_VALUE,CV_USER from TNB_CONFIG where (CV_USER='' or CV_USER='" & sysParams(1).Replace("'", "''") & "') and CV_TYPE='" & sType.Replace("'", "''") & "' and CV_KEY='" & sKey.Replace("'", "''") & "' and CV_USER='" & sUser.Replace("'", "''") & "'"
            Dim ds As DataSet = getDataSet(sysParams, sql)
            If ds.Tables(0).Rows.Count > 0 Then
                s = ds.Tables(0).Rows(0)("CV_VALUE").ToString
            End If

        Catch ex As Exception
            My.Computer.FileSystem.WriteAllText(sWatchFile, ex.Message, False, System.Text.Encoding.UTF8)
        End Try
        Return s
    End Function

End Class
