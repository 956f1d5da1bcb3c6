Imports DevExpress.XtraEditors
Public Class frmRemind
    Public mfrmDoc As frmDoc = Nothing
    Public mBooOK As Boolean = False
    ''' <summary>
    ''' Handles the confirm button. The button's Tag holds an existing reminder's NR_ID, and its
    ''' Text picks the mode. "已查看" only sets NR_FLAG to 1 and closes the form. "修改" deletes the old
    ''' row so the reminder can be written again as new rows. With no Tag, the click goes straight
    ''' to validation and saving.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            If SimpleButton1.Tag Is Nothing Then

            Else
                Select Case SimpleButton1.Text
                    Case "已查看"
                        ' Single quotes in the id are doubled so the value stays inside the SQL
                        ' string literal.
                        Dim sSQL As String = "update TNB_REMIND set NR_FLAG=1 where NR_ID='" & SimpleButton1.Tag.ToString.Replace("'", "''") & "'"
                        DBBase.AppDB.getDataSet(sysParams, sSQL)
                        Me.Close()
                        Exit Sub

                    Case "修改"
                        ' The old row is removed here, before the content check and before the new
                        ' rows are built by addRemaind.
                        Dim sSQL As String = "delete TNB_REMIND where NR_ID='" & SimpleButton1.Tag.ToString.Replace("'", "''") & "'"
                        DBBase.AppDB.getDataSet(sysParams, sSQL)
                End Select
            End If

            If MemoEdit1.Text.Trim = "" Then
                XtraMessageBox.Show("提醒内容不能为空！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' PictureBox3 is shown as a busy marker while the background save runs; showData_01
            ' hides it again.
            PictureBox3.Visible = True
            Dim oDatabaseBackDo As DatabaseBackDo = New DatabaseBackDo
            oDatabaseBackDo.mType = "do_frmRemind_addRemaind"
            oDatabaseBackDo.mForm = Me
            oDatabaseBackDo.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Receives the save result. Only "ok" sets mBooOK, so a caller can tell that the save
    ''' succeeded after the form closes. Any other value keeps the form open for correction.
    ''' </summary>
    Public Sub showData_01(ByVal sR As String)
        Try
            PictureBox3.Visible = False
            If sR = "ok" Then
                mBooOK = True
                Me.Close()
            Else
                XtraMessageBox.Show("保存失败，请修改数据重试！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one TNB_REMIND row per recipient listed in edtTo and inserts them all at once. It
    ''' returns "ok" on success, or "" if any step throws, and in that case no rows are added.
    ''' </summary>
    Public Function addRemaind() As String
        Dim sR As String = ""
        Try
            Dim sCT_ID As String = ""
            ' Without an attached document form, NR_CTID is saved as an empty string.
            If mfrmDoc Is Nothing Then

            Else
                sCT_ID = mfrmDoc.mCT_ID
            End If

            ' edtTo's value is a semicolon-terminated id list such as "u1;u2;". Dropping the last
            ' character and turning each ";" into "','" gives 'u1','u2' for the IN clause.
            Dim sTO As String = edtTo.EditValue.ToString
            sTO = Strings.Left(sTO, sTO.Length - 1)
            sTO = "'" & sTO.Replace("'", "''").Replace(";", "','") & "'"

            Dim sSQL As String = "select USER_ID,USER_MOBIL,USER_EMAIL from TNB_USER where USER_ID in (" & sTO & ")"
            Dim dsU As DataSet = DBBase.AppDB.getDataSet(sysParams, sSQL)
            ' GetStruct supplies an empty table with the TNB_REMIND columns to fill with new rows.
            Dim ds As DataSet = DBBase.AppDB.GetStruct(sysParams, "TNB_REMIND", "")
            Dim sTos As String() = edtTo.EditValue.ToString.Split(";".ToCharArray)
            For Each sToUser As String In sTos
                ' Splitting "u1;u2;" leaves an empty last item, which is skipped here.
                If sToUser = "" Then Continue For
                Dim dr As DataRow = ds.Tables(0).NewRow
                ' If an id has no match in TNB_USER, indexing (0) throws, so the whole save fails
                ' and returns "".
                Dim dru As DataRow = dsU.Tables(0).Select("USER_ID='" & sToUser.Replace("'", "''") & "'")(0)
                dr("NR_ID") = GetNewGUID()
                dr("NR_CTID") = sCT_ID
                dr("NR_NAME") = TextEdit1.Text.Trim
                dr("NR_DATE") = DateEdit1.Text
                dr("NR_TO") = sToUser
                ' sysParams(1) is the same value that frmRemind_Load uses for the current user's
                ' own token, so sender and creator are the logged-in user.
                dr("NR_FROM") = sysParams(1)
                dr("NR_MAIL") = dru("USER_EMAIL").ToString
                dr("NR_MOBILE") = dru("USER_MOBIL").ToString
                dr("NR_CONTENT") = MemoEdit1.Text
                ' The combo boxes are stored by their selected index, not by their text.
                dr("NR_REPEAT") = ComboBoxEdit2.SelectedIndex
                dr("NR_TYPE") = 0
                dr("NR_TIPS_TYPE") = ComboBoxEdit1.SelectedIndex
                dr("NR_DOWITH") = ComboBoxEdit3.SelectedIndex
                dr("NR_CREATER") = sysParams(1)

                'NR_DOC_ATT
                If CheckEdit1.Checked Then
                    dr("NR_DOC_ATT") = 1
                Else
                    dr("NR_DOC_ATT") = 0
                End If
                ' The attachment path is copied only when the box is checked and a document form
                ' was supplied.
                If CheckEdit1.Checked Then
                    If mfrmDoc Is Nothing Then

                    Else
                        dr("NR_ATTS") = mfrmDoc.mRemoteFile
                    End If
                End If
                ds.Tables(0).Rows.Add(dr)
            Next

            ' All recipient rows go to the database in a single AddNew call.
            DBBase.AppDB.AddNew(sysParams, ds)

            sR = "ok"
        Catch ex As Exception
            ShowError(ex, "addRemaind")
        End Try
        Return sR
    End Function

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        ' Only indices 1 and 2 show the attachment option. For any other choice it is hidden and
        ' unchecked, so NR_DOC_ATT is saved as 0.
        If ComboBoxEdit1.SelectedIndex = 2 Or ComboBoxEdit1.SelectedIndex = 1 Then
            LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            CheckEdit1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Opens a multi-select picker and adds each chosen user as a token, keeping edtTo's value in
    ''' the "id;id;" form that addRemaind expects.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Dim frmMainData As New frmMainData
            With frmMainData
                .Text = "选取数据"
                .mUIID = "0791fae82c26474085dbfe9a91c42b13"
                .mOpenType = "diy"
                .mMul = True

                .Width = 884
                .Height = 462
                .MaximizeBox = True
                .FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
                .ShowInTaskbar = False

                .mBooDialog = True
                .ShowDialog()
                If .mBooOK Then
                    Dim rows As List(Of Integer) = .dataview1.GetSelectedRows().ToList()
                    ' Names and ids are read in the same row order, so iIndex pairs each name with
                    ' its id.
                    Dim sRets1 As List(Of String) = rows.Select(Function(x) .dataview1.GetRowCellValue(x, "姓名或公司名称").ToString()).ToList()
                    Dim sRets2 As List(Of String) = rows.Select(Function(x) .dataview1.GetRowCellValue(x, "USER_ID").ToString()).ToList()

                    Dim iIndex As Integer = 0
                    Dim sStr As String = ""


                    edtTo.Properties.BeginUpdate()
                    For Each bj As String In sRets1
                        Try
                            If bj.Trim <> "" Then
                                ' This skips users already present. For example, with value "u1;"
                                ' and u1 picked again, no token is added.
                                If Not edtTo.EditValue.ToString.Contains(sRets2(iIndex) & ";") Then
                                    edtTo.Properties.Tokens.AddToken(bj, sRets2(iIndex))
                                    sStr = sStr & sRets2(iIndex) & ";"
                                End If
                            End If
                        Catch ex As Exception
                            ' A failure on one row shows a hint and moves on to the next row.
                            XtraMessageBox.Show("请通过点击右边 ... 选取，不能直接输入！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End Try
                        iIndex = iIndex + 1
                    Next
                    edtTo.Properties.EndUpdate()
                    ' New ids are appended after the existing value, which keeps the trailing
                    ' semicolon.
                    sStr = edtTo.EditValue.ToString & sStr
                    edtTo.EditValue = sStr
                End If
            End With
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts with the current user as the only recipient, with the value set to that id followed
    ''' by ";".
    ''' </summary>
    Private Sub frmRemind_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        edtTo.Properties.BeginUpdate()
        edtTo.Properties.Tokens.AddToken("我自己", sysParams(1))
        edtTo.Properties.EndUpdate()
        edtTo.EditValue = sysParams(1) & ";"
    End Sub
End Class
