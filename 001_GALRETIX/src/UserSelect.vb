' Picks users into ListBoxControl1, which keeps its backing DataTable (Name and ID columns) in its
' Tag so both button handlers work on the same table. CheckEdit1 and CheckEdit2 behave as a
' mutually exclusive pair, and only with CheckEdit2 on can SimpleButton4 open a multi-select
' dialog whose picked rows are appended. SimpleButton3 removes the highlighted entries by name.
' After either change, the row count is written to a tab caption on mfrmAddMsg when that form is
' set.
Imports DevExpress.XtraEditors

Public Class UserSelect
    ''' <summary>
    ''' When this is Nothing, the "已选：" count caption is not updated.
    ''' </summary>
    Public mfrmAddMsg As frmAddMsg = Nothing
    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit2.CheckedChanged
        ' Setting the partner box raises its handler, which writes back the value this box already
        ' holds, so the pair settles without further events.
        CheckEdit1.Checked = Not CheckEdit2.Checked
        SimpleButton4.Enabled = CheckEdit2.Checked
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        CheckEdit2.Checked = Not CheckEdit1.Checked

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            ' With CheckEdit1 chosen instead, the click does nothing.
            If CheckEdit2.Checked Then
                Dim frm As New frmMainData
                With frm
                    .Text = "选取数据"
                    .mUIID = "986aa5b68bbb4fdab61617cf7dcd4a51"
                    .mOpenType = "new_value"
                    .mMul = True
                    .Width = 884
                    .Height = 462
                    .MaximizeBox = True
                    .FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
                    .ShowInTaskbar = False
                    .mBooDialog = True
                    .ShowDialog()
                    ' This is read only after the modal dialog closes; when mBooOK is False, the
                    ' list is left unchanged.
                    If .mBooOK Then
                        Dim lstint = .dataview1.GetSelectedRows.ToList

                        Dim lstname = lstint.Select(Function(x) .dataview1.GetRowCellValue(x, "用户姓名").ToString).Distinct.ToList
                        Dim lstid = lstint.Select(Function(x) .dataview1.GetRowCellValue(x, "USER_ID").ToString).Distinct.ToList
                        Dim dt As DataTable = New DataTable
                        ' The first pick builds a new table, and later picks reuse the Tag table
                        ' so new users are added after earlier ones.
                        If ListBoxControl1.Tag IsNot Nothing Then
                            dt = ListBoxControl1.Tag

                        Else
                            dt.Columns.Add("Name")
                            dt.Columns.Add("ID")
                        End If
                        Dim n As Integer = 0
                        ' Names and IDs are paired by position: with two rows picked, n goes 0
                        ' then 1, so the second name gets lstid(1).
                        For Each item In lstname
                            Dim dr = dt.NewRow
                            dr("Name") = item
                            dr("ID") = lstid(n)
                            n += 1
                            dt.Rows.Add(dr)
                        Next
                        ListBoxControl1.Tag = dt
                        ListBoxControl1.DataSource = dt
                        ListBoxControl1.DisplayMember = "Name"
                        If mfrmAddMsg IsNot Nothing Then
                            mfrmAddMsg.XtraTabPage3.Text = "已选：" & dt.Rows.Count.ToString
                        End If

                    End If
                End With
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            ' Rows removed from this table also leave the list, because the same table is bound as
            ' its DataSource.
            Dim dt As DataTable = ListBoxControl1.Tag
            Dim dr As DataRowView = TryCast(ListBoxControl1.SelectedItem, DataRowView)
            Dim lst = ListBoxControl1.SelectedItems

            Dim strdr As String = ""
            ' Each name is quoted with its apostrophes doubled, so O'Neil becomes 'O''Neil', to
            ' build the IN list for DataTable.Select.
            For Each item As DataRowView In lst
                strdr = strdr & "'" & item("Name").ToString.Replace("'", "''") & "',"
            Next
            clearLastDouHao(strdr)
            ' Matching is by Name, so every row with a selected name is removed, not only the
            ' highlighted row.
            Dim lstdr() As DataRow = dt.Select("Name in (" & strdr & ")")
            For Each drr In lstdr
                dt.Rows.Remove(drr)
            Next
            ListBoxControl1.Tag = dt
            ListBoxControl1.DataSource = dt
            If mfrmAddMsg IsNot Nothing Then
                mfrmAddMsg.XtraTabPage3.Text = "已选：" & dt.Rows.Count.ToString
            End If
        Catch ex As Exception

        End Try

    End Sub

End Class
