''' <summary>
''' Maintains a list of chosen users for the form, with ListBoxControl1.Tag holding a DataTable of
''' Name and ID columns that both button handlers share. SimpleButton4 opens a multi-select data
''' picker and appends the picked users to that table, while SimpleButton3 removes the entries
''' selected in the list box. After each change, the table is rebound to the list box and the label
''' shows the row count.
''' </summary>
Public Class KanbanMember

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            Dim win As New frmMainData

            win.Text = "选取数据"
            win.mUIID = "986aa5b68bbb4fdab61617cf7dcd4a51"
            win.mOpenType = "new_value"
            win.mMul = True
            win.Width = 884
            win.Height = 462

            win.MaximizeBox = True
            win.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
            win.ShowInTaskbar = False
            win.mBooDialog = True

            ' ShowDialog blocks until the picker closes, and mBooOK is read afterwards to tell
            ' whether the selection was confirmed.
            win.ShowDialog()
            If win.mBooOK Then
                Me.SimpleButton4.Tag = ""
                Dim rowIndex As List(Of Integer) = win.dataview1.GetSelectedRows().ToList

                ' Names and IDs are each de-duplicated on their own, then paired by position in
                ' the loop below.
                Dim values As List(Of String) = (From p In rowIndex Select s = win.dataview1.GetRowCellValue(p, "用户姓名").ToString).Distinct.ToList
                Dim ids As List(Of String) = (From p In rowIndex Select s = win.dataview1.GetRowCellValue(p, "USER_ID").ToString).Distinct.ToList

                Dim dt As New DataTable
                ' Reusing the stored table makes new picks accumulate onto earlier ones instead of
                ' replacing them.
                If Me.ListBoxControl1.Tag IsNot Nothing Then
                    dt = Me.ListBoxControl1.Tag
                Else
                    dt.Columns.Add("Name")
                    dt.Columns.Add("ID")
                End If

                Dim index As Integer = 0
                For Each p In values
                    Dim row As DataRow = dt.NewRow
                    row("Name") = p
                    row("ID") = ids(index)
                    index += 1
                    dt.Rows.Add(row)
                Next

                Me.ListBoxControl1.Tag = dt
                Me.ListBoxControl1.DataSource = dt
                Me.ListBoxControl1.DisplayMember = "Name"
                LabelControl1.Text = "已选：" & dt.Rows.Count.ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Me.SimpleButton4.Tag = ""
            Dim dt As DataTable = Me.ListBoxControl1.Tag

            Dim drv As DataRowView = TryCast(Me.ListBoxControl1.SelectedItem, DataRowView)
            Dim drvs As DevExpress.XtraEditors.BaseListBoxControl.SelectedItemCollection = Me.ListBoxControl1.SelectedItems
            Dim aWhere As String = ""
            For Each d As DataRowView In drvs
                ' Each name is quoted and its single quotes are doubled, so O'Neil becomes
                ' 'O''Neil', for the IN filter.
                aWhere = aWhere & "'" & d("Name").ToString().Replace("'", "''") & "',"
            Next
            clearLastDouHao(aWhere)

            Dim rows() As DataRow = dt.Select("Name in (" & aWhere & ")")
            ' Every row with a matching Name is removed, including several rows that share one
            ' name.
            For Each r In rows
                dt.Rows.Remove(r)
            Next
            Me.ListBoxControl1.Tag = dt
            Me.ListBoxControl1.DataSource = dt
            LabelControl1.Text = "已选：" & dt.Rows.Count.ToString
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ListBoxControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxControl1.SelectedIndexChanged

    End Sub
End Class
