Public Class UICircul
    ''' <summary>
    ''' Key for both configuration queries in getData_01; single quotes in it are doubled before it
    ''' goes into the SQL text.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Handed to each background search as its mObject.
    ''' </summary>
    Public mUICircul As UICircul = Nothing
    ''' <summary>
    ''' Extra filter text appended after the sQuery argument of showData_01 on every run, including
    ''' timer refreshes.
    ''' </summary>
    Public mQuery As String = ""
    ''' <summary>
    ''' Configuration result kept so showData_02 can read the gauge settings and Timer1_Tick can
    ''' rerun showData_01 without querying the configuration again.
    ''' </summary>
    Public mDsData_01 As DataSet = Nothing
    Public mDsData_02 As DataSet = Nothing
    ''' <summary>
    ''' Tick threshold for automatic refresh; zero or less keeps Timer1 from being enabled by
    ''' showData_02.
    ''' </summary>
    Public mTime As Integer = 0
    Public mTimeNow As Integer = 0

    Public Sub getData_01()
        progressPanelMain.Description = "开始获取当前页面数据配置..."
        ' The first query becomes table 0 (the data SQL) and the second becomes table 1 (the gauge
        ' settings), in the order showData_01 reads them.
        Dim sSQL1 As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & Replace(mUIID, "'", "''") & "'"
        Dim sSQL2 As String = "SELECT  CC_ID, CC_UIID, CC_TITLE, CC_STYLE, CC_NOW_NAME, CC_NOW_FIELD," _
        & "CC_NOW_DATA, CC_NOW_SELECT, CC_OBJECT_NAME, CC_OBJECT_FIELD,CC_OBJECT_DATA, CC_OBJECT_SELECT, CC_INDEX, CC_ACTIVE, CC_CUSER, CC_UPDATE " _
                             & "FROM TNB_CIRCUL where CC_UIID='" & Replace(mUIID, "'", "''") & "'"
        Dim dbBll As New DatabaseBackDo
        dbBll.mType = "mul_sql_UICircul_01"
        dbBll.mObject = mUICircul
        ' Both statements go in one pipe-delimited string, and mTable gives their matching target
        ' table indexes in the same order.
        dbBll.mSql = sSQL1 & "|" & sSQL2 & "|"
        dbBll.mTable = "0|1|"
        dbBll.startRunBGSearch()
    End Sub

    Public Sub showData_01(ByVal ds As DataSet, Optional ByVal sQuery As String = "")
        progressPanelMain.Tag = ""
        progressPanelMain.Description = "配置获取完成，开始获得页面数据..."
        If progressPanelMain.Visible = False Then
            progressPanelMain.Visible = True
        End If

        mDsData_01 = ds
        Try
            ' With no gauge settings row there is nothing to draw, so the panel is hidden and no
            ' data query runs.
            If ds.Tables(1).Rows.Count = 0 Then
                MsgBox("当前页面没有配置目标！" & vbNewLine & mUIID, MsgBoxStyle.Information, "系统提示")
                progressPanelMain.Visible = False
                Exit Sub
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                Dim sSQL As String = ""

                sSQL = ds.Tables(0).Rows(0)("BS_SQL").ToString
                ' A blank BS_SQL leaves the progress panel showing, because neither this branch
                ' nor the Catch hides it.
                If sSQL.Trim = "" Then
                    Exit Sub
                End If

                ' getGlobalValue receives an upper-cased copy, so the lower-casing below does not
                ' affect what it sees.
                Dim sGlobal As String = sSQL.ToUpper
                Call getGlobalValue(sGlobal, "")

                sSQL = sSQL.ToLower
                If sSQL.IndexOf("|") > -1 Then
                    ' For a piped definition, only the third colon-separated part of the first
                    ' segment is used. For example, "a:b:select x from t|..." gives "select x from
                    ' t".
                    sSQL = sSQL.Split("|")(0).Split(":")(2)
                End If

                ' The filter text is joined directly after the WHERE clause, so each piece must
                ' begin with its own connector, such as " and y=2".
                sQuery = sQuery & mQuery
                If sQuery <> "" Then
                    If sSQL.IndexOf("exec ") = -1 Then
                        Dim sOrderBy As String = ""
                        If sSQL.IndexOf("order") > -1 Then
                            ' Everything from the first "order" onward is cut off and re-added
                            ' after the filter. For example, "select * from t where x=1 order by
                            ' id" with " and y=2" becomes "select * from t where x=1 and y=2 order
                            ' by id", apart from extra spaces.
                            sOrderBy = Strings.Right(sSQL, sSQL.Length - sSQL.IndexOf("order"))
                        End If
                        If sSQL.IndexOf("where") > -1 Then
                            sSQL = Replace(sSQL, sOrderBy, "") & sQuery & " " & sOrderBy
                        Else
                            ' "where 1=1" gives the leading "and" of the filter a valid clause to
                            ' attach to.
                            sSQL = Replace(sSQL, sOrderBy, "") & " where 1=1 " & sQuery & " " & sOrderBy
                        End If
                        ' This strips a "1<>1 and" guard from the statement, so rows it would have
                        ' blocked come back once a filter is supplied.
                        sSQL = sSQL.Replace(" 1<>1 and ", " ")
                    Else
                        ' Stored procedure calls are not rewritten; the filter goes only where the
                        ' $query$ placeholder sits.
                        sSQL = sSQL.Replace("$query$", sQuery)
                    End If
                End If
                ' Any placeholder still present, including every one when no filter was given, is
                ' removed before the statement runs.
                sSQL = sSQL.Replace("$query$", "")
                sSQL = sSQL.ToUpper

                Dim dbBll As New DatabaseBackDo
                dbBll.mType = "single_sql_UICircul_02"
                dbBll.mObject = mUICircul
                dbBll.mSql = sSQL
                dbBll.startRunBGSearch()
            Else
                progressPanelMain.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Public Sub showData_02(ByVal ds As DataSet)
        Try
            ' Only the first settings row drives the gauge; any further rows are ignored.
            Dim drCircul As DataRow = mDsData_01.Tables(1).Rows(0)
            ' Both values come back as whole-number strings, because booInt is True.
            Dim sValue1 As String = getSumResultNew(ds, 0, drCircul("CC_NOW_DATA").ToString, drCircul("CC_NOW_SELECT").ToString, drCircul("CC_NOW_FIELD").ToString, "", "", True)
            Dim sValue2 As String = getSumResultNew(ds, 0, drCircul("CC_OBJECT_DATA").ToString, drCircul("CC_OBJECT_SELECT").ToString, drCircul("CC_OBJECT_FIELD").ToString, "", "", True)
            If IsNumeric(sValue1) And IsNumeric(sValue2) Then
                If CDbl(sValue2) > 0 Then
                    ' The ratio is shown as a rounded percentage. For example, 3 of 8 gives 37.5,
                    ' which formats as "38", and the label shows "3/8".
                    ArcScaleComponent1.Value = Format((CDbl(sValue1) / CDbl(sValue2)) * 100, "00")
                    LabelComponent1.Text = vbNewLine & sValue1.ToString & "/" & sValue2.ToString
                Else
                    ArcScaleComponent1.Value = 0
                    LabelComponent1.Text = vbNewLine & "0%"
                End If
            End If
            ' If either value is not numeric, the gauge keeps its previous value and the title
            ' repeats it.
            LabelComponent2.Text = drCircul("CC_TITLE").ToString & " (" & ArcScaleComponent1.Value.ToString & "%)"

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        If mTime > 0 Then
            Timer1.Enabled = True
        End If
        ' The panel is hidden even when an error was shown above.
        progressPanelMain.Visible = False
    End Sub
    ''' <summary>
    ''' The result depends on iType. "1" counts the matching rows. "2" returns the raw field of the
    ''' first match. Any other value sums the numeric values of sField. Bill_ID goes in as a column
    ''' name and, when IDs are gathered, comes back as a comma-separated list of quoted IDs.
    ''' </summary>
    Private Function getSumResultNew(ByVal ds As DataSet, ByVal iTable As Integer, ByVal iType As String, ByVal sQuery As String, ByRef sField As String, Optional ByRef Bill_ID As String = "", Optional ByVal sReField As String = "", Optional ByVal booInt As Boolean = False) As String
        Dim sSumResult As String = ""
        Dim dCount As Double = 0
        Dim sNewID As String = ""
        Dim sGroupField As String = ""
        Try
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                Select Case iType
                    Case "1"
                        For Each row As DataRow In ds.Tables(iTable).Select(sQuery)
                            dCount = dCount + 1
                        Next
                    Case "2"
                        For Each row As DataRow In ds.Tables(iTable).Select(sQuery)
                            Return row(sField).ToString
                        Next
                    Case Else
                        If sReField = "" Then
                            For Each row As DataRow In ds.Tables(iTable).Select(sQuery)
                                If IsNumeric(row(sField).ToString) Then
                                    dCount = dCount + CDbl(row(sField).ToString)
                                    Try
                                        If Bill_ID <> "" Then
                                            If sNewID.IndexOf("'" & row(Bill_ID).ToString & "',") = -1 Then
                                                sNewID = sNewID & "'" & row(Bill_ID).ToString & "',"
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try
                                End If
                            Next
                        Else
                            For Each row As DataRow In ds.Tables(iTable).Select(sQuery)
                                ' When sReField is set, only the first row for each distinct value
                                ' of that column adds to the sum.
                                If sGroupField.IndexOf(row(sReField).ToString & "|") = -1 Then
                                    sGroupField = sGroupField & row(sReField).ToString & "|"
                                    If IsNumeric(row(sField).ToString) Then
                                        dCount = dCount + CDbl(row(sField).ToString)
                                        Try
                                            If Bill_ID <> "" Then
                                                sNewID = sNewID & "'" & row(Bill_ID).ToString & "',"
                                            End If
                                        Catch ex As Exception

                                        End Try
                                    End If
                                End If
                            Next

                        End If

                End Select
            Else
                ' Without matches the ByRef column name is cleared, so the caller cannot read back
                ' a stale ID list.
                Bill_ID = ""
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        If sNewID <> "" Then
            If Strings.Right(sNewID, 1) = "," Then
                sNewID = Strings.Left(sNewID, sNewID.Length - 1)
            End If
            Bill_ID = sNewID
        End If

        If booInt Then
            ' CInt rounds to the nearest integer; for example, 2.5 becomes "2" and 3.5 becomes
            ' "4".
            sSumResult = CInt(dCount).ToString
        Else
            ' When booInt is False, a text result is produced only for types "3" and "0"; other
            ' types return an empty string.
            If iType = "3" Or iType = "0" Then
                sSumResult = dCount.ToString
                If IsNumeric(sSumResult) Then
                    sSumResult = Double.Parse(dCount.ToString, Globalization.NumberStyles.Number).ToString
                End If
            End If
        End If
        Return sSumResult
    End Function

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' Opens the gauge style chooser on CircularGauge1; the gauge double-click below does
            ' the same.
            DevExpress.XtraGauges.Core.StyleChooser.Show(Me.CircularGauge1)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' A refresh happens on every (mTime + 1)th tick. For example, with mTime = 2 the
            ' counter goes 0, 1, 2, and the third tick reloads the data.
            If mTime = mTimeNow Then
                mTimeNow = 0
                ' The stored configuration is reused, so only the data query runs again.
                showData_01(mDsData_01, "")
            Else
                mTimeNow += 1
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    Private Sub GaugeControl1_DoubleClick(sender As Object, e As EventArgs) Handles GaugeControl1.DoubleClick
        Try
            DevExpress.XtraGauges.Core.StyleChooser.Show(Me.CircularGauge1)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub
End Class
