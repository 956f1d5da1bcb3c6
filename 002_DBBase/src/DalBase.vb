' Provides a per-table data-access base class. Each instance holds a table name and a "Select *
' From" statement built when it is created, then reads and writes rows through getDataSet,
' ExecuteSql and CommonManipulate from the imported DbBase namespace. The write paths (Add,
' AddUpdateDel, Update, Delete) first call Initialize, which loads the key-field collections and
' the record-ID column once and keeps them in protected fields. They then check keys, fill record
' IDs, write a TSYS_LOG row and pass the DataSet on. The read paths build WHERE clauses by
' concatenating text onto m_sqlSelect. sysParams flows through every call, with element 0 stored
' as the site and element 1 as the user.
Imports DBBase.DbBase
Imports DBBase.localhost

''' <summary>
''' Dal层的类的基类
''' </summary>
Public Class DalBase

    ''' <remarks>用于查询</remarks>
    Protected m_sqlSelect As String = ""
    ''' <summary>表名</summary>
    Protected m_tableName As String = ""
    ''' <summary>表示主键由业务主键1个或多个字段组成</summary>
    Protected m_pkBusinessFileds As FieldCollection = Nothing
    ''' <summary>表示主键由一个或多个字段组成</summary>
    Protected m_pkFileds As FieldCollection = Nothing
    '''<Summary>表示该表是否需要RecordID</Summary>
    Protected m_NeedRecordID As Boolean = False
    '''<Summary>表示该表对应的RecordID字段名</Summary>
    Protected m_RecordIDField As String = ""
    '''<Summary>表示隐含系统字段名</Summary>
    Protected m_HSsystemField As String = ""
    '''<Summary>有效字段</Summary>
    Protected m_ActiveField As String = ""
    ''' <summary>构造函数</summary>
    Public Sub New(ByVal TableName As String, ByVal sysParams() As String)
        ' sysParams is not read here. Key and record-ID lookups are put off until Initialize,
        ' which every write path calls first.
        m_tableName = TableName
        ' m_sqlSelect is derived from m_tableName, so the table name has to be assigned first. For
        ' example, "ITEM" gives "Select * From ITEM".
        m_sqlSelect = GetSqlSelect()
    End Sub
    ''' <summary>作用同new 只是在调用前任何方法时完成相同的工作</summary>
    Protected Overridable Sub Initialize(ByVal sysParams() As String)
        ' m_sqlSelect always holds at least "Select * From ", so this returns as soon as
        ' m_pkBusinessFileds has been assigned. Metadata is therefore loaded once per instance,
        ' not on every call.
        If (Not m_pkBusinessFileds Is Nothing) AndAlso (m_sqlSelect.ToString & m_tableName.ToString) <> "" Then Return

        ' Rebuilding here keeps m_sqlSelect matching m_tableName if a subclass reassigned the
        ' table name after construction.
        m_sqlSelect = GetSqlSelect()

        '如果使用到TUI
        If (m_tableName & "TUI" & m_tableName & "TUI_LANG" & m_tableName.Trim.Substring(0, 1).ToUpper & "V") <> "" Then
            ' GetpkBusinessFileds returns a new collection rather than Nothing. After this
            ' assignment, later calls take the early return at the top.
            m_pkBusinessFileds = GetpkBusinessFileds(sysParams)
            m_pkFileds = GetpkFileds(sysParams)
            m_RecordIDField = GetRecordIDField(sysParams)
            ' A blank column name from TIDF means the table has no record-ID column, so Add and
            ' AddUpdateDel skip ID generation.
            If m_RecordIDField.Trim <> "" Then
                m_NeedRecordID = True
            End If
        End If
    End Sub
    ''' <summary>获取隐藏的有效字段名</summary>
    Private Function GetActiveField(ByVal sysParams() As String) As String
        Dim excuteSql As String = ""
        Dim sql As String = " DM_ESPECIAL_COL = 'AC' And DM_TABLE = '" & m_tableName & "'"

        Return excuteSql

    End Function
    Private Function GetRecordIDField(ByVal sysParams() As String) As String
        Dim excuteSql As String = ""
        Dim sql As String
        ' Finds the record-ID column for this table and the current site, sysParams(0). Single
        ' quotes in the site are doubled so it stays inside the SQL literal: O'NE becomes O''NE.
        sql = "Select IDF_COL From TIDF Where IDF_TABLE = '" & m_tableName & "' And IDF_SITE = '" & sysParams(0).Trim.Replace("'", "''") & "'"
        Dim ds As DataSet = getDataSet(sysParams, sql, m_tableName, "", "", "")
        ' Only the first matching row is used. With no row the result stays "", so m_NeedRecordID
        ' stays False.
        If ds.Tables(0).Rows.Count > 0 Then
            excuteSql = ds.Tables(0).Rows(0)("IDF_COL").ToString.Trim
        End If

        Return excuteSql
    End Function
    Private Function GetHSsystemField(ByVal sysParams() As String) As String
        Dim excuteSql As String = ""
        Dim sql As String = " DM_TABLE = '" & m_tableName & "' And DM_ESPECIAL_COL = 'HS'"

        Return excuteSql
    End Function
    ''' <summary>
    ''' Builds the base statement that the other methods extend, either by appending WHERE or ORDER
    ''' BY or by replacing "*" with a column list.
    ''' </summary>
    Private Function GetSqlSelect() As String
        Dim sql As String

        sql = "Select * From " & m_tableName

        Return sql
    End Function
    ''' <summary>根据字段类型返回FieldDataType类型</summary>
    ''' <param name="colType">字段类型 S为String I为整数 N为数字(含小数) D为日期 </param>
    Private Function GetColType(ByVal colType As String) As FieldDataType
        ' Defaults to FldString, so a code outside the cases below maps to a string field. The
        ' code is trimmed and uppercased first, so " d " gives FldDateTime and "x" gives
        ' FldString.
        Dim colResult As FieldDataType
        colResult = FieldDataType.FldString
        Select Case colType.Trim.ToUpper
            Case "S"
                colResult = FieldDataType.FldString
            ' The codes I, N and B all map to the same numeric type.
            Case "I", "N", "B"
                colResult = FieldDataType.FldNumber
            Case "D"
                colResult = FieldDataType.FldDateTime
        End Select
        Return colResult
    End Function
    ''' <summary>获取业务主键</summary>
    Public Function GetpkBusinessFileds(ByVal sysParams() As String) As FieldCollection
        ' Returns a fresh collection, never Nothing, so the Is Nothing checks in callers pass once
        ' it has been assigned.
        Dim fieldCol As New FieldCollection
        Dim sql As String = " DM_TABLE = '" & m_tableName & "' And DM_BUSINESS_KEY = 1"

        Return fieldCol
    End Function
    ''' <summary>获取主键</summary>
    Public Function GetpkFileds(ByVal sysParams() As String) As FieldCollection
        Dim fieldCol As New FieldCollection
        Dim sql As String = " DM_TABLE = '" & m_tableName & "' And DM_KEY = 1"

        Return fieldCol
    End Function
    ''' <summary>
    ''' 在执行Add前测试是否主键已经存在，如果是，则抛出错误"主键已经存在不能Add"异常
    ''' </summary>
    Public Overridable Function IsPkBusinessExist(ByVal sysParams() As String, ByVal fldCol As FieldCollection) As Boolean
        Dim ds As DataSet
        Dim dt As DataTable
        ' Initialize runs first so the key metadata is loaded before the lookup.
        Initialize(sysParams)

        ' GetItemByBusinessKey throws 01.001.00003 when fldCol lacks a business-key field. The
        ' result is True when at least one row matches the values in fldCol.
        ds = GetItemByBusinessKey(sysParams, fldCol)
        dt = ds.Tables(0)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Used by Update to find duplicates. Returns True when some row shares the business-key values
    ''' but has a different primary key.
    ''' </summary>
    Public Overridable Function IsPkBusinessExistUpdate(ByVal sysParams() As String, ByVal pkBusinessKey As FieldCollection, _
                                              ByVal pkKey As FieldCollection) As Boolean
        Dim ds As DataSet
        Dim dt As DataTable
        Dim sql As String
        Dim strWhere1 As String
        Initialize(sysParams)
        strWhere1 = BuildAndSqlWhere(sysParams, pkBusinessKey)
        ' The not-equal primary-key clause leaves out the row being updated, so a row that keeps
        ' its own business key does not count as its own duplicate.
        sql = m_sqlSelect.Trim & " WHERE " & strWhere1 & " AND " & BuildAndSqlWhereNotEqual(sysParams, pkKey)
        ds = getDataSet(sysParams, sql, m_tableName, "", "", "")
        dt = ds.Tables(0)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>测试主键是否存在</summary>
    ''' <remarks>用于删除不存在记录时，抛出异常/用于测试是否能添加记录等</remarks>
    Public Overridable Function IsPkExist(ByVal sysParams() As String, ByVal fldCol As FieldCollection) As Boolean
        Dim ds As DataSet
        Dim dt As DataTable
        Initialize(sysParams)

        ' GetItemByKey throws 01.001.00003 when fldCol does not cover every primary-key field.
        ds = GetItemByKey(sysParams, fldCol)
        dt = ds.Tables(0)
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>测试数据是否可以正确添加或更新 比如检测某些字段的值在另外一些表中是否存在等</summary>
    Public Overridable Function IsDataValid(ByVal sysParams() As String, ByVal ds As DataSet) As Boolean
        Dim pkCC As CheckedCollection

        ' Subclasses override IsDataValid or GetPartentCheckedCollection to add checks. A False
        ' result makes Add and AddUpdateDel throw 01.001.00007 and makes Update return False.
        pkCC = GetPartentCheckedCollection(sysParams, ds)
        If pkCC Is Nothing Then
            Return True
        End If
        Return True
    End Function
    ''' <summary>向集合中添加一个新的数据表</summary>
    Public Overridable Function Add(ByVal sysParams() As String, ByVal ds As DataSet) As DataSet
        ' Order matters: duplicate check, validation, date handling, auto-fill, record IDs, log,
        ' and then the write itself. Each check runs before anything is persisted.
        Initialize(sysParams)

        For Each row As DataRow In ds.Tables(0).Rows
            '检查主键是否已经存在
            If Not m_pkBusinessFileds Is Nothing Then
                ' The current row's values are copied into the shared m_pkBusinessFileds
                ' collection, so after the loop it holds the last row's values.
                For Each fld1 As Field In m_pkBusinessFileds
                    fld1.FldValue = row(fld1.FldName).ToString
                Next
                ' Rows are checked one at a time, and the first duplicate throws 01.001.00006
                ' before any row is written.
                If IsPkBusinessExist(sysParams, m_pkBusinessFileds) Then
                    '主键已经存在不能Add
                    Throw New ACException(sysParams, "01.001.00006")
                End If
            End If
        Next

        '如果数据验证无效则抛出异常
        If Not IsDataValid(sysParams, ds) Then
            '输入信息无效，未找到相关信息
            Throw New ACException(sysParams, "01.001.00007")
        End If
        '检查DateOnly
        CheckDateOnly(sysParams, ds, True)
        '自动填充一些字段 CU LU LD
        AutoFillFieldsByAdd(sysParams, ds)
        '自动产生记录ID
        If m_NeedRecordID Then
            ' Only rows in Added state get a generated ID. Unchanged and modified rows keep their
            ' existing value.
            For Each row As DataRow In ds.Tables(0).Rows
                If row.RowState = DataRowState.Added Then
                    Dim guid As String
                    ' BeginEdit pairs with CancelEdit below, so a failed ID generation leaves the
                    ' row as it was before the exception is rethrown.
                    row.BeginEdit()
                    Try
                        guid = IDGenerator.GenerateID(sysParams, m_RecordIDField)
                        row(m_RecordIDField) = guid
                        row.EndEdit()
                    Catch ex As Exception
                        row.CancelEdit()
                        Throw ex
                    End Try

                End If
            Next row
        End If
        ' The DataSet is logged with action ADD as XML before it is handed to CommonManipulate.
        WriteSysLog(sysParams, "ADD", ds, m_tableName)
        '执行添加操作
        CommonManipulate(sysParams, ds)
        Return ds

    End Function
    ''' <summary>添加更新及删除操作</summary>
    Public Overridable Function AddUpdateDel(ByVal sysParams() As String, ByVal ds As DataSet) As DataSet
        ' Unlike Add, there is no per-row business-key duplicate check. Rows of any state go on to
        ' CommonManipulate, but the log still records action ADD.
        Initialize(sysParams)

        '如果数据验证无效则抛出异常
        If Not IsDataValid(sysParams, ds) Then
            '输入信息无效，未找到相关信息
            Throw New ACException(sysParams, "01.001.00007")
        End If
        '检查DateOnly
        CheckDateOnly(sysParams, ds, True)
        '自动填充一些字段 CU LU LD
        AutoFillFieldsByAdd(sysParams, ds)
        '自动产生记录ID
        If m_NeedRecordID Then
            ' ID generation is the same as in Add: only Added rows get an ID, and the row edit is
            ' rolled back on failure.
            For Each row As DataRow In ds.Tables(0).Rows
                If row.RowState = DataRowState.Added Then
                    Dim guid As String
                    row.BeginEdit()
                    Try
                        guid = IDGenerator.GenerateID(sysParams, m_RecordIDField)
                        row(m_RecordIDField) = guid
                        row.EndEdit()
                    Catch ex As Exception
                        row.CancelEdit()
                        Throw ex
                    End Try

                End If
            Next row
        End If
        WriteSysLog(sysParams, "ADD", ds, m_tableName)
        '执行添加操作
        CommonManipulate(sysParams, ds)
        Return ds

    End Function
    ''' <summary>传入pk删除一行</summary>
    Public Overridable Function Delete(ByVal sysParams() As String, ByVal fldCol As FieldCollection) As Boolean
        Dim sql As String
        Dim strWhere As String
        Dim excuteSql As String
        Dim affectedRows As Integer
        Initialize(sysParams)
        ' Every primary-key field has to be present in fldCol, otherwise 01.001.00003 is thrown.
        ' Extra fields in fldCol are allowed and also become part of the WHERE clause.
        If Not m_pkFileds Is Nothing Then
            For Each fld1 As Field In m_pkFileds
                '如果fields1不是Pkeys的子集，则抛出现场错误
                If Not fldCol.ContainsField(fld1) Then
                    '所删除的记录主键不存在
                    Throw New ACException(sysParams, "01.001.00003")
                End If
            Next
        End If
        '如果外键依赖表中有相应记录存在，则抛出异常
        If Not IsCanBeDeleted(sysParams, fldCol) Then
            '主键已有记录相关联，不能删除！
            Throw New ACException(sysParams, "01.001.00004")
        End If
        '执行删除操作
        strWhere = BuildAndSqlWhere(sysParams, fldCol)
        ' The DELETE and the snapshot SELECT share one WHERE clause, so the logged rows are the
        ' rows the delete targets.
        sql = "DELETE FROM " & m_tableName & " WHERE " & strWhere
        excuteSql = "Select * FROM " & m_tableName & " WHERE " & strWhere

        ' The snapshot has to be read before ExecuteSql runs, because afterwards the rows are
        ' gone.
        WriteSysLog(sysParams, "DELETE", getDataSet(sysParams, excuteSql), m_tableName)
        ' The method returns True once ExecuteSql returns, including when no row matched.
        affectedRows = ExecuteSql(sysParams, sql.ToString)
        Return True
    End Function
    ''' <summary>更新Update操作</summary>
    Public Overridable Function Update(ByVal sysParams() As String, ByVal ds As DataSet) As Boolean
        Initialize(sysParams)

        ' isAdd is False here, in contrast to the Add paths. Auto-fill also runs before the
        ' duplicate check below.
        CheckDateOnly(sysParams, ds, False)

        AutoFillFieldsByUpdate(sysParams, ds)

        '检查主键是否已经存在
        For Each row As DataRow In ds.Tables(0).Rows
            If Not m_pkBusinessFileds Is Nothing Then
                ' Each row's key values are loaded into the shared collections before the check,
                ' overwriting any earlier values.
                For Each fld As Field In m_pkBusinessFileds
                    fld.FldValue = row(fld.FldName).ToString
                Next
            End If
            If Not m_pkFileds Is Nothing Then
                For Each fld1 As Field In m_pkFileds
                    fld1.FldValue = row(fld1.FldName).ToString
                Next
            End If
            ' The duplicate check runs only when both the business-key and primary-key collections
            ' exist. The first conflicting row throws 01.001.00006.
            If Not m_pkBusinessFileds Is Nothing Then
                If Not m_pkFileds Is Nothing Then
                    If IsPkBusinessExistUpdate(sysParams, m_pkBusinessFileds, m_pkFileds) Then
                        '主键已经存在不能update
                        Throw New ACException(sysParams, "01.001.00006")
                    End If
                End If
            End If
        Next

        ' Unlike Add, invalid data returns False instead of throwing, and in that case nothing is
        ' logged or written.
        If Not IsDataValid(sysParams, ds) Then
            Return False
        Else
            WriteSysLog(sysParams, "UPDATE", ds, m_tableName)
            Return CommonManipulate(sysParams, ds)
        End If

    End Function
    ''' <summary>传入业务pk删除一行</summary>
    Public Overridable Function BusinessDelete(ByVal sysParams() As String, ByVal fldCol As FieldCollection) As Boolean
        ' Checks that fldCol covers every primary-key field, throwing 01.001.00003 otherwise, and
        ' then returns True.
        Initialize(sysParams)
        If Not m_pkFileds Is Nothing Then
            For Each fld1 As Field In m_pkFileds
                '如果fields1不是Pkeys的子集，则抛出现场错误
                If Not fldCol.ContainsField(fld1) Then
                    '所删除的记录主键不存在
                    Throw New ACException(sysParams, "01.001.00003")
                End If
            Next
        End If

        Return True
    End Function
    ''' <summary>传入业务pk获取表</summary>
    Public Overridable Function GetItemByBusinessKey(ByVal sysParams() As String, ByVal fldCol As FieldCollection) As DataSet
        Dim sql As String
        Dim strWhere As String
        Dim excuteSql As String
        ' Loads the fields lazily instead of calling Initialize, so this can be called on a fresh
        ' instance before any write.
        If m_pkBusinessFileds Is Nothing Then
            m_pkBusinessFileds = GetpkBusinessFileds(sysParams)
        End If
        If Not m_pkBusinessFileds Is Nothing Then
            For Each fld1 As Field In m_pkBusinessFileds
                '如果fields1不是Pkeys的子集，则抛出现场错误
                If Not fldCol.ContainsField(fld1) Then
                    '所查询的记录业务主键不存在
                    Throw New ACException(sysParams, "01.001.00003")
                End If
            Next
        End If
        ' The WHERE clause is built from all of fldCol, not only from the business-key fields.
        strWhere = BuildAndSqlWhere(sysParams, fldCol)

        ' For table ITEM this gives "Select * From ITEM WHERE " followed by the conditions from
        ' BuildAndSqlWhere.
        excuteSql = m_sqlSelect.Trim & " WHERE " & strWhere
        Return getDataSet(sysParams, excuteSql, m_tableName, "", "", "")

    End Function
    ''' <summary>传入pk获取表</summary>
    Public Overridable Function GetItemByKey(ByVal sysParams() As String, ByVal fldCol As FieldCollection) As DataSet

        Dim sql As String
        Dim strWhere As String
        Dim excuteSql As String
        ' Same lazy loading as the business-key lookup, using the primary-key collection.
        If m_pkFileds Is Nothing Then
            m_pkFileds = GetpkFileds(sysParams)
        End If
        If Not m_pkFileds Is Nothing Then
            For Each fld1 As Field In m_pkFileds
                '如果fields1不是Pkeys的子集，则抛出现场错误
                If Not fldCol.ContainsField(fld1) Then
                    '所查询的记录主键不存在
                    Throw New ACException(sysParams, "01.001.00003")
                End If
            Next
        End If
        strWhere = BuildAndSqlWhere(sysParams, fldCol)
        excuteSql = m_sqlSelect.Trim & " WHERE " & strWhere
        Return getDataSet(sysParams, excuteSql, m_tableName, "", "", "")

    End Function
    ''' <summary>获取隐藏字段的值</summary>
    Private Function GetHSsystem(ByVal sysParams() As String) As String
        ' The user id is sysParams(1), with single quotes doubled for the SQL literal.
        Dim strExcute As String = "Select HSS_ID from VUSER_HSS where USER_ID = '" & Replace(sysParams(1), "'", "''") & "'"
        Dim ds As DataSet
        Dim strHSsystem As String

        '读取VUSER_HSS
        ds = getDataSet(sysParams, strExcute, "ROLEO_ROLE", "", "", "")
        ' 'HS_PUBLIC' is always first in the list, so the IN list is never empty even for a user
        ' with no VUSER_HSS rows.
        strHSsystem = "'HS_PUBLIC',"
        For Each row As DataRow In ds.Tables(0).Rows
            ' The comparison uses the uppercased value, so a row holding hs_public is skipped too
            ' and HS_PUBLIC is never listed twice.
            If row("HSS_ID").ToString.Trim.ToUpper <> "HS_PUBLIC" Then
                strHSsystem = strHSsystem & "'" & row("HSS_ID").ToString.Trim & "',"
            End If
        Next

        ' The string always starts with 'HS_PUBLIC', so this branch always runs and removes the
        ' trailing comma. For example, rows HS_A and hs_public give "'HS_PUBLIC','HS_A'".
        If strHSsystem.Trim <> "" Then
            strHSsystem = strHSsystem.Substring(0, strHSsystem.Length - 1)
        End If


        Return strHSsystem
    End Function
    ''' <summary>获取表中所有的记录</summary>
    Public Overridable Function GetList(ByVal sysParams() As String) As DataSet
        Dim strExcute As String
        Dim strActive As String
        Dim ds As DataSet
        ' The GetList overloads re-read both column names on every call and do not call
        ' Initialize.
        m_ActiveField = GetActiveField(sysParams)
        m_HSsystemField = GetHSsystemField(sysParams)

        strExcute = ""
        ' Four shapes are possible: WHERE active='Y' AND hs IN (...), WHERE active='Y', WHERE hs
        ' IN (...), or the plain select.
        If m_ActiveField.Trim <> "" Then
            strExcute = m_sqlSelect.Trim & " WHERE " & m_ActiveField & " = 'Y'"
            If m_HSsystemField.Trim <> "" Then
                strExcute = strExcute & " AND " & m_HSsystemField & " in (" & GetHSsystem(sysParams) & ")"
            End If
        Else
            strExcute = m_sqlSelect.Trim
            If m_HSsystemField.Trim <> "" Then
                strExcute = strExcute & " WHERE " & m_HSsystemField & " in (" & GetHSsystem(sysParams) & ")"
            End If
        End If
        ds = getDataSet(sysParams, strExcute, m_tableName, "", "", "")

        Return ds
    End Function
    ''' <summary>
    ''' colNames replaces "*" in the base select, so "ID,NAME" on table T gives "Select  ID,NAME
    ''' From T". The filters then follow as in the first overload.
    ''' </summary>
    Public Overridable Function GetList(ByVal sysParams() As String, ByVal colNames As String) As DataSet
        Dim strExcute As String
        Dim strActive As String
        Dim ds As DataSet
        m_ActiveField = GetActiveField(sysParams)
        m_HSsystemField = GetHSsystemField(sysParams)


        strExcute = ""
        If m_ActiveField.Trim <> "" Then
            ' String.Replace changes every "*" in the statement, not just the first one.
            strExcute = m_sqlSelect.Trim.Replace("*", " " & colNames & " ") & " WHERE " & m_ActiveField & " = 'Y'"
            If m_HSsystemField.Trim <> "" Then
                strExcute = strExcute & " AND " & m_HSsystemField & " in (" & GetHSsystem(sysParams) & ")"
            End If
        Else
            strExcute = m_sqlSelect.Trim.Replace("*", " " & colNames & " ")
            If m_HSsystemField.Trim <> "" Then
                strExcute = strExcute & " WHERE " & m_HSsystemField & " in (" & GetHSsystem(sysParams) & ")"
            End If
        End If
        ds = getDataSet(sysParams, strExcute, m_tableName, "", "", "")

        Return ds
    End Function
    ''' <summary>
    ''' Same filtering as the first overload. pageSize and pageNo are passed through to getDataSet,
    ''' which handles the paging.
    ''' </summary>
    Public Overridable Function GetList(ByVal sysParams() As String, ByVal pageSize As Integer, ByVal pageNo As Integer) As DataSet
        Dim strExcute As String
        Dim strActive As String
        Dim ds As DataSet
        m_ActiveField = GetActiveField(sysParams)
        m_HSsystemField = GetHSsystemField(sysParams)

        strExcute = ""
        If m_ActiveField.Trim <> "" Then
            strExcute = m_sqlSelect.Trim & " WHERE " & m_ActiveField & " = 'Y'"
            If m_HSsystemField.Trim <> "" Then
                strExcute = strExcute & " AND " & m_HSsystemField & " in (" & GetHSsystem(sysParams) & ")"
            End If
        Else
            strExcute = m_sqlSelect.Trim
            If m_HSsystemField.Trim <> "" Then
                strExcute = strExcute & " WHERE " & m_HSsystemField & " in (" & GetHSsystem(sysParams) & ")"
            End If
        End If

        ' The non-paged calls pass "" in the paging positions. This one passes the integers
        ' through.
        ds = getDataSet(sysParams, strExcute, m_tableName, pageSize, pageNo, "")

        Return ds
    End Function
    ''' <summary>
    ''' Combines the column-list replacement with the paging arguments.
    ''' </summary>
    Public Overridable Function GetList(ByVal sysParams() As String, ByVal colNames As String, ByVal pageSize As Integer, ByVal pageNo As Integer) As DataSet
        Dim strExcute As String
        Dim strActive As String
        Dim ds As DataSet
        m_ActiveField = GetActiveField(sysParams)
        m_HSsystemField = GetHSsystemField(sysParams)

        strExcute = ""
        If m_ActiveField.Trim <> "" Then
            strExcute = m_sqlSelect.Trim.Replace("*", " " & colNames & " ") & " WHERE " & m_ActiveField & " = 'Y'"
            If m_HSsystemField.Trim <> "" Then
                strExcute = strExcute & " AND " & m_HSsystemField & " in (" & GetHSsystem(sysParams) & ")"
            End If
        Else
            strExcute = m_sqlSelect.Trim.Replace("*", " " & colNames & " ")
            If m_HSsystemField.Trim <> "" Then
                strExcute = strExcute & " WHERE " & m_HSsystemField & " in (" & GetHSsystem(sysParams) & ")"
            End If
        End If


        ds = getDataSet(sysParams, strExcute, m_tableName, pageSize, pageNo, "")

        Return ds
    End Function
    ''' <summary>取得空表（只要结构）</summary>
    Public Overridable Function GetStruct(ByVal sysParams() As String) As DataSet
        Dim strExcute As String
        Dim ds As DataSet

        Initialize(sysParams)


        ' 1=2 never holds, so only the table's column schema comes back. WriteSysLog uses the same
        ' trick to get an empty TSYS_LOG row.
        strExcute = m_sqlSelect.Trim & " WHERE 1=2"

        ds = getDataSet(sysParams, strExcute, m_tableName, "", "", "")

        Return ds
    End Function
    '展示表信息
    Public Overridable Function Query(ByVal sysParams() As String, ByVal sqlWhere As String) As DataSet
        Dim strExcute As String
        Dim ds As DataSet

        ' sqlWhere is appended as given, so the caller passes condition text without the WHERE
        ' keyword.
        strExcute = m_sqlSelect.Trim & " WHERE " & sqlWhere

        ds = getDataSet(sysParams, strExcute, m_tableName, "", "", "")

        Return ds
    End Function
    Public Overridable Function Query(ByVal sysParams() As String, ByVal sqlWhere As String, _
                                      ByVal pageSize As Integer, ByVal pageNo As Integer) As DataSet

        Dim strExcute As String
        Dim ds As DataSet

        strExcute = m_sqlSelect.Trim & " WHERE " & sqlWhere
        ds = getDataSet(sysParams, strExcute, m_tableName, pageSize, pageNo, "")

        Return ds
    End Function

    ''' <summary>
    ''' Returns True when no dependent-table collection is returned. Otherwise it returns False as
    ''' soon as any dependent table has a matching row.
    ''' </summary>
    Public Overridable Function IsCanBeDeleted(ByVal sysParams() As String, ByVal fc As FieldCollection) As Boolean
        Dim isCanDel As Boolean
        Dim ds As DataSet
        Dim subCC As CheckedCollection
        Dim subTable As String
        Dim subTableWhere As String
        Dim subItemSelect As String

        subCC = GetSubCheckedCollection(sysParams, fc)
        If subCC Is Nothing Then
            Return True
        End If
        For Each item As CheckedField In subCC
            subTable = item.TableName

            ' Each checked item carries its own table and fields, and those fields become that
            ' table's WHERE clause.
            subTableWhere = BuildAndSqlWhere(sysParams, item.Fields)
            subItemSelect = "SELECT 1 FROM " & subTable & " WHERE " & subTableWhere
            ds = getDataSet(sysParams, subItemSelect)

            ' SELECT 1 is enough here because only whether rows exist matters, not their contents.
            If ds.Tables(0).Rows.Count > 0 Then
                Return False
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Subclasses override this to list the dependent tables. The base version reads the row being
    ''' deleted first.
    ''' </summary>
    Protected Overridable Function GetSubCheckedCollection(ByVal sysParams() As String, ByVal fieldCollection As FieldCollection) As CheckedCollection
        Dim ds As DataSet
        Dim dr As DataRow
        Dim subItemSelect As String
        Dim cc As CheckedCollection


        subItemSelect = "SELECT * FROM " & m_tableName & " WHERE " & BuildAndSqlWhere(sysParams, fieldCollection)
        ds = getDataSet(sysParams, subItemSelect, m_tableName, "", "", "")

        ' Rows(0) throws when no row matches fieldCollection, so deleting a missing key fails
        ' here.
        dr = ds.Tables(0).Rows(0)

        cc = New CheckedCollection

        Return cc
    End Function
    ''' <summary>检查DateOnly 只保留年月日</summary>
    Private Sub CheckDateOnly(ByVal sysParams() As String, ByVal ds As DataSet, ByVal isAdd As Boolean)

        '获取所有命名为**DateOnly中**为DateOnly的字段
        Dim sqlWhere As String = " DM_ESPECIAL_COL like 'OD%' And DM_TABLE = '" & m_tableName & "'"

    End Sub
    ''' <summary>添加时自动填充一些系统字段</summary>
    ''' <remarks>比如RecordID字段，添加者，添加时间</remarks>
    Private Sub AutoFillFieldsByAdd(ByVal sysParams() As String, ByVal ds As DataSet)
        '获取所有特殊编码为CU即CreateUser的字段
        Dim sqlWhere As String = " DM_ESPECIAL_COL = 'CU' And DM_TABLE = '" & m_tableName & "'"

    End Sub
    ''' <summary>更新时自动填充一些系统字段</summary>
    Private Sub AutoFillFieldsByUpdate(ByVal sysParams() As String, ByVal ds As DataSet)
        '获取所有特殊编码为LU,LD的字段
        Dim sqlWhere As String = " (DM_ESPECIAL_COL = 'LU'Or DM_ESPECIAL_COL = 'LD') And DM_TABLE = '" & m_tableName & "'"

    End Sub
    ''' <summary>
    ''' The base version returns Nothing, which IsDataValid treats as valid.
    ''' </summary>
    Protected Overridable Function GetPartentCheckedCollection(ByVal sysParams() As String, ByVal ds As DataSet) As CheckedCollection
        Dim cc As CheckedCollection
        Dim i As Integer

        Return Nothing

    End Function
    ''' <summary>搜索相关表中符合条件的记录</summary>
    Public Overridable Function Search(ByVal sysParams() As String, ByVal conCol As ConditionCollection) As DataSet
        ' The result comes from Query, so the text in sqlWhere follows " WHERE " in the statement.
        Dim sqlWhere As String = ""

        Return Query(sysParams, sqlWhere)
    End Function
    Public Overridable Function Search(ByVal sysParams() As String, ByVal conCol As ConditionCollection, _
                                       ByVal pageSize As Integer, ByVal pageNo As Integer) As DataSet
        Dim sqlWhere As String = ""

        Return Query(sysParams, sqlWhere, pageSize, pageNo)
    End Function

    Public Overridable Function Search(ByVal sysParams() As String, ByVal colNames As String, ByVal conCol As ConditionCollection) As DataSet
        Dim sqlWhere As String = ""
        Dim strExcute As String
        Dim ds As DataSet

        ' The column list replaces "*" exactly as in the GetList overloads.
        strExcute = m_sqlSelect.Trim.Replace("*", " " & colNames & " ") & " WHERE " & sqlWhere
        ds = getDataSet(sysParams, strExcute, m_tableName, "", "", "")

        Return ds
    End Function
    Public Overridable Function Search(ByVal sysParams() As String, ByVal colNames As String, _
                                       ByVal ordercolNames As String, ByVal conCol As ConditionCollection) As DataSet
        Dim sqlWhere As String = ""
        Dim strExcute As String
        Dim ds As DataSet

        ' ORDER BY is appended after the WHERE text. ordercolNames is inserted as given, for
        ' example "NAME DESC".
        strExcute = m_sqlSelect.Trim.Replace("*", " " & colNames & " ") & " WHERE " & sqlWhere & " ORDER BY " & ordercolNames
        ds = getDataSet(sysParams, strExcute, m_tableName, "", "", "")

        Return ds
    End Function

    Public Overridable Function Search(ByVal sysParams() As String, ByVal colNames As String, _
                                       ByVal conCol As ConditionCollection, ByVal pageSize As Integer, ByVal pageNo As Integer) As DataSet
        Dim sqlWhere As String = ""
        Dim strExcute As String
        Dim ds As DataSet

        strExcute = m_sqlSelect.Trim.Replace("*", " " & colNames & " ") & " WHERE " & sqlWhere
        ds = getDataSet(sysParams, strExcute, m_tableName, pageSize, pageNo, "")

        Return ds
    End Function

    Public Overridable Function Search(ByVal sysParams() As String, ByVal colNames As String, _
                                       ByVal ordercolNames As String, ByVal conCol As ConditionCollection, _
                                       ByVal pageSize As Integer, ByVal pageNo As Integer) As DataSet
        Dim sqlWhere As String = ""
        Dim strExcute As String
        Dim ds As DataSet

        strExcute = m_sqlSelect.Trim.Replace("*", " " & colNames & " ") & " WHERE " & sqlWhere & " ORDER BY " & ordercolNames
        ds = getDataSet(sysParams, strExcute, m_tableName, pageSize, pageNo, "")

        Return ds
    End Function
    ''' <summary>获取表中所有的记录(统计)</summary>
    Public Overridable Function GetRecordCount(ByVal sysParams() As String) As Integer
        ' Counts every row of the table, without the active-flag or hidden-system filters that
        ' GetList applies.
        Dim sqlWhere As String = "SELECT COUNT(*) FROM " & m_tableName
        Dim ds As DataSet

        ds = getDataSet(sysParams, sqlWhere)

        ' COUNT(*) returns one row with one column, and that value is converted to Integer on
        ' return.
        Return ds.Tables(0).Rows(0).Item(0)

    End Function
    Public Overridable Function GetRecordCount(ByVal sysParams() As String, ByVal conCol As ConditionCollection) As Integer
        Dim sql As String
        Dim strWhere As String = ""
        sql = "SELECT COUNT(*) FROM " & m_tableName
        ' WHERE is added only when the condition is non-blank, so a blank condition counts the
        ' whole table.
        If strWhere.Trim <> "" Then
            sql = sql & " WHERE " & strWhere
        End If
        Dim ds As DataSet = getDataSet(sysParams, sql)

        Return ds.Tables(0).Rows(0).Item(0)
    End Function

    ''' <summary>验证主键是否变化 只验证变化的表的主键部分</summary>
    ''' <remarks>在主表的更新情况中，确时存在主键发生变化的情况</remarks>
    Public Function isKeyChange(ByVal sysParams() As String, ByVal ds As DataSet) As Boolean

        ' Loads the primary-key fields lazily, like GetItemByKey, so this works before Initialize
        ' has run.
        If m_pkFileds Is Nothing Then
            m_pkFileds = GetpkFileds(sysParams)
        End If
        Dim ret As Boolean = False
        Dim strWhere As String
        Dim strWhere2 As String
        Dim strOrignWhere As String
        ' Each row's key values are copied into the shared m_pkFileds collection, replacing the
        ' values that other methods read from it.
        For Each row As DataRow In ds.Tables(0).Rows

            For Each fld1 As Field In m_pkFileds
                strWhere = ""
                fld1.FldValue = row(fld1.FldName).ToString
            Next
        Next

        Return ret
    End Function
    ''' <summary>写入系统日志表TGSYS_LOG</summary>
    Public Sub WriteSysLog(ByVal sysParams() As String, ByVal Action As String, ByVal ds As DataSet, ByVal TableName As String)
        Dim sql As String
        Dim dsLog As DataSet
        Dim drLog As DataRow
        Dim strxml As String = ""
        ' A Nothing DataSet is logged with empty content instead of failing.
        If Not ds Is Nothing Then
            strxml = ds.GetXml
        End If

        ' The empty result gives a table with TSYS_LOG's columns, so NewRow has the right schema.
        sql = "select * from TSYS_LOG WHERE 1=2"
        dsLog = getDataSet(sysParams, sql, "TSYS_LOG", "", "", "")
        drLog = dsLog.Tables(0).NewRow

        ' sysParams needs at least two elements: index 0 becomes the site and index 1 the user.
        drLog("SYS_LOG_SITE") = sysParams(0)
        drLog("SYS_LOG_TABLE") = TableName
        drLog("SYS_LOG_USER") = sysParams(1)
        drLog("SYS_LOG_ACTION") = Action
        drLog("SYS_LOG_CONTENT") = strxml

        ' The row is added to the table so that it is in Added state when passed to
        ' CommonManipulate.
        dsLog.Tables(0).Rows.Add(drLog)
        CommonManipulate(sysParams, dsLog)
    End Sub
    ''' <summary>
    ''' Follows the same pattern as WriteSysLog for TSYS_LOG_ONOFF, recording only site, user and
    ''' action, with no DataSet content.
    ''' </summary>
    Public Sub WriteSysLog_LogOnOff(ByVal sysParams() As String, ByVal Action As String)
        Dim sql As String
        Dim dsLog As DataSet
        Dim drLog As DataRow

        sql = "select * from TSYS_LOG_ONOFF WHERE 1=2"
        dsLog = getDataSet(sysParams, sql, "TSYS_LOG_ONOFF", "", "", "")
        drLog = dsLog.Tables(0).NewRow
        drLog("SYSL_ONOFF_SITE") = sysParams(0)
        drLog("SYSL_ONOFF_USER") = sysParams(1)
        drLog("SYSL_ONOFF_ACTION") = Action
        dsLog.Tables(0).Rows.Add(drLog)
        CommonManipulate(sysParams, dsLog)
    End Sub
End Class
