' Loads the configuration of one screen, identified by mUIID, and then its data, in two background
' rounds. getData_01 sends nine configuration queries as one batch through DatabaseBackDo.
' showData_01 reads the resulting DataSet by table index, builds the quick-query menu, sets which
' buttons are visible and assembles the main data SQL, which it sends as a second background
' query. showData_02 takes that data set, shows the row count and hands loading to LoadData on a
' worker thread. mDsData_01 keeps the configuration so a quick-query click can rebuild the SQL
' without fetching the configuration again, and mQueryQuick carries the active quick filter
' between calls.
Imports DREngine
Imports DBBase
Imports DevExpress.Charts.Linguistic
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils
Imports System.Threading
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPivotGrid

Partial Public Class frmMainData
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Wait panel whose Description and Visible are updated at each stage. Its Tag is set to "" in
    ''' showData_01 to mark the newest data request.
    ''' </summary>
    Private WithEvents progressPanelMain As DevExpress.XtraWaitForm.ProgressPanel

    Public Sub getData_01()
        progressPanelMain.Description = "开始获取当前页面数据配置..."
        ' Lets the UI thread repaint the panel text before the queries are built and sent.
        Application.DoEvents()

        ' Doubles each single quote so the screen id stays inside the quoted SQL literals below.
        ' The same is done for the user value in the role query.
        Dim sUIID As String = Replace(mUIID, "'", "''")
        Dim sSql1 As String = "SELECT BS_SQL,BS_EXPAND,BS_MUL_SELECT,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER,BS_NEW_SQL FROM TNB_SQL where BS_UID='" & sUIID & "'"
        Dim sSql2 As String = "SELECT BF_NAME,BF_TYPE,BF_WIDTH,BF_GROUP_INDEX,BF_SUM_TYPE,BF_VISUAL,BF_FORMAT,BF_LANG_GB,BF_LANG_EN,BF_ISBAR_DATA,BF_ISMODIFY,BF_SQL_MODIFY,BF_MODIFY_ROLE from TNB_FIELD where BF_UIID='" & sUIID & "' order by BF_INDEX "
        Dim sSql3 As String = "SELECT  NBD_ID, NBD_UIID, NBD_TABLE, NBD_FIELD, NBD_FIELD_TYPE, NBD_SQL1, NBD_ACTIVE FROM TNB_DEL where NBD_UIID='" & sUIID & "'"
        Dim sSql4 As String = "SELECT DT_ID, DT_UIID, DT_BARDATA,DT_TREE_NAME, DT_TREE_01, DT_TREE_02, DT_TREE_03, DT_FIELD, DT_DATA_TYPE, DT_FIELD_NAME, DT_SELECT, DT_CLICK_UIID, DT_CLICK_NAME, DT_CLICK_SELECT, DT_SUM, DT_CUSER, DT_CDATE,  DT_INDEX FROM TNB_TREE_DATA where DT_UIID='" & sUIID & "' order by DT_INDEX"
        ' Returns only the permission rows for roles assigned to the user in sysParams(1), so the
        ' button rules in showData_01 combine every role the user holds.
        Dim slQL5 As String = "select * from TNB_UI_ROLE where UR_UIID='" & sUIID & "' and UR_ROLE_ID IN (SELECT  ROLEU_ROLE  FROM TNB_ROLE_USER  WHERE (ROLEU_USER = '" & Replace(sysParams(1), "'", "''") & "')) order by UR_INDEX"
        Dim slQL6 As String = "select BQ_UIID from TNB_QUERY where BQ_UIID='" & sUIID & "'"
        Dim sSql7 As String = "select * from TNB_BARCODE where CB_UIID='" & sUIID & "'"
        Dim sSql8 As String = "SELECT  BQQ_NAME, BQQ_QUERY,  BQQ_DEFAULT FROM TNB_QUERY_QUICK where BQQ_UIID='" & sUIID & "' and BQQ_ACTIVE='Y' order by BQQ_INDEX"
        Dim sSql9 As String = "select * from TNB_SUBLEVEL where US_UIID='" & sUIID & "'"

        Dim myThread As DatabaseBackDo
        myThread = New DatabaseBackDo()
        myThread.mType = "mul_sql_frmMainData_01"
        myThread.mForm = Me
        ' The nine statements are joined with "|". Each is paired with the table index at the same
        ' position in mTable, so ds.Tables(n) holds the result of the nth statement. showData_01
        ' depends on this: 0 is the screen SQL, 4 the role rights, 5 the query definition and 7
        ' the quick queries.
        myThread.mSql = sSql1 & "|" & sSql2 & "|" & sSql3 & "|" & sSql4 & "|" & slQL5 & "|" & slQL6 & "|" & sSql7 & "|" & sSql8 & "|" & sSql9
        myThread.mTable = "0|1|2|3|4|5|6|7|8"
        myThread.startRunBGSearch()
    End Sub
    Public Function getLangName(ByVal dt As DataTable, ByVal sFiled As String) As String
        ' Returns "" when no row matches. In that case Select gives an empty array, indexing it
        ' throws, and the error is shown instead of passed on.
        getLangName = ""
        Try
            getLangName = dt.Select("BF_NAME='" & sFiled & "'")(0)("BF_LANG_GB").ToString
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Function
    '获取数据，多表处理，第一个是主表
    Public Sub showData_01(ByVal ds As DataSet, Optional ByVal sQuery As String = "", Optional ByVal sQueryQuick As String = "", Optional ByVal booNowShow As Boolean = False)
        ' booNowShow=True skips the wait panel and DoEvents and goes straight to rebuilding the
        ' query.
        If booNowShow = False Then
            progressPanelMain.Tag = "" '表示为最新一次
            progressPanelMain.Description = "配置获取完成，开始获得页面数据..."
            If Not progressPanelMain.Visible Then progressPanelMain.Visible = True

            Application.DoEvents()
        End If

        ' Cached so BI_ItemClick can call this method again with the same configuration.
        mDsData_01 = ds
        sQuery = sQuery & mQuery

        Try
            Try

                ' A Nothing Tag means the quick-query menu has not been built yet. Setting it to
                ' "" makes later calls, such as those from BI_ItemClick, skip rebuilding and
                ' avoids adding duplicate items.
                If RadialMenu1.Tag Is Nothing Then
                    RadialMenu1.Tag = ""
                    If ds.Tables(7).Rows.Count > 0 Then   '快速查询
                        For Each dr As DataRow In ds.Tables(7).Rows
                            Dim mButton As New DevExpress.XtraBars.BarButtonItem(BarManager1, dr("BQQ_NAME").ToString)
                            mButton.Tag = dr("BQQ_QUERY").ToString
                            mButton.ImageOptions.ImageUri.Uri = "Copy;Size16x16"
                            AddHandler mButton.ItemClick, AddressOf BI_ItemClick


                            RadialMenu1.AddItem(mButton)
                            ' A row flagged as default becomes the active filter only outside
                            ' dialog mode and only when no mDefault name was given. A row whose
                            ' name equals mDefault wins in every case. Example: rows A (default Y)
                            ' and B with mDefault="B": A is skipped because mDefault is not empty,
                            ' and B sets the caption and mQueryQuick.
                            If dr("BQQ_DEFAULT").ToString = "Y" Then
                                If Me.mBooDialog = True Then
                                Else
                                    If mDefault = "" Then
                                        BarButtonItem22.Caption = dr("BQQ_NAME").ToString & " (默认)"
                                        mQueryQuick = mButton.Tag.ToString

                                        sQueryQuick = mQueryQuick
                                    End If
                                End If
                            End If

                            If mDefault = dr("BQQ_NAME").ToString Then

                                BarButtonItem22.Caption = dr("BQQ_NAME").ToString
                                mQueryQuick = mButton.Tag.ToString

                                sQueryQuick = mQueryQuick
                            End If
                        Next
                        BarButtonItem22.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    End If
                End If
            Catch ex As Exception
                ShowError(ex)
            End Try

            If ds.Tables(0).Rows.Count > 0 Then
                Dim dr As DataRow
                dr = ds.Tables(0).Rows(0)
                ' Only the first configuration row is used, even if more rows exist.
                Dim sSql1 As String = dr("BS_SQL").ToString
                If dr("BS_MUL_SELECT").ToString = "Y" Then 'BS_MUL_SELECT
                    mMul = True
                End If

                If sSql1.Trim <> "" Then
                    Dim s1 As String = sSql1.ToUpper
                    modFunction.getGlobalValue(s1)
                    ' Lower-casing lets the searches for "order", "group", "where" and "exec "
                    ' below match whatever casing the stored SQL uses.
                    sSql1 = sSql1.ToLower

                    If sSql1.IndexOf("|") > -1 Then
                        ' A value containing "|" is split: the first segment is taken, then the
                        ' third ":"-separated field of it. For example "a:b:select x from t|..."
                        ' becomes "select x from t". Fewer than three fields throws, and the outer
                        ' Catch reports it.
                        sSql1 = sSql1.Split("|")(0).Split(":")(2)
                    End If

                    ' The caller filter, mQuery and the quick filter are concatenated. Each is
                    ' expected to be a clause starting with "and", because it is appended directly
                    ' after a where condition.
                    sQuery = sQuery & sQueryQuick
                    If sQuery <> "" Then
                        If sSql1.IndexOf("exec ") = -1 Then
                            Dim sOrderby As String = ""
                            If sSql1.IndexOf("order") > -1 Then
                                sOrderby = Microsoft.VisualBasic.Right(sSql1, sSql1.Length - sSql1.IndexOf("order"))
                            End If
                            Dim sGroupby As String = ""
                            If sSql1.IndexOf("group") > -1 Then
                                sGroupby = Microsoft.VisualBasic.Right(sSql1, sSql1.Length - sSql1.IndexOf("group"))
                                sGroupby = sGroupby.Replace(sOrderby, "")
                            End If
                            If sSql1.IndexOf("where") > -1 Then
                                ' Any "order by" tail is cut off, the filter is inserted and the
                                ' tail is added back. Example: "select * from t where x=1 order by
                                ' b" with " and y=2" becomes "select * from t where x=1  and y=2
                                ' order by b". Without a where, " where 1=1 " is added first so
                                ' the leading "and" stays valid.
                                sSql1 = Replace(sSql1, sOrderby, "") & sQuery & " " & sGroupby & " " & sOrderby
                            Else
                                sSql1 = Replace(sSql1, sOrderby, "") & " where 1=1 " & sQuery & " " & sGroupby & " " & sOrderby
                            End If
                            ' Removes a " 1<>1 and " guard so a base query written as "where 1<>1
                            ' and cond" becomes "where cond" once a filter is applied.
                            sSql1 = sSql1.Replace(" 1<>1 and ", " ")
                        Else
                            ' Stored procedure calls cannot take an appended where clause, so the
                            ' filter is substituted into the $G_QUERY placeholder instead.
                            sSql1 = sSql1.ToUpper.Replace("$G_QUERY", sQuery)

                        End If
                    End If

                    ' Upper-casing makes the $G_ placeholders match. It applies to the whole
                    ' statement, including the filter values already inserted.
                    sSql1 = sSql1.ToUpper

                    sSql1 = sSql1.Replace("$G_BILL_ID", Replace(mBIll_ID, "'", "''"))
                    ' Clears the placeholder when no filter was substituted.
                    sSql1 = sSql1.Replace("$G_QUERY", "")
                    sSql1 = sSql1.Replace("$PARM$", Replace(mParm, "'", "''"))

                    sSql1 = getGlobalValue(sSql1)

                    ' Both fields keep the final statement that was sent, so other code can reuse
                    ' it.
                    mSql = sSql1
                    mSqlDo = sSql1

                    Dim myThread As DatabaseBackDo
                    myThread = New DatabaseBackDo()
                    myThread.mType = "single_sql_frmMainData_02"
                    myThread.mForm = Me
                    myThread.mSql = sSql1
                    myThread.startRunBGSearch()
                End If
            Else
                ' With no screen configuration row no data query is started, so the panel is
                ' hidden here. Otherwise showData_02 runs next.
                progressPanelMain.Visible = False
            End If


            ' In normal mode a rights value of "Y" or "M" shows a button. In dialog mode only "M"
            ' does, and the config and SQL buttons are never shown there. Rows are combined: any
            ' one role row can show a button, and nothing in this method hides one.
            If Not Me.mBooDialog Then
                '基本按钮
                If ds.Tables(4).Rows.Count > 0 Then
                    Dim dr As DataRow
                    For Each dr In ds.Tables(4).Rows
                        If dr("UR_ADD").ToString = "Y" Or dr("UR_ADD").ToString = "M" Then
                            BarButtonItemNew.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                            BarButtonItem25New.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If
                        If dr("UR_MODIFY").ToString = "Y" Or dr("UR_MODIFY").ToString = "M" Then
                            BarButtonItemModify.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                            BarButtonItem26Mod.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If
                        If dr("UR_DEL").ToString = "Y" Or dr("UR_DEL").ToString = "M" Then
                            BarButtonItemDel.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                            BarButtonItem27Del.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If
                        If dr("UR_SAVE").ToString = "Y" Or dr("UR_SAVE").ToString = "M" Then
                            BarButtonItemSave.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If

                        If dr("UR_CHART").ToString = "Y" Or dr("UR_CHART").ToString = "M" Then
                            BarButtonItemCH.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                            BarButtonItemObject.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If
                        If dr("UR_BUTTON1").ToString = "Y" Or dr("UR_BUTTON1").ToString = "M" Then BarButtonItemDo1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        If dr("UR_BUTTON2").ToString = "Y" Or dr("UR_BUTTON2").ToString = "M" Then BarButtonItemDo2.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        If dr("UR_BUTTON3").ToString = "Y" Or dr("UR_BUTTON3").ToString = "M" Then BarButtonItemDo3.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                        If dr("UR_CONFIG").ToString = "Y" Then BarButtonItemConfig.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                        If dr("UR_SQL").ToString = "Y" Then BarButtonItemSql.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                    Next
                End If
            Else
                If ds.Tables(4).Rows.Count > 0 Then
                    For Each dr As DataRow In ds.Tables(4).Rows
                        If dr("UR_ADD").ToString = "M" Then
                            BarButtonItemNew.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                            BarButtonItem25New.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If
                        If dr("UR_MODIFY").ToString = "M" Then
                            BarButtonItemModify.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                            BarButtonItem26Mod.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If
                        If dr("UR_DEL").ToString = "M" Then
                            BarButtonItemDel.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                            BarButtonItem27Del.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If
                        If dr("UR_SAVE").ToString = "M" Then
                            BarButtonItemSave.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If

                        If dr("UR_CHART").ToString = "M" Then
                            BarButtonItemCH.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                            BarButtonItemObject.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        End If
                        If dr("UR_BUTTON1").ToString = "M" Then BarButtonItemDo1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        If dr("UR_BUTTON2").ToString = "M" Then BarButtonItemDo2.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        If dr("UR_BUTTON3").ToString = "M" Then BarButtonItemDo3.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

                    Next
                End If
            End If

            ' Any TNB_QUERY row for the screen shows both query buttons.
            If ds.Tables(5).Rows.Count > 0 Then
                BarButtonItemQuery.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                BarButtonItem28Query.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try

    End Sub
    ''' <summary>
    ''' Runs when a quick-query item is clicked. The item Tag holds its filter clause, which becomes
    ''' mQueryQuick, and the cached configuration is reused so only the data query runs again.
    ''' </summary>
    Private Sub BI_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            BarButtonItem22.Caption = e.Item.Caption

            With e.Item
                mQueryQuick = .Tag.ToString
            End With
            RadialMenu1.HidePopup()
            progressPanelMain.Visible = True
            ' The menu Tag is already set at this point, so this call only rebuilds the data SQL
            ' and does not add more menu items.
            showData_01(mDsData_01, mQuery, mQueryQuick)
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub
    '显示表格
    Public Sub showData_02(ByVal ds As DataSet)
        progressPanelMain.Description = "数据获取完成，开始加载数据及处理多语言等..."
        Try

            If ds.Tables.Count > 0 Then

                ' The count covers only the first table of the result.
                BarButtonItemStatus.Caption = " 总数：" & ds.Tables(0).Rows.Count.ToString

            Else
                BarButtonItemStatus.Caption = " 没有数据"
            End If
            DataTileView1.BarStaticItem1.Caption = Me.BarButtonItemStatus.Caption
            Application.DoEvents()
            ' Copy duplicates the structure and rows, so the Tag snapshot does not follow later
            ' changes made through mDsData_02.
            GridControl1.Tag = ds.Copy
            mDsData_02 = ds

            Dim p1 As Threading.Thread

            p1 = New System.Threading.Thread(AddressOf Me.LoadData)
            ' A background thread does not keep the process alive when the form closes. Work on
            ' the UI thread continues while LoadData runs.
            p1.IsBackground = True
            p1.Start()

        Catch ex As Exception
            ShowError(ex, "", Me)
            ' Only on failure is the panel hidden here. On success it is left visible while
            ' LoadData runs.
            progressPanelMain.Visible = False

        End Try
    End Sub


End Class
