Imports DevExpress.Utils

Public Class frmCertificate

    Private Sub getData_01()
        ' Quotes in the user id are doubled before it goes into both queries, and each query keeps
        ' only its newest row by update time.
        Dim strSQL As String = "SELECT top 1 * FROM TNB_AUTH_USER where SU_USER_ID = '" & Replace(sysParams(1), "'", "''") & "' order by AU_UPDATE desc"
        Dim strSQL1 As String = "SELECT top 1 CD_DATA,CD_UPDATE,CD_SUBJECT FROM TNB_CA_DATA where CD_USER = '" & Replace(sysParams(1), "'", "''") & "' and CD_TYPE='Natural' and CD_DAYS=365 order by CD_UPDATE desc"

        Dim db As New DatabaseBackDo
        db.mType = "mul_sql_frmCertificate_01"
        db.mForm = Me
        ' Queries and target table indexes are joined with "|", each ending with a separator, so
        ' the first query maps to table 0 and the second to table 1.
        db.mSql = strSQL & "|" & strSQL1 & "|"
        db.mTable = "0|1|"
        db.startRunBGSearch()
    End Sub
    Public Sub showData_01(ds As DataSet)
        Try
            ' Only table 1, the certificate row, is read here.
            If ds.Tables(1).Rows.Count > 0 Then
                Dim drCert = ds.Tables(1).Rows(0)

                ' CD_DATA is decrypted using a main-form item's Tag as the key, and then the
                ' tagged fields are cut from the text.
                Dim memo = DecryptContent(drCert.Item("CD_DATA").ToString(), G_Main.BarCheckItem1.Tag.ToString())
                Dim subject = getMidStringTrue(memo, "<subject>", "</subject>", False)
                Dim signCertSn = getMidStringTrue(memo, "<signCertSn>", "</signCertSn>", False)
                Dim startDate = getMidStringTrue(memo, "<startDate>", "</startDate>", False)
                Dim endDate = getMidStringTrue(memo, "<endDate>", "</endDate>", False)

                ' For example, "CN=Alice,SERIALNUMBER=123,C=CN" gives "Alice" from svr(1) and
                ' "123" from svr(2). A subject with fewer than two "=" throws and ends in the
                ' Catch.
                Dim svr = subject.Split("=")

                Dim content = ""
                content &= "颁发给：" & svr(1).Split(",")(0) & vbNewLine & vbNewLine
                content &= "颁发者：ShenZhen Certificate Authority" & vbNewLine & vbNewLine
                content &= "证件号：" & svr(2).Split(",")(0) & vbNewLine & vbNewLine
                content &= "序列号：" & signCertSn & vbNewLine & vbNewLine
                content &= "有效期：" & startDate & " 至 " & endDate & vbNewLine & vbNewLine
                content &= "DN     :" & subject & vbNewLine & vbNewLine
                content &= "付费方：示例信息技术有限公司"

                MemoEdit1.Text = content
            Else
                ' No row means no 365-day Natural record exists for this user.
                MemoEdit1.Text = "您尚未进行实名验证！"
            End If

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown.
            ShowError(ex, "showData_02", Nothing, False)
        End Try
    End Sub

    Private Sub frmCertificate_Load(sender As Object, e As EventArgs) Handles Me.Load
        getData_01()
    End Sub
End Class
