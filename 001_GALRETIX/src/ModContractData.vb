''' <summary>
''' Builds one new row for the TNB_USER_PAY table and saves it. The empty table structure comes from
''' DBBase.AppDB.GetStruct with sysParams, a fresh GUID becomes UP_ID, each argument is copied into
''' the column of the same name, and AddNew writes the dataset. Any exception goes to ShowError
''' instead of being rethrown.
''' </summary>
Module ModContractData

    Public Function addPayData(ByVal UP_TYPE As String, ByVal UP_DAYS As Integer, UP_COUNT As Integer, ByVal UP_REMARK As String, ByVal UP_USER As String, ByVal UP_MONEY As Single, ByVal UP_PAY_TYPE As String, ByVal UP_BILL As String, ByVal UP_FLAG As Integer) As DataSet
        Dim data As DataSet = Nothing
        Try
            Dim ds As DataSet
            Dim dr As DataRow
            ds = DBBase.AppDB.GetStruct(sysParams, "TNB_USER_PAY")
            dr = ds.Tables(0).NewRow
            dr("UP_ID") = GetNewGUID()
            dr("UP_TYPE") = UP_TYPE
            dr("UP_DAYS") = UP_DAYS
            dr("UP_COUNT") = UP_COUNT
            dr("UP_REMARK") = UP_REMARK
            dr("UP_USER") = UP_USER
            dr("UP_MONEY") = UP_MONEY
            dr("UP_PAY_TYPE") = UP_PAY_TYPE
            dr("UP_BILL") = UP_BILL
            dr("UP_FLAG") = UP_FLAG
            ds.Tables(0).Rows.Add(dr)
            DBBase.AppDB.AddNew(sysParams, ds)
        Catch ex As Exception
            ShowError(ex)
        End Try
        Return data
    End Function
End Module
