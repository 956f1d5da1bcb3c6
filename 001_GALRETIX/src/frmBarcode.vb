Imports DevExpress.XtraEditors
''' <summary>
''' Barcode input of a data page (F11 in frmMainData): mDr is the page's TNB_BARCODE row. Each code
''' scanned into TextEdit1 (ended by Enter) runs CB_SQL with $BARCODE$ set to the code and shows the
''' rows; CB_DOWITH 1 also refreshes the data page.
''' </summary>
Public Class frmBarcode
    Public mfrmMainData As frmMainData = Nothing
    Public mDr As DataRow = Nothing

    Private Sub frmBarcode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If mDr Is Nothing OrElse getBooleanFromYN(mDr("CB_ACTIVE").ToString) = False Then
            XtraMessageBox.Show("当前页面没有启用条码输入！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
        End If
    End Sub

    Private Sub TextEdit1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextEdit1.KeyDown
        Try
            If e.KeyCode <> Keys.Enter Then Exit Sub
            Dim sCode As String = TextEdit1.Text.Trim
            If sCode = "" Then Exit Sub
            Dim sql As String = mDr("CB_SQL").ToString
            sql = Replace(sql, "$BARCODE$", sCode.Replace("'", "''"), 1, -1, CompareMethod.Text)
            sql = getGlobalValue(sql, "")
            LabelControl2.Text = sCode
            TextEdit1.Enabled = False
            Dim doback As New DatabaseBackDo()
            doback.mType = "single_sql_frmBarcode_01"
            doback.mForm = Me
            doback.mSql = sql
            doback.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "frmBarcode", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Result of "single_sql_frmBarcode_01" for the last scanned code.
    ''' </summary>
    Public Sub showData01(ByVal ds As DataSet)
        Try
            TextEdit1.Enabled = True
            TextEdit1.Text = ""
            TextEdit1.Focus()
            GridView1.Columns.Clear()
            If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then
                GridControl1.DataSource = ds.Tables(0)
                GridView1.BestFitColumns()
            Else
                GridControl1.DataSource = Nothing
            End If
            If mDr("CB_DOWITH").ToString = "1" AndAlso mfrmMainData IsNot Nothing Then
                mfrmMainData.NewRefreshData()
            End If
        Catch ex As Exception
            ShowError(ex, "frmBarcode", Me, False)
        End Try
    End Sub
End Class
