' Dialog that records a payment: it requires a non-empty value in TextEdit1, maps the checked
' amount and channel options to values, passes them with the trimmed text to addPayData, and sets
' mBooOK so the caller can tell a save happened once the form closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class frmVelmeriaPayOK
    ''' <summary>
    ''' Stays False unless the save path runs, so closing through SimpleButton2 or the window leaves
    ''' it False.
    ''' </summary>
    Public mBooOK As Boolean = False

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If ValidationData.ValidateEmpty(Me.DxErrorProvider1, _
             ValidationData.EnumCheckType.IsNotEmpty, _
             Me.TextEdit1, Me.TextEdit1.Text, True) = False Then
            Exit Sub
        End If
        Dim st_pay_amount As Single = 0.0
        Dim st_int_amount As Integer = 0

        ' Options are tested in order: CheckEdit2 gives 50 and 50, CheckEdit3 gives 100 and 200,
        ' and with none checked both stay 0 and saving still proceeds.
        If Me.CheckEdit1.Checked Then
            st_pay_amount = 30
            st_int_amount = 20
        ElseIf Me.CheckEdit2.Checked Then
            st_pay_amount = 50
            st_int_amount = 50
        ElseIf Me.CheckEdit3.Checked Then
            st_pay_amount = 100
            st_int_amount = 200
        End If
        ' An empty label is passed on when no channel option is checked.
        Dim st_pay_typeX As String = ""
        If Me.CheckEdit5.Checked Then
            st_pay_typeX = "微信"
        ElseIf Me.CheckEdit4.Checked Then
            st_pay_typeX = "支付宝"
        ElseIf Me.CheckEdit6.Checked Then
            st_pay_typeX = "其他"
        End If

        Call addPayData("在线支付", 365, st_int_amount, "", sysParams(1), st_pay_amount, st_pay_typeX, Me.TextEdit1.Text.Trim, 0)
        XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.mBooOK = True
        Me.Close()
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
