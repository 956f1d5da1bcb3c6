' Stands in for the service's SQL Server databases: one SQLite file per database= name of the
' connection string the client sends in sysParams(2), made from schema.sql and seed.sql on first use.
Imports Mono.Data.Sqlite

Public Class SqlStore

    Public Shared DataFolder As String = "Data"
    Public Shared DatabaseFolder As String = "Database"
    Private Shared ReadOnly mLocks As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

    Private ReadOnly mName As String
    Private ReadOnly mFile As String

    Public Sub New(ByVal sysParams As String())
        Dim sConn As String = If(sysParams IsNot Nothing AndAlso sysParams.Length > 2, sysParams(2), "")
        Dim m As Match = Regex.Match(If(sConn, ""), "(?:^|;)\s*(?:database|initial catalog)\s*=\s*([^;]+)", RegexOptions.IgnoreCase)
        If Not m.Success Then Throw New Exception("The connection string names no database (database=...).")
        mName = m.Groups(1).Value.Trim
        If Not Regex.IsMatch(mName, "^[\w\-\.]+$") OrElse mName.Contains("..") Then Throw New Exception("Database name not allowed: " & mName)
        mFile = Path.Combine(DataFolder, mName & ".db")
    End Sub

    ''' <summary>The lock every call on this database runs under (SQLite has one writer).</summary>
    Public ReadOnly Property Lock As Object
        Get
            SyncLock mLocks
                If Not mLocks.ContainsKey(mName) Then mLocks(mName) = New Object
                Return mLocks(mName)
            End SyncLock
        End Get
    End Property

    Private Function Open() As SqliteConnection
        Dim booNew As Boolean = Not File.Exists(mFile)
        If booNew Then Directory.CreateDirectory(DataFolder)
        Dim conn As New SqliteConnection("Data Source=" & mFile & ";Version=3;")
        conn.Open()
        If booNew Then
            Try
                Using tr As SqliteTransaction = conn.BeginTransaction
                    For Each sFile As String In {"schema.sql", "seed.sql"}
                        Run(conn, File.ReadAllText(Path.Combine(DatabaseFolder, sFile)))
                    Next
                    Run(conn, TSql.SystemViews)
                    tr.Commit()
                End Using
            Catch
                conn.Dispose()
                SqliteConnection.ClearAllPools()
                File.Delete(mFile)
                Throw
            End Try
        End If
        Return conn
    End Function

    Private Shared Sub Run(ByVal conn As SqliteConnection, ByVal sql As String)
        Using cmd As New SqliteCommand(sql, conn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Command(ByVal conn As SqliteConnection, ByVal sql As String) As SqliteCommand
        Return New SqliteCommand(TSql.Translate(sql), conn)
    End Function

    ''' <summary>Runs one SQL text of any kind; each result set fills a table (Table, Table1, ...).</summary>
    Public Function GetDataSetSql(ByVal sql As String) As DataSet
        Dim ds As New DataSet
        If TSql.IsExec(sql) Then Return ds
        SyncLock Lock
            Using conn As SqliteConnection = Open(), cmd As SqliteCommand = Command(conn, sql), da As New SqliteDataAdapter(cmd)
                da.Fill(ds)
            End Using
        End SyncLock
        Return ds
    End Function

    ''' <summary>Fills one table named tName.</summary>
    Public Function GetDataSetTable(ByVal sql As String, ByVal tName As String) As DataSet
        Dim ds As New DataSet
        SyncLock Lock
            Using conn As SqliteConnection = Open(), cmd As SqliteCommand = Command(conn, sql), da As New SqliteDataAdapter(cmd)
                da.Fill(ds, tName)
            End Using
        End SyncLock
        If ds.Tables(tName) Is Nothing Then ds.Tables.Add(tName)
        Return ds
    End Function

    ''' <summary>"|"-separated statements and table names: each non-blank statement i fills table i.</summary>
    Public Function GetDataSetMulSql(ByVal sql As String, ByVal table As String) As DataSet
        Dim ds As New DataSet
        Dim arrTable() As String = If(table, "").Split("|"c)
        Dim index As Integer = 0
        SyncLock Lock
            Using conn As SqliteConnection = Open()
                For Each sqlItem As String In If(sql, "").Split("|"c)
                    If sqlItem.Trim <> "" Then
                        Dim tName As String = If(index < arrTable.Length, arrTable(index), "Table" & index)
                        If Not TSql.IsExec(sqlItem) Then
                            Using cmd As SqliteCommand = Command(conn, sqlItem), da As New SqliteDataAdapter(cmd)
                                da.Fill(ds, tName)
                            End Using
                        End If
                        If ds.Tables(tName) Is Nothing Then ds.Tables.Add(tName)
                    End If
                    index += 1
                Next
            End Using
        End SyncLock
        Return ds
    End Function

    Public Function ExecuteSql(ByVal sql As String) As Integer
        If TSql.IsExec(sql) Then Return 0
        SyncLock Lock
            Using conn As SqliteConnection = Open(), cmd As SqliteCommand = Command(conn, sql)
                Return cmd.ExecuteNonQuery()
            End Using
        End SyncLock
    End Function

    Public Function ExecuteScalar(ByVal sql As String) As Object
        If TSql.IsExec(sql) Then Return Nothing
        SyncLock Lock
            Using conn As SqliteConnection = Open(), cmd As SqliteCommand = Command(conn, sql)
                Dim o As Object = cmd.ExecuteScalar()
                If o Is Nothing OrElse TypeOf o Is DBNull Then Return Nothing
                Return o
            End Using
        End SyncLock
    End Function

    ''' <summary>Stores the changed rows of every table (TableName = database table): added rows are
    ''' inserted (columns left empty take the table's defaults), modified rows updated and deleted rows
    ''' deleted by primary key, as the original values of the diffgram give it. A row that matches
    ''' nothing is passed over, as the client's own CommonManipulate passes over concurrency misses.</summary>
    Public Function CommonManipulate(ByVal ds As DataSet) As Boolean
        SyncLock Lock
            Using conn As SqliteConnection = Open(), tr As SqliteTransaction = conn.BeginTransaction
                For Each dt As DataTable In ds.Tables
                    Dim cols As New List(Of String), keys As New List(Of String)
                    Using cmd As New SqliteCommand("pragma table_info('" & dt.TableName.Replace("'", "''") & "')", conn), rd As SqliteDataReader = cmd.ExecuteReader
                        While rd.Read
                            cols.Add(rd("name").ToString)
                            If CInt(rd("pk")) > 0 Then keys.Add(rd("name").ToString)
                        End While
                    End Using
                    If cols.Count = 0 Then Throw New Exception("Invalid object name '" & dt.TableName & "'.")
                    Dim myCols As List(Of DataColumn) = (From c As DataColumn In dt.Columns Where cols.Contains(c.ColumnName, StringComparer.OrdinalIgnoreCase)).ToList
                    For Each dr As DataRow In dt.Rows
                        Using cmd As New SqliteCommand("", conn, tr)
                            Select Case dr.RowState
                                Case DataRowState.Added
                                    Dim names As New List(Of String), vals As New List(Of String)
                                    For Each c As DataColumn In myCols
                                        If Not dr.IsNull(c) Then names.Add(Quote(c.ColumnName)) : vals.Add(Param(cmd, dr(c)))
                                    Next
                                    cmd.CommandText = "INSERT INTO " & Quote(dt.TableName) & " (" & String.Join(",", names) & ") VALUES (" & String.Join(",", vals) & ")"
                                Case DataRowState.Modified
                                    Dim sets As New List(Of String)
                                    For Each c As DataColumn In myCols
                                        If Not Object.Equals(dr(c, DataRowVersion.Original), dr(c, DataRowVersion.Current)) Then sets.Add(Quote(c.ColumnName) & "=" & Param(cmd, dr(c, DataRowVersion.Current)))
                                    Next
                                    If sets.Count = 0 Then Continue For
                                    cmd.CommandText = "UPDATE " & Quote(dt.TableName) & " SET " & String.Join(",", sets) & " WHERE " & KeyWhere(cmd, dr, myCols, keys)
                                Case DataRowState.Deleted
                                    cmd.CommandText = "DELETE FROM " & Quote(dt.TableName) & " WHERE " & KeyWhere(cmd, dr, myCols, keys)
                                Case Else
                                    Continue For
                            End Select
                            cmd.ExecuteNonQuery()
                        End Using
                    Next
                Next
                tr.Commit()
            End Using
        End SyncLock
        Return True
    End Function

    Private Shared Function KeyWhere(ByVal cmd As SqliteCommand, ByVal dr As DataRow, ByVal myCols As List(Of DataColumn), ByVal keys As List(Of String)) As String
        Dim parts As New List(Of String)
        For Each c As DataColumn In myCols
            If keys.Count = 0 OrElse keys.Contains(c.ColumnName, StringComparer.OrdinalIgnoreCase) Then
                Dim v As Object = dr(c, DataRowVersion.Original)
                If TypeOf v Is DBNull Then
                    If keys.Count = 0 Then parts.Add(Quote(c.ColumnName) & " IS NULL")
                Else
                    parts.Add(Quote(c.ColumnName) & "=" & Param(cmd, v))
                End If
            End If
        Next
        If parts.Count = 0 Then Throw New Exception("Row of " & dr.Table.TableName & " has no key value.")
        Return String.Join(" AND ", parts)
    End Function

    Private Shared Function Param(ByVal cmd As SqliteCommand, ByVal v As Object) As String
        Dim sName As String = "@p" & cmd.Parameters.Count
        ' Dates are written as text to the whole second, so a value such as 10:15:30.250 is stored
        ' as 10:15:30 and its milliseconds are lost, unlike a SQL Server datetime column, which
        ' keeps them to about a three-hundredth of a second.
        If TypeOf v Is Date Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss")
        If TypeOf v Is Boolean Then v = If(CBool(v), 1, 0)
        If TypeOf v Is Guid Then v = v.ToString
        cmd.Parameters.Add(New SqliteParameter(sName, v))
        Return sName
    End Function

    Private Shared Function Quote(ByVal sName As String) As String
        Return "[" & sName.Replace("]", "]]") & "]"
    End Function
End Class
