''' <summary>
''' "存证" page of frmDoc: the evidence each finished signature left (TNB_SAFE_CODE with SC_FLAG=2):
''' signer, time, signed file and its hashes.
''' </summary>
Public Class SaveEvi
    Public mfrmDoc As frmDoc = Nothing
    Public mSaveEvi As SaveEvi = Nothing

    Public Sub getData_01()
        Dim sSql As String = "SELECT SC_SIGN_NAME, SC_SIGNED_NAME, SC_OK_DATE, SC_FILE_SIGNED, SC_HASH_01, SC_HASH_02 FROM TNB_SAFE_CODE where SC_DOC_ID='" & Replace(mfrmDoc.mCT_ID, "'", "''") & "' and SC_FLAG=2 order by SC_OK_DATE"
        Dim oData As New DatabaseBackDo
        oData.mType = "single_sql_SaveEvi_01"
        oData.mObject = mSaveEvi
        oData.mSql = sSql
        oData.startRunBGSearch()
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            GridControl1.DataSource = ds.Tables(0)
        Catch ex As Exception
            ShowError(ex, "SaveEvi showData_01", Nothing, False)
        End Try
    End Sub
End Class
