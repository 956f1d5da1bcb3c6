''' <summary>
''' 立即购买 (frmStartC): the signing packages and this user's purchases (TNB_USER_PAY). "立即购买"
''' records a payment through frmVelmeriaPayOK as unconfirmed (UP_FLAG=0); only a confirmed row
''' (UP_FLAG=1) counts towards the signings left, so nothing here adds to G_CA_Count.
''' </summary>
Public Class frmVelmeriaPay
    Private Sub frmVelmeriaPay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        getData_01()
    End Sub
    Private Sub getData_01()
        Try
            Dim ds As DataSet = AppDB.getDataSet(sysParams, "SELECT UP_TYPE, UP_COUNT, UP_MONEY, UP_PAY_TYPE, UP_BILL, UP_FLAG, UP_DAYS FROM TNB_USER_PAY where UP_USER='" & Replace(sysParams(1), "'", "''") & "'", G_WS)
            Dim dt As DataTable = ds.Tables(0)
            dt.Columns.Add("STATE", GetType(String))
            For Each dr As DataRow In dt.Rows
                dr("STATE") = If(dr("UP_FLAG").ToString = "1", "已到账", "待确认")
            Next
            GridControl1.DataSource = dt
            If G_CA_Count = -1 Then
                LabelControl2.Text = "剩余合同签署份数: 未购买"
            Else
                LabelControl2.Text = "剩余合同签署份数: " & G_CA_Count.ToString
            End If
        Catch ex As Exception
            ShowError(ex, "frmVelmeriaPay getData_01", Me, False)
        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim mF As New frmVelmeriaPayOK
        mF.ShowDialog()
        If mF.mBooOK Then getData_01()
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
