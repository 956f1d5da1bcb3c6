''' <summary>
''' 公告管理 (frmStart): the announcements this user receives (VNB_MSG over TNB_MSG_USERS), newest
''' first.
''' </summary>
Public Class UiMail
    Public Sub getData_01()
        Dim somSql As String = "select MM_SUBJECT, USER_NAME, MM_CDATE, MM_ATT from VNB_MSG where MM_ID in (select MU_MM_ID from TNB_MSG_USERS where (MU_USER_ID='" & Replace(sysParams(1), "'", "''") & "' or MU_USER_ID='')) order by MM_CDATE desc"
        Dim db As New DatabaseBackDo
        db.mType = "mul_sql_Start1_01"
        db.mObject = Me
        db.mSql = somSql & "|"
        db.mTable = "0|"
        db.startRunBGSearch()
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            GridControl1.DataSource = ds.Tables(0)
        Catch ex As Exception
            ShowError(ex, "UiMail showData_01", Nothing, False)
        End Try
    End Sub
End Class
