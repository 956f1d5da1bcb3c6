''' <summary>
''' Hands out identifiers: GenerateID returns a new GUID string without reading or writing the
''' database. The two private helpers read and set the TIDF row for a column ID. They choose between
''' direct DbUtil calls and a web service proxy by sysParams(6).
''' </summary>
Public Class IDGenerator

    Private Overloads Shared Function GetColIDData(ByVal SysParams As String(), ByVal ColID As String) As DataSet
        Dim sSQL As String
        sSQL = "SELECT IDF_PREFIX, IDF_SUFFIX, IDF_LENGTH, IDF_VALUE, IDF_STEP "
        sSQL += " FROM TIDF "
        sSQL += " WHERE IDF_COL = '{0}' "
        ' Single quotes in ColID are doubled before it is formatted into the literal, and Nothing
        ' is treated as an empty string.
        sSQL = String.Format(sSQL, If(ColID, "").Replace("'", "''"))
        Dim WebServiceStatus As String = SysParams(6)
        ' A sysParams(6) of "0" queries the database directly. Any other value sends the SQL to
        ' the web service, whose address is first written from sysParams(7) into the settings.
        If WebServiceStatus = "0" Then
            Return DbUtil.GetDataSetSql(SysParams, sSQL)
        Else
            My.Settings.DBBase_localhost_WebService = SysParams(7)
            Dim ws As New localhost.WebService
            Return ws.GetDataSetSql(SysParams, sSQL)
        End If
    End Function

    Private Overloads Shared Sub UpdateData(ByVal SysParams As String(), ByVal ColID As String, ByVal Sequence As Integer)
        Dim sSQL As String
        sSQL = "UPDATE TIDF"
        sSQL += " SET IDF_VALUE  = {0} "
        sSQL += " WHERE IDF_COL = '{1}' "
        sSQL = String.Format(sSQL, Sequence, If(ColID, "").Replace("'", "''"))
        Dim WebServiceStatus As String = SysParams(6)
        If WebServiceStatus = "0" Then
            ' Exactly one TIDF row must change; zero or several rows raise ACException.
            If DbUtil.ExecuteSql(SysParams, sSQL) <> 1 Then
                Throw New ACException(SysParams, "01.001.00008")
            End If
        Else
            My.Settings.DBBase_localhost_WebService = SysParams(7)
            Dim ws As New localhost.WebService
            If ws.ExecuteSql(SysParams, sSQL) <> 1 Then
                Throw New ACException(SysParams, "01.001.00008")
            End If
        End If
    End Sub

    Public Shared Function GenerateID(ByVal SysParams As String(), ByVal ColID As String) As String
        Dim Sequence As String = String.Empty
        ' NewGuid().ToString() gives the 36-character hyphenated form, so each call returns a new
        ' value whatever SysParams and ColID hold.
        Sequence = System.Guid.NewGuid().ToString()
        Return Sequence
    End Function


End Class
