' Registers a new online user in a chain of background steps: check the mobile number is unused,
' text a six-digit code, check the code as it is typed, check the user name is unused, then insert
' a TNB_USER row and a TNB_ROLE_USER row linking it to a fixed role. Each step builds a
' DatabaseBackDo tagged with a type string, passes this form as mForm and calls startRunBGSearch.
' The public showData_01 to showData_05 methods each handle one result and start the next step.
' The code sits in SimpleButton1.Tag between sending and checking.
Imports DBBase
Partial Public Class frmUserReg
    ''' <summary>
    ''' Read by the caller after the form closes; set True only in showData_05, just before Close.
    ''' </summary>
    Public mBooOK As Boolean = False
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Rejects text that is not numeric or is shorter than 11 characters, e.g. a ten-digit
        ' number; longer numeric strings pass.
        If Not IsNumeric(TextEdit1.Text.Trim()) Or TextEdit1.Text.Trim.Length < 11 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("数据号码格式不正确！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Disables the button and shows the busy picture, and DoEvents repaints them before the
        ' request starts; showData_01 restores both if the number is taken.
        SimpleButton1.Enabled = False
        PictureBox2.Visible = True
        Application.DoEvents()
        Dim strSql As String = ""
        strSql = "select USER_ID from TNB_USER where USER_MOBIL='" & TextEdit1.Text.Trim() & "' and USER_TYPE='online'"

        Dim vDbBc As New DatabaseBackDo
        vDbBc.mType = "single_sql_frmUserReg_01"
        vDbBc.mForm = Me
        vDbBc.mSql = strSql
        vDbBc.startRunBGSearch()

    End Sub
    ''' <summary>
    ''' Handles the mobile-number lookup: any matching online user stops registration, otherwise a
    ''' code is generated and sent.
    ''' </summary>
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("该手机已经注册，请直接登录！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                SimpleButton1.Enabled = True
                PictureBox2.Visible = False
                Application.DoEvents()
                Return

            End If

            ' Four random bytes from the cryptographic generator form a UInt32, reduced mod
            ' 1000000 and zero-padded: 4294967295 gives 967295, and 42 gives 000042.
            Dim vBytes(3) As Byte
            Using Getkey As New System.Security.Cryptography.RNGCryptoServiceProvider
                Getkey.GetBytes(vBytes)
            End Using
            Dim vCode As String = Format(BitConverter.ToUInt32(vBytes, 0) Mod 1000000UI, "000000")
            ' Kept in the button's Tag so TextEdit2_EditValueChanged can compare the typed code
            ' against it.
            SimpleButton1.Tag = vCode

            Dim vDbBc As New DatabaseBackDo
            vDbBc.mType = "send_smsali_frmUserReg_02"
            vDbBc.mForm = Me
            vDbBc.mSql = "示例平台|SMS_126970307|code|" & vCode & "|||" & TextEdit1.Text.Trim
            vDbBc.startRunBGSearch()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("网络不通或者没有连接到云服务器！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' Handles the send status: only a case-insensitive ok unlocks code entry, any other text
    ''' reports failure. SimpleButton1 stays disabled either way.
    ''' </summary>
    Public Sub showData_02(sR As String)
        Try
            PictureBox2.Visible = False
            If sR.ToLower = "ok" Then
                LayoutControlItem2.Text = "验证码： (短信已经发送！)"
                LayoutControlItem2.Enabled = True
                TextEdit2.Focus()
            Else
                LayoutControlItem2.Text = "验证码： (短信发送失败！)"
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged
        ' Checks only at exactly six characters, so partial input neither passes nor shows an
        ' error.
        If TextEdit2.Text.Trim.Length = 6 Then
            If SimpleButton1.Tag.ToString = TextEdit2.Text.Trim Then
                ' A match unlocks the account fields; a mismatch sets an error on the box but
                ' relocks nothing already unlocked.
                LayoutControlItem5.Enabled = True
                LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem10.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                DxErrorProvider1.SetError(TextEdit2, "验证码不正确！")
            End If
        End If
    End Sub

    Private Sub TextEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit3.EditValueChanged
        ' Two or more trimmed characters enable the item; nothing here disables it again.
        If TextEdit3.Text.Trim.Length > 1 Then
            LayoutControlItem3.Enabled = True
        End If
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        LayoutControlItem6.Enabled = CheckEdit1.Checked
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        SimpleButton2.Enabled = False
        PictureBox1.Visible = True
        Dim strSql As String = ""
        ' Single quotes in the user name are doubled before being placed in the literal.
        strSql = "select USER_NAME from TNB_USER where USER_NAME='" & TextEdit3.Text.Trim().Replace("'", "''") & "' and USER_TYPE='online'"

        Dim vDbBc As New DatabaseBackDo
        vDbBc.mType = "single_sql_frmUserReg_03"
        vDbBc.mForm = Me
        vDbBc.mSql = strSql
        vDbBc.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Runs after the user-name lookup; each failed check shows a message, re-enables SimpleButton2
    ''' and hides PictureBox1 so the user can correct and retry.
    ''' </summary>
    Public Sub showData_03(ds0 As DataSet)
        Try
            If ds0.Tables(0).Rows.Count > 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("该用户名已经注册，请更换用户名再试！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                SimpleButton2.Enabled = True
                PictureBox1.Visible = False
                Application.DoEvents()
                Return
            End If
            If TextEdit4.Text.Trim = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("密码不能为空！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                SimpleButton2.Enabled = True
                PictureBox1.Visible = False
                Application.DoEvents()
                Return
            End If
            ' Compares untrimmed texts, so a trailing space in only one box counts as a mismatch.
            If TextEdit4.Text <> TextEdit5.Text Then
                DevExpress.XtraEditors.XtraMessageBox.Show("两次密码不一致！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                SimpleButton2.Enabled = True
                PictureBox1.Visible = False
                Application.DoEvents()
                Return
            End If

            ' Only the presence of @ is checked, so an empty box fails but any text containing @
            ' passes.
            If TextEdit6.Text.IndexOf("@") = -1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("邮箱不能为空或格式不正确！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                SimpleButton2.Enabled = True
                PictureBox1.Visible = False
                Application.DoEvents()
                Return
            End If

            Dim strDesMima As String = ""
            ' The stored value is the MD5 hash of the trimmed password.
            Dim clstx As String = System.Web.Security.FormsAuthentication.HashPasswordForStoringInConfigFile(TextEdit4.Text.Trim, "MD5")
            ' GetStruct supplies a table with TNB_USER's columns; one new row with a fresh GUID id
            ' is added and sent for insertion.
            Dim ds As DataSet = AppDB.GetStruct(sysParams, "TNB_USER", "", Nothing)
            Dim dr As DataRow = ds.Tables(0).NewRow
            dr("USER_ID") = GetNewGUID()
            dr("USER_NAME") = TextEdit3.Text.Trim
            dr("USER_PWD") = clstx
            dr("USER_TYPE") = "online"
            dr("USER_MOBIL") = TextEdit1.Text.Trim
            dr("USER_EMAIL") = TextEdit6.Text.Trim
            ds.Tables(0).Rows.Add(dr)

            Dim vDbBc As New DatabaseBackDo
            vDbBc.mType = "addnewds_frmUserReg_04"
            vDbBc.mDs = ds
            vDbBc.mForm = Me
            vDbBc.startRunBGSearch()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("网络不通或者没有连接到云服务器！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End Try

    End Sub
    ''' <summary>
    ''' A returned row is taken as the inserted user; its USER_ID links it to a fixed role. No rows
    ''' means the insert failed and the register button is re-enabled.
    ''' </summary>
    Public Sub showData_04(ds0 As DataSet)
        Try
            If ds0.Tables(0).Rows.Count > 0 Then
                Dim dr0 As DataRow = ds0.Tables(0).Rows(0)

                Dim ds = AppDB.GetStruct(sysParams, "TNB_ROLE_USER", "", Nothing)
                Dim dr = ds.Tables(0).NewRow
                dr("ROLEU_ID") = GetNewGUID()
                dr("ROLEU_ROLE") = "96f49b67181445e8895fab5cd00f1839"
                dr("ROLEU_USER") = dr0("USER_ID").ToString
                ds.Tables(0).Rows.Add(dr)
                Dim vDbBc As New DatabaseBackDo
                vDbBc.mType = "addnewds_frmUserReg_05"
                vDbBc.mDs = ds
                vDbBc.mForm = Me
                vDbBc.startRunBGSearch()
                Return
            End If
            DevExpress.XtraEditors.XtraMessageBox.Show("注册不成功，请检查网路是否畅通后再试！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            SimpleButton2.Enabled = True
            PictureBox1.Visible = False
            Application.DoEvents()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("网络不通或者没有连接到云服务器！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End Try

    End Sub

    ''' <summary>
    ''' Final step: rows in the role-insert result mean success, so mBooOK is set before closing;
    ''' otherwise the register button is re-enabled for another try.
    ''' </summary>
    Public Sub showData_05(ds0 As DataSet)
        Try
            If ds0.Tables(0).Rows.Count > 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("恭喜您注册成功，请使用用户名或手机号登录！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                mBooOK = True
                Me.Close()
                Return
            End If
            DevExpress.XtraEditors.XtraMessageBox.Show("注册不成功，请检查网路是否畅通后再试！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            SimpleButton2.Enabled = True
            PictureBox1.Visible = False
            Application.DoEvents()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("网络不通或者没有连接到云服务器！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End Try
    End Sub
End Class
