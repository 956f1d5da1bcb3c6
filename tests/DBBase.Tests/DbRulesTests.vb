' DBBase rules that need no server: where-clause building, paging, coded error messages.
Public Class DbRulesTests

    <Fact>
    Public Sub BuildSql_ConditionCollection_JoinsBracketsOperatorsAndQuotes()
        Dim col As New ConditionCollection
        col.Add(New ConditionItem With {.LogicOp = LogicOp.And, .LeftBracket = LeftBracketOp.One, .FldName = "USER_NAME", .CompareOp = CompareOp.Like, .FldDataType = FieldDataType.FldString, .FldValue = "%o'k%"})
        ' The In value is written as given, without quoting, while the Like value on the line
        ' above has its quote doubled.
        col.Add(New ConditionItem With {.LogicOp = LogicOp.Or, .FldName = "USER_TYPE", .CompareOp = CompareOp.In, .FldDataType = FieldDataType.FldString, .FldValue = "('a','b')", .RightBracket = RightBracketOp.One})
        Dim s As String = BuildSql.BuildSqlByConditionCollection(Nothing, col)
        ' The whitespace is collapsed because the builder pads its tokens with spaces. The And of
        ' the first item does not appear, and the two brackets wrap both items.
        Assert.Equal("( USER_NAME LIKE '%o''k%' OR USER_TYPE IN ('a','b') )", System.Text.RegularExpressions.Regex.Replace(s, "\s+", " ").Trim)
    End Sub

    <Fact>
    Public Sub BuildSql_EmptyCollection_IsAlwaysTrue()
        ' An empty collection yields " 1=1 " with padding on both sides, so a caller can append it
        ' after WHERE in any case.
        Assert.Equal(" 1=1 ", BuildSql.BuildSqlByConditionCollection(Nothing, New ConditionCollection))
    End Sub

    <Fact>
    Public Sub DbUtil_AndWhere_QuotesValuesAndNotEqualUsesAngleBrackets()
        Dim fc As New FieldCollection
        fc.Add(New Field With {.FldName = "NR_ID", .FldDataType = FieldDataType.FldString, .FldValue = "a'1"})
        ' FldColumns marks the value as a column name, so it is written bare, without quotes.
        fc.Add(New Field With {.FldName = "NR_FLAG", .FldDataType = FieldDataType.FldColumns, .FldValue = "NR_FLAG_D"})
        Assert.Equal("NR_ID='a''1' AND NR_FLAG=NR_FLAG_D", DbUtil.BuildAndSqlWhere(Nothing, fc))
        ' The not-equal form still joins its terms with AND.
        Assert.Equal("NR_ID<>'a''1' AND NR_FLAG<>NR_FLAG_D", DbUtil.BuildAndSqlWhereNotEqual(Nothing, fc))
    End Sub

    <Fact>
    Public Sub DbUtil_GetDataSetPage_ReturnsTheRowsOfThePageAndAShortLastPage()
        Dim ds As New DataSet
        ds.Tables.Add("T").Columns.Add("N", GetType(Integer))
        For i As Integer = 1 To 5
            ds.Tables(0).Rows.Add(i)
        Next
        ' The third argument is the page size and the fourth the page number: page 2 of size 2
        ' starts at row (2-1)*2+1 = 3 and takes rows 3 and 4.
        Dim page2 As DataSet = DbUtil.GetDataSetPage(Nothing, ds, 2, 2)
        Assert.Equal({3, 4}, page2.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
        ' Page 3 starts at row 5, and only one of the five rows is left, so the last page is
        ' short.
        Dim page3 As DataSet = DbUtil.GetDataSetPage(Nothing, ds, 2, 3)
        Assert.Equal({5}, page3.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray)
    End Sub

    <Fact>
    Public Sub ACException_ReadsTheCodedMessageOfTheLanguageAndFlagsAnUnknownCode()
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "dbbase-tests") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(sDir)
        File.WriteAllText(sDir & "TipMessage.xml", "<TipMessage><GB><Msg_01.001.00006>主键已存在</Msg_01.001.00006></GB><EN><Msg_01.001.00006>Key exists</Msg_01.001.00006></EN></TipMessage>")
        ' Index 3 holds the folder of TipMessage.xml and index 4 the language element, here EN.
        Dim sysParams() As String = {"S0001", "admin", "", sDir, "EN", "", "1", "", "", ""}
        ResourceCenter.RefreshMessageXml(sysParams)
        ' Code 01.001.00006 is looked up as the element Msg_01.001.00006. The prefix " TNB_USER: "
        ' is trimmed and joined to the text with ":".
        Assert.Equal("TNB_USER:Key exists", New ACException(sysParams, "01.001.00006", " TNB_USER: ", True).Message)
        ' A code missing from the XML gives this fixed message instead of a lookup failure.
        Assert.Equal("The TipMessage code is not fount!", New ACException(sysParams, "09.999.00001").Message)
    End Sub
End Class
