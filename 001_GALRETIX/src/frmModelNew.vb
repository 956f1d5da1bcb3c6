' A dialog that creates or edits one TNB_MI record. When mMID is empty it inserts a new row. When
' the caller sets mMID before showing it, Load fills the controls from that row joined with
' TNB_ROLE and TNB_UI. Saving then replaces the row by deleting it and adding it again under the
' same MI_ID. Both button editors open frmMainData as a picker, keeping the chosen id in Tag and
' the name in Text.
Imports DBBase.AppDB
Imports DBBase.localhost
Imports System.Data
Public Class frmModelNew

    ''' <summary>
    ''' Set True only after a successful save, just before closing, so the caller can tell a save
    ''' from a cancel.
    ''' </summary>
    Public mBooOK As Boolean = False
    ''' <summary>
    ''' Empty means new-record mode, otherwise the MI_ID being edited; it must be set before Load
    ''' fires.
    ''' </summary>
    Public mMID As String = ""
    Private Sub SimpleButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save requires both the name and the type, and the name must be unique in TNB_MI.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        '判断必填
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) = False Then
            Exit Sub
        End If
        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ComboBoxEdit1, ComboBoxEdit1.Text, True) = False Then
            Exit Sub
        End If

        ' In new mode any existing row with the same name blocks the save; doubling single quotes
        ' keeps the SQL literal intact.
        If mMID = "" Then
            Dim mySql As String = ""
            mySql = "select MI_ID from TNB_MI where MI_NAME='" & TextEdit1.Text.Trim.Replace("'", "''") & "'"
            If ValidationData.ValidateRepeat(DxErrorProvider1, TextEdit1, mySql) = True Then Exit Sub
        End If

        '存储数据
        Try
            ' Both Tags are written out with ToString into MI_UIID and MI_CROLE, so an empty
            ' picker is stored as an empty string.
            If ButtonEdit1.Tag Is Nothing Then
                ButtonEdit1.Tag = ""
            End If
            If ButtonEdit2.Tag Is Nothing Then ButtonEdit2.Tag = ""
            If mMID <> "" Then
                Dim mySql1 As String = ""
                ' In edit mode the duplicate check excludes the row itself, so keeping the current
                ' name is allowed.
                mySql1 = "select MI_ID from TNB_MI where MI_NAME='" & TextEdit1.Text.Trim.Replace("'", "''") & "' and MI_ID<>'" & mMID.Replace("'", "''") & "'"
                If ValidationData.ValidateRepeat(DxErrorProvider1, TextEdit1, mySql1) = True Then Exit Sub
                '删除数据
                Dim mySql As String = "delete from TNB_MI where MI_ID='" & mMID.Replace("'", "''") & "'"
                ' The update is a delete followed by an insert of a fresh row carrying the same
                ' MI_ID.
                getDataSet(sysParams, mySql)
                ' GetStruct supplies an empty dataset with the TNB_MI schema, so NewRow has the
                ' right columns.
                Dim dsData As DataSet = GetStruct(sysParams, "TNB_MI", "")
                Dim row As DataRow = dsData.Tables(0).NewRow
                row.Item("MI_ID") = mMID
                row.Item("MI_NAME") = TextEdit1.Text.Trim
                ' MI_TYPE stores the combo's zero-based index (the third item saves as 2), and
                ' Load converts it back with CInt, so the item order must stay stable.
                row.Item("MI_TYPE") = ComboBoxEdit1.SelectedIndex
                row.Item("MI_REMARK") = MemoEdit1.Text
                row.Item("MI_UIID") = ButtonEdit1.Tag.ToString
                row.Item("MI_SITE") = TextEdit2.Text
                ' The active flag is stored as a Y/N text value and read back with
                ' getBooleanFromYN.
                row.Item("MI_ACTIVE") = getBooleanToYN(CheckEdit1.Checked, False)
                row.Item("MI_CUSER") = sysParams(1)
                row.Item("MI_CROLE") = ButtonEdit2.Tag.ToString
                dsData.Tables(0).Rows.Add(row)
                AddNew(sysParams, dsData)
                mBooOK = True
                Me.Close()
            Else
                If ButtonEdit1.Tag Is Nothing Then
                    ButtonEdit1.Tag = ""
                End If

                ' In new mode MI_ACTIVE is always "Y", whatever CheckEdit1 shows, and MI_ID is
                ' passed as the key column.
                Dim dsReturn As DataSet = DataTableDowith.addTableSingle(Nothing, "TNB_MI", "MI_ID", Nothing,
                                               {"MI_NAME", "MI_REMARK", "MI_TYPE", "MI_SITE", "MI_CUSER", "MI_ACTIVE", "MI_UIID", "MI_CROLE"},
                                               {TextEdit1.Text.Trim, MemoEdit1.Text, ComboBoxEdit1.SelectedIndex.ToString, TextEdit2.Text, sysParams(1), "Y", ButtonEdit1.Tag.ToString, ButtonEdit2.Tag.ToString}, Nothing)
                If dsReturn IsNot Nothing Then
                    ' The message appends the row count of the returned dataset's first table.
                    MsgBox("增加成功 " & dsReturn.Tables(0).Rows.Count.ToString, MsgBoxStyle.Information, "系统提示")
                Else
                    MsgBox("操作完成！", MsgBoxStyle.Information, "系统提示")
                End If
                mBooOK = True
                Me.Close()
            End If

        Catch ex As Exception
            '提示错误 有保存失败
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    Private Sub ButtonEdit1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            Dim frmData As New GALRETIX.frmMainData
            frmData.Text = "页面管理"
            ' This configures frmMainData as a modal picker; its mBooOK reports whether a
            ' selection was confirmed.
            frmData.mUIID = "af9717a4d4a24039b864fcf503247274"
            frmData.mOpenType = "new_value"
            frmData.Width = 960
            frmData.Height = 580
            frmData.mBooDialog = True
            frmData.ShowDialog()
            If frmData.mBooOK = True Then
                '回写值
                ButtonEdit1.Tag = (frmData.TreeList1.FocusedNode.GetValue("UI_ID")).ToString
                ButtonEdit1.Text = frmData.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    Private Sub frmModelNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If mMID <> "" Then
                ' The left joins keep the record even when its page or role row is missing; those
                ' fields then read as empty strings.
                Dim mySql As String = "SELECT MI_ID,MI_NAME,MI_REMARK,MI_TYPE,MI_SITE,MI_ACTIVE,UI_ID,UI_NAME,ROLE_ID,ROLE_NAME FROM TNB_MI LEFT OUTER JOIN TNB_ROLE ON TNB_MI.MI_CROLE = TNB_ROLE.ROLE_ID LEFT OUTER JOIN TNB_UI ON TNB_MI.MI_UIID = TNB_UI.UI_ID where MI_ID='" & mMID.Replace("'", "''") & "'"
                Dim mDsData As DataSet = getDataSet(sysParams, mySql)
                If mDsData.Tables(0).Rows.Count > 0 Then
                    Dim dr As DataRow = mDsData.Tables(0).Rows(0)
                    SimpleButton1.Tag = dr

                    TextEdit1.Text = dr("MI_NAME").ToString
                    ' CInt throws on an empty or non-numeric MI_TYPE; the Catch below reports it
                    ' through ShowError.
                    ComboBoxEdit1.SelectedIndex = CInt(dr("MI_TYPE").ToString)
                    MemoEdit1.Text = dr("MI_REMARK").ToString
                    TextEdit2.Text = dr("MI_SITE").ToString
                    CheckEdit1.Checked = getBooleanFromYN(dr("MI_ACTIVE").ToString)
                    ButtonEdit1.Text = dr("UI_NAME").ToString
                    ' Restoring the Tags means an unchanged save writes back the same page and
                    ' role ids.
                    ButtonEdit1.Tag = dr("UI_ID").ToString
                    ButtonEdit2.Text = dr("ROLE_NAME").ToString
                    ButtonEdit2.Tag = dr("ROLE_ID").ToString
                    Me.Text = dr("MI_NAME").ToString & " 修改"
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "frmAddUI frmAddUI_Load", Me, False)
        End Try
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Try
            Dim frmData As New GALRETIX.frmMainData
            frmData.Text = "角色选择"
            frmData.mUIID = "2d4cafc276be41d59963d69de851f557"
            frmData.mOpenType = "new_value"
            frmData.Width = 960
            frmData.Height = 580
            frmData.mBooDialog = True
            frmData.ShowDialog()
            If frmData.mBooOK = True Then
                '回写值
                ButtonEdit2.Tag = (frmData.dataview1.GetFocusedRowCellValue(frmData.getLangName(frmData.mDsData_01.Tables(1), "ROLE_ID"))).ToString
                ButtonEdit2.Text = (frmData.dataview1.GetFocusedRowCellValue(frmData.getLangName(frmData.mDsData_01.Tables(1), "ROLE_NAME"))).ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
