' Stands in for SQL Server's dialect on SQLite: turns the T-SQL forms the client sends (TOP n, GETDATE(),
' DATEADD/DATEDIFF, ISNULL/LEN, '+' on text, "delete T where", object_id/sysobjects/INFORMATION_SCHEMA)
' into SQLite's. The system names are views made with each new database (SystemViews).
Public Class TSql

    ''' <summary>
    ''' SQLite's datetime gives date text only to the whole second here, whereas SQL Server's
    ''' GETDATE returns a datetime value with fractions of a second.
    ''' </summary>
    Public Const SystemViews As String =
        "CREATE VIEW sysobjects AS SELECT name COLLATE NOCASE AS id, name COLLATE NOCASE AS name, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS xtype FROM sqlite_master WHERE type IN ('table','view');" &
        "CREATE VIEW syscolumns AS SELECT m.name COLLATE NOCASE AS id, p.name AS name, lower(p.type) AS xusertype, CASE p.""notnull"" WHEN 0 THEN 1 ELSE 0 END AS isnullable, CAST(CASE WHEN instr(p.type,'(')>0 THEN substr(p.type, instr(p.type,'(')+1) ELSE '0' END AS INTEGER) AS length FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type IN ('table','view');" &
        "CREATE VIEW systypes AS SELECT DISTINCT xusertype, CASE WHEN instr(xusertype,'(')>0 THEN substr(xusertype,1,instr(xusertype,'(')-1) ELSE xusertype END AS name FROM syscolumns;" &
        "CREATE VIEW INFORMATION_SCHEMA_TABLES AS SELECT name COLLATE NOCASE AS TABLE_NAME, CASE type WHEN 'table' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' AND name NOT IN ('sysobjects','syscolumns','systypes') AND name NOT LIKE 'INFORMATION_SCHEMA%';" &
        "CREATE VIEW INFORMATION_SCHEMA_ROUTINES AS SELECT '' AS ROUTINE_TYPE, '' AS ROUTINE_NAME, '' AS DATA_TYPE, 0 AS CHARACTER_MAXIMUM_LENGTH WHERE 0;"

    ''' <summary>True for "exec proc ...": no procedures here, it runs as an empty result.</summary>
    Public Shared Function IsExec(ByVal sql As String) As Boolean
        Return Regex.IsMatch(sql, "^\s*exec(ute)?\s", RegexOptions.IgnoreCase)
    End Function

    Public Shared Function Translate(ByVal sql As String) As String
        Dim s As String = sql
        s = RewriteCall(s, "dateadd", Function(a) "datetime(" & a(2) & ", (" & a(1) & ") || ' " & DateUnit(a(0)) & "')")
        s = RewriteCall(s, "datediff", AddressOf DateDiff)
        s = RewriteCall(s, "getdate", Function(a) "datetime('now','localtime')")
        s = RewriteCall(s, "isnull", Function(a) "ifnull(" & String.Join(",", a) & ")")
        ' SQLite's length counts trailing spaces, which SQL Server's LEN leaves out, so 'ab  '
        ' gives 4 here and 2 there.
        s = RewriteCall(s, "len", Function(a) "length(" & a(0) & ")")
        ' object_id returns its argument, the quoted name, not a numeric id as in SQL Server;
        ' comparisons still work only because the sysobjects view uses the name as its id.
        s = RewriteCall(s, "object_id", Function(a) a(0))
        s = ConcatPlus(s)
        s = TopToLimit(s)
        s = Regex.Replace(s, "^(\s*)delete\s+(?!from\b)", "$1delete from ", RegexOptions.IgnoreCase)
        s = Regex.Replace(s, "\bINFORMATION_SCHEMA\.(\w+)", "INFORMATION_SCHEMA_$1", RegexOptions.IgnoreCase)
        Return s
    End Function

    Private Shared Function DateUnit(ByVal u As String) As String
        Select Case u.Trim.ToLower
            Case "d", "dd", "day", "dy", "y" : Return "day"
            Case "m", "mm", "month" : Return "month"
            Case "yy", "yyyy", "year" : Return "year"
            Case "hh", "hour" : Return "hour"
            Case "mi", "n", "minute" : Return "minute"
            Case "ss", "s", "second" : Return "second"
            ' Units that SQL Server accepts but this list lacks, such as week or quarter, throw
            ' here instead.
            Case Else : Throw New Exception("DATEADD/DATEDIFF unit not supported: " & u)
        End Select
    End Function

    Private Shared Function DateDiff(ByVal a As List(Of String)) As String
        Dim f As String = a(1), t As String = a(2)
        Select Case DateUnit(a(0))
            Case "day" : Return "CAST(julianday(date(" & t & ")) - julianday(date(" & f & ")) AS INTEGER)"
            Case "month" : Return "((CAST(strftime('%Y'," & t & ") AS INTEGER) - CAST(strftime('%Y'," & f & ") AS INTEGER)) * 12 + CAST(strftime('%m'," & t & ") AS INTEGER) - CAST(strftime('%m'," & f & ") AS INTEGER))"
            Case "year" : Return "(CAST(strftime('%Y'," & t & ") AS INTEGER) - CAST(strftime('%Y'," & f & ") AS INTEGER))"
            ' Hours, minutes and seconds are whole elapsed units cut toward zero, while SQL
            ' Server's DATEDIFF counts unit boundaries crossed: 10:59 to 11:01 is 0 hours here and
            ' 1 there. The day, month and year cases compare calendar parts, so they count
            ' boundaries as SQL Server does.
            Case "hour" : Return "CAST((julianday(" & t & ") - julianday(" & f & ")) * 24 AS INTEGER)"
            Case "minute" : Return "CAST((julianday(" & t & ") - julianday(" & f & ")) * 1440 AS INTEGER)"
            Case Else : Return "CAST((julianday(" & t & ") - julianday(" & f & ")) * 86400 AS INTEGER)"
        End Select
    End Function

    ''' <summary>Index just past the quoted literal that starts at i (doubled quotes stay inside).</summary>
    Private Shared Function SkipQuoted(ByVal s As String, ByVal i As Integer) As Integer
        Dim q As Char = s(i)
        Dim j As Integer = i + 1
        While j < s.Length
            If s(j) = q Then
                If j + 1 < s.Length AndAlso s(j + 1) = q Then j += 2 : Continue While
                Return j + 1
            End If
            j += 1
        End While
        Return j
    End Function

    ''' <summary>Rewrites every call name(args) outside literals, inner calls first.</summary>
    Private Shared Function RewriteCall(ByVal s As String, ByVal name As String, ByVal make As Func(Of List(Of String), String)) As String
        Dim sb As New StringBuilder
        Dim i As Integer = 0
        While i < s.Length
            Dim c As Char = s(i)
            If c = "'"c OrElse c = """"c Then
                Dim j As Integer = SkipQuoted(s, i)
                sb.Append(s, i, j - i) : i = j : Continue While
            End If
            If String.Compare(s, i, name, 0, name.Length, True) = 0 AndAlso (i = 0 OrElse Not (Char.IsLetterOrDigit(s(i - 1)) OrElse s(i - 1) = "_"c OrElse s(i - 1) = "."c)) Then
                Dim k As Integer = i + name.Length
                While k < s.Length AndAlso Char.IsWhiteSpace(s(k)) : k += 1 : End While
                If k < s.Length AndAlso s(k) = "("c Then
                    Dim args As New List(Of String)
                    Dim depth As Integer = 0, start As Integer = k + 1, p As Integer = k + 1
                    While p < s.Length
                        If s(p) = "'"c OrElse s(p) = """"c Then p = SkipQuoted(s, p) : Continue While
                        If s(p) = "("c Then depth += 1
                        If s(p) = ")"c Then
                            If depth = 0 Then Exit While
                            depth -= 1
                        End If
                        If s(p) = ","c AndAlso depth = 0 Then args.Add(s.Substring(start, p - start)) : start = p + 1
                        p += 1
                    End While
                    Dim last As String = s.Substring(start, Math.Min(p, s.Length) - start)
                    If last.Trim <> "" OrElse args.Count > 0 Then args.Add(last)
                    For n As Integer = 0 To args.Count - 1
                        args(n) = RewriteCall(args(n), name, make).Trim
                    Next
                    sb.Append(make(args))
                    i = p + 1 : Continue While
                End If
            End If
            sb.Append(c) : i += 1
        End While
        Return sb.ToString
    End Function

    ''' <summary>'+' beside a text literal joins text: it becomes ||.</summary>
    Private Shared Function ConcatPlus(ByVal s As String) As String
        Dim sb As New StringBuilder
        Dim i As Integer = 0
        While i < s.Length
            If s(i) = "'"c Then
                Dim j As Integer = SkipQuoted(s, i)
                sb.Append(s, i, j - i) : i = j : Continue While
            End If
            If s(i) = "+"c Then
                Dim prev As String = sb.ToString.TrimEnd
                Dim nxt As String = s.Substring(i + 1).TrimStart
                If prev.EndsWith("'") OrElse nxt.StartsWith("'") OrElse nxt.StartsWith("N'", StringComparison.OrdinalIgnoreCase) Then
                    sb.Append("||") : i += 1 : Continue While
                End If
            End If
            sb.Append(s(i)) : i += 1
        End While
        Return sb.ToString
    End Function

    ''' <summary>SELECT [DISTINCT] TOP n ... becomes SELECT [DISTINCT] ... LIMIT n at the end of its own query.</summary>
    Private Shared Function TopToLimit(ByVal s As String) As String
        Dim re As New Regex("\bselect(\s+distinct)?\s+top\s*\(?\s*(\d+)\s*\)?\s", RegexOptions.IgnoreCase)
        Do
            Dim found As Match = Nothing
            For Each m As Match In re.Matches(s)
                If Not InLiteral(s, m.Index) Then found = m
            Next
            If found Is Nothing Then Return s
            ' end of this query: the ")" that closes its bracket, a ";" at its level or the end
            Dim p As Integer = found.Index + found.Length, depth As Integer = 0
            While p < s.Length
                If s(p) = "'"c Then p = SkipQuoted(s, p) : Continue While
                If s(p) = "("c Then depth += 1
                If s(p) = ")"c Then
                    If depth = 0 Then Exit While
                    depth -= 1
                End If
                If s(p) = ";"c AndAlso depth = 0 Then Exit While
                p += 1
            End While
            Dim body As String = s.Substring(found.Index + found.Length, p - found.Index - found.Length).TrimEnd
            s = s.Substring(0, found.Index) & "select" & found.Groups(1).Value & " " & body & " LIMIT " & found.Groups(2).Value & s.Substring(p)
        Loop
    End Function

    Private Shared Function InLiteral(ByVal s As String, ByVal pos As Integer) As Boolean
        Dim i As Integer = 0
        While i < pos
            If s(i) = "'"c Then
                Dim j As Integer = SkipQuoted(s, i)
                If j > pos Then Return True
                i = j
            Else
                i += 1
            End If
        End While
        Return False
    End Function
End Class
