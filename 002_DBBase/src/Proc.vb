' Runs stored procedures and multi-batch SQL scripts, choosing OLE DB or SqlClient by whether
' sysParams(2) contains "Provider". Each method opens its own connection, runs its commands and
' closes the connection in Finally. Errors propagate to the caller, so any value that is returned
' is True.
Imports System.Text.RegularExpressions
Imports System.Collections


Public Class Proc
#Region "Public"

    Public Shared Function SqlProc1(ByVal sysParams As String(), ByVal ProcName As String) As Boolean
        Dim ConnStr As String = sysParams(2)
        Dim RetVal As Boolean = False
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim objconn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Try
                objconn.Open()
                Dim objComm As New System.Data.OleDb.OleDbCommand(ProcName, objconn)
                objComm.CommandType = CommandType.StoredProcedure
                objComm.ExecuteNonQuery()
                ' RetVal becomes True only after ExecuteNonQuery returns. On failure the exception
                ' leaves the method, so False is never returned.
                RetVal = True
            Finally
                If (objconn.State = ConnectionState.Open) Then
                    objconn.Close()
                End If
            End Try
        Else
            Dim objconn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Try
                objconn.Open()
                Dim objComm As New System.Data.SqlClient.SqlCommand(ProcName, objconn)
                objComm.CommandType = CommandType.StoredProcedure
                objComm.ExecuteNonQuery()
                RetVal = True
            Finally
                If (objconn.State = ConnectionState.Open) Then
                    objconn.Close()
                End If
            End Try
        End If
        Return RetVal

    End Function

    Public Shared Function ExcuGoSql(ByVal sysParams As String(), ByVal GoSQL As String) As Boolean
        Dim ConnStr As String = sysParams(2)
        Dim RetVal As Boolean = False
        If (ConnStr.IndexOf("Provider") >= 0) Then
            Dim objconn As New System.Data.OleDb.OleDbConnection(ConnStr)
            Try
                objconn.Open()
                Dim objComm As New System.Data.OleDb.OleDbCommand()
                objComm.Connection = objconn
                objComm.CommandType = CommandType.StoredProcedure
                objComm.ExecuteNonQuery()
                RetVal = True
            Finally
                If (objconn.State = ConnectionState.Open) Then
                    objconn.Close()
                End If
            End Try
        Else
            Dim objconn As New System.Data.SqlClient.SqlConnection(ConnStr)
            Try
                objconn.Open()
                Dim objComm As New System.Data.SqlClient.SqlCommand()
                objComm.Connection = objconn
                Dim sqls As New ArrayList
                ' Splits the script on lines that hold only GO, in any case and with optional
                ' surrounding whitespace, because GO is a batch separator for client tools that
                ' the server itself rejects. Multiline makes ^ and $ match at each line.
                ' ExplicitCapture stops the whitespace groups from being captured, which
                ' Regex.Split would otherwise insert into the results.
                Dim regex As New Regex("^(\s*)go(\s*)$", RegexOptions.IgnoreCase Or RegexOptions.Multiline Or RegexOptions.ExplicitCapture Or RegexOptions.Compiled)
                sqls.AddRange(regex.Split(GoSQL))
                ' Batches run in order on one connection, so "CREATE TABLE T(a int)\nGO\nINSERT T
                ' VALUES(1)" runs two commands. A failing batch stops the rest, while earlier
                ' batches stay applied.
                For Each s As String In sqls
                    objComm.CommandText = s.Trim()
                    ' Blank pieces, such as the one after a trailing GO, are skipped.
                    If objComm.CommandText.Length > 0 Then
                        objComm.ExecuteNonQuery()
                    End If
                Next
                RetVal = True
            Finally
                If (objconn.State = ConnectionState.Open) Then
                    objconn.Close()
                End If
            End Try
        End If
        Return RetVal
    End Function

#End Region

End Class
