Imports DevExpress.XtraEditors
''' <summary>
''' "修改密码" (own account: the old password in TextEdit1 must match) and "重置密码" (an admin sets
''' the password of the row's USER_ID; frmMainData disables TextEdit1). The new password is stored
''' in TNB_USER.USER_PWD hashed the same way the login hashes what is typed (MD5, upper hex).
''' </summary>
Public Class frmPassword
    Public mUserID As String = ""

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If TextEdit2.Text.Trim = "" Then
                XtraMessageBox.Show("新密码不能为空！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If TextEdit2.Text.Trim <> TextEdit3.Text.Trim Then
                XtraMessageBox.Show("两次输入的新密码不一致！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' Reads the user row by key; no field is changed by this call.
            Dim ds As DataSet = DBBase.AppDB.UpdateData(sysParams, "TNB_USER", "USER_ID", mUserID, False, New String() {})
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                XtraMessageBox.Show("用户不存在！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If TextEdit1.Enabled Then
                '修改密码：核对原密码
                Dim oldHash As String = System.Web.Security.FormsAuthentication.HashPasswordForStoringInConfigFile(TextEdit1.Text.Trim, "MD5")
                If ds.Tables(0).Rows(0)("USER_PWD").ToString <> oldHash Then
                    XtraMessageBox.Show("原密码不正确！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            Dim newHash As String = System.Web.Security.FormsAuthentication.HashPasswordForStoringInConfigFile(TextEdit2.Text.Trim, "MD5")
            DBBase.AppDB.UpdateData(sysParams, "TNB_USER", "USER_ID", mUserID, False, New String() {"USER_PWD〓" & newHash})
            XtraMessageBox.Show(Me.Text & "成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            ShowError(ex, "frmPassword", Me, False)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
