''' <summary>
''' Series picker of the multi-series chart (UiChartMul double-click): the caller fills
''' ComboBoxEdit1 with the series names; "确定" closes the dialog.
''' </summary>
Public Class frmChartType

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
