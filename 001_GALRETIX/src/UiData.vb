' Drives a configurable data page: it loads the layout rows stored for mUIID, builds and runs the
' page's data query, and shows the result in either a grid or a tree. getData_01 queues five
' configuration queries. showData_01 receives them as mDsData_01, builds the data SQL from BS_SQL
' plus any filter, and queues it. showData_02 stores the result in mDsData_02 and starts LoadData
' on a background thread. LoadData reorders and renames columns, then binds through invoke-safe
' setters; Timer1_Tick finishes the layout or re-runs the query every mTime ticks. mDsData_01 must
' be filled first, because binding, editing, deleting and the timer all read its tables by index.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraWaitForm
Imports DevExpress.XtraTreeList

Public Class UiData 
    ''' <summary>
    ''' Page key. It filters every configuration query (BS_UID, BF_UIID, DT_UIID, NBD_UIID) and is
    ''' passed on to the add, modify and bill forms.
    ''' </summary>
    Public mUIID As String = ""
  
    ''' <summary>
    ''' Only the value "print" is checked; SetDgvDataSource then turns on the grid's group panel.
    ''' </summary>
    Public mType As String = ""
    Public mInput As String = ""
    ''' <summary>
    ''' Extra filter text that showData_01 appends after the caller's filter each time the data SQL
    ''' is built.
    ''' </summary>
    Public mQuery As String = ""
    ''' <summary>
    ''' Passed as mObject with each background query and handed to frmAddNew.
    ''' </summary>
    Public mUiData As UiData = Nothing
    Public mfrmContract As frmContract = Nothing
    Public mBD As DevExpress.XtraBars.Docking2010.Views.BaseDocument = Nothing
    ''' <summary>
    ''' Configuration tables, by the query order in getData_01: 0 page SQL and options, 1 field
    ''' definitions, 2 and 3 tree-level definitions, 4 delete target.
    ''' </summary>
    Public mDsData_01 As DataSet = Nothing
    ''' <summary>
    ''' Raw data table. LoadData renames and drops its columns, so after loading its column names
    ''' are BF_LANG_GB captions, not database names.
    ''' </summary>
    Public mDsData_02 As DataSet = Nothing
    Dim mDtTree As DataTable = Nothing
    ''' <summary>
    ''' Refresh period in timer ticks. 0 means a tick only finishes the layout once; a positive
    ''' value makes Timer1_Tick re-run the data query.
    ''' </summary>
    Public mTime As Integer = 0
    ''' <summary>
    ''' Tick counter compared with mTime. Timer1_Tick resets it to 0 when a reload starts.
    ''' </summary>
    Public mTimeNow As Integer = 0
    ''' <summary>
    ''' When True, LoadData ends by enabling Timer1 so the tick finishes the layout. When False, it
    ''' only hides the progress panel.
    ''' </summary>
    Public mFresh As Boolean = True


    Public mResult As String = ""
    ''' <summary>
    ''' Set from BS_MUL_SELECT = 'Y'. It is only ever set to True here, never reset, and turns on
    ''' check-box multi-select for the grid.
    ''' </summary>
    Public mMul As Boolean = False
    ''' <summary>
    ''' Set by Timer1_Tick whenever the tree, not the grid, is made the visible view.
    ''' </summary>
    Public mBooTree As Boolean = False


    Public mfrmContractN As frmContractN = Nothing
    Public mfrmMainData As frmMainData = Nothing
    ''' <summary>
    ''' Forwarded unchanged to frmAddNew when adding a record.
    ''' </summary>
    Public mDefaultValues As String = ""
    Public mDefaultQuerys As String = ""
    Public mNewFormTitle As String = ""

    ''' <summary>
    ''' Queues the five configuration queries as one background job tagged "mul_sql_UiData_01", and
    ''' shows progress text first.
    ''' </summary>
    Public Sub getData_01()
        progressPanelMainUI.Description = "开始获取当前页面数据配置..."
        ' Lets the progress text repaint before the job is queued, since this runs on the UI
        ' thread.
        Application.DoEvents()
        ' Result table 0. showData_01 reads BS_SQL and BS_MUL_SELECT from its first row; the tree
        ' and timer code read BS_TREE, BS_TREE_FIELD, BS_TREE_PARENT and BS_EXPAND.
        Dim sSql As String = "SELECT BS_SQL,BS_EXPAND,BS_MUL_SELECT,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & mUIID & "'"
        ' Result table 1. The ORDER BY BF_INDEX matters: LoadData uses each row's position as the
        ' column ordinal, so this order becomes the on-screen column order.
        Dim sSql1 As String = "SELECT BF_NAME,BF_TYPE,BF_WIDTH,BF_GROUP_INDEX,BF_SUM_TYPE,BF_VISUAL,BF_FORMAT,BF_LANG_GB,BF_LANG_EN,BF_ISMODIFY,BF_SQL_MODIFY,BF_MODIFY_ROLE from TNB_FIELD where BF_UIID='" & mUIID & "' order by BF_INDEX "
        ' Result table 2 feeds getTreeDataTable and LoadData_end. The next query is the same text
        ' and becomes table 3, which Timer1_Tick reads.
        Dim ssql2 As String = "SELECT DT_ID, DT_UIID, DT_TREE_NAME, DT_TREE_01, DT_TREE_02, DT_TREE_03, DT_FIELD, DT_DATA_TYPE, DT_FIELD_NAME, DT_SELECT, DT_CLICK_UIID, DT_CLICK_NAME, DT_CLICK_SELECT, DT_SUM, DT_CUSER, DT_CDATE,  DT_INDEX FROM TNB_TREE_DATA where DT_UIID='" & mUIID & "' order by DT_INDEX"
        Dim ssql3 As String = "SELECT DT_ID, DT_UIID, DT_TREE_NAME, DT_TREE_01, DT_TREE_02, DT_TREE_03, DT_FIELD, DT_DATA_TYPE, DT_FIELD_NAME, DT_SELECT, DT_CLICK_UIID, DT_CLICK_NAME, DT_CLICK_SELECT, DT_SUM, DT_CUSER, DT_CDATE,  DT_INDEX FROM TNB_TREE_DATA where DT_UIID='" & mUIID & "' order by DT_INDEX"
        ' Result table 4. Its first row gives the table and key field that BarButtonItem4 deletes
        ' by.
        Dim ssql4 As String = "SELECT  NBD_ID, NBD_UIID, NBD_TABLE, NBD_FIELD, NBD_FIELD_TYPE, NBD_SQL1, NBD_ACTIVE FROM TNB_DEL where NBD_UIID='" & mUIID & "'"
        Dim mdbDo As New DatabaseBackDo
        mdbDo.mType = "mul_sql_UiData_01"
        mdbDo.mObject = mUiData
        ' The statements are joined with "|", including a trailing one. mTable lists one table
        ' index per statement, in the same order.
        mdbDo.mSql = sSql & "|" & sSql1 & "|" & ssql2 & "|" & ssql3 & "|" & ssql4 & "|"
        mdbDo.mTable = "0|1|2|3|4|"
        mdbDo.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Builds the page's data SQL from configuration row 0 and queues it as "single_sql_UiData_02".
    ''' It is also called again to reload with the stored configuration after add, modify and timer
    ''' refresh.
    ''' </summary>
    Public Sub showData_01(ds As DataSet, Optional sQuery As String = "")
       
        progressPanelMainUI.Tag = ""
        progressPanelMainUI.Description = "配置获取完成，开始获得页面数据..."
        Application.DoEvents()
        mDsData_01 = ds
        ' The caller's filter comes first and mQuery follows. With both empty, the SQL runs
        ' unfiltered.
        sQuery &= mQuery
        Try
            ' With no page configuration row, nothing is queried and the progress panel is simply
            ' hidden.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim dr = ds.Tables(0).Rows(0)
                Dim sTsql As String = dr("BS_SQL").ToString
                If dr("BS_MUL_SELECT").ToString = "Y" Then
                    mMul = True
                End If

                If sTsql.Trim = "" Then
                Else
                    getGlobalValue(sTsql.ToUpper, "")
                    Dim ssql = sTsql.ToLower
                    If ssql.IndexOf("|") > -1 Then
                        ' When BS_SQL holds several "|" parts, only the first part is used, and
                        ' from it the third ":"-separated piece. For example, "x:y:select * from
                        ' t|..." yields "select * from t".
                        ssql = ssql.Split("|")(0).Split(":")(2)
                    End If

                    ' The filter is spliced in verbatim, so it has to start with a connector such
                    ' as " and ".
                    If sQuery <> "" Then
                        If ssql.IndexOf("exec ") = -1 Then
                            Dim sWhere As String = ""
                            If ssql.IndexOf("order") > -1 Then
                                ' sWhere takes everything from the first "order" to the end. For
                                ' "select * from t where a=1 order by b" it holds "order by b".
                                sWhere = Strings.Right(ssql, ssql.Length - ssql.IndexOf("order"))
                            End If
                            If ssql.IndexOf("where") > -1 Then
                                ' The ORDER BY tail is cut out, the filter is appended, and the
                                ' tail is put back. With sQuery " and c=2" the example becomes
                                ' "select * from t where a=1 and c=2 order by b".
                                ssql = Replace(ssql, sWhere, "") & sQuery & " " & sWhere

                            Else
                                ' Without a WHERE clause, " where 1=1 " is added so that a filter
                                ' starting with " and " is still valid.
                                ssql = Replace(ssql, sWhere, "") & " where 1=1 " & sQuery & " " & sWhere
                            End If
                            ' A base query can return nothing by default through " 1<>1 and ";
                            ' removing it here lets a filtered query return rows. This happens
                            ' only when a filter was given.
                            ssql = ssql.Replace(" 1<>1 and ", " ")
                        Else
                            ' Stored procedure calls cannot take an appended clause, so the filter
                            ' replaces the $query$ placeholder inside the exec text.
                            ssql = ssql.Replace("$query$", sQuery)

                        End If

                    End If
                    ' Clears the placeholder when no filter was given, so the exec runs with
                    ' nothing in its place.
                    ssql = ssql.Replace("$query$", "")
                    ssql = ssql.ToUpper
                    Dim mdbDo As New DatabaseBackDo
                    mdbDo.mType = "single_sql_UiData_02"
                    mdbDo.mObject = mUiData
                    mdbDo.mSql = ssql
                    mdbDo.startRunBGSearch()
                End If

            Else
                progressPanelMainUI.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Receives the data result, keeps a copy in GridControl1.Tag, and starts LoadData on a
    ''' background thread so that column processing does not block the UI.
    ''' </summary>
    Public Sub showData_02(ds As DataSet)
        progressPanelMainUI.Description = "数据获取完成，开始加载数据及处理多语言等..."
        Try
            Application.DoEvents()
            ' The copy keeps the original column names. LoadData iterates it while renaming and
            ' removing columns in mDsData_02, which could not be done while enumerating that same
            ' collection.
            GridControl1.Tag = ds.Copy
            mDsData_02 = ds
            Dim thlData As New Threading.Thread(AddressOf LoadData)
            ' As a background thread, it will not keep the process alive if the form closes
            ' mid-load.
            thlData.IsBackground = True
            thlData.Start()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
            progressPanelMainUI.Visible = False
        End Try


    End Sub

    ''' <summary>
    ''' Binds the processed table to the grid and applies column visibility, edit rights, print
    ''' grouping and multi-select from field configuration. It re-invokes itself on the UI thread
    ''' when called from LoadData's worker.
    ''' </summary>
    Private Sub SetDgvDataSource(ByVal table As DataTable)
        Try
            If Me.GridControl1.InvokeRequired Then
                Dim d As New dgvDelegate(AddressOf SetDgvDataSource)
                Me.Invoke(d, New Object() {table})
            Else

                ' Old columns are cleared so the grid regenerates them from the new table on every
                ' reload.
                dataview1.Columns.Clear()
                GridControl1.DataSource = table

                dataview1.BestFitColumns()
                ' Columns are looked up by BF_LANG_GB because LoadData has already renamed the
                ' data columns to those captions.
                Dim drs() = mDsData_01.Tables(1).Select("BF_VISUAL='N'")
                For Each dr As DataRow In drs
                    dataview1.Columns(dr("BF_LANG_GB").ToString).Visible = False
                Next

                ' The view becomes editable only if at least one field is marked modifiable. Each
                ' column is then opened or locked one by one.
                If mDsData_01.Tables(1).Select("BF_ISMODIFY='Y'").Length > 0 Then
                    dataview1.OptionsBehavior.Editable = True

                    Dim drsz() = mDsData_01.Tables(1).Select("1=1")
                    For Each drz In drsz

                        If drz("BF_ISMODIFY").ToString = "Y" Then
                            ' A column is editable only when the current user's roles (M_Ds_Role
                            ' table 2) include that field's BF_MODIFY_ROLE. Otherwise it stays
                            ' read-only.
                            If modBas.G_Main.M_Ds_Role.Tables(2).Select("ROLEU_ROLE='" & drz("BF_MODIFY_ROLE").ToString & "'").Length > 0 Then
                                dataview1.Columns(drz("BF_LANG_GB").ToString).OptionsColumn.AllowEdit = True
                                ' The column Tag holds the update SQL template that
                                ' dataview1_CellValueChanged fills in and runs after an edit.
                                dataview1.Columns(drz("BF_LANG_GB").ToString).Tag = drz("BF_SQL_MODIFY").ToString
                                dataview1.Columns(drz("BF_LANG_GB").ToString).AppearanceCell.BackColor = Color.DeepSkyBlue
                                dataview1.Columns(drz("BF_LANG_GB").ToString).AppearanceCell.BackColor2 = Color.LightCyan
                            Else
                                dataview1.Columns(drz("BF_LANG_GB").ToString).OptionsColumn.AllowEdit = False

                            End If
                        Else
                            dataview1.Columns(drz("BF_LANG_GB").ToString).OptionsColumn.AllowEdit = False
                        End If

                    Next
                End If


                Select Case mType
                    Case "print"
                        dataview1.OptionsView.ShowGroupPanel = True


                End Select

                If mMul Then
                    dataview1.OptionsSelection.MultiSelect = True
                    dataview1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
                End If

            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)

            progressPanelMainUI.Visible = False
        End Try


    End Sub

    ''' <summary>
    ''' Binds the processed table to TreeList1, marshalling to the UI thread when needed. Key and
    ''' parent fields are set later, by LoadData_end or Timer1_Tick.
    ''' </summary>
    Private Sub SetTreeDataSource(ByVal table As DataTable)
        If Me.TreeList1.InvokeRequired Then
            Dim d As New treeDelegate(AddressOf SetTreeDataSource)
            Me.Invoke(d, New Object() {table})
        Else

            TreeList1.Columns.Clear()
            TreeList1.DataSource = table


            TreeList1.BestFitColumns()

        End If

    End Sub
    ''' <summary>
    ''' Updates the progress panel text from any thread, marshalling through Invoke when needed.
    ''' </summary>
    Private Sub SetLabelText(ByVal str As String)
        If Me.progressPanelMainUI.InvokeRequired Then
            Dim d As New labDelegate(AddressOf SetLabelText)
            Me.Invoke(d, New Object() {str})
        Else
            Me.progressPanelMainUI.Description = str
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread started by showData_02. It orders and renames data columns to
    ''' match field configuration, then binds to tree or grid, then either starts Timer1 or hides
    ''' the progress panel.
    ''' </summary>
    Private Sub LoadData()
        Try
            SetLabelText("数据加载中...")
            Dim mDs As DataSet
            mDs = GridControl1.Tag
            Dim I As Integer = 0

            For Each drCol As DataRow In mDsData_01.Tables(1).Rows
                Try
                    mDsData_02.Tables(0).Columns(drCol("BF_NAME").ToString).SetOrdinal(I)
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message & vbCrLf & drCol("BF_NAME").ToString, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Question)
                End Try
                I += 1
            Next

            ' Iterates the untouched copy, so each original column name can still be matched to
            ' BF_NAME. Matched columns take their BF_LANG_GB caption; columns without a field
            ' definition are dropped from the display table.
            For Each CO As DataColumn In mDs.Tables(0).Columns
                If mDsData_01.Tables(1).Select("BF_NAME='" & CO.ColumnName & "'").Length > 0 Then
                    Dim D = mDsData_01.Tables(1).Select("BF_NAME='" & CO.ColumnName & "'")(0)
                    mDsData_02.Tables(0).Columns(CO.ColumnName).ColumnName = D("BF_LANG_GB").ToString

                Else
                    mDsData_02.Tables(0).Columns.Remove(CO.ColumnName)
                End If
            Next
            ' BS_TREE = 'Y' sends the data to the tree; any other value sends it to the grid. This
            ' row must exist, or the Catch reports an error.
            If mDsData_01.Tables(0).Rows(0)("BS_TREE").ToString = "Y" Then
                SetTreeDataSource(mDsData_02.Tables(0))

            Else
                SetDgvDataSource(mDsData_02.Tables(0))
            End If

            SetLabelText("数据加载完成")

            If mFresh Then
                ' This runs on the worker thread, so the timer is enabled through BeginInvoke on
                ' the form's thread.
                Me.BeginInvoke(New MethodInvoker(Sub()

                                                     Timer1.Enabled = True
                                                 End Sub))
            Else
                Me.BeginInvoke(New MethodInvoker(Sub()
                                                     progressPanelMainUI.Visible = False

                                                 End Sub))
            End If


        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' After a cell edit, fills the column's update SQL template with the new text, the user ID and
    ''' the focused row's field values, queues it in the background, then moves the editor down one
    ''' row.
    ''' </summary>
    Private Sub dataview1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles dataview1.CellValueChanged
        Try

            Dim sValue As String = e.Column.Tag.ToString
            ' @now@ becomes the edited cell's display text, with single quotes doubled so the
            ' value stays one SQL literal.
            sValue = sValue.Replace("@now@", Replace(dataview1.GetFocusedDisplayText(), "'", "''"))
            sValue = sValue.Replace("$G_USER_ID", sysParams(1))


            ' Replaces the remaining @field@ tokens with values from the focused row. If the
            ' template is blank after that, nothing is sent.
            sValue = getNowResult(sValue)

            If sValue.Trim = "" Then
            Else
                Dim mdbDo As New DatabaseBackDo
                mdbDo.mType = "single_sql_frmMainData_CellValueChanged"
                ' The job carries the column caption and row handle alongside the SQL, so the
                ' result can be tied back to the edited cell.
                mdbDo.mKey = e.Column.GetCaption
                mdbDo.mKeyValue = e.RowHandle.ToString
                mdbDo.mSql = sValue
                mdbDo.startRunBGSearch()
            End If

            If e.RowHandle < dataview1.RowCount Then
                ' Moves focus to the next row in the same column and opens its editor, so a user
                ' can type values down a column.
                setRowFocus(e.RowHandle + 1, e.Column.GetCaption)
            End If

        Catch ex As Exception
            ShowError(ex, "dataview1_CellValueChanged", Nothing, False)
        End Try

    End Sub

    Function getNowResult(ByVal sV As String) As String
        Dim sResult As String = ""
        Try
            sResult = sV
            Dim I1 As Integer = 0
            ' The loop is capped at 21 passes. A token with no value, or a leftover "@", cannot
            ' loop forever; any "@" text still left after the cap is returned unchanged.
            Do While sResult.IndexOf("@") > -1
                Dim sField As String = getMidStringTrue(sResult, "@", "@", False)
                If sField = "" Then
                Else
                    Dim sFieldValue As String = ""
                    If GridControl1.Visible Then
                        sFieldValue = dataview1.GetFocusedRowCellValue(sField).ToString
                    Else
                        Try
                            ' GetValue can fail for a node value that cannot be turned to text, so
                            ' the node's display text is used instead.
                            sFieldValue = TreeList1.FocusedNode.GetValue(sField).ToString
                        Catch ex As Exception
                            sFieldValue = TreeList1.FocusedNode.GetDisplayText(sField).ToString
                        End Try
                    End If
                    sResult = sResult.Replace("@" & sField & "@", Replace(sFieldValue, "'", "''"))
                End If
                I1 += 1
                If I1 > 20 Then
                    Exit Do
                End If
            Loop


        Catch ex As Exception
        End Try
        Return sResult
    End Function

    ''' <summary>
    ''' Returns the focused row's value from the first column whose caption contains "_bill_id" or
    ''' equals "NBB_ID". When TU_ID comes in non-empty, it is overwritten with that row's TU_ID
    ''' column value.
    ''' </summary>
    Private Function getBillID(Optional ByRef TU_ID As String = "") As String
        Dim sBillID As String = ""
        Try
            If TU_ID <> "" Then
                For I As Integer = 0 To dataview1.Columns.Count - 1
                    ' Captions are compared, not field names, because columns were renamed to
                    ' BF_LANG_GB captions during loading.
                    If dataview1.Columns(I).GetTextCaption.ToUpper = "TU_ID" Then
                        TU_ID = dataview1.GetFocusedRowCellValue(dataview1.Columns(I).GetTextCaption).ToString
                        Exit For
                    End If
                Next
            End If
            For I As Integer = 0 To dataview1.Columns.Count - 1
                If dataview1.Columns(I).GetTextCaption.ToLower.IndexOf("_bill_id") > -1 Or dataview1.Columns(I).GetTextCaption.ToUpper = "NBB_ID" Then
                    sBillID = dataview1.GetFocusedRowCellValue(dataview1.Columns(I).GetTextCaption).ToString
                    Exit For
                End If

            Next

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

        Return sBillID
    End Function

    ''' <summary>
    ''' Focuses the grid, moves to row ir and column col, and opens the in-place editor. Errors are
    ''' reported, not thrown.
    ''' </summary>
    Private Sub setRowFocus(ByVal ir As Integer, ByVal col As String)
        Try
            dataview1.Focus()
            dataview1.FocusedRowHandle = ir
            dataview1.FocusedColumn = dataview1.Columns(col)
            dataview1.ShowEditor()
        Catch ex As Exception
            ShowError(ex, "setRowFocus", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the flat data in ds into a parent/child table of up to three levels, following the
    ''' first row of the tree configuration. Rows are grouped by DT_TREE_01, then by DT_TREE_02 and
    ''' DT_TREE_03, and each node gets per-column aggregates from getSumResultNew. Returns Nothing
    ''' if an error is reported.
    ''' </summary>
    Public Function getTreeDataTable(ds As DataSet, sField() As String) As DataTable
        Dim dtReturn As DataTable = Nothing

        Try
            Dim drTree = mDsData_01.Tables(2).Rows(0)
            Dim dt As DataTable = New DataTable

            ' Fixed columns: ID and UPID for the tree keys, a column named by DT_TREE_NAME for the
            ' node label, SX for the node's filter expression, and OTHER for the matching row
            ' count.
            dt.Columns.Add("ID", GetType(String))
            dt.Columns.Add("UPID", GetType(String))
            dt.Columns.Add(drTree("DT_TREE_NAME").ToString, GetType(String))
            dt.Columns.Add("SX", GetType(String))
            dt.Columns.Add("OTHER", GetType(String))

            ' One value column is added per tree-configuration row, typed by DT_DATA_TYPE: 0 and 3
            ' become Double, 1 Integer, and 2 String.
            For Each dr As DataRow In mDsData_01.Tables(2).Rows
                Select Case dr("DT_DATA_TYPE").ToString
                    Case "0"
                        dt.Columns.Add(dr("DT_FIELD_NAME").ToString, GetType(Double))
                    Case "1"
                        dt.Columns.Add(dr("DT_FIELD_NAME").ToString, GetType(Integer))
                    Case "2"
                        dt.Columns.Add(dr("DT_FIELD_NAME").ToString, GetType(String))
                    Case "3"
                        dt.Columns.Add(dr("DT_FIELD_NAME").ToString, GetType(Double))
                End Select

            Next
            Dim sResult As String = ""
            Dim iResult As Integer = 0
            Dim sUPID1 As String = ""
            Dim sUPID2 As String = ""

            Dim I2 As Integer = 0

            ' Array size for one node row: the 5 fixed columns plus one slot per configuration
            ' row. With 3 config rows, indexes run 0 to 7.
            Dim iTotal As Integer = 5 + mDsData_01.Tables(2).Rows.Count - 1
            For Each drr As DataRow In ds.Tables(0).Rows
                Dim sCode1 As String = drTree("DT_TREE_01").ToString
                Dim sSX = drr(sCode1).ToString
                ' sUPID1 collects "|value|" markers so each distinct level-1 value makes only one
                ' node. Rows with A, B, A give nodes A and B.
                If sUPID1.IndexOf("|" & sSX & "|") = -1 Then
                    sUPID1 &= "|" & sSX & "|"
                    sUPID2 = sUPID2 & sSX & "|"
                    sResult &= sUPID2 & "◆1◆"
                    ' I2 keeps this level-1 node's ID, so its level-2 children can point to it
                    ' through UPID.
                    I2 = iResult

                    Dim dr(iTotal) As String
                    dr(0) = iResult.ToString
                    dr(1) = ""
                    dr(2) = sSX
                    ' A DataTable.Select filter for this node, such as "DEPT='A'". Child filters
                    ' extend it with " and ...".
                    dr(3) = sCode1 + "='" + sSX + "'"
                    dr(4) = ds.Tables(0).Select(dr(3)).Length.ToString


                    Dim iTo As Integer = 5
                    For Each dr3 As DataRow In mDsData_01.Tables(2).Rows
                        ' The node filter is joined with the column's DT_SELECT by a single space,
                        ' so DT_SELECT has to begin with a connector such as "and".
                        Dim sS3 = dr(3) + " " + dr3("DT_SELECT").ToString
                        Dim sR3 As String = ""


                        ' Text columns (type 2) stay blank on a node that has rows and a next
                        ' level configured, so text values only appear on the lowest nodes.
                        If dr3("DT_DATA_TYPE").ToString = "2" And CInt(dr(4)) > 0 And drTree("DT_TREE_02").ToString <> "" Then
                            sR3 = ""
                        Else
                            sR3 = getSumResultNew(ds, 0, dr3("DT_DATA_TYPE").ToString, sS3, dr3("DT_FIELD").ToString)
                        End If
                        dr(iTo) = sR3
                        iTo += 1
                    Next
                    dt.Rows.Add(dr)
                    iResult += 1

                    Try
                        ' These trackers are reset for each level-1 node, so the same level-2
                        ' value can appear once under each different parent.
                        Dim sUPID1z As String = ""
                        Dim sUPID2z As String = ""
                        Dim iResultz As Integer = 0
                        Dim sCode2 As String = sCode1 + "='" + sSX & "'"
                        Dim drw = ds.Tables(0).Select(sCode2)
                        For Each drwi In drw
                            Dim sCode1z = drTree("DT_TREE_02").ToString
                            If sCode1z.Trim <> "" Then
                                Dim sSXz = drwi(sCode1z).ToString

                                If sUPID1z.IndexOf("|" & sSXz & "|") = -1 Then
                                    sUPID1z &= "|" & sSXz & "|"
                                    ' IDs keep counting across levels in creation order. Rows
                                    ' (A,x), (A,y), (B,x) give IDs 0 A, 1 A/x, 2 A/y, 3 B, 4 B/x,
                                    ' with UPIDs "", 0, 0, "", 3.
                                    sUPID2z = sUPID2z & sUPID2 & sSXz & "|"
                                    sResult &= sUPID2z & "◆2◆"

                                    iResultz = iResult
                                    Dim drz(iTotal) As String
                                    drz(0) = iResultz.ToString
                                    drz(1) = I2.ToString
                                    drz(2) = sSXz
                                    drz(3) = sCode2 + " and " + sCode1z + "='" + sSXz + "'"
                                    drz(4) = ds.Tables(0).Select(drz(3)).Length.ToString

                                    Dim iToz As Integer = 5
                                    For Each dr3z As DataRow In mDsData_01.Tables(2).Rows


                                        Dim sS3z = drz(3) + " " + dr3z("DT_SELECT").ToString
                                        Dim sR3z As String = ""
                                        If dr3z("DT_DATA_TYPE").ToString = "2" And CInt(drz(4)) > 0 And drTree("DT_TREE_03").ToString <> "" Then
                                            sR3z = ""
                                        Else
                                            sR3z = getSumResultNew(ds, 0, dr3z("DT_DATA_TYPE").ToString, sS3z, dr3z("DT_FIELD").ToString)
                                        End If
                                        drz(iToz) = sR3z
                                        iToz += 1
                                    Next
                                    dt.Rows.Add(drz)
                                    iResult += 1

                                    ' The third level repeats the same pattern under each level-2
                                    ' node. Its OTHER count is left empty, and text columns are
                                    ' always filled because no deeper level exists.
                                    Try
                                        Dim sUPID1zz As String = ""
                                        Dim sUPID2zz As String = ""
                                        Dim iResultzz As Integer = 0
                                        Dim sCode2zz As String = sCode2 + " and " + sCode1z + "='" + sSXz & "'"
                                        Dim drwzz = ds.Tables(0).Select(sCode2zz)
                                        For Each drwizz In drwzz
                                            Dim sCode1zz = drTree("DT_TREE_03").ToString
                                            If sCode1zz.Trim <> "" Then
                                                Dim sSXzz = drwizz(sCode1zz).ToString

                                                If sUPID1zz.IndexOf("|" & sSXzz & "|") = -1 Then
                                                    sUPID1zz &= "|" & sSXzz & "|"
                                                    sUPID2zz = sUPID2zz & sUPID2z & sSXzz & "|"
                                                    sResult &= sUPID2zz & "◆3◆"

                                                    iResultzz = iResult

                                                    Dim drzz(iTotal) As String
                                                    drzz(0) = iResultzz.ToString
                                                    drzz(1) = iResultz.ToString
                                                    drzz(2) = sSXzz
                                                    drzz(3) = sCode2zz + " and " + sCode1zz + "='" + sSXzz + "'"
                                                    drzz(4) = ""

                                                    Dim iTAo As Integer = 5
                                                    For Each dr3zz As DataRow In mDsData_01.Tables(2).Rows

                                                        Dim sS3zz = drzz(3) + " " + dr3zz("DT_SELECT").ToString
                                                        Dim sR3zz = getSumResultNew(ds, 0, dr3zz("DT_DATA_TYPE").ToString, sS3zz, dr3zz("DT_FIELD").ToString)
                                                        drzz(iTAo) = sR3zz
                                                        iTAo += 1


                                                    Next
                                                    dt.Rows.Add(drzz)
                                                    iResult += 1


                                                End If
                                            End If

                                        Next
                                    Catch ex As Exception
                                    End Try


                                End If
                            End If

                        Next
                    Catch ex As Exception
                    End Try
                End If


            Next

            dtReturn = dt
        Catch ex As Exception
            ShowError(ex, "getTreeDataTable", Nothing, False)
        End Try

        Return dtReturn
    End Function

    ''' <summary>
    ''' Aggregates rows of ds.Tables(iTable) that match sQuery. Type 1 counts rows, type 2 returns
    ''' the first row's sField text, and any other type sums the numeric sField values. Through
    ''' ByRef Bill_ID, it can return the "|"-joined IDs of the summed rows.
    ''' </summary>
    Private Function getSumResultNew(ds As DataSet, iTable As Integer, iType As String, sQuery As String, ByRef sField As String, Optional ByRef Bill_ID As String = "", Optional sReField As String = "", Optional booInt As Boolean = False) As String
        Dim sResult As String = ""
        Dim iResult As Double = 0
        Dim sResultBillId As String = ""
        Dim sReNew As String = ""
        Try
            ' When no row matches, Bill_ID is cleared. Types 0 and 3 then return "0".
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                Select Case iType
                    Case "1"
                        For Each dr In ds.Tables(iTable).Select(sQuery)
                            iResult += 1


                        Next
                    Case "2"
                        For Each dr In ds.Tables(iTable).Select(sQuery)
                            ' Type 2 returns straight from inside the loop, which skips the
                            ' Bill_ID handling and formatting below and leaves the caller's
                            ' Bill_ID unchanged.
                            Return dr(sField).ToString
                        Next
                    Case Else


                        ' With no sReField, every numeric value is added. Values that are not
                        ' numeric are skipped, not treated as errors.
                        If sReField = "" Then
                            For Each dr In ds.Tables(iTable).Select(sQuery)
                                If IsNumeric(dr(sField).ToString) Then
                                    iResult += CDbl(dr(sField).ToString)

                                    Try
                                        If Bill_ID <> "" Then
                                            If sResultBillId.IndexOf("'" + dr(Bill_ID).ToString & "|") = -1 Then
                                                sResultBillId &= dr(Bill_ID).ToString & "|"
                                            End If
                                        End If
                                    Catch ex As Exception
                                    End Try

                                End If
                            Next
                        Else
                            For Each dr In ds.Tables(iTable).Select(sQuery)
                                ' With sReField set, a row is added only the first time its
                                ' sReField value is seen. For example, two rows with the same
                                ' order number and amount 10 add 10 once, not 20.
                                If sReNew.IndexOf(dr(sReField).ToString & "|") = -1 Then
                                    sReNew &= dr(sReField).ToString & "|"
                                    If IsNumeric(dr(sField).ToString) Then
                                        iResult += CDbl(dr(sField).ToString)

                                        Try
                                            If Bill_ID <> "" Then
                                                sResultBillId &= dr(Bill_ID).ToString & "|"
                                            End If
                                        Catch ex As Exception
                                        End Try

                                    End If

                                End If

                            Next

                        End If
                End Select
            Else
                Bill_ID = ""
            End If
        Catch ex As Exception
            ShowError(ex, "getSumResultNew", Nothing, False)
        End Try
        If sResultBillId <> "" Then
            Bill_ID = sResultBillId
        Else
            Bill_ID = ""
        End If

        ' booInt truncates to an Integer string, so 12.7 becomes "13" through CInt rounding.
        ' Otherwise only types 0 and 3 turn the total into text.
        If booInt Then
            sResult = CInt(iResult).ToString
        Else
            If iType = "3" Or iType = "0" Then
                sResult = iResult.ToString
                If IsNumeric(sResult) Then
                    sResult = Double.Parse(iResult.ToString, System.Globalization.NumberStyles.Number).ToString
                End If
            End If
        End If
        Return sResult
    End Function

    ''' <summary>
    ''' Applies the final layout from mDsData_01. Tree configuration rows give an ID/UPID tree built
    ''' by getTreeDataTable. BS_TREE = 'Y' gives a self-referencing tree on the configured key and
    ''' parent fields. Otherwise grid grouping and group summaries are applied. Afterwards it starts
    ''' Timer1 when mTime is positive and hides the progress panel.
    ''' </summary>
    Private Sub LoadData_end()

        Try
            If mDsData_01.Tables(2).Rows.Count > 0 Then
                GridControl1.Visible = False


                ' These names match the ID and UPID columns created in getTreeDataTable.
                TreeList1.KeyFieldName = "ID"
                TreeList1.ParentFieldName = "UPID"
                TreeList1.IndicatorWidth = 0
                TreeList1.ExpandAll()

            Else

                If mDsData_01.Tables(0).Rows.Count > 0 Then
                    If mDsData_01.Tables(0).Rows(0)("BS_TREE").ToString = "Y" Then
                        GridControl1.Visible = False


                        ' The key and parent field names are upper-cased, in line with the
                        ' upper-cased data SQL built in showData_01.
                        TreeList1.KeyFieldName = mDsData_01.Tables(0).Rows(0)("BS_TREE_FIELD").ToString.ToUpper
                        TreeList1.ParentFieldName = mDsData_01.Tables(0).Rows(0)("BS_TREE_PARENT").ToString.ToUpper
                        TreeList1.IndicatorWidth = 0
                        If mDsData_01.Tables(0).Rows(0)("BS_EXPAND").ToString = "Y" Then
                            TreeList1.ExpandAll()
                        End If
                    Else
                        If mDsData_01.Tables(1).Rows.Count > 0 Then
                            Dim I As Integer = 0
                            ' Each field with BF_GROUP_INDEX above 0 becomes a grid group at that
                            ' index, with a count summary attached. GroupFormat "{1}" shows only
                            ' the group value in each group row.
                            For Each dr In mDsData_01.Tables(1).Select("BF_GROUP_INDEX >0 ")
                                dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, dr("BF_LANG_GB").ToString)
                                dataview1.GroupFormat = "{1}"
                                dataview1.Columns(dr("BF_LANG_GB").ToString).GroupIndex = CInt(dr("BF_GROUP_INDEX").ToString)
                                I += 1
                            Next
                            ' Each field with a summary type adds a group summary on its column,
                            ' with its own display format. An unrecognised type falls back to
                            ' Average shown with no decimals.
                            For Each dr In mDsData_01.Tables(1).Select("BF_SUM_TYPE <>'' ")
                                Select Case dr("BF_SUM_TYPE").ToString
                                    Case "Average"
                                        dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Average, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                        dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N0}"
                                    Case "Count"
                                        dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                        dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "小计："
                                    Case "Max"
                                        dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Max, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                        dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"

                                    Case "Min"
                                        dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Min, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                        dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"

                                    Case "Sum"
                                        dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                        dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"

                                    Case Else
                                        dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Average, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                        dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N0}"

                                End Select
                              
                            Next

                            dataview1.ExpandAllGroups()
                        End If
                    End If

                End If
            End If
         

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

        If mTime > 0 Then
            Timer1.Enabled = True
        End If
        progressPanelMainUI.Visible = False

    End Sub


    ''' <summary>
    ''' With mTime 0, the tick runs once: it stops the timer, applies the tree or grid layout (tree
    ''' config from table 3, or BS_TREE) and hides the progress panel. With mTime above 0, the tick
    ''' counts toward a reload instead.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            If mTime = 0 Then
                ' The timer is stopped first, so this layout code runs once per load even if
                ' building the layout takes longer than the tick interval.
                Timer1.Enabled = False
                Try
                    If mDsData_01.Tables(3).Rows.Count > 0 Then
                        mBooTree = True
                        GridControl1.Visible = False
                        TreeList1.KeyFieldName = "ID"
                        TreeList1.ParentFieldName = "UPID"
                        TreeList1.IndicatorWidth = 0
                        TreeList1.ExpandAll()

                    Else


                        If mDsData_01.Tables(0).Rows.Count > 0 Then
                            If mDsData_01.Tables(0).Rows(0)("BS_TREE").ToString = "Y" Then
                                mBooTree = True
                                GridControl1.Visible = False
                                TreeList1.KeyFieldName = mDsData_01.Tables(0).Rows(0)("BS_TREE_FIELD").ToString.ToUpper
                                TreeList1.ParentFieldName = mDsData_01.Tables(0).Rows(0)("BS_TREE_PARENT").ToString.ToUpper
                                TreeList1.IndicatorWidth = 0
                                If mDsData_01.Tables(0).Rows(0)("BS_EXPAND").ToString = "Y" Then
                                    TreeList1.ExpandAll()
                                End If
                            Else
                                If mDsData_01.Tables(1).Rows.Count > 0 Then
                                    Dim I As Integer = 0
                                    For Each dr In mDsData_01.Tables(1).Select("BF_GROUP_INDEX >0 ")
                                        dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, dr("BF_LANG_GB").ToString)
                                        dataview1.GroupFormat = "{1}"
                                        dataview1.Columns(dr("BF_LANG_GB").ToString).GroupIndex = I
                                    Next
                                    For Each dr In mDsData_01.Tables(1).Select("BF_SUM_TYPE <>'' ")
                                        Select Case dr("BF_SUM_TYPE").ToString
                                            Case "Average"
                                                dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Average, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                                dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N0}"
                                            Case "Count"
                                                dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                                dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "小计："
                                            Case "Max"
                                                dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Max, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                                dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"

                                            Case "Min"
                                                dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Min, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                                dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"

                                            Case "Sum"
                                                dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                                dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"

                                            Case Else
                                                dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Average, dr("BF_LANG_GB").ToString, dataview1.Columns(dr("BF_LANG_GB").ToString))
                                                dataview1.GroupSummary(dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N0}"

                                        End Select

                                    Next

                                    dataview1.ExpandAllGroups()
                                End If
                            End If

                        End If
                    End If
                Catch ex As Exception
                    ShowError(ex, "", Nothing, False)

                End Try

                progressPanelMainUI.Visible = False


            Else
                ' A reload starts on the tick after mTimeNow reaches mTime. With mTime 3, ticks 1
                ' to 3 count up to 3 and tick 4 resets the counter and calls showData_01, so the
                ' period is mTime + 1 ticks.
                If mTime = mTimeNow Then
                    mTimeNow = 0
                    ' Reloads with the stored configuration and no extra filter beyond mQuery. The
                    ' configuration itself is not fetched again.
                    showData_01(mDsData_01)

                Else
                    mTimeNow += 1

                End If
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try


    End Sub

    ''' <summary>
    ''' Exports the tree or the grid, whichever the right-click came from, to an .xls file named
    ''' after the document caption, then opens it through G_Main.addNewfrmExcelDesign.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' A new GUID folder under the user's Temp directory for each export, so files with the
            ' same caption never overwrite one another.
            Dim sPath As String = G_PathUserDocument & "Temp\" & GetNewGUID() & "\"
            If Not IO.Directory.Exists(sPath) Then
                IO.Directory.CreateDirectory(sPath)
            End If
            Dim strFile As String = sPath & mBD.Caption & ".xls"
            ' The Tag is set by the MouseDown handlers below just before the popup menu opens. A
            ' Tag still unset when this runs lands in the Catch.
            If BarButtonItem1.Tag.ToString = "tree" Then
                TreeList1.ExportToXls(strFile)
            Else
                dataview1.ExportToXls(strFile)

            End If
            G_Main.addNewfrmExcelDesign(mBD.Caption, strFile)
        Catch ex As Exception
            ShowError(ex, "BarButtonItem1_ItemClick", Nothing, False)
        End Try
    End Sub

    Private Sub TreeList1_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeList1.MouseDown
        ' A right-click records "tree" as the export source and opens the context menu at the
        ' cursor.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            BarButtonItem1.Tag = "tree"
            PopupMenu1.ShowPopup(Windows.Forms.Cursor.Position)
        End If

    End Sub

    Private Sub dataview1_MouseDown(sender As Object, e As MouseEventArgs) Handles dataview1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-click records "grid" as the export source and opens the context menu at the
            ' cursor.
            BarButtonItem1.Tag = "grid"
            PopupMenu1.ShowPopup(Windows.Forms.Cursor.Position)
        End If
    End Sub

    ''' <summary>
    ''' On double-click, opens the focused row's bill in OpenBill1 when a bill ID is found. Rows
    ''' without one are ignored.
    ''' </summary>
    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        Dim sBill_Id As String = getBillID()
        If sBill_Id <> "" Then
            OpenBill1.mUIID = mUIID
            ' The same bill ID is passed for both ID arguments, and mUIID is set on OpenBill1
            ' first.
            OpenBill1.getData("", "", OpenBill1, sBill_Id, sBill_Id, "", False, "", "")
        End If
    End Sub

    Private Sub TreeList1_DoubleClick(sender As Object, e As EventArgs) Handles TreeList1.DoubleClick
        Dim sBill_Id As String = getBillID()
        If sBill_Id <> "" Then
            OpenBill1.mUIID = mUIID
            OpenBill1.getData("", "", OpenBill1, sBill_Id, sBill_Id, "", False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Returns the focused grid row's value from the first column whose caption contains
    ''' "_bill_id". Returns "" when there is no such column or an error is reported.
    ''' </summary>
    Private Function getBillID() As String
        Dim sBill_ID As String = ""
        Try
            For I As Integer = 0 To dataview1.Columns.Count - 1
                If dataview1.Columns(I).GetTextCaption.ToLower.IndexOf("_bill_id") > -1 Then
                    sBill_ID = dataview1.GetFocusedRowCellValue(dataview1.Columns(I).GetTextCaption).ToString
                    Exit For
                End If
            Next

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        Return sBill_ID
    End Function

    ''' <summary>
    ''' Opens frmAddNew for this page. For some contract sub-pages it fixes the contract ID field to
    ''' the current contract. After a confirmed save it reloads the data and refreshes the owning
    ''' contract or main-data form.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim frmAddNew As New frmAddNew
        frmAddNew.mUIID = mUIID
        If mfrmContractN IsNot Nothing Then

            Select Case mUIID
                Case "114c7cc0f61244fbb22986845ab804ef", "b5c7f098c7164658b7323c7f671c117a"
                    ' Fixed values use the form "FIELD|value;". The contract sub-pages differ only
                    ' in which foreign-key field gets mCT_ID.
                    frmAddNew.mFixValues = "CTP_CT_ID|" & mfrmContractN.mCT_ID & ";"
                Case "d65a023d552a449caa933cc678c54b18", "fb1e08e23be944bd8e4e9ef5244f218b"
                    frmAddNew.mFixValues = "CTF_CT_ID|" & mfrmContractN.mCT_ID & ";"
                Case "1d1004115e934ed3b547c145a02f56aa", "57eec1f12bdb47c5a1d62f713b986b19"
                    frmAddNew.mFixValues = "CTI_CT_ID|" & mfrmContractN.mCT_ID & ";"
            End Select
        End If
        frmAddNew.mDefaultValues = mDefaultValues
        frmAddNew.mDefaultQuerys = mDefaultQuerys
        frmAddNew.mUiData = mUiData
        frmAddNew.ShowDialog()

        If frmAddNew.mBooOK Then
            progressPanelMainUI.Visible = True
            Application.DoEvents()
            ' Reloads with the stored configuration rather than fetching it again, so the new row
            ' appears in the same layout.
            showData_01(mDsData_01, "")
            If mfrmContractN IsNot Nothing Then
                ' The contract's chart totals are refreshed only when that form already has data
                ' loaded.
                If mfrmContractN.mData_01 IsNot Nothing Then
                    mfrmContractN.refrshChartTotal()
                End If

            Else


                If mfrmMainData IsNot Nothing Then
                    mfrmMainData.BarButtonItemRefresh_ItemClick(Nothing, Nothing)
                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Opens frmAddNew in modify mode with its title and button text changed, and reloads the page
    ''' only when the dialog reports success.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Dim frmAddNew As New frmAddNew
            frmAddNew.mUIID = mUIID
            frmAddNew.mUiData = mUiData
            frmAddNew.mModify = True
            frmAddNew.Text = "修改数据"
            frmAddNew.SimpleButton1.Text = "修 改"
            frmAddNew.ShowDialog()

            If frmAddNew.mBooOK Then
                progressPanelMainUI.Visible = True
                Application.DoEvents()
                showData_01(mDsData_01, "")
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, builds a delete statement from the first row of delete configuration
    ''' (table and key field), taking the key from the focused grid row or tree node. It removes the
    ''' row locally and queues the statement in the background.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            If MessageBox.Show("你确定要删除所选的数据吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If


            Dim sSql As String = ""
            If GridControl1.Visible Then
                Dim dr = mDsData_01.Tables(4).Rows(0)
                ' Single quotes in the key are doubled so the value stays one SQL literal. The key
                ' field is read by its displayed column name.
                sSql = "delete from " & dr("NBD_TABLE").ToString & " where " & dr("NBD_FIELD").ToString & "='" & dataview1.GetFocusedRowCellValue(dr("NBD_FIELD").ToString).ToString.Replace("'", "''") & "'"
                ' The row is removed from the view before the database delete is queued, so the
                ' display updates without a reload.
                dataview1.DeleteRow(dataview1.FocusedRowHandle)
            Else
                Dim dr = mDsData_01.Tables(4).Rows(0)
                sSql = "delete from " & dr("NBD_TABLE").ToString & " where " & dr("NBD_FIELD").ToString & "='" & TreeList1.FocusedNode.GetValue(dr("NBD_FIELD").ToString).ToString.Replace("'", "''") & "'"
                TreeList1.DeleteNode(TreeList1.FocusedNode)
            End If

            Dim mdbDo As New DatabaseBackDo
            mdbDo.mType = "single_sql_Delete"
            mdbDo.mSql = sSql
            mdbDo.startRunBGSearch()

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' For three contract sub-pages, opens a report view filtered by the current contract name,
    ''' with quotes doubled. Other page IDs do nothing.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Select Case mUIID
                Case "114c7cc0f61244fbb22986845ab804ef"
                    G_Main.addNewfrmReportView("", "按合同查询", "edb5721d5d854e45abfe799ee358a1a1", " and CT_NAME='" & Replace(mfrmContractN.mCT_Name, "'", "''") & "'", True)
                Case "d65a023d552a449caa933cc678c54b18"
                    G_Main.addNewfrmReportView("", "按合同查询", "e848524aab1647f59d8bc6c13968d961", " and CT_NAME='" & Replace(mfrmContractN.mCT_Name, "'", "''") & "'", True)
                Case "1d1004115e934ed3b547c145a02f56aa"
                    G_Main.addNewfrmReportView("", "按合同查询", "e483b50198754b27a4b77ec023916bd8", " and CT_NAME='" & Replace(mfrmContractN.mCT_Name, "'", "''") & "'", True)
            End Select

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the contract report above, but it filters the matching report by the current
    ''' customer name taken from mfrmContractN.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            Select Case mUIID
                Case "114c7cc0f61244fbb22986845ab804ef"
                    G_Main.addNewfrmReportView("", "按客户查询", "edb5721d5d854e45abfe799ee358a1a1", " and USER_NAME='" & Replace(mfrmContractN.mUserName, "'", "''") & "'", True)
                Case "d65a023d552a449caa933cc678c54b18"
                    G_Main.addNewfrmReportView("", "按客户查询", "e848524aab1647f59d8bc6c13968d961", " and USER_NAME='" & Replace(mfrmContractN.mUserName, "'", "''") & "'", True)
                Case "1d1004115e934ed3b547c145a02f56aa"
                    G_Main.addNewfrmReportView("", "按客户查询", "e483b50198754b27a4b77ec023916bd8", " and USER_NAME='" & Replace(mfrmContractN.mUserName, "'", "''") & "'", True)
            End Select
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' These delegate signatures match SetDgvDataSource, SetTreeDataSource and SetLabelText, so
    ''' those methods can re-invoke themselves through Me.Invoke.
    ''' </summary>
    Private Delegate Sub dgvDelegate(table As DataTable)
    Private Delegate Sub treeDelegate(table As DataTable)
    Private Delegate Sub labDelegate(str As String)


End Class
