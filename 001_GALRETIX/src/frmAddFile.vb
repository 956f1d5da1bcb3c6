' Lets the user pick local files, name the attachment, and optionally choose recipients, then
' saves a TNB_FILE_NAME record plus one TNB_FILE_USER row per recipient. Chosen file paths are
' kept in ButtonEdit1.Tag, and recipients in a DataTable held in ListBoxControl1.Tag, which the
' add, remove and save steps all share. Saving validates input, then passes this form to a
' DatabaseBackDo of type "myfrmAddFile". doData writes the rows and returns the file-name ID, and
' doClose records a result and closes with mOK set.
Imports DevExpress.XtraEditors
Imports DBBase

Public Class frmAddFile
    ''' <summary>
    ''' Set to True only in doClose, so closing through SimpleButton2 or the window leaves it False.
    ''' </summary>
    Public mOK As Boolean = False
    ''' <summary>
    ''' When mDocID is empty, doData uses this as the record ID and reuses an existing row with that
    ''' ID instead of inserting one.
    ''' </summary>
    Public mFID As String = ""
    Public mDocID As String = ""
    Public mAllowNew As Boolean = False

    Private Sub frmFileUpload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' doData stores SelectedIndex as FN_TYPE, so the first entry makes the default type "0".
        ComboBoxEdit1.SelectedIndex = 0
    End Sub

    Private Sub ButtonEdit1_Click(sender As Object, e As EventArgs) Handles ButtonEdit1.Click
        Try
            Dim myOpenFile As OpenFileDialog = New OpenFileDialog()
            myOpenFile.Title = "请选择要加入的附件："
            myOpenFile.Multiselect = True
            myOpenFile.RestoreDirectory = True
            myOpenFile.Filter = "所有文件 (*.*)|*.*"
            Dim myName As String = ""
            If myOpenFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                For Each aStr As String In myOpenFile.FileNames
                    Dim myFileInfo As New IO.FileInfo(aStr)
                    ' The extension is lowercased, so ".EXE" is caught too; a single blocked file
                    ' abandons the whole selection and leaves ButtonEdit1 unchanged.
                    Select Case myFileInfo.Extension.ToLower
                        Case ".exe", ".dll", ".asp", ".aspx", ".jsp"
                            MsgBox(myFileInfo.Name & " 不允许的文件类型！", vbInformation, "系统提示")
                            Exit Sub
                        Case Else
                    End Select
                    ' Names are joined with a trailing semicolon, e.g. "a.txt;b.pdf;".
                    myName &= myFileInfo.Name & ";"
                Next
                If myOpenFile.FileNames.Length > 0 Then
                    ButtonEdit1.Text = myName
                    ButtonEdit1.ToolTip = "共 " & myOpenFile.FileNames.Length.ToString
                    ButtonEdit1.Tag = myOpenFile.FileNames
                    TextEdit1.Text = "创建于：" & Format(Now, "yyyy-MM-dd hh:mm:ss")
                End If
            End If
            myOpenFile.Dispose()
            myOpenFile = Nothing
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Both the attachment name and the file selection must be non-empty before saving.
        If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) Then Return
        If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) Then Return

        ' When CheckEdit2 is on, at least one recipient row must already be picked through
        ' SimpleButton4.
        If CheckEdit2.Checked = True Then
            If ListBoxControl1.Tag Is Nothing OrElse CType(ListBoxControl1.Tag, DataTable).Rows.Count = 0 Then
                MsgBox("请选择要发送给的人！", vbInformation, "系统提示")
                Exit Sub
            End If
        End If

        ' Both buttons stay disabled while the background save runs, which prevents a second save
        ' or a close mid-save; nothing here turns them back on.
        PictureBox2.Visible = True
        SimpleButton1.Enabled = False
        SimpleButton2.Enabled = False
        SimpleButton1.Text = "保存中..."
        Dim myDo As New DatabaseBackDo
        myDo.mType = "myfrmAddFile"
        myDo.mForm = Me
        myDo.startRunBGSearch()
    End Sub

    Public Sub doClose(ByVal sR As String)
        Me.SimpleButton1.Tag = sR
        Me.mOK = True
        Me.Close()
    End Sub

    Public Function doData() As String
        Dim s As String = ""
        Try
            Dim flag As Boolean = True
            ' With a file ID but no document ID, an existing row blocks the insert, but recipients
            ' are still attached to it. Example: mFID="X", mDocID="" and X exists: flag=False,
            ' myID="X", and "X" is returned.
            If mFID <> "" And mDocID = "" Then
                Dim sSQL As String = "select FN_ID from TNB_FILE_NAME where FN_ID='" & mFID.Replace("'", "''") & "'"
                Dim ds As DataSet = AppDB.getDataSet(modBas.sysParams, sSQL, Nothing)
                If ds.Tables(0).Rows.Count > 0 Then
                    flag = False
                End If
            End If
            Dim myID As String = ""
            ' When mDocID is set, myID stays empty and a new GUID is generated, so mFID is
            ' ignored.
            If mDocID = "" Then myID = mFID
            If flag Then
                Dim dsStruct As DataSet = AppDB.GetStruct(modBas.sysParams, "TNB_FILE_NAME", "", Nothing)
                Dim dr As DataRow = dsStruct.Tables(0).NewRow
                If myID = "" Then myID = GetNewGUID()
                dr("FN_ID") = myID
                dr("FN_DOC_ID") = mDocID
                dr("FN_NAME") = TextEdit1.Text.Trim
                dr("FN_REMARK") = MemoEdit1.Text
                dr("FN_TYPE") = ComboBoxEdit1.SelectedIndex.ToString
                ' The creator comes from the second entry of modBas.sysParams.
                dr("FN_CUSER") = modBas.sysParams(1)
                dr("FN_END_DATE") = SpinEdit1.Text
                dsStruct.Tables(0).Rows.Add(dr)
                AppDB.AddNew(modBas.sysParams, dsStruct, Nothing)
            End If

            ' The ID is assigned before recipients are written, so a failure there still returns
            ' it after ShowError; a failure in the first insert returns "".
            s = myID

            If CheckEdit2.Checked = True Then
                Dim myDT As DataTable = ListBoxControl1.Tag
                If myDT.Rows.Count > 0 Then
                    Dim dsStruct As DataSet = AppDB.GetStruct(modBas.sysParams, "TNB_FILE_USER", "", Nothing)
                    For Each aRow As DataRow In CType(ListBoxControl1.Tag, DataTable).Rows
                        Dim dr As DataRow = dsStruct.Tables(0).NewRow
                        dr("FU_ID") = GetNewGUID()
                        dr("FU_FN_ID") = myID
                        dr("FU_USER_ID") = aRow("ID").ToString
                        ' The CheckEdit3 flag applies to every recipient alike.
                        If CheckEdit3.Checked = True Then
                            dr("FU_USE") = "1"
                        Else
                            dr("FU_USE") = "0"
                        End If
                        dsStruct.Tables(0).Rows.Add(dr)
                    Next
                    AppDB.AddNew(modBas.sysParams, dsStruct, Nothing)
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        Return s
    End Function

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit2.CheckedChanged
        ' CheckEdit1 and CheckEdit2 mirror each other; setting one fires the other's handler,
        ' which writes back the value already held, so the chain stops after one round.
        CheckEdit1.Checked = Not CheckEdit2.Checked
        SimpleButton4.Enabled = CheckEdit2.Checked
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        CheckEdit2.Checked = Not CheckEdit1.Checked
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            If CheckEdit2.Checked = True Then
                ' Opens a multi-select data picker modally; mBooOK tells whether the user
                ' confirmed a selection.
                Dim frm As New frmMainData
                frm.Text = "选取数据"
                frm.mUIID = "986aa5b68bbb4fdab61617cf7dcd4a51"
                frm.mOpenType = "new_value"
                frm.mMul = True
                frm.Width = 884
                frm.Height = 462
                frm.MaximizeBox = True
                frm.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
                frm.ShowInTaskbar = False
                frm.mBooDialog = True
                frm.ShowDialog()
                If frm.mBooOK = True Then
                    Dim rowIndices As List(Of Integer) = frm.dataview1.GetSelectedRows.ToList
                    ' Names and IDs are deduplicated separately, then paired by position through
                    ' the counter i in the loop below.
                    Dim tmpName As List(Of String) = (From aData As Integer In rowIndices Select s = frm.dataview1.GetRowCellValue(aData, "用户姓名").ToString).Distinct.ToList
                    Dim tmpID As List(Of String) = (From aData As Integer In rowIndices Select s = frm.dataview1.GetRowCellValue(aData, "USER_ID").ToString).Distinct.ToList
                    Dim myDT As New DataTable
                    ' An existing table is reused, so each new pick is appended to earlier
                    ' recipients.
                    If ListBoxControl1.Tag IsNot Nothing Then
                        myDT = CType(ListBoxControl1.Tag, DataTable)
                    Else
                        myDT.Columns.Add("Name")
                        myDT.Columns.Add("ID")
                    End If
                    Dim i As Integer = 0
                    For Each aStr As String In tmpName
                        Dim dr As DataRow = myDT.NewRow
                        dr("Name") = aStr
                        dr("ID") = tmpID(i)
                        i = i + 1
                        myDT.Rows.Add(dr)
                    Next
                    ' Tag and DataSource point to the same table, so doData and the remove button
                    ' see exactly what is listed.
                    ListBoxControl1.Tag = myDT
                    ListBoxControl1.DataSource = myDT
                    ListBoxControl1.DisplayMember = "Name"
                    LabelControl1.Text = "已选择：" & myDT.Rows.Count.ToString
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Dim myDT As DataTable = ListBoxControl1.Tag
            Dim dr As DataRowView = TryCast(ListBoxControl1.SelectedItem, DataRowView)
            Dim items As DevExpress.XtraEditors.BaseListBoxControl.SelectedItemCollection = ListBoxControl1.SelectedItems
            Dim mName As String = ""
            ' Builds a filter list such as 'Ann','Bob', with apostrophes doubled to suit
            ' DataTable.Select quoting.
            For Each aData As DataRowView In items
                mName &= "'" & aData("Name").ToString.Replace("'", "''") & "',"
            Next
            clearLastDouHao(mName)
            ' Every row whose Name matches a selected name is removed, so duplicate names go
            ' together.
            Dim aRows As DataRow() = myDT.Select("Name in (" & mName & ")")
            For Each aRow As DataRow In aRows
                myDT.Rows.Remove(aRow)
            Next
            ' Resetting DataSource refreshes the list; any exception here, such as no table yet,
            ' is swallowed without a message.
            ListBoxControl1.Tag = myDT
            ListBoxControl1.DataSource = myDT
        Catch ex As Exception

        End Try
    End Sub
End Class
