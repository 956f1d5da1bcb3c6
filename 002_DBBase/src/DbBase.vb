' DbBase: the older name under which DalBase reaches AppDB's data calls and DbUtil's where-clause
' builders (the class is not in the tree); it hands on to them.
Public Class DbBase
    Inherits AppDB

    Public Shared Function BuildAndSqlWhere(ByVal sysParams As String(), ByVal fldCol As FieldCollection) As String
        Return DbUtil.BuildAndSqlWhere(sysParams, fldCol)
    End Function

    Public Shared Function BuildAndSqlWhereNotEqual(ByVal sysParams As String(), ByVal fldCol As FieldCollection) As String
        Return DbUtil.BuildAndSqlWhereNotEqual(sysParams, fldCol)
    End Function

    ''' <summary>DalBase's old shape of CommonManipulate (True when stored); AppDB's throws on failure.</summary>
    Public Shared Shadows Function CommonManipulate(ByVal sysParams As String(), ByVal ds As DataSet) As Boolean
        Return AppDB.CommonManipulate(sysParams, ds) IsNot Nothing
    End Function
End Class
