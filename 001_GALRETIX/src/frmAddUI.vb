' A dialog that creates or edits one row of the TNB_UI table. The caller sets mUIID, mParentID,
' mUIMD and mTreeType before showing it. When mUIID is non-empty, the load handler reads that row,
' fills the controls and keeps the row in SimpleButton1.Tag for the save handler. Saving first
' checks that the name is unique. It then either inserts a new row, plus a TNB_FORM_DESIGN row for
' type index 11, or replaces the cached row by deleting it and adding a copy. mBooOK becomes True
' only after a successful save.
Imports DBBase
Imports DBBase.localhost
Public Class frmAddUI
    Public mUIMD As String = ""
    Public mUIID As String = ""
    Public mParentID As String = ""

    Public mTreeType As Integer = 0
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The name is required in both create and edit mode. On failure, the error provider marks
        ' TextEdit1 and nothing is saved.
        If Not ValidationData.ValidateEmpty(Me.DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, Me.TextEdit1, Me.TextEdit1.Text, True) Then
            Return
        End If

        Try
            ' An empty mUIID means create mode. Any other value means the load handler has cached
            ' the existing row in SimpleButton1.Tag.
            If mUIID = "" Then
                Dim sUIID As String = ""
                ' When CheckEdit3 is ticked, the trimmed text of TextEdit2 becomes the ID and must
                ' not be empty. Otherwise GetNewGUID supplies it.
                If CheckEdit3.Checked Then
                    If Not ValidationData.ValidateEmpty(Me.DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, Me.TextEdit2, Me.TextEdit2.Text, True) Then
                        Return
                    End If
                    sUIID = TextEdit2.Text.Trim
                Else
                    sUIID = GetNewGUID()
                End If

                '重名判断
                Dim sSQL As String = "select * from TNB_UI where UI_NAME='" & TextEdit1.Text.Trim.Replace("'", "''") & "'"
                Dim dsTemp As DataSet = AppDB.getDataSet(sysParams, sSQL, Nothing)
                ' A match anywhere in the table blocks the save, whatever its parent or tree type.
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    DxErrorProvider1.SetError(TextEdit1, "已经存在相同名称的页面，请更换名称再试！")
                    Return
                End If


                ' GetStruct gives an empty dataset shaped like TNB_UI, so NewRow has every column.
                Dim dsUI As DataSet = AppDB.GetStruct(sysParams, "TNB_UI", "", Nothing)
                Dim drUI As DataRow = dsUI.Tables(0).NewRow

                ' Ticking CheckEdit2 overwrites the mParentID field with an empty string, so the
                ' new row gets no parent.
                If CheckEdit2.Checked Then
                    mParentID = ""
                End If
                drUI("UI_ID") = sUIID
                drUI("UI_PARENT_ID") = mParentID

                drUI("UI_MID") = mUIMD
                drUI("UI_NAME") = TextEdit1.Text.Trim
                ' The combo's position is stored, not its text. The load handler maps it back with
                ' CInt, so the item order must stay fixed.
                drUI("UI_TYPE") = ComboBoxEdit1.SelectedIndex
                drUI("UI_TREE_TYPE") = mTreeType
                drUI("UI_LANG_GB") = TextEdit1.Text.Trim
                drUI("UI_CUSER") = sysParams(1)
                drUI("UI_ACTIVE") = getBooleanToYN(CheckEdit1.Checked, False)
                drUI("UI_REMARK") = MemoEdit1.Text.Trim
                drUI("UI_GROUP") = TextEdit3.Text.Trim
                dsUI.Tables(0).Rows.Add(drUI)

                AppDB.AddNew(sysParams, dsUI, Nothing)

                '根据单据类型，添加默认的数据

                Select Case ComboBoxEdit1.SelectedIndex
                    ' Index 11 is the only type that gets default data.
                    Case 11
                        '添加单据设计
                        addNewTNB_FORM_DESIGN(sUIID)
                End Select

            Else

                Dim drOld As DataRow = SimpleButton1.Tag

                '重名判断
                Dim sSQL As String = "select * from TNB_UI where UI_NAME='" & TextEdit1.Text.Trim.Replace("'", "''") & "' and UI_NAME<>'" & drOld("UI_NAME").ToString.Replace("'", "''") & "'"
                Dim dsTemp As DataSet = AppDB.getDataSet(sysParams, sSQL, Nothing)
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    DxErrorProvider1.SetError(TextEdit1, "已经存在相同名称的页面，请更换名称再试！")
                    Return
                End If

                ' Only these columns change. UI_ID, UI_PARENT_ID, UI_MID and UI_CUSER keep their
                ' loaded values.
                drOld("UI_NAME") = TextEdit1.Text.Trim
                drOld("UI_TYPE") = ComboBoxEdit1.SelectedIndex
                drOld("UI_TREE_TYPE") = mTreeType
                drOld("UI_LANG_GB") = TextEdit1.Text.Trim
                drOld("UI_UUSER") = sysParams(1)
                drOld("UI_ACTIVE") = getBooleanToYN(CheckEdit1.Checked, False)
                drOld("UI_REMARK") = MemoEdit1.Text.Trim
                drOld("UI_GROUP") = TextEdit3.Text.Trim

                ' The old row is deleted by UI_ID before the copy is added, so the re-added row
                ' with the same UI_ID does not sit beside the old one.
                AppDB.getDataSet(sysParams, "delete from TNB_UI where UI_ID='" & mUIID.Replace("'", "''") & "'", Nothing)

                '添加据设计
                Dim ds As DataSet = AppDB.GetStruct(sysParams, "TNB_UI", "", Nothing)
                Dim dr As DataRow = ds.Tables(0).NewRow
                ' A DataRow cannot join a second table, so its values are copied into a row of the
                ' fresh dataset.
                dr.ItemArray = drOld.ItemArray
                ds.Tables(0).Rows.Add(dr)
                AppDB.AddNew(sysParams, ds, Nothing)

            End If
            mBooOK = True
            Me.Close()
        Catch ex As Exception
            ' After an error the form stays open and mBooOK stays False.
            ShowError(ex, "frmAddUI SimpleButton1_Click", Me, False)
        End Try



    End Sub
    ''' <summary>
    ''' Adds one design row that links a new GUID to the page ID. Its own Try means a failure here
    ''' leaves the TNB_UI row already saved.
    ''' </summary>
    Private Sub addNewTNB_FORM_DESIGN(ByVal sUIID As String)
        Try
            Dim dsTNB_FORM_DESIGN As DataSet = AppDB.GetStruct(sysParams, "TNB_FORM_DESIGN", "", Nothing)
            Dim drTNB_FORM_DESIGN As DataRow = dsTNB_FORM_DESIGN.Tables(0).NewRow
            drTNB_FORM_DESIGN("FD_ID") = GetNewGUID()
            drTNB_FORM_DESIGN("FD_UIID") = sUIID
            drTNB_FORM_DESIGN("FD_CREATER") = mUIMD


            dsTNB_FORM_DESIGN.Tables(0).Rows.Add(drTNB_FORM_DESIGN)
            AppDB.AddNew(sysParams, dsTNB_FORM_DESIGN, Nothing)
        Catch ex As Exception
            ShowError(ex, "frmAddUI addNewTNB_FORM_DESIGN", Me, False)
        End Try
    End Sub
    Public mBooOK As Boolean = False
    Private Sub frmAddUI_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' TextEdit3 is not filled from the row, so an edit saves whatever TextEdit3 holds at
            ' that time.
            If mUIID <> "" Then
                Dim sSQL As String = "select * from TNB_UI where UI_ID='" & mUIID.Replace("'", "''") & "'"
                Dim dsTemp As DataSet = AppDB.getDataSet(sysParams, sSQL, Nothing)
                If dsTemp.Tables(0).Rows.Count > 0 Then
                    Dim row As DataRow = dsTemp.Tables(0).Rows(0)
                    SimpleButton1.Tag = row
                    TextEdit1.Text = row("UI_NAME").ToString
                    ComboBoxEdit1.SelectedIndex = CInt(row("UI_TYPE").ToString)
                    MemoEdit1.Text = row("UI_REMARK").ToString
                    CheckEdit1.Checked = getBooleanFromYN(row("UI_ACTIVE").ToString)
                End If
            End If


        Catch ex As Exception
            ShowError(ex, "frmAddUI frmAddUI_Load", Me, False)
        End Try
    End Sub

    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit2.CheckedChanged
        '20220425 备份文字，更花CheckEdit2的文字
        If CheckEdit2.Checked Then
            ' The caption is kept in Tag so that unticking restores it. The ElseIf skips the
            ' restore if the box was never ticked.
            CheckEdit2.Tag = Me.Text
            Me.Text = "创建为根目录"
        ElseIf CheckEdit2.Tag IsNot Nothing Then
            Me.Text = CheckEdit2.Tag.ToString
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Closing here leaves mBooOK False, so the caller can tell a cancel from a save.
        Me.Close()
    End Sub
End Class
