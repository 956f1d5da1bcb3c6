''' <summary>
''' 个人信息 (frmStartC avatar): the account (TNB_USER), its real-name and company verification
''' (TNB_AUTH_USER, TNB_AUTH_COMPANY) and the signings left (G_CA_Count).
''' </summary>
Public Class frmUserInfo
    Private Sub frmUserInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sUser As String = Replace(sysParams(1), "'", "''")
        Dim sSql0 As String = "SELECT USER_NAME, USER_CODE, USER_MOBIL, USER_EMAIL FROM TNB_USER where USER_ID='" & sUser & "'"
        Dim sSql1 As String = "SELECT top 1 AU_NAME, AU_IMAGE FROM TNB_AUTH_USER where SU_USER_ID='" & sUser & "' order by AU_UPDATE desc"
        Dim sSql2 As String = "SELECT top 1 AC_NAME FROM TNB_AUTH_COMPANY where AC_USER_ID='" & sUser & "' order by AC_UPDATE desc"
        Dim mDB As New DatabaseBackDo
        mDB.mType = "mul_sql_frmUserInfo_01"
        mDB.mForm = Me
        mDB.mSql = sSql0 & "|" & sSql1 & "|" & sSql2 & "|"
        mDB.mTable = "0|1|2|"
        mDB.startRunBGSearch()
        If G_CA_Count = -1 Then
            TextEdit7.Text = "未购买"
        Else
            TextEdit7.Text = G_CA_Count.ToString
        End If
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                With ds.Tables(0).Rows(0)
                    TextEdit1.Text = .Item("USER_NAME").ToString
                    TextEdit2.Text = .Item("USER_CODE").ToString
                    TextEdit3.Text = .Item("USER_MOBIL").ToString
                    TextEdit4.Text = .Item("USER_EMAIL").ToString
                End With
            End If
            If ds.Tables(1).Rows.Count > 0 Then
                TextEdit5.Text = "已认证：" & ds.Tables(1).Rows(0)("AU_NAME").ToString
                ' The photo is the copy frmRealName keeps under Temp\Snap\, when there is one.
                Dim sImage As String = ds.Tables(1).Rows(0)("AU_IMAGE").ToString
                Dim sLocal As String = G_PathUserDocument & "Temp\Snap\" & Microsoft.VisualBasic.Right(sImage, sImage.Length - sImage.LastIndexOf("\") - 1)
                If sImage <> "" AndAlso IO.File.Exists(sLocal) Then PictureEdit1.Image = Image.FromFile(sLocal)
            Else
                TextEdit5.Text = "未认证"
            End If
            If ds.Tables(2).Rows.Count > 0 Then
                TextEdit6.Text = "已认证：" & ds.Tables(2).Rows(0)("AC_NAME").ToString
            Else
                TextEdit6.Text = "未认证"
            End If
        Catch ex As Exception
            ShowError(ex, "mul_sql_frmUserInfo_01 showData_01", Me, False)
        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
