''' <summary>
''' Checklist of a Kanban task (KanbanTask): the rows are the table KanbanTask puts in
''' GridControl1.Tag (KBL_ID, KBL_CHECKED, KBL_CAPTION); KanbanTask saves them with the task.
''' </summary>
Public Class KanbanChecklist
    ''' <summary>Shows the share of checked rows in the progress bar.</summary>
    Public Sub updateProgress(ByVal sField As String)
        Try
            Dim dt As DataTable = GridControl1.Tag
            If dataview1.Columns("KBL_ID") IsNot Nothing Then dataview1.Columns("KBL_ID").Visible = False
            Dim iChecked As Integer = 0
            For Each dr As DataRow In dt.Rows
                If dr.RowState <> DataRowState.Deleted AndAlso CBool(dr(sField)) Then iChecked += 1
            Next
            If dt.Rows.Count > 0 Then
                ProgressBarControl1.Position = CInt(iChecked * 100 / dt.Rows.Count)
            Else
                ProgressBarControl1.Position = 0
            End If
        Catch ex As Exception
            ShowError(ex, "KanbanChecklist updateProgress", Nothing, False)
        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If TextEdit1.Text.Trim = "" OrElse GridControl1.Tag Is Nothing Then Exit Sub
        Dim dt As DataTable = GridControl1.Tag
        dt.Rows.Add(New Object() {GetNewGUID(), False, TextEdit1.Text.Trim})
        TextEdit1.Text = ""
        updateProgress("KBL_CHECKED")
    End Sub
    Private Sub dataview1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles dataview1.CellValueChanged
        updateProgress("KBL_CHECKED")
    End Sub
End Class
