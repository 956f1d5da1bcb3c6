Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Controls

Public Class MyDocs
    Public Sub getData_01()
        Dim sql_01 As String = ""
        Dim sql_02 As String = ""
        Dim sql_03 As String = ""
        ' Selects the current user's received mail from sysParams(1), doubling single quotes for
        ' the SQL literal, newest update first.
        sql_01 = "SELECT MR_FLAG as sFlag,MR_ID as sID,MR_FROM_NAME as sFrom,MR_SUBJECT as sSubject,MR_DATE as sDate,MR_ATT as sAtt FROM TNB_MAIL_R where MR_USER_ID='" + Replace(sysParams(1), "'", "''") + "' order by MR_UPDATE desc"
        sql_02 = ""
        Dim run As New DatabaseBackDo
        run.mType = "mul_sql_MailList_01"
        ' Statements are pipe-joined with a trailing pipe, so the empty sql_02 still fills a
        ' second slot.
        run.mSql = sql_01 + "|" + sql_02 + "|"
        ' Table indexes pair by position with the statements in mSql.
        run.mTable = "0|1|"
        run.startRunBGSearch()
    End Sub
    Public Sub show_Data_01(ByVal ds As DataSet)
        Try
            ' Only the first table is bound, and any exception leaves the grid unchanged.
            gridControl1.DataSource = ds.Tables(0)
        Catch ex As Exception

        End Try
    End Sub
End Class
