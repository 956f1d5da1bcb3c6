''' <summary>
''' AppDB gives the rest of the program one set of shared calls to insert, update, query, delete and
''' execute SQL, choosing per call between local database access through DBUtil and a remote
''' localhost.WebService proxy. The choice is read from sysParams(6): "0" means local, and any other
''' value means remote, in which case sysParams(7) is stored in the web service setting before a
''' proxy is created. Most methods take an optional ByRef WS; when it is Nothing a proxy is built
''' and handed back through it, so a caller passing the same variable to later calls reuses one
''' proxy. Inserts and updates follow one pattern: load a table into a DataSet by a SELECT (an empty
''' one via "where 1=2" for inserts), change rows in memory from "field〓value" strings, then pass
''' the DataSet to CommonManipulate to write it back. Most failures are logged through
''' ApplicationLog and rethrown as ACException, and when sysParams(9) is "R" several methods also
''' write the executed SQL to sql.txt.
''' </summary>
Public Class AppDB


#Region "Insert"
    ''' <summary>
    ''' 添加新的行
    ''' </summary>
    ''' <param name="sysParams"></param>
    ''' <param name="Table">表名</param>
    ''' <param name="Key">主键</param>
    ''' <param name="FieldAndValue">更新的字段〓字段值</param>
    ''' <param name="BooSure">是否确认提交</param>
    ''' <param name="WS">WebSerivce对象</param>
    ''' <returns>更新过后的数据集</returns>
    ''' <remarks></remarks>
    Public Shared Function AddNew(ByVal sysParams As String(), ByVal Table As String, ByVal Key As String, ByVal FieldAndValue As String(), Optional ByVal BooSure As Boolean = True, Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Builds one new row for Table and, when BooSure is True, saves it at once. With BooSure
        ' False the unsaved DataSet is returned, so the caller can add more or save later through
        ' CommonManipulate or AddNew(sysParams, ds). Each FieldAndValue item has the form
        ' "Field〓Value"; items that are Nothing or lack the separator are skipped. Example:
        ' {"Code〓A01", "Qty〓5"} with Key "ID" gives a row with a generated ID, Code "A01" and Qty
        ' "5", which the DataRow converts to each column's type.
        Try
            Dim ds As DataSet = Nothing
            Select Case sysParams(6)
                Case "0" '本地处理
                    ' Selecting with "where 1=2" returns no rows but still fills the table schema,
                    ' so NewRow below has every column of Table ready to be set.
                    ds = DBUtil.GetDataSetTable(sysParams, "select * from " & Table & " where 1=2", Table)
                Case Else '远程处理
                    If WS Is Nothing Then
                        ' The setting must be written before the proxy is constructed, because the
                        ' generated web reference reads its address from it; the remote branch
                        ' therefore depends on sysParams(7) holding the service address.
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetTable(sysParams, "select * from " & Table & " where 1=2", Table)
                        ' Returning the new proxy through the ByRef WS lets the save step below,
                        ' and later calls by the caller, reuse it instead of building another.
                        WS = myWS
                    Else
                        ds = WS.GetDataSetTable(sysParams, "select * from " & Table & " where 1=2", Table)
                    End If
            End Select
            Dim dr As DataRow
            dr = ds.Tables(0).NewRow
            Dim arrKey As String()
            Dim i As Integer
            ' Keys are generated only when Key contains no comma, so in this overload just a
            ' single key field is filled. A value such as "ID1,ID2" leaves every key column for
            ' the caller to set through FieldAndValue; for a single name the Split yields one
            ' element.
            If Key <> "" Then
                If Key.IndexOf(",") = -1 Then
                    arrKey = Key.Split(",")
                    For i = 0 To arrKey.Length - 1
                        If arrKey(i) <> "" Then
                            ' IDGenerator.GenerateID supplies the value for the named key column;
                            ' a clash on save is handled in the Catch below.
                            dr(arrKey(i)) = IDGenerator.GenerateID(sysParams, arrKey(i))
                        End If
                    Next
                End If
            End If
            For Each strS As String In FieldAndValue
                If (Not strS Is Nothing) Then
                    If strS.Contains("〓") Then
                        ' Split on 〓 keeps only the text between the first and any second
                        ' separator as the value: "Note〓a〓b" sets Note to "a". A field name that
                        ' is not in the table makes Item throw, which ends in the Catch.
                        Dim arrSS As String() = strS.Split("〓")
                        dr.Item(arrSS(0)) = arrSS(1)
                    End If
                End If
            Next
            ' The row only becomes part of the table here; until Rows.Add, CommonManipulate would
            ' not see it.
            ds.Tables(0).Rows.Add(dr)
            ' With BooSure False nothing is written to the database, and the returned row already
            ' carries its generated key values, so the caller can still change it before saving.
            If BooSure Then
                ' Same local/remote choice as the load step; WS may already hold the proxy created
                ' there.
                Select Case sysParams(6)
                    Case "0" '本地处理
                        Call DBUtil.CommonManipulate(sysParams, ds)
                    Case Else '远程处理
                        If WS Is Nothing Then
                            My.Settings.DBBase_localhost_WebService = sysParams(7)
                            Dim myWS As New localhost.WebService
                            myWS.CommonManipulate(sysParams, ds)
                            WS = myWS
                        Else
                            WS.CommonManipulate(sysParams, ds)
                        End If
                End Select
            End If
            Return ds
        Catch ex As Exception
            Dim strFn As String = "Public Shared Function AddNew(ByVal sysParams As String(), ByVal Table As String, ByVal Key As String, ByVal FieldAndValue As String(), Optional ByVal BooSure As Boolean = True) As DataSet"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            ' When the failure message mentions PRIMARY KEY, DoWithTIDF sets the TIDF counter for
            ' this table and key to the number in the highest existing key before the error is
            ' rethrown, and the message asks the user to retry.
            If ex.Message.IndexOf("PRIMARY KEY") > -1 Then
                Call DoWithTIDF(sysParams, Table, Key)
            End If
            Throw New ACException(ex.Message & ControlChars.CrLf & ControlChars.CrLf & "系统已处理，请重试！")
        End Try
    End Function
    ''' <summary>
    ''' 添加新的行
    ''' </summary>
    ''' <param name="sysParams"></param>
    ''' <param name="Table">表名</param>
    ''' <param name="Key">主键</param>
    ''' <param name="FieldAndValue">更新的字段及值</param>
    ''' <param name="BooSure">是否确认提交</param>
    ''' <param name="WS">WebSerivce对象</param>
    ''' <returns>更新过后的数据集</returns>
    ''' <remarks>表示多行的添加</remarks>
    Public Shared Function AddNew(ByVal sysParams As String(), ByVal Table As String, ByVal Key As String, ByVal FieldAndValue As String(,), Optional ByVal BooSure As Boolean = True, Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Multi-row insert: FieldAndValue(i, j) holds cell j of row i, each cell in the form
        ' "Field〓Value". Every row gets its own generated values for all key fields listed in Key,
        ' and rows with no cell containing 〓 are not added. Example: the 2×2 array
        ' {{"Code〓A","Qty〓1"},{"Code〓B",Nothing}} adds two rows, the second with only Code set.
        Try
            Dim ds As DataSet = Nothing
            Select Case sysParams(6)
                Case "0" '本地处理
                    ds = DBUtil.GetDataSetTable(sysParams, "select * from " & Table & " where 1=2", Table)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetTable(sysParams, "select * from " & Table & " where 1=2", Table)
                        WS = myWS
                    Else
                        ds = WS.GetDataSetTable(sysParams, "select * from " & Table & " where 1=2", Table)
                    End If
            End Select
            Dim dr As DataRow
            dr = Nothing
            ' GetUpperBound(0) is the last row index, so a 3×4 array gives i = 0..2.
            For i As Integer = 0 To FieldAndValue.GetUpperBound(0)
                Try
                    dr = ds.Tables(0).NewRow
                    If Key <> "" Then
                        ' Unlike the single-row overload, Key may list several fields here:
                        ' "ID,LineID" generates a value for each, and empty entries such as the
                        ' one after the trailing comma in "ID," are skipped.
                        Dim arrKey As String() = Key.Split(",")
                        For InsubKey As Integer = 0 To arrKey.Length - 1
                            If arrKey(InsubKey) <> "" Then
                                dr(arrKey(InsubKey)) = IDGenerator.GenerateID(sysParams, arrKey(InsubKey))
                            End If
                        Next
                    End If
                    ' bool records whether any cell of this row was applied, so an all-empty row
                    ' of the array is dropped rather than saved with only generated keys.
                    Dim bool As Boolean = False
                    For j As Integer = 0 To FieldAndValue.GetUpperBound(1)
                        If Not FieldAndValue(i, j) Is Nothing Then
                            Dim strTemp As String = FieldAndValue(i, j)
                            If Not (strTemp Is Nothing) Then
                                If strTemp.Contains("〓") Then
                                    Dim arrTemp As String() = strTemp.Split("〓")
                                    ' The field name is trimmed here, so "Code 〓A" still sets
                                    ' Code.
                                    dr.Item(arrTemp(0).Trim) = arrTemp(1)
                                    bool = True
                                End If
                            End If
                        End If
                    Next
                    If bool Then
                        If Not dr Is Nothing Then
                            ds.Tables(0).Rows.Add(dr)
                        End If
                    End If
                Catch ex As Exception
                    ' A failure on any row is logged and rethrown at once, so later rows are never
                    ' built and nothing has been saved yet. The message is kept, so the outer
                    ' Catch logs it again and can still run the PRIMARY KEY handling.
                    Dim strFn As String = "00010101 ds.Tables(0).Rows.Add(dr) error"
                    ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
                    Throw New ACException(ex.Message)
                End Try
            Next
            ' BooSure False returns all built rows unsaved for a later CommonManipulate call.
            If BooSure Then
                Select Case sysParams(6)
                    Case "0" '本地处理
                        Call DBUtil.CommonManipulate(sysParams, ds)
                    Case Else '远程处理
                        If WS Is Nothing Then
                            My.Settings.DBBase_localhost_WebService = sysParams(7)
                            Dim myWS As New localhost.WebService
                            myWS.CommonManipulate(sysParams, ds)
                            WS = myWS
                        Else
                            WS.CommonManipulate(sysParams, ds)
                        End If
                End Select
            End If
            Return ds
        Catch ex As Exception
            Dim strFn As String = "Public Shared Function AddNew(ByVal sysParams As String(), ByVal Table As String, ByVal Key As String, ByVal FieldAndValue As String(,), Optional ByVal BooSure As Boolean = True) As DataSet"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            If ex.Message.IndexOf("PRIMARY KEY") > -1 Then
                Call DoWithTIDF(sysParams, Table, Key)
            End If
            Throw New ACException(ex.Message & ControlChars.CrLf & ControlChars.CrLf & "系统已处理，请重试！")
        End Try
    End Function

    ''' <summary>
    ''' 添加新的行
    ''' </summary>
    ''' <param name="sysParams"></param>
    ''' <param name="Table">表名</param>
    ''' <param name="Key">主键</param>
    ''' <param name="FieldAndValue">更新的字段及值</param>
    ''' <param name="BooSure">是否确认提交</param>
    ''' <param name="WS">WebSerivce对象</param>
    ''' <returns>更新过后的数据集</returns>
    ''' <remarks>表示多行的添加</remarks>
    Public Shared Function AddNewReDim(ByVal sysParams As String(), ByVal Table As String, ByVal Key As String, ByVal FieldAndValue As String(,), Optional ByVal BooSure As Boolean = True, Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Same as the multi-row AddNew, but with the array transposed: FieldAndValue(j, i) holds
        ' field j of row i, so the first dimension counts fields and the second counts rows. With
        ' this layout ReDim Preserve, which can only resize the last dimension, can grow the
        ' number of rows. Example: FieldAndValue(1, 2) holds 2 fields for 3 rows, and the loop
        ' adds up to three rows.
        Try
            Dim ds As DataSet = Nothing
            Select Case sysParams(6)
                Case "0" '本地处理
                    ds = DBUtil.GetDataSetTable(sysParams, "select * from " & Table & " where 1=2", Table)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetTable(sysParams, "select * from " & Table & " where 1=2", Table)
                        WS = myWS
                    Else
                        ds = WS.GetDataSetTable(sysParams, "select * from " & Table & " where 1=2", Table)
                    End If
            End Select
            Dim dr As DataRow
            dr = Nothing

            ' GetUpperBound(1) is the last row index in this layout; with FieldAndValue(1, 2), i
            ' runs 0..2.
            For i As Integer = 0 To FieldAndValue.GetUpperBound(1)
                Try
                    dr = ds.Tables(0).NewRow
                    If Key <> "" Then
                        Dim arrKey As String() = Key.Split(",")

                        For InsubKey As Integer = 0 To arrKey.Length - 1
                            If arrKey(InsubKey) <> "" Then
                                dr(arrKey(InsubKey)) = IDGenerator.GenerateID(sysParams, arrKey(InsubKey))
                            End If

                        Next
                    End If
                    Dim bool As Boolean = False
                    ' The inner loop walks the fields of row i down the first dimension, reading
                    ' FieldAndValue(j, i).
                    For j As Integer = 0 To FieldAndValue.GetUpperBound(0)
                        If Not FieldAndValue(j, i) Is Nothing Then
                            Dim strTemp As String = FieldAndValue(j, i)
                            If Not (strTemp Is Nothing) Then
                                If strTemp.Contains("〓") Then
                                    Dim arrTemp As String() = strTemp.Split("〓")
                                    dr.Item(arrTemp(0).Trim) = arrTemp(1)
                                    bool = True
                                End If
                            End If
                        End If
                    Next
                    If bool Then
                        If Not dr Is Nothing Then
                            ds.Tables(0).Rows.Add(dr)
                        End If
                    End If
                Catch ex As Exception
                    Dim strFn As String = "00010101 ds.Tables(0).Rows.Add(dr) error"
                    ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
                    Throw New ACException(ex.Message)
                End Try
            Next
            If BooSure Then
                Select Case sysParams(6)
                    Case "0" '本地处理
                        Call DBUtil.CommonManipulate(sysParams, ds)
                    Case Else '远程处理
                        If WS Is Nothing Then
                            My.Settings.DBBase_localhost_WebService = sysParams(7)
                            Dim myWS As New localhost.WebService
                            myWS.CommonManipulate(sysParams, ds)
                            WS = myWS
                        Else
                            WS.CommonManipulate(sysParams, ds)
                        End If
                End Select
            End If
            Return ds
        Catch ex As Exception
            ' The logged signature text names AddNew, so log entries from this method read like
            ' those of the multi-row AddNew.
            Dim strFn As String = "Public Shared Function AddNew(ByVal sysParams As String(), ByVal Table As String, ByVal Key As String, ByVal FieldAndValue As String(,), Optional ByVal BooSure As Boolean = True) As DataSet"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            If ex.Message.IndexOf("PRIMARY KEY") > -1 Then
                Call DoWithTIDF(sysParams, Table, Key)
            End If
            Throw New ACException(ex.Message & ControlChars.CrLf & ControlChars.CrLf & "系统已处理，请重试！")
        End Try
    End Function

    ''' <summary>
    ''' ID 重置
    ''' </summary>
    ''' <param name="sysParams"></param>
    ''' <param name="Table"></param>
    ''' <param name="Key"></param>
    ''' <remarks></remarks>
    Public Shared Function DoWithTIDF(ByVal sysParams As String(), ByVal Table As String, ByVal Key As String) As DataSet
        ' Resets the TIDF counter after a key clash. It reads the highest value of Key in Table,
        ' strips it to its digits and writes that number to the TIDF row for this column, site
        ' sysParams(0) and table. Example: if the top key is "SO000123", GetNumbers gives
        ' "000123", CLng gives 123, and the update sets idf_value=123. Returns the DataSet of the
        ' top-key query; with an empty table nothing is updated.
        Try
            ' For a text key, DESC compares as text, so the row picked is the highest string:
            ' "SO9" sorts above "SO10".
            Dim sSQL As String = "select  TOP 1 " & Key & " from " & Table & " order by " & Key & " DESC"
            Dim ds As DataSet = getDataSet(sysParams, sSQL)
            If ds.Tables(0).Rows.Count > 0 Then
                ' A key with no digits yields an empty string, which CLng cannot convert, so the
                ' Catch logs and rethrows.
                Dim myNumber As Long = CLng(GetNumbers(ds.Tables(0).Rows(0)(Key).ToString))
                Dim sSQL1 As String = "update TIDF set idf_value=" & myNumber & " where idf_col ='" & Key & "' and idf_site='" & sysParams(0) & "' and idf_table='" & Table & "'"
                ' Goes through this class's ExecuteSql, so the update follows the same
                ' local/remote choice, building a fresh proxy in remote mode.
                ExecuteSql(sysParams, sSQL1)
            End If
            Return ds
        Catch ex As Exception
            Dim strFn As String = "   Private Function DoWithTIDF(ByVal sysParams As String(), ByVal Table As String, ByVal Key As String) As DataSet"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function
    '取出指定字符串中的数字，按出现顺序返回
    Private Shared Function GetNumbers(ByVal p_str As String) As String
        ' Keeps only characters for which Char.IsNumber is true, in their original order: "A1-B23"
        ' gives "123". An empty or whitespace-only string gives "0".
        Dim result As String = String.Empty
        If p_str Is Nothing OrElse p_str.Trim = "" Then result = "0"
        For Each word As Char In p_str
            If Char.IsNumber(word) Then
                result += word.ToString()
            End If
        Next
        Return result
    End Function
    ''' <summary>
    ''' 添加新的行
    ''' </summary>
    ''' <param name="sysParams"></param>
    ''' <param name="ds">DataSet对象</param>
    ''' <param name="WS">WebSerivce对象</param>
    ''' <returns>更新过后的数据集</returns>
    ''' <remarks></remarks>
    Public Shared Function AddNew(ByVal sysParams As String(), ByVal ds As DataSet, Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Saves a DataSet the caller already built or edited, for example one returned by AddNew
        ' with BooSure False; the same object is returned.
        Try
            Select Case sysParams(6)
                Case "0" '本地处理
                    Call DBUtil.CommonManipulate(sysParams, ds)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        myWS.CommonManipulate(sysParams, ds)
                        WS = myWS
                    Else
                        WS.CommonManipulate(sysParams, ds)
                    End If
            End Select
            Return ds
        Catch ex As Exception
            Dim strFn As String = "Public Shared Function AddNew(ByVal sysParams As String(), ByVal ds As DataSet) As DataSet"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function
#End Region

#Region "Update"

    ''' <summary>
    ''' 更新数据
    ''' </summary>
    ''' <param name="sysParams">数组对象</param>
    ''' <param name="Table">表名</param>
    ''' <param name="KeyField">Key 字段</param>
    ''' <param name="KeyValue">Key 值</param>
    ''' <param name="KeyBooNumber">Key 值是数字类型还是字符串类型</param>
    ''' <param name="FieldAndValue">更新的字段〓字段值</param>
    ''' <returns>更新过后的数据集</returns>
    ''' <remarks></remarks>
    Public Shared Function UpdateData(ByVal sysParams As String(), ByVal Table As String, ByVal KeyField As String, ByVal KeyValue As String, ByVal KeyBooNumber As Boolean, ByVal FieldAndValue As String(), Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Updates the first row whose KeyField equals KeyValue. KeyBooNumber picks FldNumber or
        ' FldString for the key Field, which is passed with the value to BuildSql.BuildAndSqlWhere
        ' to form the WHERE text. FieldAndValue items use "Field〓Value" as in AddNew. When no row
        ' matches, nothing is saved and the empty DataSet is returned.
        Try
            Dim fc As New FieldCollection
            Dim fd As Field
            fd = New Field
            fd.FldName = KeyField
            If KeyBooNumber = False Then
                fd.FldDataType = FieldDataType.FldString
            Else
                fd.FldDataType = FieldDataType.FldNumber
            End If
            fd.FldValue = KeyValue
            fc.Add(fd)
            Dim sqlWhere As String = BuildSql.BuildAndSqlWhere(sysParams, fc)
            Dim sql As String = "select * from " & Table & " WHERE " & sqlWhere
            Dim ds As DataSet
            Select Case sysParams(6)
                Case "0" '本地处理
                    ds = DBUtil.GetDataSetTable(sysParams, sql, Table)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetTable(sysParams, sql, Table)
                        WS = myWS
                    Else
                        ds = WS.GetDataSetTable(sysParams, sql, Table)
                    End If
            End Select
            ' Only Rows(0) is changed, even if the key matches several rows.
            If ds.Tables(0).Rows.Count > 0 Then
                ' BeginEdit and EndEdit group the assignments into one edit of the row, which then
                ' counts as modified when CommonManipulate writes it.
                ds.Tables(0).Rows(0).BeginEdit()
                For Each s1 As String In FieldAndValue
                    If Not (s1 Is Nothing) Then
                        If s1.Contains("〓") Then
                            Dim ss As String() = s1.Split("〓")
                            ds.Tables(0).Rows(0).Item(ss(0)) = ss(1)
                        End If
                    End If
                Next
                ds.Tables(0).Rows(0).EndEdit()
                Select Case sysParams(6)
                    Case "0" '本地处理
                        Call DBUtil.CommonManipulate(sysParams, ds)
                    Case Else '远程处理
                        If WS Is Nothing Then
                            My.Settings.DBBase_localhost_WebService = sysParams(7)
                            Dim myWS As New localhost.WebService
                            myWS.CommonManipulate(sysParams, ds)
                            WS = myWS
                        Else
                            WS.CommonManipulate(sysParams, ds)
                        End If
                End Select
            End If
            Return ds
        Catch ex As Exception
            Dim strFn As String = "DataSet UpdateData"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Writes a DataSet's pending changes, through DBUtil.CommonManipulate locally or the web
    ''' service remotely, and returns the same DataSet object; whatever the remote call returns is
    ''' not used. The other save steps in this class use the same two calls.
    ''' </summary>
    Public Shared Function CommonManipulate(ByVal sysParams As String(), ByVal ds As DataSet, Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        Try
            Select Case sysParams(6)
                Case "0" '本地处理
                    Call DBUtil.CommonManipulate(sysParams, ds)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        myWS.CommonManipulate(sysParams, ds)
                        WS = myWS
                    Else
                        WS.CommonManipulate(sysParams, ds)
                    End If
            End Select
            Return ds
        Catch ex As Exception
            Dim strFn As String = " Public Shared Function UpdateData(ByVal sysParams As String(), ByVal ds As DataSet) As DataSet"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' 更新数据
    ''' </summary>
    ''' <param name="sysParams">数组对象</param>
    ''' <param name="Table">表名</param>
    ''' <param name="Query">查询语句</param>
    ''' <param name="FieldAndValue">更新的字段〓字段值</param>
    ''' <returns>更新过后的数据集</returns>
    ''' <remarks></remarks>
    Public Shared Function UpdateData(ByVal sysParams As String(), ByVal Table As String, ByVal Query As String, ByVal FieldAndValue As String(), Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Updates the first row selected by the raw WHERE text Query, which is used as given. A
        ' blank Query selects the whole table, and the row changed is then whichever the database
        ' returns first. Example: Query "Code='A01'" with {"Qty〓7"} sets Qty to 7 on the first
        ' matching row and saves it.
        Try
            Dim sql As String = ""
            If Query.Trim <> "" Then
                sql = "select * from " & Table & " WHERE " & Query
            Else
                sql = "select * from " & Table
            End If
            Dim ds As DataSet = Nothing
            Select Case sysParams(6)
                Case "0" '本地处理
                    ds = DBUtil.GetDataSetTable(sysParams, sql, Table)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetTable(sysParams, sql, Table)
                        WS = myWS
                    Else
                        ds = WS.GetDataSetTable(sysParams, sql, Table)
                    End If
            End Select
            ' Only the first returned row is edited, as in the key-based overload.
            If ds.Tables(0).Rows.Count > 0 Then
                ds.Tables(0).Rows(0).BeginEdit()
                For Each s1 As String In FieldAndValue
                    If Not (s1 Is Nothing) Then
                        If s1.Contains("〓") Then
                            Dim ss As String() = s1.Split("〓")
                            ds.Tables(0).Rows(0).Item(ss(0)) = ss(1)
                        End If
                    End If
                Next
                ds.Tables(0).Rows(0).EndEdit()
                Select Case sysParams(6)
                    Case "0" '本地处理
                        Call DBUtil.CommonManipulate(sysParams, ds)
                    Case Else '远程处理
                        If WS Is Nothing Then
                            My.Settings.DBBase_localhost_WebService = sysParams(7)
                            Dim myWS As New localhost.WebService
                            myWS.CommonManipulate(sysParams, ds)
                            WS = myWS
                        Else
                            WS.CommonManipulate(sysParams, ds)
                        End If
                End Select
            End If
            Return ds
        Catch ex As Exception
            Dim strFn As String = "DataSet UpdateData"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 更新数据
    ''' </summary>
    ''' <param name="sysParams"></param>
    ''' <param name="Table"></param>
    ''' <param name="fc"></param>
    ''' <param name="FieldAndValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function UpdateData(ByVal sysParams As String(), ByVal Table As String, ByVal fc As FieldCollection, ByVal FieldAndValue As String(), Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Same as the key overload, but the WHERE text is built from a caller-built
        ' FieldCollection by BuildSql.BuildAndSqlWhere, so several fields can take part in the
        ' match. Only the first returned row is changed and saved; with no match the DataSet is
        ' returned unsaved.
        Try
            Dim sqlWhere As String = BuildSql.BuildAndSqlWhere(sysParams, fc)
            Dim sql As String = "select * from " & Table & " WHERE " & sqlWhere
            Dim dsR As DataSet = Nothing
            Select Case sysParams(6)
                Case "0" '本地处理
                    dsR = DBUtil.GetDataSetTable(sysParams, sql, Table)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        dsR = myWS.GetDataSetTable(sysParams, sql, Table)
                        WS = myWS
                    Else
                        dsR = WS.GetDataSetTable(sysParams, sql, Table)
                    End If
            End Select
            If dsR.Tables(0).Rows.Count > 0 Then
                dsR.Tables(0).Rows(0).BeginEdit()
                For Each s1 As String In FieldAndValue
                    If Not (s1 Is Nothing) Then
                        If s1.Contains("〓") Then
                            Dim ss As String() = s1.Split("〓")
                            dsR.Tables(0).Rows(0).Item(ss(0)) = ss(1)
                        End If
                    End If
                Next
                dsR.Tables(0).Rows(0).EndEdit()
                Select Case sysParams(6)
                    Case "0" '本地处理
                        Call DBUtil.CommonManipulate(sysParams, dsR)
                    Case Else '远程处理
                        If WS Is Nothing Then
                            My.Settings.DBBase_localhost_WebService = sysParams(7)
                            Dim myWS As New localhost.WebService
                            myWS.CommonManipulate(sysParams, dsR)
                            WS = myWS
                        Else
                            WS.CommonManipulate(sysParams, dsR)
                        End If
                End Select
            End If
            Return dsR
        Catch ex As Exception
            Dim strFn As String = "DataSet UpdateData"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' 批量更新
    ''' </summary>
    ''' <param name="sysParams">数组对象</param>
    ''' <param name="Table">表名</param>
    ''' <param name="sqlWhere">sql 语句</param>
    ''' <param name="sFields">需要更新的字段 eg: UpdFields = "FieldsID,FieldsValue,"</param>
    ''' <param name="dsV">存放要更新的数据的dataset</param>
    ''' <returns>更新过后的数据集</returns>
    ''' <remarks></remarks>
    Public Shared Function UpdateData(ByVal sysParams As String(), ByVal Table As String, ByVal sqlWhere As String, ByVal sFields As String, ByVal dsV As DataSet, Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Copies chosen columns from the first row of dsV onto the first row selected by sqlWhere,
        ' then saves. sFields lists column names each followed by a comma, including the last:
        ' "Qty,Price," copies Qty and Price, while "Qty,Price" copies only Qty. Matching ignores
        ' case and is a substring test on the list. Names in sFields that dsV lacks are never
        ' looked at, since the loop runs over dsV's columns.
        Try
            Dim sql As String = "select * from " & Table & " WHERE " & sqlWhere
            Dim ds As DataSet = Nothing
            Select Case sysParams(6)
                Case "0" '本地处理
                    ds = DBUtil.GetDataSetTable(sysParams, sql, Table)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetTable(sysParams, sql, Table)
                        WS = myWS
                    Else
                        ds = WS.GetDataSetTable(sysParams, sql, Table)
                    End If
            End Select
            If ds.Tables(0).Rows.Count > 0 Then
                ds.Tables(0).Rows(0).BeginEdit()
                For Each col As DataColumn In dsV.Tables(0).Columns
                    If sFields.ToUpper.Contains(col.ColumnName.ToUpper & ",") Then
                        ' dsV must have at least one row; its first row is the only source read.
                        ds.Tables(0).Rows(0).Item(col.ColumnName) = dsV.Tables(0).Rows(0).Item(col.ColumnName)
                    End If
                Next
                ds.Tables(0).Rows(0).EndEdit()
                Select Case sysParams(6)
                    Case "0" '本地处理
                        Call DBUtil.CommonManipulate(sysParams, ds)
                    Case Else '远程处理
                        If WS Is Nothing Then
                            My.Settings.DBBase_localhost_WebService = sysParams(7)
                            Dim myWS As New localhost.WebService
                            myWS.CommonManipulate(sysParams, ds)
                            WS = myWS
                        Else
                            WS.CommonManipulate(sysParams, ds)
                        End If
                End Select
            End If
            Return ds
        Catch ex As Exception
            Dim strFn As String = "DataSet UpdateData"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function
#End Region


    ''' <summary>
    ''' 根据Sql语句查询数据
    ''' </summary>
    ''' <param name="sysParams"></param>
    ''' <param name="SQL"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getDataSet(ByVal sysParams As String(), ByVal SQL As String, Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Runs a SELECT and returns its DataSet, locally via DBUtil.GetDataSetSql or remotely via
        ' the web service. The SQL is written to sql.txt only after the query succeeded and only
        ' when sysParams(9) is "R"; a failure while logging is ignored, so it cannot fail the
        ' query. Query errors are rethrown as ACException without an ApplicationLog entry.
        Dim ds As DataSet = Nothing
        Try
            Select Case sysParams(6)
                Case "0" '本地处理
                    ds = DBUtil.GetDataSetSql(sysParams, SQL)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetSql(sysParams, SQL)
                        WS = myWS
                    Else
                        ds = WS.GetDataSetSql(sysParams, SQL)
                    End If
            End Select
            Try
                If sysParams(9) = "R" Then
                    ApplicationLog.WriteSqlToFile(sysParams, "sql.txt", DateAndTime.Now.ToString & ControlChars.CrLf & SQL)
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Throw New ACException(ex.Message)
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' 根据Sql语句查询数据
    ''' </summary>
    ''' <param name="sysParams"></param>
    ''' <param name="SQL"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getMulDataSet(ByVal sysParams As String(), ByVal SQL As String, ByVal TABLE As String, Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        ' Same as getDataSet, but TABLE is passed as well: locally to DBUtil.GetDataSetSql,
        ' remotely to the web service's GetDataSetMulSql.
        Dim ds As DataSet = Nothing
        Try
            Select Case sysParams(6)
                Case "0" '本地处理
                    ds = DBUtil.GetDataSetSql(sysParams, SQL, TABLE)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetMulSql(sysParams, SQL, TABLE)
                        WS = myWS
                    Else
                        ds = WS.GetDataSetMulSql(sysParams, SQL, TABLE)
                    End If
            End Select
            Try
                If sysParams(9) = "R" Then
                    ApplicationLog.WriteSqlToFile(sysParams, "sql.txt", DateAndTime.Now.ToString & ControlChars.CrLf & SQL)
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Throw New ACException(ex.Message)
        End Try
        Return ds
    End Function


#Region "Query"
    ''' <summary>
    ''' Returns a table's structure with no rows via "where 1=2" when Sql is empty; a non-empty Sql
    ''' is run instead, and its result is loaded under the name strTable.
    ''' </summary>
    Public Shared Function GetStruct(ByVal sysParams As String(), ByVal strTable As String, Optional ByVal Sql As String = "", Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        Dim sql1 As String = ""
        If Sql = "" Then
            sql1 = "select * from " & strTable & " WHERE 1=2"
        Else
            sql1 = Sql

        End If
        Dim ds As DataSet = Nothing
        Try
            Select Case sysParams(6)
                Case "0" '本地处理
                    ds = DBUtil.GetDataSetTable(sysParams, sql1, strTable)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetTable(sysParams, sql1, strTable)
                        WS = myWS
                    Else
                        ds = WS.GetDataSetTable(sysParams, sql1, strTable)
                    End If
            End Select
        Catch ex As Exception
            Dim strFn As String = "GetStruct"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Builds a SELECT from parts and does not pass errors on. On any error the message is written
    ''' to sql.txt when sysParams(9) is "R", and the DataSet created at the start is returned, which
    ''' then holds no table. Example: sql "", tTable "Item", strQuery "Qty&gt;0", strFieldName
    ''' "Code" and strFieldValue "Name" give "select Code,Name from Item where Qty&gt;0".
    ''' </summary>
    Public Shared Function getDataSet(ByVal sysParams As String(), ByVal sql As String, ByVal tTable As Object, Optional ByVal strQuery As String = "", Optional ByVal strFieldName As String = "", Optional ByVal strFieldValue As String = "", Optional ByRef WS As localhost.WebService = Nothing) As DataSet
        Dim ds As New DataSet
        Try
            Dim tField As String = ""
            If strFieldName <> "" Then tField = strFieldName
            If strFieldValue <> "" Then
                If tField <> "" Then tField = tField & "," & strFieldValue Else tField = strFieldValue
            End If
            ' A caller-given sql still gets " where " and strQuery appended, so it must not
            ' already contain a WHERE when strQuery is set.
            If sql = "" Then sql = "select * from " & tTable
            If strQuery <> "" Then sql = sql & " where " & strQuery
            If tField <> "" Then
                ' Replace swaps every "*" in the assembled text for the field list, including any
                ' asterisk inside strQuery or the caller's sql.
                sql = Replace(sql, "*", tField)
            End If
            Select Case sysParams(6)
                Case "0" '本地处理
                    ds = DBUtil.GetDataSetSql(sysParams, sql)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        ds = myWS.GetDataSetSql(sysParams, sql)
                        WS = myWS
                    Else
                        ds = WS.GetDataSetSql(sysParams, sql)
                    End If
            End Select

            Try
                If sysParams(9) = "R" Then
                    ApplicationLog.WriteSqlToFile(sysParams, "sql.txt", DateAndTime.Now.ToString & ControlChars.CrLf & sql)
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            Try
                If sysParams(9) = "R" Then
                    ApplicationLog.WriteSqlToFile(sysParams, "sql.txt", DateAndTime.Now.ToString & ex.Message)
                End If
            Catch
            End Try
        End Try
        Return ds
    End Function


    ''' <summary>
    ''' Builds "Select &lt;sqlTop&gt; From &lt;Table&gt; [WHERE …] &lt;sqlGroup&gt;
    ''' &lt;sqlOrder&gt;" and runs it through getDataSet. sqlTop carries the column list and any TOP
    ''' clause, and sqlGroup and sqlOrder must include their own GROUP BY and ORDER BY keywords.
    ''' Example: sqlTop "TOP 5 Code", Table "Item", no conditions and sqlOrder "order by Code" give
    ''' "Select  TOP 5 Code  From Item  order by Code". No WS is passed on, so in remote mode each
    ''' call builds its own proxy.
    ''' </summary>
    Public Shared Function QueryData(ByVal sysParams As String(), ByVal conCol As ConditionCollection, ByVal Table As String, Optional ByVal sqlTop As String = "*", Optional ByVal sqlGroup As String = "", Optional ByVal sqlOrder As String = "") As DataSet
        Try
            Dim sqlWhere As String = ""
            If Not conCol Is Nothing Then
                ' The WHERE text comes from BuildSql.BuildSqlByConditionCollection; a Nothing
                ' conCol, or one that yields "", leaves the WHERE out.
                sqlWhere = BuildSql.BuildSqlByConditionCollection(sysParams, conCol)
            End If
            If sqlTop = "" Then
                sqlTop = "*"
            End If
            Dim sqlresult As String = "Select "
            sqlresult = sqlresult & " " & sqlTop & "  From " & Table
            If sqlWhere = "" Then
                sqlresult = sqlresult.Trim & " " & sqlGroup & " " & sqlOrder
            Else
                sqlresult = sqlresult.Trim & " WHERE " & sqlWhere & " " & sqlGroup & " " & sqlOrder
            End If
            Return (getDataSet(sysParams, sqlresult))
        Catch ex As Exception
            Dim strFn As String = "DataSet QueryData"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function
#End Region


    ''' <summary>
    ''' Deletes rows by one field or by a free condition, and returns the count from ExecuteSql.
    ''' When Query is non-empty, Field, Value and BooNumber are ignored and Query follows "where 1=1
    ''' ", so it must start with a connector: "and Status='X'" gives "delete from T where 1=1 and
    ''' Status='X'". An empty Query compares Field with Value, quoted as text or checked as a number
    ''' according to BooNumber.
    ''' </summary>
    Public Shared Function DelData(ByVal sysParams As String(), ByVal Table As String, ByVal Field As String, ByVal Value As String, Optional ByVal BooNumber As Boolean = False, Optional ByVal Query As String = "", Optional ByRef WS As localhost.WebService = Nothing) As Integer
        Try
            Dim i As Integer = 0
            Dim sql As String
            ' The "delete * from" form is used when the connection text in sysParams(2) contains
            ' "Provider", the keyword of OLE DB connection strings; other connections get the
            ' plain "delete from" form.
            If sysParams(2).IndexOf("Provider") >= 0 Then
                If Query = "" Then
                    If Not BooNumber Then
                        ' Single quotes in Value are doubled so that a value such as O'Neil stays
                        ' one literal: Field='O''Neil'.
                        sql = "delete * from " & Table & " where " & Field & "='" & Replace(Value, "'", "''") & "'"
                    Else
                        ' ToNumberLiteral throws for a non-numeric Value, which the Catch below
                        ' logs and rethrows as ACException.
                        sql = "delete * from " & Table & " where " & Field & "=" & ToNumberLiteral(Value)
                    End If
                Else
                    sql = "delete * from " & Table & " where 1=1 " & Query
                End If
            Else
                If Query = "" Then
                    If Not BooNumber Then
                        sql = "delete from " & Table & " where " & Field & "='" & Replace(Value, "'", "''") & "'"
                    Else
                        sql = "delete from " & Table & " where " & Field & "=" & ToNumberLiteral(Value)
                    End If
                Else
                    sql = "delete from " & Table & " where 1=1 " & Query
                End If
            End If
            Select Case sysParams(6)
                Case "0" '本地处理
                    i = DBUtil.ExecuteSql(sysParams, sql)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        i = myWS.ExecuteSql(sysParams, sql)
                        WS = myWS
                    Else
                        i = WS.ExecuteSql(sysParams, sql)
                    End If
            End Select
            Return i
        Catch ex As Exception
            Dim strFn As String = "DataSet DelData"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Accepts Value only if Decimal.TryParse reads it with Float style and invariant culture, then
    ''' returns the original text unchanged so it can be placed in SQL unquoted. "12.5" and "-3e2"
    ''' pass, while "12,5" and "abc" throw ArgumentException.
    ''' </summary>
    Private Shared Function ToNumberLiteral(ByVal Value As String) As String
        Dim d As Decimal
        If Value Is Nothing OrElse Not Decimal.TryParse(Value, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
            Throw New ArgumentException("Value is not a number: " & Value)
        End If
        Return Value
    End Function

    ''' <summary>
    ''' Runs a statement that returns no result set and returns the count from DBUtil.ExecuteSql or
    ''' the web service. When sysParams(9) is "R", the statement is written to sql.txt after
    ''' success, and on failure the error message is written there as well as to ApplicationLog
    ''' before ACException is thrown.
    ''' </summary>
    Public Shared Function ExecuteSql(ByVal sysParams As String(), ByVal Sql As String, Optional ByRef WS As localhost.WebService = Nothing) As Integer
        Try
            Dim i As Integer = 0
            Select Case sysParams(6)
                Case "0" '本地处理
                    i = DBUtil.ExecuteSql(sysParams, Sql)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        i = myWS.ExecuteSql(sysParams, Sql)
                        WS = myWS
                    Else
                        i = WS.ExecuteSql(sysParams, Sql)
                    End If
            End Select
            Try
                If sysParams(9) = "R" Then
                    ApplicationLog.WriteSqlToFile(sysParams, "sql.txt", DateAndTime.Now.ToString & ControlChars.CrLf & Sql)
                End If
            Catch ex As Exception
            End Try
            Return i
        Catch ex As Exception
            Dim strFn As String = "Public Shared Function ExecuteSql(ByVal sysParams As String(), ByVal Sql As String) As Integer"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Try
                If sysParams(9) = "R" Then
                    ApplicationLog.WriteSqlToFile(sysParams, "sql.txt", DateAndTime.Now.ToString & ex.Message)
                End If
            Catch
            End Try
            Throw New ACException(ex.Message)
        End Try
    End Function
    Public Shared Function ExecuteProc(ByVal sysParams As String(), ByVal ProcName As String, ByVal paramCol As System.Data.SqlClient.SqlParameter(), Optional ByRef WS As localhost.WebService = Nothing) As Boolean
        ' Runs the stored procedure ProcName with paramCol through DBUtil.ExecuteSP when
        ' sysParams(6) is "0", returning its Boolean result.
        Try
            Dim i As Boolean = False
            Select Case sysParams(6)
                Case "0" '本地处理
                    i = DBUtil.ExecuteSP(sysParams, ProcName, paramCol)
                Case Else '远程处理

            End Select
            Return i
        Catch ex As Exception
            Dim strFn As String = "Public Shared Function ExecuteProc(ByVal sysParams As String(), ByVal ProcName As String, Optional ByRef WS As localhost.WebService = Nothing) As Boolean"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function

    Public Shared Function ExecuteGoSql(ByVal sysParams As String(), ByVal GoSql As String, Optional ByRef WS As localhost.WebService = Nothing) As Boolean
        ' Runs GoSql, locally through Proc.ExcuGoSql and remotely through the web service's
        ' ExecuteScalar. The remote scalar is turned into a Boolean with CBool, so it must be a
        ' Boolean or a convertible value: 1 gives True and 0 gives False, while text such as "abc"
        ' fails and is rethrown as ACException.
        Try
            Dim i As Boolean = False
            Select Case sysParams(6)
                Case "0" '本地处理
                    i = Proc.ExcuGoSql(sysParams, GoSql)
                Case Else '远程处理
                    If WS Is Nothing Then
                        My.Settings.DBBase_localhost_WebService = sysParams(7)
                        Dim myWS As New localhost.WebService
                        i = CBool(myWS.ExecuteScalar(sysParams, GoSql))
                        WS = myWS
                    Else
                        i = CBool(WS.ExecuteScalar(sysParams, GoSql))
                    End If
            End Select
            Return i
        Catch ex As Exception
            Dim strFn As String = "Public Shared Function ExecuteGoSql(ByVal sysParams As String(), ByVal GoSql As String, Optional ByRef WS As localhost.WebService = Nothing) As Boolean"
            ApplicationLog.WriteToFile(sysParams, ex, strFn, Nothing)
            Throw New ACException(ex.Message)
        End Try
    End Function
End Class
