' Writes the texts of MemoEdit1, MemoEdit2 and MemoEdit3 into the FD_DO_01, FD_DO_02 and FD_DO_03
' columns of the TNB_FORM_DESIGN row matched by the designer form's mUIID, one
' GetStruct/UpdateData round per column.
Imports DBBase.AppDB
Imports DBBase.localhost
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Public Class FormDos
    ' XtraUserControl
    Public mfrmFormDesign As frmFormDesign = Nothing
    Public Sub saveData()
        Try
            '更新提单前校验内容
            Dim tStruct As DataSet = GetStruct(sysParams, "TNB_FORM_DESIGN", "", Nothing)
            ' This blank row, shaped like the table, carries only the single column the following
            ' UpdateData call names.
            Dim tRow As DataRow = tStruct.Tables(0).NewRow
            tRow.Item("FD_DO_01") = MemoEdit1.Text
            tStruct.Tables(0).Rows.Add(tRow)
            ' Doubling single quotes keeps a UIID such as A'B inside the quoted literal as 'A''B'.
            UpdateData(sysParams, "TNB_FORM_DESIGN", "FD_UIID='" & Replace(mfrmFormDesign.mUIID, "'", "''") & "'", "FD_DO_01,", tStruct, Nothing)
            '更新提单后执行1内容
            Dim tStruct1 As DataSet = GetStruct(sysParams, "TNB_FORM_DESIGN", "", Nothing)
            Dim tRow1 As DataRow = tStruct1.Tables(0).NewRow
            tRow1.Item("FD_DO_02") = MemoEdit2.Text
            tStruct1.Tables(0).Rows.Add(tRow1)
            UpdateData(sysParams, "TNB_FORM_DESIGN", "FD_UIID='" & Replace(mfrmFormDesign.mUIID, "'", "''") & "'", "FD_DO_02,", tStruct1, Nothing)
            '更新提单后执行2内容
            Dim tStruct2 As DataSet = GetStruct(sysParams, "TNB_FORM_DESIGN", "", Nothing)
            Dim tRow2 As DataRow = tStruct2.Tables(0).NewRow
            tRow2.Item("FD_DO_03") = MemoEdit3.Text
            tStruct2.Tables(0).Rows.Add(tRow2)
            UpdateData(sysParams, "TNB_FORM_DESIGN", "FD_UIID='" & Replace(mfrmFormDesign.mUIID, "'", "''") & "'", "FD_DO_03,", tStruct2, Nothing)


            ' Reached only when all three updates return; a throw skips the remaining updates.
            XtraMessageBox.Show("保存完成！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

End Class
