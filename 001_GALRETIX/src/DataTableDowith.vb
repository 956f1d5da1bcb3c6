' Imports helpers that build in-memory DataTables, write rows into a database table, and let the
' user pick a row from a query shown in a grid dialog. getTableSingle appends one row to a given
' table, or to a new table whose first field is the key. addTableSingle can first delete rows. It
' then fills rows shaped by the table structure, copying values from a source table or using fixed
' values, and passes them to AppDB.AddNew. getSqlTableFields rewrites a query's filter, shows it
' in frmDataGridDialog and returns the focused row's field values.
Imports DBBase
Imports system.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraWaitForm
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Public Class DataTableDowith
    ''' <summary>
    ''' 获取内存表
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="sFields"></param>
    ''' <param name="sValues"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getTableSingle(ByVal dt As DataTable, ByVal sFields() As String, ByVal sValues() As String) As DataTable
        ' If anything below throws, the caller gets back the table it passed in, which may be
        ' Nothing.
        getTableSingle = dt
        Try
            Dim dtNew As New DataTable
            Dim dRow As DataRow
            Dim i As Integer
            ' A non-null dt is reused by reference, so the new row is added to the caller's own
            ' table.
            If dt IsNot Nothing Then
                dtNew = DT
            Else
                For Each S As String In sFields
                    dtNew.Columns.Add(S)
                Next
                ' The first field becomes the primary key, so adding a second row with the same
                ' first value will throw.
                Dim keys(0) As DataColumn
                keys(0) = dtnew.Columns(sFields(0))
                dtNew.PrimaryKey = keys
            End If
            dRow = dtNew.NewRow
            i = 0
            ' Values map to fields by position, so sValues must not be longer than sFields.
            For Each S As String In sValues
                dRow(sFields(i)) = S
                i = i + 1
            Next
            dtNew.Rows.Add(dRow)
            getTableSingle = dtNew
        Catch ex As Exception
            ShowError(ex, "getTableSingle", Nothing, False)
        End Try
    End Function
    ''' <summary>
    '''  添加记录到单表
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="sTable"></param>
    ''' <param name="sKey"></param>
    ''' <param name="sLangs"></param>
    ''' <param name="sFields"></param>
    ''' <param name="sFieldValues"></param>
    ''' <param name="sDelValue"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function addTableSingle(ByVal dt As DataTable, ByVal sTable As String, ByVal sKey As String, ByVal sLangs() As String, ByVal sFields() As String, ByVal sFieldValues() As String, ByVal sDelValue() As String) As DataSet
        addTableSingle = Nothing
        Try
            ' sDelValue holds three entries: a column and a value for a simple match, or a full
            ' where clause in the third entry, which takes priority when it is not empty.
            If sDelValue IsNot Nothing Then
                If sDelValue(2) = "" Then
                    ' Single quotes in the value are doubled so that the value stays inside the
                    ' SQL string.
                    Dim sSql1 As String = "delete from " + sTable + " where " + sDelValue(0) + "='" + Replace(sDelValue(1), "'", "''") + "'"
                    AppDB.getDataSet(sysParams, sSql1, Nothing)
                Else
                    Dim sSql1 As String = "delete from " + sTable + " where " + sDelValue(2)
                    AppDB.getDataSet(sysParams, sSql1, Nothing)
                End If
            End If
            ' The rows are built from the table's structure as returned by GetStruct, so the field
            ' names must be columns of sTable.
            Dim tS As DataSet = AppDB.GetStruct(sysParams, sTable, "", Nothing)
            Dim j As Integer
            Dim cRow As DataRow
            If dt IsNot Nothing Then
                For Each dRow As DataRow In dt.Rows
                    cRow = tS.Tables(0).NewRow
                    For j = 0 To sFields.Length - 1
                        ' A Nothing entry means the value is copied from the source row's column
                        ' named in sLangs. For example, sFields {"A","B"}, sFieldValues
                        ' {Nothing,"x"} and sLangs {"c1",""} give A = row("c1") and B = "x" for
                        ' each row.
                        If sFieldValues(j) Is Nothing Then
                            cRow(sFields(j)) = dRow(sLangs(j)).ToString
                        Else
                            cRow(sFields(j)) = sFieldValues(j)
                        End If
                    Next
                    ' When a key column is named, each new row gets its own GUID value there.
                    If sKey <> "" Then
                        cRow(sKey) = modFunction.GetNewGUID
                    End If
                    tS.Tables(0).Rows.Add(cRow)
                Next
            Else
                ' Without a source table, a single row is written and fields with Nothing values
                ' are left unset.
                cRow = tS.Tables(0).NewRow
                For j = 0 To sFields.Length - 1
                    If sFieldValues(j) IsNot Nothing Then
                        cRow(sFields(j)) = sFieldValues(j)
                    End If
                Next
                If sKey <> "" Then
                    cRow(sKey) = modFunction.GetNewGUID
                End If
                tS.Tables(0).Rows.Add(cRow)
            End If
            ' Nothing is returned when no rows were built or when an error occurred.
            If tS.Tables(0).Rows.Count > 0 Then
                addTableSingle = AppDB.AddNew(sysParams, tS, G_WS)
            End If
        Catch ex As Exception
            ShowError(ex, "addTableSingle", Nothing, False)
        End Try
    End Function
    ''' <summary>
    ''' 获取指定字段
    ''' </summary>
    ''' <param name="sSql"></param>
    ''' <param name="sTitle"></param>
    ''' <param name="sForm"></param>
    ''' <param name="sType"></param>
    ''' <param name="sField1"></param>
    ''' <param name="sField2"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function getSqlTableFields(ByVal sSql As String, ByVal sTitle As String, ByVal sForm As Form, ByVal sType As String, ByVal sField1 As String, ByVal sField2 As String) As String
        getSqlTableFields = ""
        Try
            ' The whole query is uppercased, so the keyword searches and the later $G_YEAR
            ' replacement all match uppercase text.
            Dim sCmd As String = sSql.ToUpper
            ' Stored procedure calls are left as they are. Otherwise any text from WHERE onward is
            ' dropped and replaced by WHERE 1<>1, a condition that matches no rows. A query that
            ' has GROUP or ORDER but no WHERE is left unchanged.
            If sCmd.IndexOf("exec ".ToUpper) = -1 Then
                If sCmd.IndexOf("where ".ToUpper) > -1 Then
                    sCmd = Left(sCmd, sCmd.IndexOf("where ".ToUpper)) + " where 1<>1".ToUpper

                Else
                    If sCmd.IndexOf("group ".ToUpper) > -1 Then


                    Else
                        If sCmd.IndexOf("order ".ToUpper) > -1 Then


                        Else
                            sCmd = sCmd + " where 1<>1".ToUpper


                        End If
                    End If
                End If
            End If
            ' The $g_year placeholder becomes the current four-digit year.
            sCmd = sCmd.Replace("$g_year".ToUpper, Format(Now(), "yyyy"))
            sCmd = sCmd.ToUpper
            Dim tFrm As New frmDataGridDialog
            tFrm.mQuery = ""
            tFrm.Text = sTitle
            tFrm.Bar3.Visible = False
            tFrm.mForm = sForm
            tFrm.mType = sType
            tFrm.ShowInTaskbar = False
            tFrm.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
            tFrm.getData(sCmd)
            tFrm.ShowDialog()
            ' The result is field1 + "|" + field2, or "value|" when sField2 is empty. It is the
            ' empty string if the dialog is not confirmed or an error occurs.
            If tFrm.mOK = True Then
                getSqlTableFields = tFrm.dataview1.GetFocusedRowCellValue(sField1).ToString + "|"
                If sField2 <> "" Then
                    getSqlTableFields += tFrm.dataview1.GetFocusedRowCellValue(sField2).ToString
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Function
End Class
