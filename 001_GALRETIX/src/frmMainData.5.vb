' Drives the first display and the toolbar actions of a form whose layout, buttons and delete
' rules come from configuration rows in mDsData_01. Load sets flag-driven buttons and calls
' getData_01. Timer1 fires once to choose between a tree and a grid view, apply grouping and
' summaries, and start a background query on TNB_BUTTON for this mUIID. showData_04 takes a
' dataset of button rows and maps them by position onto three direct buttons and six items under a
' submenu. The query button keeps its frmAddNew dialog in its Tag so later clicks reuse it, and
' delete checks a guard SQL before removing the focused row both locally and in the background.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DBBase
Imports System.Runtime.InteropServices
Imports System.Web.Script
Imports System.Web.Script.Serialization
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraVerticalGrid
Imports Downloader.Core
Imports System.Buffer
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Data.SqlClient
Imports DREngine
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting

Partial Public Class frmMainData
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Base功能"

    ''' <summary>
    ''' Disabling the timer first makes this a one-shot tick; without it the layout and the button
    ''' query would run again on every interval.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        '认证表单
        Select Case mUIID
            ' Only for this one UI id is button 20 turned into a password button: the
            ' personal-info title gives "change password", any other title gives "reset password",
            ' and both branches make it visible.
            Case "986aa5b68bbb4fdab61617cf7dcd4a51"
                If Me.Text = "个人基础信息" Then
                    BarButtonItem20.Caption = "修改密码"
                    BarButtonItem20.Visibility = BarItemVisibility.Always
                Else
                    BarButtonItem20.Caption = "重置密码"
                    BarButtonItem20.Visibility = BarItemVisibility.Always
                End If
        End Select
        ' Table 0 row 0 holds the form settings. Rows(0) is read before the Try, so an empty table
        ' 0 throws out of this handler. When BS_OTHER is "Y", all tree and grid setup is skipped
        ' and only the button query and panel hiding still run.
        If mDsData_01.Tables(0).Rows(0)("BS_OTHER").ToString <> "Y" Then
            Try
                ' Any row in table 3 forces tree mode with the fixed key ID and parent UPID, fully
                ' expanded, whatever BS_TREE says.
                If mDsData_01.Tables(3).Rows.Count > 0 Then
                    mBooTree = True
                    GridControl1.Visible = False
                    TreeList1.KeyFieldName = "ID"
                    TreeList1.ParentFieldName = "UPID"
                    TreeList1.IndicatorWidth = 0
                    TreeList1.ExpandAll()
                    ' The search box is pointed at whichever control stays visible, so its
                    ' filtering follows the chosen view.
                    SearchControl1.Client = TreeList1
                    ' Buttons 23 and 24 are only made visible on the two tree paths.
                    BarButtonItem23.Visibility = BarItemVisibility.Always
                    BarButtonItem24.Visibility = BarItemVisibility.Always
                Else
                    If mDsData_01.Tables(0).Rows.Count > 0 Then
                        ' BS_TREE "Y" gives tree mode with key and parent field names read from
                        ' BS_TREE_FIELD and BS_TREE_PARENT, upper-cased before use. Unlike the
                        ' table-3 path, expansion happens only when BS_EXPAND is "Y".
                        If mDsData_01.Tables(0).Rows(0)("BS_TREE").ToString = "Y" Then

                            mBooTree = True
                            GridControl1.Visible = False
                            TreeList1.KeyFieldName = mDsData_01.Tables(0).Rows(0)("BS_TREE_FIELD").ToString.ToUpper
                            TreeList1.ParentFieldName = mDsData_01.Tables(0).Rows(0)("BS_TREE_PARENT").ToString.ToUpper
                            TreeList1.IndicatorWidth = 0
                            If mDsData_01.Tables(0).Rows(0)("BS_EXPAND").ToString = "Y" Then TreeList1.ExpandAll()
                            SearchControl1.Client = TreeList1
                            BarButtonItem23.Visibility = BarItemVisibility.Always
                            BarButtonItem24.Visibility = BarItemVisibility.Always
                        Else
                            ' Grid mode: grouping and summaries are applied only when field
                            ' settings exist in table 1 and the form is not opened as a dialog.
                            SearchControl1.Client = GridControl1
                            If mDsData_01.Tables(1).Rows.Count > 0 And mBooDialog = False Then
                                Dim subIndex As Integer = 0
                                '处理分组
                                For Each dr In mDsData_01.Tables(1).Select("BF_GROUP_INDEX >0 ")
                                    dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, dr("BF_LANG_GB").ToString)
                                    ' In a DevExpress group format, {1} is the group value's
                                    ' display text, so group rows show the value alone, without
                                    ' the column caption or summary text.
                                    dataview1.GroupFormat = "{1}"
                                    ' The index is assigned from a string through implicit
                                    ' conversion, so a non-numeric value throws here.
                                    dataview1.Columns(dr("BF_LANG_GB").ToString).GroupIndex = dr("BF_GROUP_INDEX").ToString
                                    subIndex += 1
                                Next
                                '处理小计
                                For Each dr In mDsData_01.Tables(1).Select("BF_SUM_TYPE <>'' ")
                                    Select Case dr("BF_SUM_TYPE").ToString
                                        Case "Average"
                                            dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Average, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                            dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N0}"
                                        ' The Count format has no {0}, so the summary shows only
                                        ' the fixed label "小计：" (subtotal) and no number.
                                        Case "Count"
                                            dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                            dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "小计："
                                        Case "Max"
                                            dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Max, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                            dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"
                                        Case "Min"
                                            dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Min, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                            dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"
                                        ' With N2 a sum of 1234.5 shows as 1,234.50 in a culture
                                        ' that groups with commas. Average and unknown types use
                                        ' N0, so 12.6 shows as 13.
                                        Case "Sum"
                                            dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                            dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"
                                        ' Any type name not listed is treated as Average.
                                        Case Else
                                            dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Average, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                            dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N0}"
                                    End Select
                                Next
                                ' Groups are expanded after all group indexes are set, so the
                                ' grouped rows open fully expanded.
                                dataview1.ExpandAllGroups()
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                ShowError(ex, "", Me, False)
            End Try
        End If

        ' Button definitions are loaded only outside dialog mode. The ORDER BY on EBT_INDEX
        ' matters, because showData_04 assigns toolbar slots by row position.
        If mBooDialog = False Then
            Dim sSql As String = ""
            ' Single quotes in mUIID are doubled so the id stays inside the SQL string literal.
            sSql = "select * from TNB_BUTTON where EBT_UIID='" & Replace(mUIID, "'", "''") & "' and EBT_ACTIVE='Y' order by EBT_INDEX"
            ' The query runs through DatabaseBackDo in the background; mType labels the request
            ' and mForm names this form as its owner.
            Dim da1 As DatabaseBackDo = New DatabaseBackDo()
            da1.mType = "single_sql_frmMainData_04"
            da1.mForm = Me
            '执行sql
            da1.mSql = sSql
            da1.startRunBGSearch()
        End If

        ' The progress panel is hidden here even though the button query started above may still
        ' be running.
        progressPanelMain.Visible = False

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs)
        getData_01()
    End Sub

    ''' <summary>
    ''' Visibility flags are set before getData_01 is called last, so the toolbar matches the open
    ''' mode before data loads.
    ''' </summary>
    Private Sub frmMainData_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only admins see the SQL and configuration buttons.
        If G_ADMIN Then
            BarButtonItemSql.Visibility = BarItemVisibility.Always
            BarButtonItemConfig.Visibility = BarItemVisibility.Always
        End If

        ' Gives the tile view a reference back to this form.
        DataTileView1.mfrmMainData = Me

        If mOpenType = "new_value" Or mOpenType = "diy" Then
            BarButtonItem17.Visibility = BarItemVisibility.Always
        End If

        ' A non-empty mParm shows submenu 3 and becomes the caption of button 16.
        If mParm <> "" Then
            BarSubItem3.Visibility = BarItemVisibility.Always
            BarButtonItem16.Caption = mParm
        End If


        getData_01()
    End Sub

    ''' <summary>
    ''' The first click builds a query dialog and caches it in the button's Tag; later clicks reopen
    ''' that same instance with mRefresh False. The dialog returns its condition in
    ''' SimpleButton1.Tag, and an empty condition leaves the data as it is.
    ''' </summary>
    Private Sub BarButtonItemQuery_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemQuery.ItemClick

        If BarButtonItemQuery.Tag Is Nothing Then
            Dim frmT As frmAddNew = New frmAddNew()
            frmT.mRefresh = True
            frmT.Text = "数据查询"
            frmT.SimpleButton1.Text = "确 定"
            ' The Tag is set before ShowDialog, so even a cancelled first query makes every later
            ' click take the reuse branch below.
            BarButtonItemQuery.Tag = frmT
            frmT.mfrmMainData = Me
            frmT.mType = "query"
            frmT.mUIID = mUIID
            frmT.ShowDialog()
            If frmT.mBooOK Then
                ' When mBooOK is true, the dialog must leave a value in SimpleButton1.Tag, because
                ' ToString on Nothing throws and this handler has no Try.
                Dim sqlT = frmT.SimpleButton1.Tag.ToString
                If sqlT <> "" Then
                    progressPanelMain.Visible = True
                    ' DoEvents lets the progress panel paint before showData_01 starts.
                    Application.DoEvents()
                    showData_01(mDsData_01, sqlT, "", False)
                    ' The marker is added only if the caption has no " (" yet, so a caption "X"
                    ' becomes "X (*)" once and never "X (*) (*)".
                    If BarButtonItemQuery.Caption.IndexOf(" (") = -1 Then
                        BarButtonItemQuery.Caption = BarButtonItemQuery.Caption & " (*)"
                    End If


                    '显示状态
                    Dim superTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
                    Dim superTip11Setup As DevExpress.Utils.SuperToolTipSetupArgs = New DevExpress.Utils.SuperToolTipSetupArgs()
                    superTip11Setup.Title.Text = "查询"
                    superTip11Setup.Contents.Text = "当前查询：" & sqlT
                    superTip11Setup.ShowFooterSeparator = True
                    superTip11.Setup(superTip11Setup)
                    superTip11.AllowHtmlText = DevExpress.Utils.DefaultBoolean.True
                    Me.BarButtonItemQuery.SuperTip = superTip11
                End If
            End If
            Exit Sub
        End If

        ' Reuse path: the cached dialog keeps its earlier state, and a non-empty result reloads
        ' the data the same way as the first-use path.
        Dim frm As frmAddNew = CType(BarButtonItemQuery.Tag, frmAddNew)
        frm.mRefresh = False
        frm.ShowDialog()
        If frm.mBooOK Then
            Dim sql = frm.SimpleButton1.Tag.ToString
            If sql <> "" Then
                progressPanelMain.Visible = True
                Application.DoEvents()
                showData_01(mDsData_01, sql, "", False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens a frmAddNew tied to this form and UI id with its default mType; nothing here reacts to
    ''' its result.
    ''' </summary>
    Private Sub BarButtonItemNew_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNew.ItemClick

        Dim frmT As frmAddNew = New frmAddNew()
        frmT.mfrmMainData = Me
        frmT.mUIID = mUIID
        frmT.ShowDialog()
        If frmT.mBooOK Then
        End If

    End Sub


    ''' <summary>
    ''' Any exception in this handler ends up in the Catch with no message shown.
    ''' </summary>
    Private Sub BarButtonItemDel_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDel.ItemClick
        '删除
        Try

            Dim flag As Integer = MessageBox.Show("你确定要删除所选的数据吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' MessageBox.Show returns a DialogResult, and DialogResult.No has the same value, 7,
            ' as vbNo, so the comparison works through the Integer.
            If flag = vbNo Then
                Exit Sub
            End If

            ' Table 2 row 0 holds the delete settings: NBD_SQL1 is a guard query, and NBD_TABLE
            ' and NBD_FIELD name the table and key column.
            Dim drDelete As DataRow = mDsData_01.Tables(2).Rows(0)
            '字段值转化(如果需要，可能需要修改sql delete语句的where)
            Dim newSql = getNowResult(drDelete("NBD_SQL1").ToString).ToUpper
            ' The current user id from sysParams(1) is substituted with its quotes doubled.
            newSql = newSql.Replace("$G_USER_ID", Replace(sysParams(1), "'", "''"))
            If newSql <> "" Then
                Dim ds As DataSet = DBBase.AppDB.getDataSet(sysParams, newSql, Nothing)
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Deletion is refused only when the guard returns a row whose first cell is
                    ' non-empty. No rows, an empty cell or DBNull (whose ToString is "") all let
                    ' the delete go ahead.
                    If ds.Tables(0).Rows(0)(0).ToString <> "" Then
                        XtraMessageBox.Show("不允许删除！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                End If

            End If

            Dim str As String = ""
            ' The visible control decides where the key comes from: the grid's focused row or the
            ' tree's focused node. The key is quoted as a string literal with doubled quotes,
            ' while the table and column names are inserted as configured.
            If GridControl1.Visible Then
                str = "delete from " & drDelete("NBD_TABLE").ToString & " where " & drDelete("NBD_FIELD").ToString & "='" & Replace(dataview1.GetFocusedRowCellValue(drDelete("NBD_FIELD").ToString).ToString, "'", "''") & "'"
                ' The row is removed from the view before the database delete is sent, and the
                ' delete runs in the background, so the screen does not wait for its outcome.
                dataview1.DeleteRow(dataview1.FocusedRowHandle)
            Else
                str = "delete from " & drDelete("NBD_TABLE").ToString & " where " & drDelete("NBD_FIELD").ToString & "='" & Replace(TreeList1.FocusedNode.GetValue(drDelete("NBD_FIELD").ToString).ToString, "'", "''") & "'"
                TreeList1.DeleteNode(TreeList1.FocusedNode)
            End If
            Dim da As DatabaseBackDo = New DatabaseBackDo()
            da.mType = "single_sql_Delete"
            da.mForm = Me
            '执行sql
            da.mSql = str
            da.startRunBGSearch()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps button rows by position: rows 0–2 fill Do1–Do3, rows 3–8 fill More1–More6 under
    ''' BarSubItemMore, and the Exit For after row 8 ignores the rest. For example, five rows fill
    ''' Do1–Do3 plus More1 and More2 and show the submenu. Each Tag keeps the whole DataRow for
    ''' later use, and EBT_ALIGN is honoured only for the first three slots.
    ''' </summary>
    Sub showData_04(ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Dim bsi = 0
                For Each dr In ds.Tables(0).Rows
                    Select Case bsi
                        Case 0
                            BarButtonItemDo1.Caption = dr("EBT_NAME").ToString
                            BarButtonItemDo1.Tag = dr
                            ' EBT_DOUBLE_CLICK "Y" sets mDoubleClick to 0, 1 or 2 for the first
                            ' three slots, and every slot from the third on sets it to 2. A later
                            ' row marked "Y" overwrites an earlier one.
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 0
                            End If
                            If dr("EBT_ALIGN").ToString = "1" Then
                                BarButtonItemDo1.Alignment = BarItemLinkAlignment.Left
                            End If
                            ' An empty EBT_SP_SHOW makes the button visible at once. Otherwise
                            ' visibility is left to the background query, which carries the button
                            ' in mObject.
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                ' The text is upper-cased, and getGlobalValue is called with it
                                ' and mBIll_ID before $BILL_ID$ is replaced. Because of the
                                ' upper-casing, the placeholder matches however it was written in
                                ' the configuration.
                                Dim sqlShow As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                getGlobalValue(sqlShow, mBIll_ID)
                                sqlShow = sqlShow.Replace("$bill_id$".ToUpper, mBIll_ID)
                                '执行显示按钮的SQL
                                mSqlDo &= sqlShow & vbCrLf & vbCrLf
                                Dim da10 As DatabaseBackDo = New DatabaseBackDo()
                                da10.mType = "single_sql_BarButtonItem"
                                '赋值按钮，方便后面处理
                                da10.mObject = BarButtonItemDo1
                                da10.mSql = sqlShow
                                da10.startRunBGSearch()
                            Else
                                BarButtonItemDo1.Visibility = BarItemVisibility.Always
                            End If
                        Case 1
                            BarButtonItemDo2.Caption = dr("EBT_NAME").ToString
                            BarButtonItemDo2.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 1
                            End If
                            If dr("EBT_ALIGN").ToString = "1" Then
                                BarButtonItemDo2.Alignment = BarItemLinkAlignment.Left
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim sqlShow As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                getGlobalValue(sqlShow, mBIll_ID)
                                sqlShow = sqlShow.Replace("$bill_id$".ToUpper, mBIll_ID)
                                '执行显示按钮的SQL
                                mSqlDo &= sqlShow & vbCrLf & vbCrLf
                                Dim da10 As DatabaseBackDo = New DatabaseBackDo()
                                da10.mType = "single_sql_BarButtonItem"
                                '赋值按钮，方便后面处理
                                da10.mObject = BarButtonItemDo2
                                da10.mSql = sqlShow
                                da10.startRunBGSearch()
                            Else
                                BarButtonItemDo2.Visibility = BarItemVisibility.Always
                            End If
                        Case 2
                            BarButtonItemDo3.Caption = dr("EBT_NAME").ToString
                            BarButtonItemDo3.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 2
                            End If
                            If dr("EBT_ALIGN").ToString = "1" Then
                                BarButtonItemDo3.Alignment = BarItemLinkAlignment.Left
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim sqlShow As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                getGlobalValue(sqlShow, mBIll_ID)
                                sqlShow = sqlShow.Replace("$bill_id$".ToUpper, mBIll_ID)
                                '执行显示按钮的SQL
                                mSqlDo &= sqlShow & vbCrLf & vbCrLf
                                Dim da10 As DatabaseBackDo = New DatabaseBackDo()
                                da10.mType = "single_sql_BarButtonItem"
                                '赋值按钮，方便后面处理
                                da10.mObject = BarButtonItemDo3
                                da10.mSql = sqlShow
                                da10.startRunBGSearch()
                            Else
                                BarButtonItemDo3.Visibility = BarItemVisibility.Always
                            End If
                        Case 3
                            ' The submenu is made visible only when a fourth row exists.
                            BarSubItemMore.Visibility = BarItemVisibility.Always
                            BarButtonItemMore1.Caption = dr("EBT_NAME").ToString
                            BarButtonItemMore1.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 2
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim sqlShow As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                getGlobalValue(sqlShow, mBIll_ID)
                                sqlShow = sqlShow.Replace("$bill_id$".ToUpper, mBIll_ID)
                                '执行显示按钮的SQL
                                mSqlDo &= sqlShow & vbCrLf & vbCrLf
                                Dim da10 As DatabaseBackDo = New DatabaseBackDo()
                                da10.mType = "single_sql_BarButtonItem"
                                '赋值按钮，方便后面处理
                                da10.mObject = BarButtonItemMore1
                                da10.mSql = sqlShow
                                da10.startRunBGSearch()
                            Else
                                BarButtonItemMore1.Visibility = BarItemVisibility.Always
                            End If
                        Case 4
                            BarButtonItemMore2.Caption = dr("EBT_NAME").ToString
                            BarButtonItemMore2.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 2
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim sqlShow As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                getGlobalValue(sqlShow, mBIll_ID)
                                sqlShow = sqlShow.Replace("$bill_id$".ToUpper, mBIll_ID)
                                '执行显示按钮的SQL
                                mSqlDo &= sqlShow & vbCrLf & vbCrLf
                                Dim da10 As DatabaseBackDo = New DatabaseBackDo()
                                da10.mType = "single_sql_BarButtonItem"
                                '赋值按钮，方便后面处理
                                da10.mObject = BarButtonItemMore2
                                da10.mSql = sqlShow
                                da10.startRunBGSearch()
                            Else
                                BarButtonItemMore2.Visibility = BarItemVisibility.Always
                            End If
                        Case 5
                            BarButtonItemMore3.Caption = dr("EBT_NAME").ToString
                            BarButtonItemMore3.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 2
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim sqlShow As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                getGlobalValue(sqlShow, mBIll_ID)
                                sqlShow = sqlShow.Replace("$bill_id$".ToUpper, mBIll_ID)
                                '执行显示按钮的SQL
                                mSqlDo &= sqlShow & vbCrLf & vbCrLf
                                Dim da10 As DatabaseBackDo = New DatabaseBackDo()
                                da10.mType = "single_sql_BarButtonItem"
                                '赋值按钮，方便后面处理
                                da10.mObject = BarButtonItemMore3
                                da10.mSql = sqlShow
                                da10.startRunBGSearch()
                            Else
                                BarButtonItemMore3.Visibility = BarItemVisibility.Always
                            End If
                        Case 6
                            BarButtonItemMore4.Caption = dr("EBT_NAME").ToString
                            BarButtonItemMore4.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 2
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim sqlShow As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                getGlobalValue(sqlShow, mBIll_ID)
                                sqlShow = sqlShow.Replace("$bill_id$".ToUpper, mBIll_ID)
                                '执行显示按钮的SQL
                                mSqlDo &= sqlShow & vbCrLf & vbCrLf
                                Dim da10 As DatabaseBackDo = New DatabaseBackDo()
                                da10.mType = "single_sql_BarButtonItem"
                                '赋值按钮，方便后面处理
                                da10.mObject = BarButtonItemMore4
                                da10.mSql = sqlShow
                                da10.startRunBGSearch()
                            Else
                                BarButtonItemMore4.Visibility = BarItemVisibility.Always
                            End If
                        Case 7
                            BarButtonItemMore5.Caption = dr("EBT_NAME").ToString
                            BarButtonItemMore5.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 2
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim sqlShow As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                getGlobalValue(sqlShow, mBIll_ID)
                                sqlShow = sqlShow.Replace("$bill_id$".ToUpper, mBIll_ID)
                                '执行显示按钮的SQL
                                mSqlDo &= sqlShow & vbCrLf & vbCrLf
                                Dim da10 As DatabaseBackDo = New DatabaseBackDo()
                                da10.mType = "single_sql_BarButtonItem"
                                '赋值按钮，方便后面处理
                                da10.mObject = BarButtonItemMore5
                                da10.mSql = sqlShow
                                da10.startRunBGSearch()
                            Else
                                BarButtonItemMore5.Visibility = BarItemVisibility.Always
                            End If
                        Case 8
                            BarButtonItemMore6.Caption = dr("EBT_NAME").ToString
                            BarButtonItemMore6.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 2
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim sqlShow As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                getGlobalValue(sqlShow, mBIll_ID)
                                sqlShow = sqlShow.Replace("$bill_id$".ToUpper, mBIll_ID)
                                '执行显示按钮的SQL
                                mSqlDo &= sqlShow & vbCrLf & vbCrLf
                                Dim da10 As DatabaseBackDo = New DatabaseBackDo()
                                da10.mType = "single_sql_BarButtonItem"
                                '赋值按钮，方便后面处理
                                da10.mObject = BarButtonItemMore6
                                da10.mSql = sqlShow
                                da10.startRunBGSearch()
                            Else
                                BarButtonItemMore6.Visibility = BarItemVisibility.Always
                            End If
                            ' Leaves the loop after the ninth row, the last slot available.
                            Exit For
                    End Select
                    bsi += 1
                Next
            End If

        Catch ex As Exception
            ShowError(ex, "", Me, False)

        End Try

    End Sub

    ''' <summary>
    ''' Chooses by the clicked item's caption. The "显示数值" (show values) case and all other captions
    ''' leave the Select with no further step, and exceptions go to ShowError with no owner form.
    ''' </summary>
    Private Sub DoMenu(sender As Object, e As ItemClickEventArgs)
        Try

            Select Case e.Item.Caption
                Case "显示数值"

                    Exit Select
                Case Else

                    Exit Select
            End Select
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

#End Region
End Class
