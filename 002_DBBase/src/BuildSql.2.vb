''' <summary>
''' Builds SQL WHERE text from condition and field collections by joining strings.
''' BuildSqlByConditionCollection walks a ConditionCollection and turns each ConditionItem into one
''' fragment: logic operator, opening parentheses, field name, comparison operator, formatted value
''' and closing parentheses. It then removes the first fragment's leading operator. GetFieldValue
''' uses the data type and the operator kind to decide whether a value is quoted through SqlStr or
''' passed through unchanged. BuildAndSqlWhere joins a FieldCollection into equality tests linked by
''' AND. All members are Shared and keep no state.
''' </summary>
Public Class BuildSql
    '----------------------------------
    'Purpose: Incloses the string by '
    '----------------------------------
    Public Shared Function SqlStr(ByVal stringValue As String) As String
        ' Doubling each single quote keeps the value inside one literal, so O'Brien becomes
        ' 'O''Brien'.
        stringValue = stringValue.Replace("'", "''")
        Return "'" & stringValue & "'"
    End Function

    Public Shared Function SqlLike(ByVal stringValue As String) As String
        ' Like patterns get the same quoting as plain strings, and no wildcard characters are
        ' added, so any wildcards must already be in the value.
        Return SqlStr(stringValue)
    End Function

    Public Shared Function SqlIn(ByVal stringValue As String) As String
        ' The value goes into the SQL unchanged, so for IN the caller supplies the whole list
        ' text, with its parentheses and quoting, e.g. ('a','b').
        Return stringValue
    End Function

    Public Shared Function BuildSqlByConditionCollection(ByVal sysParams As String(), ByVal conCol As ConditionCollection) As String
        Dim strWhere As String = ""
        Dim strSqlWhere As String = ""
        ' Fragments are appended in the collection's order, and each one starts with its own logic
        ' operator.
        For Each conItem As ConditionItem In conCol
            strSqlWhere = BuildSqlWhereByConditionItem(sysParams, conItem)
            ' A fragment that trims to just "=" (no operator, name or value) is replaced with an
            ' always-true test so the joined text stays valid.
            If strSqlWhere.Trim = "=" Then
                strSqlWhere = " 1=1 "
            End If
            strWhere += strSqlWhere
        Next
        If Not strWhere.Trim = "" Then
            ' Removes the first four characters and the last one. Both " AND " and "  OR " are
            ' five characters long, so this drops the first fragment's operator word: " AND   Name
            ' = 'a'  " becomes "   Name = 'a' ".
            strWhere = strWhere.Substring(4, strWhere.Length - 5)
        Else
            ' An empty collection, or fragments that are only spaces, gives an always-true
            ' condition instead of empty text.
            strWhere = " 1=1 "
        End If
        Return strWhere

    End Function
    Private Shared Function BuildSqlWhereByConditionItem(ByVal sysParams As String(), ByVal conItem As ConditionItem) As String
        '' AND substr(RespUser,1,1)>='a'
        Dim strSqlWhere As String = ""

        '' AND
        strSqlWhere += GetLogicString(conItem.LogicOp)

        strSqlWhere += GetLeftBracket(conItem.LeftBracket)

        '' OrgHrPartName
        strSqlWhere += conItem.FldName

        ' >=
        strSqlWhere += GetCompareString(conItem.CompareOp)

        Dim sFormat As String = ""

        ' sFormat passes the operator kind on to GetFieldValue, which uses it only for string
        ' fields.
        If conItem.CompareOp = CompareOp.Like Then
            sFormat = "Like"
        End If

        If conItem.CompareOp = CompareOp.NotLike Then
            sFormat = "NotLike"
        End If

        If conItem.CompareOp = CompareOp.In Then
            sFormat = "In"
        End If

        If conItem.CompareOp = CompareOp.NotIn Then
            sFormat = "NotIn"
        End If

        '' 'a'
        strSqlWhere += GetFieldValue(conItem.FldDataType, conItem.FldValue, sFormat)

        strSqlWhere += GetRightBracket(conItem.RightBracket)

        Return strSqlWhere

    End Function

    Private Shared Function GetLeftBracket(ByVal leftBracket As LeftBracketOp) As String
        Dim strOP As String = ""
        ' The enum's numeric value is used as the number of parentheses: 2 gives " (( ", and zero
        ' gives two spaces.
        Dim iCount As Integer = Convert.ToInt32(leftBracket)
        For i As Integer = 0 To iCount - 1
            strOP = strOP + "("
        Next
        strOP = " " & strOP & " "
        Return strOP
    End Function

    Private Shared Function GetRightBracket(ByVal rightBracket As RightBracketOp) As String
        Dim strOP As String = ""
        Dim iCount As Integer = Convert.ToInt32(rightBracket)
        For i As Integer = 0 To iCount - 1
            strOP = strOP + ")"
        Next
        strOP = " " & strOP & " "
        Return strOP
    End Function
    ''' <summary>
    ''' Both results are five characters long, which the Substring in BuildSqlByConditionCollection
    ''' relies on; any other value gives an empty string.
    ''' </summary>
    Private Shared Function GetLogicString(ByVal logicOp As LogicOp) As String
        Dim strOP As String = ""

        Select Case logicOp
            Case LogicOp.And
                strOP = " AND "
            Case LogicOp.Or
                strOP = "  OR "
        End Select
        Return strOP
    End Function

    Private Shared Function GetCompareString(ByVal compareOp As CompareOp) As String
        Dim strOP As String = ""

        ' An operator that is not listed gives an empty string, so the name and the value are
        ' joined with no operator between them.
        Select Case compareOp
            Case CompareOp.Equal
                strOP = " = "
            Case CompareOp.GreaterThan
                strOP = " > "
            Case CompareOp.GreaterThanEqual
                strOP = " >= "
            Case CompareOp.LessThan
                strOP = " < "
            Case CompareOp.LessThanEqual
                strOP = " <= "
            Case CompareOp.Like
                strOP = " LIKE "
            Case CompareOp.NotLike
                strOP = " NOT LIKE "
            Case CompareOp.NotEqual
                strOP = " != "
            Case CompareOp.In
                strOP = " IN "
            Case CompareOp.NotIn
                strOP = " Not IN "
        End Select

        Return strOP

    End Function

    Private Shared Function GetFieldValue(ByVal dataType As FieldDataType, ByVal fldValue As String, ByVal sFormat As String) As String
        Dim strValue As String = ""
        ' Date and number values are quoted like strings, and FldColumns values go in raw so the
        ' right side can be another column or an expression; a type that is not listed gives an
        ' empty value.
        Select Case dataType
            Case FieldDataType.FldDateTime
                strValue = SqlStr(fldValue)
            Case FieldDataType.FldString
                If sFormat = "Like" Then
                    strValue = SqlLike(fldValue)
                ElseIf sFormat = "NotLike" Then
                    strValue = SqlLike(fldValue)
                ElseIf sFormat = "In" Then
                    strValue = SqlIn(fldValue)
                ElseIf sFormat = "NotIn" Then
                    strValue = SqlIn(fldValue)
                Else
                    strValue = SqlStr(fldValue)
                End If
            Case FieldDataType.FldNumber
                strValue = SqlStr(fldValue)
            Case FieldDataType.FldColumns
                strValue = fldValue
        End Select
        Return strValue

    End Function

    ''' <summary>
    ''' Each field becomes " AND name=value", with GetFieldValue called with an empty sFormat, so
    ''' strings are always quoted; Id (number 5) and Name (string x) give "Id='5' AND Name='x'".
    ''' </summary>
    Public Shared Function BuildAndSqlWhere(ByVal sysParams As String(), ByVal fldCol As FieldCollection) As String
        Dim where As New Text.StringBuilder(100)

        For Each Field As Field In fldCol
            where.Append(" AND ")
            where.Append(Field.FldName)
            where.Append("=")
            ' FldValue.ToString() needs a value that is not Nothing.
            where.Append(GetFieldValue(Field.FldDataType, Field.FldValue.ToString(), ""))
        Next
        ' Removes the first field's leading " AND "; the builder must hold at least five
        ' characters here, so the collection needs at least one field.
        where.Remove(0, 5)
        Return where.ToString.Trim
    End Function
End Class
