' Runs SQL text and stored procedures against either an OLE DB or a SQL Server connection, and
' builds SQL fragments for WHERE and IN clauses. The data methods read their connection string
' from sysParams(2); one GetDataSetSql overload takes it directly. Each picks the provider by
' whether that string contains "Provider", opens a connection, runs one command or adapter fill,
' and closes the connection in a Finally block where one is used. GetDataReader instead returns an
' open reader whose connection closes with it, and GetDbDateTime relies on that. CommonManipulate
' writes a DataSet's pending row changes back through command builders, and the string helpers
' feed BuildAndSqlWhere and BuildAndSqlWhereNotEqual through GetFieldValue.
Option Explicit On
Imports System.Data.SqlClient

Public Class DbUtil

#Region "ADO.NET"
    ''' <summary>
    ''' Execute Sql String (Insert | Update | Delete)
    ''' </summary>
    ''' <param name="sysParams">The configuration of connect with database</param>
    ''' <param name="sql">The sql string need to be executed in database</param>
    ''' <returns>The count of being executed record </returns>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function ExecuteSql(ByVal sysParams As String(), ByVal sql As String) As Integer
        ' sysParams(2) is the connection string. The provider test is a case-sensitive substring
        ' match, so "Provider=" routes to OLE DB and anything else, including "provider=", goes to
        ' SqlClient; the same test is repeated in each method below.
        Dim ConnStr As String = sysParams(2)
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim objConn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Try
                objConn.Open()
                Dim objComm As New System.Data.OleDb.OleDbCommand(sql, objConn)
                ' ExecuteNonQuery returns the number of rows affected by INSERT, UPDATE or DELETE,
                ' and -1 for other statements.
                Dim i As Integer = objComm.ExecuteNonQuery()
                Return i
            Finally
                ' Runs whether ExecuteNonQuery succeeds or throws, so the connection is closed on
                ' failure as well; the exception still reaches the caller.
                If (objConn.State = ConnectionState.Open) Then
                    objConn.Close()
                End If
            End Try
        Else
            Dim objConn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Try
                objConn.Open()
                Dim objComm As New System.Data.SqlClient.SqlCommand(sql, objConn)
                Dim i As Integer = objComm.ExecuteNonQuery()
                Return i
            Finally
                If (objConn.State = ConnectionState.Open) Then
                    objConn.Close()
                End If
            End Try
        End If
    End Function

    ''' <summary>
    ''' Execute Sql String for Returning single value
    ''' </summary>
    ''' <param name="sysParams">The configuration of connect with database</param>
    ''' <param name="sql">The sql string need to be executed in database</param>
    ''' <returns>A single value which be returned by query sql string</returns>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function ExecuteScalar(ByVal sysParams As String(), ByVal sql As String) As Object
        Dim ConnStr As String = sysParams(2)
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim objConn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Try
                objConn.Open()
                Dim objComm As New System.Data.OleDb.OleDbCommand(sql, objConn)
                ' ExecuteScalar returns the first column of the first row. With no rows it returns
                ' Nothing, and a SQL NULL comes back as DBNull.Value, so callers have to test for
                ' both.
                Dim o As Object = objComm.ExecuteScalar()
                Return o
            Finally
                If (objConn.State = ConnectionState.Open) Then
                    objConn.Close()
                End If
            End Try
        Else
            Dim objConn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Try
                objConn.Open()
                Dim objComm As New System.Data.SqlClient.SqlCommand(sql, objConn)
                Dim o As Object = objComm.ExecuteScalar()
                Return o
            Finally
                If (objConn.State = ConnectionState.Open) Then
                    objConn.Close()
                End If
            End Try
        End If
    End Function

    ''' <summary>
    ''' It is a method to get DataSet from database by paging
    ''' </summary>
    ''' <param name="sysParams">The configuration of connect with database</param>
    ''' <param name="sql">The sql string need to be executed in database</param>
    ''' <param name="tableName">the name of returning table </param>
    ''' <param name="pageSize">the count of returning row </param>
    ''' <param name="pageNo">the number of Page to be given at </param>
    ''' <returns>DataSet object</returns>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function GetDataSetPageNo(ByVal sysParams As String(), ByVal sql As String, ByVal tableName As String, ByVal pageSize As Integer, ByVal pageNo As Integer) As DataSet
        Dim ConnStr As String = sysParams(2)
        Dim Ds As New DataSet()
        ' Zero-based offset of the first row of the page: pageSize 20 and pageNo 3 give 40, so
        ' Fill keeps rows 40 to 59. pageNo 1 gives 0.
        Dim startRecord As Integer = pageSize * (pageNo - 1)
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim Conn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Try
                Conn.Open()
                Dim oleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter(sql, Conn)
                ' This Fill overload runs the whole query and skips the first startRecord rows on
                ' the client, so later pages still read every earlier row from the server. The
                ' kept rows go into a table called tableName.
                oleDbDataAdapter1.Fill(Ds, startRecord, pageSize, tableName)
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If
            End Try
        Else
            Dim Conn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Try
                Conn.Open()
                Dim oleDbDataAdapter1 As New System.Data.SqlClient.SqlDataAdapter(sql, Conn)
                oleDbDataAdapter1.Fill(Ds, startRecord, pageSize, tableName)
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If
            End Try
        End If
        Return Ds
    End Function

    ''' <summary>
    ''' Pages a DataSet that is already filled, in memory, without querying. The rows of Tables(0)
    ''' from startRecord to endRecord are copied into a schema-only clone. Any other tables come
    ''' back empty.
    ''' </summary>
    Public Shared Function GetDataSetPage(ByVal sysParams As String(), ByVal ds As DataSet, ByVal pageSize As Integer, ByVal pageNo As Integer) As DataSet
        Dim rowCount As Integer = ds.Tables(0).Rows.Count
        If Not (rowCount = 0) Then
            ' Clone copies the structure of every table but none of the rows.
            Dim dsPage As DataSet = ds.Clone()
            Dim startRecord As Integer = pageSize * (pageNo - 1)
            ' Last zero-based index to copy, capped at the end of the data. With 45 rows, pageSize
            ' 20 and pageNo 3, pageSize*pageNo is 60 > 45, so endRecord is 44 and rows 40 to 44
            ' are copied. IIf evaluates both branches and returns Object, hence the CInt.
            Dim endRecord As Integer = CInt(IIf(pageSize * pageNo > rowCount, rowCount - 1, pageSize * pageNo - 1))
            ' When startRecord is past endRecord, as with pageNo 4 above (60 to 44), the loop
            ' never runs and an empty page is returned.
            For i As Integer = startRecord To endRecord
                Dim dr As DataRow = dsPage.Tables(0).NewRow()
                ' Copying ItemArray creates a new row owned by dsPage, because a DataRow that
                ' belongs to ds cannot be added to another table.
                dr.ItemArray = ds.Tables(0).Rows(i).ItemArray
                dsPage.Tables(0).Rows.Add(dr)
            Next
            Return dsPage
        End If
        ' When Tables(0) has no rows, the input DataSet itself is returned, not a copy.
        Return ds
    End Function

    ''' <summary>
    ''' the method according table to get data from database
    ''' </summary>
    ''' <param name="sysParams">The configuration of connect with database</param>
    ''' <param name="sql">The sql string need to be executed in database</param>
    ''' <param name="tName">the name of returning table</param>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function GetDataSetTable(ByVal sysParams As String(), ByVal sql As String, ByVal tName As String) As DataSet
        Dim Ds As New DataSet()
        Dim ConnStr As String = sysParams(2).ToString()
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim Conn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Try
                Conn.Open()
                Dim oleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter(sql, Conn)
                ' Rows go into a table named tName. A statement that returns several result sets
                ' fills tName, tName1 and so on.
                oleDbDataAdapter1.Fill(Ds, tName)
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If
            End Try
        Else
            Dim Conn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Try
                Conn.Open()
                Dim oleDbDataAdapter1 As New System.Data.SqlClient.SqlDataAdapter(sql, Conn)
                oleDbDataAdapter1.Fill(Ds, tName)
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If
            End Try
        End If
        Return Ds
    End Function

    ''' <summary>
    ''' It is a method to get data from database by Sql String
    ''' </summary>
    ''' <param name="sysParams">The configuration of connect with database</param>
    ''' <param name="sql">The sql string need to be executed in database</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function GetDataSetSql(ByVal sysParams As String(), ByVal sql As String) As DataSet
        Dim ConnStr As String = sysParams(2)
        Dim Ds As New DataSet()

        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim Conn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Try
                Conn.Open()
                Dim oleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter(sql, Conn)
                ' Without a table name, Fill names the result tables Table, Table1, Table2 in
                ' result-set order.
                oleDbDataAdapter1.Fill(Ds)
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If

            End Try

        Else
            Dim Conn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Try
                Conn.Open()
                Dim oleDbDataAdapter1 As New System.Data.SqlClient.SqlDataAdapter(sql, Conn)
                oleDbDataAdapter1.Fill(Ds)
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If
            End Try
        End If
        Return Ds
    End Function

    ''' <summary>
    ''' the method according table to get data from database
    ''' </summary>
    ''' <param name="sysParams">The configuration of connect with database</param>
    ''' <param name="sql">The sql string need to be executed in database</param>
    ''' <param name="table">the name of returning table</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function GetDataSetSql(ByVal sysParams As String(), ByVal sql As String, ByVal table As String) As DataSet
        Dim ConnStr As String = sysParams(2)
        Dim Ds As New DataSet()

        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim Conn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Try
                Conn.Open()
                Dim oleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter(sql, Conn)
                oleDbDataAdapter1.Fill(Ds)
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If

            End Try
        Else
            Dim Conn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Try
                Conn.Open()
                Dim sqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
                Dim index As Integer = 0
                ' On this branch sql and table are both '|'-separated lists matched by position,
                ' all run over one open connection. For example, "SELECT * FROM A|SELECT * FROM B"
                ' with "TA|TB" fills TA and TB. table needs at least as many names as sql has
                ' parts.
                For Each sqlItem As String In sql.Split("|"c)
                    ' Blank parts are skipped, but index still advances below so names stay tied
                    ' to positions. With "A||B" and "T1|T2|T3", the second query fills T3.
                    If (sqlItem.Trim() <> "") Then
                        sqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter(sqlItem, Conn)
                        sqlDataAdapter1.Fill(Ds, table.Split("|"c)(index))
                    End If
                    index = index + 1
                Next
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If
            End Try
        End If
        Return Ds
    End Function

    ''' <summary>
    ''' the method according connection string to get data from database
    ''' </summary>
    ''' <param name="conString">the string of database connection</param>
    ''' <param name="sql">The sql string need to be executed in database</param>
    ''' <returns>DataSet</returns>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function GetDataSetSql(ByVal conString As String, ByVal sql As String) As DataSet
        ' Same two-provider logic as the overloads above, except the connection string is passed
        ' in directly rather than read from sysParams(2).
        Dim Ds As New DataSet()

        If (conString.IndexOf("Provider") >= 0) Then
            Dim Conn As New System.Data.OleDb.OleDbConnection(conString)
            Try
                Conn.Open()
                Dim oleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter(sql, Conn)
                oleDbDataAdapter1.Fill(Ds)
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If

            End Try
        Else
            Dim Conn As New System.Data.SqlClient.SqlConnection(conString)
            Try
                Conn.Open()
                Dim sqlDataAdapter1 As New System.Data.SqlClient.SqlDataAdapter(sql, Conn)
                sqlDataAdapter1.Fill(Ds)
            Finally
                If (Conn.State = ConnectionState.Open) Then
                    Conn.Close()
                End If
            End Try
        End If
        Return Ds
    End Function

#End Region

#Region "Store Procedure"
    ''' <summary>
    ''' This is a synchronous method used to get IDataReader object
    ''' </summary>
    ''' <param name="sysParams">The configuration of connect with database</param>
    ''' <param name="sql">The sql string need to be executed in database</param>
    ''' <returns>IDataReader object</returns>
    Public Shared Function GetDataReader(ByVal sysParams As String(), ByVal sql As String) As IDataReader
        Dim ConnStr As String = sysParams(2)
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim objConn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Dim objCmd As New System.Data.OleDb.OleDbCommand(sql, objConn)
            objConn.Open()
            ' CloseConnection ties the connection's life to the reader. The connection is not
            ' closed here; it stays open until the caller closes the returned reader, as
            ' GetDbDateTime does in its Finally.
            Return objCmd.ExecuteReader(CommandBehavior.CloseConnection)
        Else
            Dim objConn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Dim objCmd As New System.Data.SqlClient.SqlCommand(sql, objConn)
            objConn.Open()
            Return objCmd.ExecuteReader(CommandBehavior.CloseConnection)
        End If
    End Function

    ''' <summary>
    ''' Perform Store Procedure. There is no returning value to call
    ''' </summary>
    ''' <param name="sysParams">The configuration of connect with database</param>
    ''' <param name="spName">the Store Procedure name</param>
    ''' <param name="paramCol">the parameter of Store Procedure</param>
    ''' <returns>True</returns>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function ExecuteSP(ByVal sysParams As String(), ByVal spName As String, ByVal paramCol() As SqlParameter) As Boolean
        Dim ConnStr As String = sysParams(2)
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim objconn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Dim objCmd As New System.Data.OleDb.OleDbCommand()
            objCmd.CommandType = CommandType.StoredProcedure
            objCmd.CommandText = spName
            objCmd.Connection = objconn
            For Each Param As SqlParameter In paramCol
                objCmd.Parameters.Add(Param)
            Next
            Try
                objconn.Open()
                objCmd.ExecuteNonQuery()
            Finally
                If (objconn.State = ConnectionState.Open) Then
                    objconn.Close()
                End If
            End Try
        Else
            Dim objconn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Dim objCmd As New System.Data.SqlClient.SqlCommand()
            objCmd.CommandType = CommandType.StoredProcedure
            objCmd.CommandText = spName
            objCmd.Connection = objconn
            ' Each SqlParameter becomes owned by this command's collection. ADO.NET refuses to add
            ' a parameter that already belongs to another collection, so each call needs fresh
            ' parameter objects.
            For Each Param As System.Data.SqlClient.SqlParameter In paramCol
                objCmd.Parameters.Add(Param)
            Next
            Try
                objconn.Open()
                objCmd.ExecuteNonQuery()
            Finally
                If (objconn.State = ConnectionState.Open) Then
                    objconn.Close()
                End If
            End Try
        End If
        ' True is returned whenever no exception escapes; failures surface as exceptions, never as
        ' False.
        Return True


    End Function

    ''' <summary>
    ''' the method according Store Procedure to get data from database
    ''' </summary>
    ''' <param name="SysParams">The configuration of connect with database</param>
    ''' <param name="mySPName">the Store Procedure name</param>
    ''' <param name="paramCol">the parameter of Store Procedure</param>
    ''' <returns>DataSet object</returns>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function CreateSPDataSetCol(ByVal SysParams As String(), ByVal mySPName As String, ByVal paramCol() As SqlParameter) As DataSet
        Dim ConnStr As String = SysParams(2)
        Dim Ds As New DataSet()
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim objconn As New System.Data.OleDb.OleDbConnection(ConnStr)
            objconn.Open()
            Dim oleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter()
            Dim oleDbSelectCommand As New System.Data.OleDb.OleDbCommand(mySPName, objconn)
            oleDbSelectCommand.CommandType = CommandType.StoredProcedure
            For Each Param As SqlParameter In paramCol
                oleDbSelectCommand.Parameters.Add(Param)
            Next
            oleDbDataAdapter1.SelectCommand = oleDbSelectCommand
            oleDbDataAdapter1.Fill(Ds)
        Else
            Dim objconn As New System.Data.SqlClient.SqlConnection(ConnStr)
            objconn.Open()
            Dim sqlDataAdapter1 As New System.Data.SqlClient.SqlDataAdapter()
            Dim sqlSelectCommand As New System.Data.SqlClient.SqlCommand(mySPName, objconn)
            ' StoredProcedure sends mySPName as a procedure name, and paramCol is bound by
            ' parameter name rather than placed into SQL text.
            sqlSelectCommand.CommandType = CommandType.StoredProcedure
            For Each Param As System.Data.SqlClient.SqlParameter In paramCol
                sqlSelectCommand.Parameters.Add(Param)
            Next
            sqlDataAdapter1.SelectCommand = sqlSelectCommand
            ' Fill puts each result set of the procedure into its own table: Table, Table1 and so
            ' on.
            sqlDataAdapter1.Fill(Ds)
        End If
        Return Ds
    End Function

    ''' <summary>
    ''' the method according Store Procedure to get data from database with paging
    ''' </summary>
    ''' <param name="SysParams">The configuration of connect with database</param>
    ''' <param name="mySPName">the Store Procedure name</param>
    ''' <param name="paramCol">the parameter of Store Procedure</param>
    ''' <param name="tableName">the name of returning table </param>
    ''' <param name="pageSize">the count of returning record</param>
    ''' <param name="pageNo">the number of Page is to do at </param>
    ''' <returns>DataSet object</returns>
    ''' <remarks>This is a synchronous method</remarks>
    Public Shared Function CreateSPDataSetTable(ByVal SysParams As String(), ByVal mySPName As String, ByVal paramCol() As SqlParameter, ByVal tableName As String, ByVal pageSize As Integer, ByVal pageNo As Integer) As DataSet
        Dim ConnStr As String = SysParams(2)
        Dim Ds As New DataSet()
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim objconn As New System.Data.OleDb.OleDbConnection(ConnStr)
            objconn.Open()
            Dim oleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter()
            Dim oleDbSelectCommand As New System.Data.OleDb.OleDbCommand(mySPName, objconn)
            oleDbSelectCommand.CommandType = CommandType.StoredProcedure
            For Each Param As SqlParameter In paramCol
                oleDbSelectCommand.Parameters.Add(Param)
            Next
            oleDbDataAdapter1.SelectCommand = oleDbSelectCommand
            Dim startRecord As Integer = pageSize * (pageNo - 1)
            oleDbDataAdapter1.Fill(Ds, startRecord, pageSize, tableName)

        Else
            Dim objconn As New System.Data.SqlClient.SqlConnection(ConnStr)
            objconn.Open()
            Dim sqlDataAdapter1 As New System.Data.SqlClient.SqlDataAdapter()
            Dim sqlSelectCommand As New System.Data.SqlClient.SqlCommand(mySPName, objconn)
            sqlSelectCommand.CommandType = CommandType.StoredProcedure
            For Each Param As System.Data.SqlClient.SqlParameter In paramCol
                sqlSelectCommand.Parameters.Add(Param)
            Next
            sqlDataAdapter1.SelectCommand = sqlSelectCommand
            ' Same offset as GetDataSetPageNo. The procedure returns its full result, and Fill
            ' drops the first startRecord rows and keeps up to pageSize rows in tableName.
            Dim startRecord As Integer = pageSize * (pageNo - 1)
            sqlDataAdapter1.Fill(Ds, startRecord, pageSize, tableName)
        End If
        Return Ds
    End Function

#End Region

#Region "Transaction"
    ''' <summary>
    ''' implement transactin
    ''' </summary>
    ''' <param name="sysParams">The configuration of connect with database</param>
    Public Shared Function CommonManipulate(ByVal sysParams As String(), ByVal ds As DataSet) As Boolean
        Dim ConnStr As String = sysParams(2)
        ' Each table in ds is handled in its own pass, in ds.Tables order, with its own adapter
        ' and connection. Its TableName and column names go straight into the SELECT text, so they
        ' must match the database table and its columns.
        For Each Dt As DataTable In ds.Tables
            Dim tableName As String = Dt.TableName
            Dim strNekuai As String = "SELECT "
            For Each column As DataColumn In Dt.Columns
                strNekuai = strNekuai + column.ColumnName + ","
            Next
            ' Drops the trailing comma. Columns Id and Name give "SELECT Id,Name", and the next
            ' line makes "SELECT Id,Name FROM Users WHERE 1=2".
            strNekuai = strNekuai.Substring(0, strNekuai.Length - 1)
            ' WHERE 1=2 never matches, so the query returns the schema with no rows. The command
            ' builder uses that schema to build INSERT, UPDATE and DELETE commands for those
            ' columns.
            strNekuai = strNekuai + " FROM " + tableName + " WHERE 1=2"
            If (ConnStr.IndexOf("Provider") >= 0) Then
                Dim Conn As New System.Data.OleDb.OleDbConnection(ConnStr)
                Dim oleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter()
                Dim oleDbSelectCommand As New System.Data.OleDb.OleDbCommand(strNekuai, Conn)
                oleDbDataAdapter1.SelectCommand = oleDbSelectCommand
                Dim oleDbCommandBuilder1 As New System.Data.OleDb.OleDbCommandBuilder(oleDbDataAdapter1)
                ' The brackets quote table and column names in the generated commands, so names
                ' with spaces or reserved words still work.
                oleDbCommandBuilder1.QuotePrefix = "["
                oleDbCommandBuilder1.QuoteSuffix = "]"
                ' GetUpdateCommand and GetDeleteCommand need key information from the SELECT. A
                ' table with no primary key or unique column makes them throw here, before any row
                ' is written.
                oleDbDataAdapter1.InsertCommand = oleDbCommandBuilder1.GetInsertCommand()
                oleDbDataAdapter1.UpdateCommand = oleDbCommandBuilder1.GetUpdateCommand()
                oleDbDataAdapter1.DeleteCommand = oleDbCommandBuilder1.GetDeleteCommand()
                Dim diapDs As New DataSet()
                ' Fills an empty tableName table with the database schema, so diapDs has the right
                ' column types before the caller's rows are merged in.
                oleDbDataAdapter1.Fill(diapDs, tableName)
                ' Merge copies every table of ds into diapDs and keeps each row's RowState. Update
                ' then sends INSERT for Added rows, UPDATE for Modified rows and DELETE for
                ' Deleted rows, and skips Unchanged rows.
                diapDs.Merge(ds)
                Try
                    Conn.Open()
                    ' Only the tableName table of diapDs is written in this pass.
                    oleDbDataAdapter1.Update(diapDs, tableName)
                    Conn.Close()
                Catch ex As DBConcurrencyException
                    Conn.Close()
                Finally
                    oleDbDataAdapter1.Dispose()
                End Try
            Else
                Dim Conn As New System.Data.SqlClient.SqlConnection(ConnStr)
                Dim sqlDataAdapter1 As New System.Data.SqlClient.SqlDataAdapter()
                Dim sqlSelectCommand As New System.Data.SqlClient.SqlCommand(strNekuai, Conn)
                sqlDataAdapter1.SelectCommand = sqlSelectCommand
                Dim sqlCommandBuilder1 As New System.Data.SqlClient.SqlCommandBuilder(sqlDataAdapter1)
                sqlCommandBuilder1.QuotePrefix = "["
                sqlCommandBuilder1.QuoteSuffix = "]"
                sqlDataAdapter1.InsertCommand = sqlCommandBuilder1.GetInsertCommand()
                sqlDataAdapter1.UpdateCommand = sqlCommandBuilder1.GetUpdateCommand()
                sqlDataAdapter1.DeleteCommand = sqlCommandBuilder1.GetDeleteCommand()
                Dim diapDs As New DataSet()
                sqlDataAdapter1.Fill(diapDs, tableName)
                diapDs.Merge(ds)
                Try
                    Conn.Open()
                    sqlDataAdapter1.Update(diapDs, tableName)
                    Conn.Close()
                Catch ex As DBConcurrencyException
                    Conn.Close()
                Finally
                    sqlDataAdapter1.Dispose()
                End Try
            End If
        Next
        ' True is returned whenever the loop finishes, including after caught concurrency
        ' conflicts.
        Return True
    End Function

#End Region

#Region "Common"
    ''' <param name="sysParams">The configuration of connect with database</param>
    ''' <param name="fldCol">FieldCollection</param>
    Public Shared Function BuildAndSqlWhere(ByVal sysParams As String(), ByVal fldCol As FieldCollection) As String
        ' Each field appends " AND name=value". For example, Id (FldNumber, 5) and Name
        ' (FldString, O'Neil) build " AND Id='5' AND Name='O''Neil'"; the number is quoted too,
        ' because GetFieldValue gets an empty format.
        Dim strSql As New System.Text.StringBuilder(100)
        For Each oFld As Field In fldCol
            strSql.Append(" AND ")
            strSql.Append(oFld.FldName)
            strSql.Append("=")
            ' With an empty format, GetFieldValue takes its default branch for every type: quoted
            ' text for DateTime, String and Number, and the raw value for FldColumns.
            strSql.Append(GetFieldValue(oFld.FldDataType, oFld.FldValue.ToString(), ""))
        Next
        ' Removes the leading " AND " (five characters), leaving "Id='5' AND Name='O''Neil'".
        ' fldCol needs at least one field, since Remove(0, 5) throws on an empty builder.
        strSql.Remove(0, 5)
        Return strSql.ToString().Trim()
    End Function

    Public Shared Function SqlStr(ByVal stringValue As String) As String
        ' Doubling single quotes keeps the value inside one SQL literal: O'Neil becomes 'O''Neil'.
        stringValue = stringValue.Replace("'", "''")
        Return "'" & stringValue & "'"
    End Function

    Public Shared Function SqlLike(ByVal stringValue As String) As String
        ' Adds no % wildcards, so the value passed in must already contain any it needs.
        Return SqlStr(stringValue)
    End Function

    Public Shared Function SqlIn(ByVal stringValue As String, ByVal datatype As FieldDataType) As String
        ' Empty or blank input becomes "('')". Input whose first non-blank character is "(" is
        ' treated as a finished list and returned unchanged.
        If stringValue.Trim() <> "" Then
            If stringValue.Trim().Substring(0, 1) <> "(" Then
                If datatype = FieldDataType.FldString OrElse datatype = FieldDataType.FldDateTime Then
                    ' For strings and dates, the test looks at the first non-blank character after
                    ' the first character. Unless that character is a quote, each comma-separated
                    ' item is quoted, so "a,b" gives "('a','b')".
                    If stringValue.Substring(1, stringValue.Length - 1).Trim().Substring(0, 1) <> "'" Then
                        stringValue = "('" & stringValue.Trim().Replace("'", "''").Replace(",", "','") & "')"
                    End If

                Else
                    ' Other types only get parentheses, so "1,2" becomes "(1,2)" with the items
                    ' left as given.
                    stringValue = "(" & stringValue.Trim() & ")"
                End If
            End If
        Else
            stringValue = "('')"
        End If
        Return stringValue
    End Function

    Private Shared Function GetFieldValue(ByVal dataType As FieldDataType, ByVal fldValue As String, ByVal sFormat As String) As String
        Dim fldFullValue As String = ""
        ' sFormat is compared in lower case, so "IN", "In" and "in" all match. like and notlike
        ' produce the same text, as do in and notin.
        sFormat = sFormat.ToLower()
        Select Case dataType
            Case FieldDataType.FldDateTime
                fldFullValue = SqlStr(fldValue)
                Exit Select

            Case FieldDataType.FldString
                If sFormat = "like" Then
                    fldFullValue = SqlLike(fldValue)
                ElseIf sFormat = "notlike" Then
                    fldFullValue = SqlLike(fldValue)
                ElseIf sFormat = "in" Then
                    fldFullValue = SqlIn(fldValue, dataType)
                ElseIf sFormat = "notin" Then
                    fldFullValue = SqlIn(fldValue, dataType)
                Else
                    fldFullValue = SqlStr(fldValue)
                End If
                Exit Select

            Case FieldDataType.FldNumber
                If sFormat = "in" Then
                    fldFullValue = SqlIn(fldValue, dataType)
                ElseIf sFormat = "notin" Then
                    fldFullValue = SqlIn(fldValue, dataType)
                Else
                    fldFullValue = SqlStr(fldValue)
                End If
                Exit Select

            Case FieldDataType.FldColumns
                If sFormat = "in" Then
                    fldFullValue = SqlIn(fldValue, dataType)
                ElseIf sFormat = "notin" Then
                    fldFullValue = SqlIn(fldValue, dataType)
                Else
                    fldFullValue = fldValue
                End If
                Exit Select

        End Select
        ' A dataType that matches no case returns the empty string set at the start.
        Return fldFullValue
    End Function

    ''' <param name="sysParams">The configuration of connect with database</param>
    Public Shared Function BuildAndSqlWhereNotEqual(ByVal sysParams As String(), ByVal fldCol As FieldCollection) As String
        ' Same build as BuildAndSqlWhere but compares each field with "<>", e.g. "Id<>'5' AND
        ' Name<>'x'". It has the same empty-collection rule at Remove(0, 5).
        Dim strSql As New System.Text.StringBuilder(100)
        For Each oFld As Field In fldCol
            strSql.Append(" AND ")
            strSql.Append(oFld.FldName)
            strSql.Append("<>")
            strSql.Append(GetFieldValue(oFld.FldDataType, oFld.FldValue.ToString(), ""))
        Next
        strSql.Remove(0, 5)
        Return strSql.ToString().Trim()
    End Function

    Public Shared Function GetDbDateTime(ByVal sysParams As String()) As DateTime
        Dim rd As IDataReader = Nothing
        Try
            ' Reads the clock of the database server, not of this machine: now() for an OLE DB
            ' source and GetDate() for SQL Server.
            If (sysParams(2).IndexOf("Provider") >= 0) Then
                rd = GetDataReader(sysParams, "SELECT now()")
            Else
                rd = GetDataReader(sysParams, "SELECT GetDate()")
            End If
            If (rd.Read()) Then
                Return rd.GetDateTime(0)
            Else
                ' A query that returns no row falls back to the local clock.
                Return DateTime.Now()
            End If
        Finally
            ' Closing the reader also closes its connection, because GetDataReader opened it with
            ' CloseConnection.
            If (Not rd Is Nothing AndAlso (Not rd.IsClosed)) Then
                rd.Close()
            End If
        End Try
    End Function

#End Region

    
End Class
