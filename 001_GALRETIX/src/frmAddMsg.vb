' Collects a message's subject, content, end date, attachments and recipients, and saves them as a
' new message. On load, a new ID is shared with the attachment control so attachments and the
' message row use the same key. Saving validates the input, locks the buttons and hands the work
' to DatabaseBackDo. Public doData inserts the message row and one recipient row per selected
' user, and doClose records the result and sets mOK.
Imports DBBase


Public Class frmAddMsg

    Dim mMsgID As String = ""
    Public mOK As Boolean = False

    Private Sub frmAddMsg_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The ID is created before the child controls are wired, because MsgFiles1 keys
        ' attachments by mNameID.
        mMsgID = GetNewGUID()
        MsgFiles1.mfrmAddMsg = Me
        MsgFiles1.mNameID = mMsgID
        UserSelect1.mfrmAddMsg = Me
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click

        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then       '判断是否为空
            Exit Sub
        End If
        '判断有没有选择
        If UserSelect1.CheckEdit2.Checked Then
            ' An empty recipient list is rejected only when CheckEdit2 is checked; the list's Tag
            ' holds the selected users as a DataTable.
            If CType(UserSelect1.ListBoxControl1.Tag, DataTable).Rows.Count = 0 Then
                MsgBox("请选择要发送给的人！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "系统提示")
                Exit Sub
            End If


        End If


        ' Disabling both buttons keeps a second save or a close from starting while the background
        ' run is in progress.
        PictureBox2.Visible = True
        SimpleButton1.Enabled = False
        SimpleButton2.Enabled = False
        SimpleButton1.Text = "保存中..."

        Dim mDbBackDo As New DatabaseBackDo
        mDbBackDo.mType = "frmAddMsg"
        mDbBackDo.mForm = Me
        mDbBackDo.startRunBGSearch()

    End Sub

    Public Function doData() As String
        ' If GetStruct throws before the ID is assigned, the result is an empty string; after
        ' that, the ID is returned even if a later insert fails.
        Dim nC As String = ""
        Try
            Dim mDs As DataSet = AppDB.GetStruct(sysParams, "TNB_MSG", "", Nothing)
            Dim mNewRow As DataRow = mDs.Tables(0).NewRow
            Dim mID As String = mMsgID
            nC = mID
            mNewRow("MM_ID") = mID

            mNewRow("MM_SUBJECT") = TextEdit1.Text.Trim
            mNewRow("MM_CONETNT") = MemoEdit1.Text

            mNewRow("MM_TYPE") = "0"
            mNewRow("MM_CUSER") = sysParams(1)
            mNewRow("MM_END_DATE") = SpinEdit1.Text

            If DirectCast(MsgFiles1.GC.Tag, DataSet).Tables(0).Rows.Count > 0 Then
                mNewRow("MM_ATT") = "1"
            Else
                mNewRow("MM_ATT") = "0"
            End If

            If Me.UserSelect1.ListBoxControl1.Tag IsNot Nothing Then
                ' The recipient count is stored whenever the Tag exists, even if CheckEdit2 is
                ' unchecked.
                mNewRow("MM_USERS") = DirectCast(Me.UserSelect1.ListBoxControl1.Tag, DataTable).Rows.Count.ToString
            End If

            mDs.Tables(0).Rows.Add(mNewRow)
            AppDB.AddNew(sysParams, mDs, Nothing)
            ' Each recipient row links to the message through MU_MM_ID and starts with MU_USE "0".
            If Me.UserSelect1.CheckEdit2.Checked Then
                Dim mUseTb As DataTable = CType(Me.UserSelect1.ListBoxControl1.Tag, DataTable)
                If mUseTb.Rows.Count > 0 Then
                    Dim mDs2 As DataSet = AppDB.GetStruct(sysParams, "TNB_MSG_USERS", "", Nothing)
                    For Each mItem As DataRow In mUseTb.Rows
                        Dim mNewRow2 As DataRow = mDs2.Tables(0).NewRow
                        mNewRow2("MU_ID") = GetNewGUID()
                        mNewRow2("MU_MM_ID") = mID
                        mNewRow2("MU_USER_ID") = mItem("ID").ToString
                        mNewRow2("MU_USE") = "0"
                        mDs2.Tables(0).Rows.Add(mNewRow2)
                    Next
                    AppDB.AddNew(sysParams, mDs2, Nothing)
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

        Return nC
    End Function

    Public Sub doClose(ByVal sR As String)
        ' mOK is set only here, so a close through SimpleButton2 leaves it False.
        SimpleButton1.Tag = sR
        mOK = True
        Me.Close()
    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
