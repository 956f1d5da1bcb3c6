Imports DBBase
Imports DevExpress.XtraEditors
''' <summary>
''' frmManage tab "条码输入": the one TNB_BARCODE row of page mUIID that F11 on the data page uses
''' (frmBarcode). frmManage fills the controls; "保存" replaces the page's row.
''' </summary>
Public Class ConfigBarcode
    Public mUIID As String = ""

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Earlier rows of this page are removed first, so repeated saves replace the row.
            AppDB.DelData(sysParams, "TNB_BARCODE", "CB_UIID", mUIID)
            Dim DS As DataSet = AppDB.GetStruct(sysParams, "TNB_BARCODE", "")
            Dim DR As DataRow = DS.Tables(0).NewRow
            DR("CB_ID") = GetNewGUID()
            DR("CB_UIID") = mUIID
            DR("CB_ACTIVE") = getBooleanToYN(CheckEdit1.Checked, False)
            DR("CB_SQL") = MemoEdit1.Text
            ' Read back with CInt by frmManage, so the index is stored as text.
            DR("CB_DOWITH") = IIf(ComboBoxEdit1.SelectedIndex < 0, 0, ComboBoxEdit1.SelectedIndex).ToString
            DS.Tables(0).Rows.Add(DR)
            AppDB.AddNew(sysParams, DS)
            XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
End Class
