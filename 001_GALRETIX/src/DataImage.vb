' Shows one configurable data screen in a grid or a tree list, driven by configuration rows keyed
' by mUIID. getData_01 queues three configuration queries. showData_01 takes that configuration as
' mDsData_01, merges the caller's filter into the configured SQL and queues the data query.
' showData_02 keeps an untouched copy of the result in GridControl1.Tag and starts LoadData on a
' worker thread. LoadData reorders and renames the columns of mDsData_02 and binds them through
' Invoke on the UI thread. Cell edits are checked in the editor-validation handler, which also
' queues the configured save SQL.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Text.RegularExpressions

Public Class DataImage
    ''' <summary>
    ''' Screen key used to filter TNB_SQL, TNB_FIELD and TNB_TREE_DATA; SetDgvDataSource also
    ''' compares it with a fixed identifier to choose a special column layout.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Compared with fixed identifier strings in SetDgvDataSource and dataview1_RowCellStyle to
    ''' choose the entry or check layout; any other value gets the default layout.
    ''' </summary>
    Public mType As String = ""
    ''' <summary>
    ''' Used only by the entry layout: "0" shows just the 一录 column, "1" shows just 二录, and "2"
    ''' leaves the columns as bound.
    ''' </summary>
    Public mInput As String = ""
    ''' <summary>
    ''' Appended after the caller's filter text in showData_01 and placed directly after a where
    ''' clause, so it must begin with a connective such as " and ".
    ''' </summary>
    Public mQuery As String = ""
    ''' <summary>
    ''' Passed to every DatabaseBackDo as mObject together with the mType tag of the query.
    ''' </summary>
    Public mUiData As DataImage = Nothing
    ''' <summary>
    ''' Its Caption becomes the file name of the Excel export.
    ''' </summary>
    Public mBD As DevExpress.XtraBars.Docking2010.Views.BaseDocument = Nothing
    ''' <summary>
    ''' Configuration set: table 0 is the screen SQL row, table 1 the field rows in BF_INDEX order,
    ''' and table 2 the tree summary rows in DT_INDEX order.
    ''' </summary>
    Public mDsData_01 As DataSet = Nothing
    ''' <summary>
    ''' Query result whose first table LoadData reorders, renames and trims in place before it is
    ''' bound.
    ''' </summary>
    Public mDsData_02 As DataSet = Nothing
    Private mDtTree As DataTable = Nothing
    ''' <summary>
    ''' Refresh period in timer ticks; 0 means LoadData_end never turns the timer on.
    ''' </summary>
    Public mTime As Integer = 0
    ''' <summary>
    ''' Tick counter. With mTime = 3 it goes 0→1→2→3 over three ticks, and the fourth tick finds it
    ''' equal, resets it and reloads, so a reload happens every mTime + 1 ticks.
    ''' </summary>
    Public mTimeNow As Integer = 0
    ''' <summary>
    ''' When True, LoadData turns Timer1 on after binding; otherwise it only hides the progress
    ''' panel.
    ''' </summary>
    Public mFresh As Boolean = True
    Public mResult As String = ""
    ''' <summary>
    ''' Message written by the editor-validation handler just before it sets e.Valid = False, and
    ''' shown by the InvalidValueException handler.
    ''' </summary>
    Private mError As String = ""
    ''' <summary>
    ''' Linked picture form. Its combo box and buttons are driven by F1–F6 and by SetDgvDataSource
    ''' once both entries agree.
    ''' </summary>
    Public mfrmPics As frmPics = Nothing
    '' 设置DataGridView.DataSource  
    Private Delegate Sub dgvDelegate(ByVal table As DataTable)
    ''' <summary>
    ''' Each delegate type lets its setter below call itself again on the UI thread, with the same
    ''' argument, when LoadData calls it from the worker thread.
    ''' </summary>
    Private Delegate Sub treeDelegate(ByVal table As DataTable)
    Private Delegate Sub labDelegate(ByVal str As String)

    ''' <summary>
    ''' Builds the screen SQL row, the field list and the tree summary rows for mUIID, doubling
    ''' single quotes so the key stays inside its literal. It sends the three statements to
    ''' DatabaseBackDo as one '|'-joined batch, and mTable lists table positions 0, 1 and 2 in the
    ''' same order.
    ''' </summary>
    Public Sub getData_01()
        Me.progressPanelMainUI.Description = "开始获取当前页面数据配置..."
        ' Lets the progress panel repaint its new text before the queries are queued.
        Application.DoEvents()
        Dim s As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & Me.mUIID.Replace("'", "''") & "'"
        Dim s1 As String = "SELECT BF_NAME,BF_TYPE,BF_WIDTH,BF_GROUP_INDEX,BF_SUM_TYPE,BF_VISUAL,BF_FORMAT,BF_LANG_GB,BF_LANG_EN,BF_ISMODIFY,BF_SQL_MODIFY,BF_MODIFY_ROLE from TNB_FIELD where BF_UIID='" & Me.mUIID.Replace("'", "''") & "' order by BF_INDEX "
        Dim s2 As String = "SELECT DT_ID, DT_UIID, DT_TREE_NAME, DT_TREE_01, DT_TREE_02, DT_TREE_03, DT_FIELD, DT_DATA_TYPE, DT_FIELD_NAME, DT_SELECT, DT_CLICK_UIID, DT_CLICK_NAME, DT_CLICK_SELECT, DT_SUM, DT_CUSER, DT_CDATE,  DT_INDEX FROM TNB_TREE_DATA where DT_UIID='" & Me.mUIID.Replace("'", "''") & "' order by DT_INDEX"
        Dim dbBack As DatabaseBackDo = New DatabaseBackDo
        dbBack.mType = "mul_sql_DataImage_01"
        dbBack.mObject = Me.mUiData
        dbBack.mSql = s & "|" & s1 & "|" & s2 & "|"
        dbBack.mTable = "0|1|2|"
        dbBack.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Builds the data query from BS_SQL plus the filter. For example, "select a,b from t order by
    ''' a" with filter " and b=1" becomes "SELECT A,B FROM T  WHERE 1=1  AND B=1 ORDER BY A". If
    ''' there is no configuration row, it hides the panel and queues nothing.
    ''' </summary>
    Public Sub showData_01(ByVal ds As DataSet, Optional ByVal sQuery As String = "")
        Me.progressPanelMainUI.Tag = ""
        Me.progressPanelMainUI.Description = "配置获取完成，开始获得页面数据..."
        Application.DoEvents()
        mDsData_01 = ds
        ' mQuery is always appended after the caller's filter, so both apply together.
        sQuery &= mQuery
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Dim s0 As String = ds.Tables(0).Rows(0).Item("BS_SQL").ToString
                If s0.Trim <> "" Then
                    getGlobalValue(s0.ToUpper, "")
                    ' Lowercasing makes the searches for "order", "where", "exec " and "$query$"
                    ' case-insensitive. The whole statement, literals included, is uppercased
                    ' again before it runs.
                    s0 = s0.ToLower
                    If s0.IndexOf("|") > -1 Then
                        ' Keeps only the third ':'-separated part of the first '|' segment. For
                        ' example, "a:b:select * from t|c" gives "select * from t". Fewer than
                        ' three parts throws, which the catch below reports.
                        s0 = s0.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
                    End If

                    If sQuery <> "" Then
                        ' Plain SELECT text gets the filter spliced in before any order clause;
                        ' text containing "exec " gets it only through the $query$ placeholder.
                        If s0.IndexOf("exec ") = -1 Then
                            '查询的时候需要设定order by
                            Dim sOrder As String = ""
                            If s0.IndexOf("order") > -1 Then
                                ' Takes everything from the first "order" to the end, so the
                                ' filter can be inserted before it and the ordering put back
                                ' after.
                                sOrder = Strings.Right(s0, s0.Length - s0.IndexOf("order"))
                            End If
                            If s0.IndexOf("where") > -1 Then
                                ' An existing where clause gets the filter appended directly.
                                ' Otherwise " where 1=1 " gives the leading " and" of the filter
                                ' something to attach to.
                                s0 = Replace(s0, sOrder, "") & sQuery & " " & sOrder
                            Else
                                s0 = Replace(s0, sOrder, "") & " where 1=1 " & sQuery & " " & sOrder
                            End If
                            ' A configured "where 1<>1 and …" returns no rows until a filter
                            ' exists; with a filter, the always-false term is dropped.
                            s0 = s0.Replace(" 1<>1 and ", " ")
                        Else
                            s0 = s0.Replace("$query$", sQuery)
                        End If
                    End If

                    ' Removes any placeholder left over when no filter was given.
                    s0 = s0.Replace("$query$", "")
                    s0 = s0.ToUpper

                    ' Queues the final statement under its own tag; the result set is later
                    ' handled by showData_02.
                    Dim dbBack As DatabaseBackDo = New DatabaseBackDo
                    dbBack.mType = "single_sql_DataImage_02"
                    dbBack.mObject = Me.mUiData
                    dbBack.mSql = s0
                    dbBack.startRunBGSearch()
                End If
            Else
                Me.progressPanelMainUI.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Binding runs on a background thread so the UI stays responsive. IsBackground keeps that
    ''' thread from holding the process open on exit.
    ''' </summary>
    Public Sub showData_02(ByVal ds As DataSet)
        Me.progressPanelMainUI.Description = "数据获取完成，开始加载数据及处理多语言等..."
        Try
            Application.DoEvents()
            ' The copy keeps the original column names. LoadData loops over it while it renames
            ' and removes columns in mDsData_02, and the validation handler looks up IV_ID,
            ' IC_FIELD_TYPE and IC_CHECK by those names.
            Me.GridControl1.Tag = ds.Copy
            mDsData_02 = ds

            Dim s As Threading.Thread
            s = New Threading.Thread(AddressOf LoadData)
            s.IsBackground = True
            s.Start()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
            Me.progressPanelMainUI.Visible = False
        End Try
    End Sub

    '绑定数据到DataGridView  
    Private Sub SetDgvDataSource(ByVal table As DataTable)
        ' Binds the renamed table to the grid, then applies visibility, edit rights and
        ' mode-specific layout. It relies on mDsData_01 table 1 and on column names that already
        ' equal BF_LANG_GB. Any mismatch throws and is reported by the catch.
        Try
            ' Invoke is synchronous, so LoadData waits here until binding on the UI thread has
            ' finished.
            If Me.GridControl1.InvokeRequired Then
                Dim inv As New dgvDelegate(AddressOf SetDgvDataSource)
                Me.Invoke(inv, New Object() {table})
            Else
                ' Columns are cleared first so the grid creates them again from the new table's
                ' schema instead of keeping the columns of the previous load.
                Me.dataview1.Columns.Clear()
                Me.GridControl1.DataSource = table
                Me.dataview1.BestFitColumns()
                Dim dr As DataRow()
                '处理多语言可视字段
                dr = mDsData_01.Tables(1).Select("BF_VISUAL='N'")
                For i As Integer = 0 To dr.Length - 1
                    Me.dataview1.Columns.Item(dr(i)("BF_LANG_GB").ToString).Visible = False
                Next
                ' The view becomes editable only if at least one field is modifiable. Each column
                ' is then editable only when the user's role table contains its BF_MODIFY_ROLE.
                ' Its Tag receives the BF_SQL_MODIFY save statement used when an edit is
                ' validated.
                If mDsData_01.Tables(1).Select("BF_ISMODIFY='Y'").Length > 0 Then
                    Me.dataview1.OptionsBehavior.Editable = True
                    ' "1=1" selects every field row, so every column gets an explicit AllowEdit
                    ' value.
                    dr = mDsData_01.Tables(1).Select("1=1")
                    For j As Integer = 0 To dr.Length - 1
                        If dr(j)("BF_ISMODIFY").ToString = "Y" Then
                            If G_Main.M_Ds_Role.Tables(2).Select("ROLEU_ROLE='" & dr(j)("BF_MODIFY_ROLE").ToString & "'").Length > 0 Then
                                Me.dataview1.Columns.Item(dr(j)("BF_LANG_GB").ToString).OptionsColumn.AllowEdit = True
                                Me.dataview1.Columns.Item(dr(j)("BF_LANG_GB").ToString).Tag = dr(j)("BF_SQL_MODIFY").ToString
                                ' The blue-to-cyan fill marks the columns this user may edit.
                                Me.dataview1.Columns.Item(dr(j)("BF_LANG_GB").ToString).AppearanceCell.BackColor = Drawing.Color.DeepSkyBlue
                                Me.dataview1.Columns.Item(dr(j)("BF_LANG_GB").ToString).AppearanceCell.BackColor2 = Color.LightCyan
                            Else
                                Me.dataview1.Columns.Item(dr(j)("BF_LANG_GB").ToString).OptionsColumn.AllowEdit = False
                            End If
                        Else
                            Me.dataview1.Columns.Item(dr(j)("BF_LANG_GB").ToString).OptionsColumn.AllowEdit = False
                        End If
                    Next
                End If
                ' The special layouts apply only to one fixed screen key and, inside it, to two
                ' fixed mode keys.
                Select Case Me.mUIID
                    Case "27d22b223d1045508466bdb64bfb3bfd"
                        Select Case Me.mType
                            Case "f1714693e816443ca8cb277f110294a7" '照片录入
                                Select Case Me.mInput
                                    Case "0"
                                        Me.dataview1.Columns.Item("一录").Visible = True
                                        ' The visible entry column takes half the grid width; for
                                        ' example, a 600-pixel grid gives it 300 pixels.
                                        Me.dataview1.Columns.Item("一录").Width = CInt(Me.GridControl1.Width / 2)
                                        Me.dataview1.Columns.Item("二录").Visible = False
                                        Me.dataview1.Columns.Item("校验").Visible = False
                                    Case "1"
                                        Me.dataview1.Columns.Item("一录").Visible = False
                                        Me.dataview1.Columns.Item("二录").Visible = True
                                        Me.dataview1.Columns.Item("二录").Width = CInt(Me.GridControl1.Width / 2)
                                        Me.dataview1.Columns.Item("校验").Visible = False
                                    Case "2"
                                        '校验到时候不预先生成数据
                                End Select
                            Case "5a2272873c1346f08a97d696f11ba275" '照片校验
                                ' Each of the three columns gets width / 3.5; for example, a
                                ' 700-pixel grid gives 200 pixels each, and the remaining 100 go
                                ' to the other columns.
                                Me.dataview1.Columns.Item("一录").Width = CInt(Me.GridControl1.Width / 3.5)
                                Me.dataview1.Columns.Item("二录").Width = CInt(Me.GridControl1.Width / 3.5)
                                Me.dataview1.Columns.Item("校验").Width = CInt(Me.GridControl1.Width / 3.5)
                                Me.dataview1.Columns.Item("一录").OptionsColumn.AllowEdit = False
                                Me.dataview1.Columns.Item("二录").OptionsColumn.AllowEdit = False
                                ' Checking is finished when 一录 equals 二录 in every row. An empty
                                ' table also counts as finished, and then the two picture-form
                                ' handlers run directly.
                                Dim bFinish As Boolean = True
                                For Each dr0 As DataRow In table.Rows
                                    If dr0.Item("一录").ToString <> dr0.Item("二录").ToString Then
                                        bFinish = False
                                        Exit For
                                    End If
                                Next
                                If bFinish Then
                                    mfrmPics.SimpleButton3_Click(Nothing, Nothing)
                                    mfrmPics.SimpleButton1_Click(Nothing, Nothing)
                                End If
                        End Select
                End Select

            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
            Me.progressPanelMainUI.Visible = False
        End Try
    End Sub

    Private Sub SetTreeDataSource(ByVal table As DataTable)
        ' Same Invoke pattern as the grid setter. It has no Try, so an exception passes through
        ' Invoke back to LoadData's catch.
        If Me.TreeList1.InvokeRequired Then
            Dim inv As New treeDelegate(AddressOf SetTreeDataSource)
            Me.Invoke(inv, New Object() {table})
        Else
            Me.TreeList1.Columns.Clear()
            Me.TreeList1.DataSource = table
            Me.TreeList1.BestFitColumns()
        End If
    End Sub

    Private Sub SetLabelText(ByVal str As String)
        ' Marshals progress text from the worker thread onto the panel.
        If Me.progressPanelMainUI.InvokeRequired Then
            Dim inv As New labDelegate(AddressOf SetLabelText)
            Me.Invoke(inv, New String() {str})
        Else
            Me.progressPanelMainUI.Description = str
        End If
    End Sub

    Private Sub LoadData()
        ' Runs on the worker thread. It orders columns by the field list, renames configured
        ' columns to their display names, removes unconfigured ones, and then binds to the tree or
        ' the grid. An exception is reported, and the progress panel stays as it was.
        Try
            SetLabelText("数据加载中...")
            Dim ds As DataSet = CType(Me.GridControl1.Tag, DataSet)
            Dim iField As Integer = 0
            ' SetOrdinal follows BF_INDEX order. For field rows A, C, B the result starts A, C, B,
            ' and any extra columns are pushed to the end. A field name missing from the result
            ' throws here.
            For Each dr As DataRow In mDsData_01.Tables(1).Rows
                mDsData_02.Tables(0).Columns(dr("BF_NAME").ToString).SetOrdinal(iField)
                iField += 1
            Next
            ' The loop runs over the copy's columns because renaming or removing columns of the
            ' collection being looped over would break the loop.
            For Each dc0 As DataColumn In ds.Tables(0).Columns
                If mDsData_01.Tables(1).Select("BF_NAME='" & dc0.ColumnName & "'").Length > 0 Then
                    Dim dr1 As DataRow = mDsData_01.Tables(1).Select("BF_NAME='" & dc0.ColumnName & "'")(0)
                    mDsData_02.Tables(0).Columns(dc0.ColumnName).ColumnName = dr1.Item("BF_LANG_GB").ToString
                Else
                    mDsData_02.Tables(0).Columns.Remove(dc0.ColumnName)
                End If
            Next
            ' BS_TREE = "Y" binds to the tree list; any other value binds to the grid.
            If mDsData_01.Tables(0).Rows.Item(0).Item("BS_TREE").ToString = "Y" Then
                SetTreeDataSource(mDsData_02.Tables(0))
            Else
                Me.SetDgvDataSource(mDsData_02.Tables(0))
            End If
            SetLabelText("数据加载完成")
            ' BeginInvoke queues the change on the UI thread without waiting. In the refresh
            ' branch the progress panel is left as it is.
            If Me.mFresh Then
                Me.BeginInvoke(New MethodInvoker(Sub()
                                                     Me.Timer1.Enabled = True
                                                 End Sub))
            Else
                Me.BeginInvoke(New MethodInvoker(Sub()
                                                     Me.progressPanelMainUI.Visible = False
                                                 End Sub))
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the message that validation stored in mError, with the dialog caption 数据校验, and closes
    ''' the editor so the old value returns.
    ''' </summary>
    Private Sub dataview1_InvalidValueException(sender As Object, e As InvalidValueExceptionEventArgs) Handles dataview1.InvalidValueException
        e.ExceptionMode = ExceptionMode.DisplayError
        e.WindowCaption = "数据校验"
        e.ErrorText = Me.mError
        Me.dataview1.HideEditor()
    End Sub

    Public Function getNowResult(ByVal sV As String) As String
        getNowResult = ""
        Try
            getNowResult = sV
            Dim iMax As Integer = 0
            While getNowResult.IndexOf("@") > -1
                Dim sF As String = getMidStringTrue(getNowResult, "@", "@", False)
                If sF <> "" Then
                    Dim sV0 As String = ""
                    If Me.GridControl1.Visible Then
                        sV0 = Me.dataview1.GetFocusedRowCellValue(sF).ToString
                    Else
                        Try
                            ' Tree columns that GetValue cannot read fall back to the node's
                            ' display text.
                            sV0 = Me.TreeList1.FocusedNode.GetValue(sF).ToString
                        Catch
                            sV0 = Me.TreeList1.FocusedNode.GetDisplayText(sF).ToString
                        End Try
                    End If
                    getNowResult = getNowResult.Replace("@" & sF & "@", sV0)
                End If
                iMax += 1
                If iMax > 20 Then Exit While
            End While
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Same substitution as getNowResult, but single quotes in each value are doubled for SQL
    ''' literals, so O'Brien becomes O''Brien. The function is initialised to the input, so an
    ''' exception returns the partly replaced text.
    ''' </summary>
    Private Function getNowResultSqlText(ByVal sV As String) As String
        getNowResultSqlText = sV
        Try
            Dim iMax As Integer = 0
            While getNowResultSqlText.IndexOf("@") > -1
                Dim sF As String = getMidStringTrue(getNowResultSqlText, "@", "@", False)
                If sF <> "" Then
                    Dim sV0 As String = ""
                    If Me.GridControl1.Visible Then
                        sV0 = Me.dataview1.GetFocusedRowCellValue(sF).ToString
                    Else
                        Try
                            sV0 = Me.TreeList1.FocusedNode.GetValue(sF).ToString
                        Catch
                            sV0 = Me.TreeList1.FocusedNode.GetDisplayText(sF).ToString
                        End Try
                    End If
                    getNowResultSqlText = getNowResultSqlText.Replace("@" & sF & "@", sV0.Replace("'", "''"))
                End If
                iMax += 1
                If iMax > 20 Then Exit While
            End While
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Returns the focused row's value from the first column whose caption contains "_bill_id" or
    ''' equals "NBB_ID", or "" if there is none. TU_ID is overwritten from a TU_ID column only when
    ''' the caller passes a non-empty value.
    ''' </summary>
    Private Function getBillID(Optional ByRef TU_ID As String = "") As String
        getBillID = ""
        Try
            If TU_ID <> "" Then
                For i As Integer = 0 To Me.dataview1.Columns.Count - 1
                    If Me.dataview1.Columns(i).GetTextCaption.ToUpper = "TU_ID" Then
                        TU_ID = Me.dataview1.GetFocusedRowCellValue(Me.dataview1.Columns(i).GetTextCaption).ToString
                        Exit For
                    End If
                Next
            End If
            For i As Integer = 0 To Me.dataview1.Columns.Count - 1
                If Me.dataview1.Columns(i).GetTextCaption.ToLower.IndexOf("_bill_id") > -1 _
                Or Me.dataview1.Columns(i).GetTextCaption.ToUpper = "NBB_ID" Then
                    getBillID = Me.dataview1.GetFocusedRowCellValue(Me.dataview1.Columns(i).GetTextCaption).ToString
                    Exit For
                End If
            Next
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Function

    ''' <summary>
    ''' Moves focus to row handle ir and column col and opens the editor, so entry can go straight
    ''' on to the next cell.
    ''' </summary>
    Public Sub setRowFocus(ByVal ir As Integer, ByVal col As String)
        Try
            Me.dataview1.Focus()
            Me.dataview1.FocusedRowHandle = ir
            Me.dataview1.FocusedColumn = Me.dataview1.Columns(col)
            Me.dataview1.ShowEditor()
        Catch ex As Exception
            ShowError(ex, "setRowFocus", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a flat table with up to three levels for the tree list. ID is the insertion position,
    ''' UPID the parent's ID, the DT_TREE_NAME column holds the group value, SX the row filter and
    ''' OTHER the matching row count. Each summary row then adds a typed column. For rows (A,x),
    ''' (A,y) and (B,x) it yields IDs 0 A, 1 x under 0, 2 y under 0, 3 B and 4 x under 3.
    ''' </summary>
    Public Function getTreeDataTable(ByVal ds As DataSet, ByVal sField() As String) As DataTable
        getTreeDataTable = Nothing
        Try
            Dim drT As DataRow = mDsData_01.Tables(2).Rows(0)
            Dim dt As DataTable = New DataTable
            dt.Columns.Add("ID", GetType(String))
            dt.Columns.Add("UPID", GetType(String))
            dt.Columns.Add(drT.Item("DT_TREE_NAME").ToString, GetType(String))
            dt.Columns.Add("SX", GetType(String))
            dt.Columns.Add("OTHER", GetType(String))
            For Each dr As DataRow In mDsData_01.Tables(2).Rows
                ' Types "0" and "3" become Double columns, "1" Integer and "2" String.
                Select Case dr.Item("DT_DATA_TYPE").ToString
                    Case "0"
                        dt.Columns.Add(dr.Item("DT_FIELD_NAME").ToString, GetType(Double))
                    Case "1"
                        dt.Columns.Add(dr.Item("DT_FIELD_NAME").ToString, GetType(Integer))
                    Case "2"
                        dt.Columns.Add(dr.Item("DT_FIELD_NAME").ToString, GetType(String))
                    Case "3"
                        dt.Columns.Add(dr.Item("DT_FIELD_NAME").ToString, GetType(Double))
                End Select
            Next
            Dim sdr As String = ""
            Dim iR As Integer = 0
            Dim st1 As String = ""
            Dim s01 As String = ""
            Dim iR1 As Integer = 0
            ' Five fixed columns plus one per summary row. Rows.Add takes the values as a new row,
            ' so the same array can be filled again for the next group.
            Dim ColsSelect(5 + mDsData_01.Tables(2).Rows.Count - 1) As String

            For Each dr As DataRow In ds.Tables(0).Rows
                Dim s1 As String = drT.Item("DT_TREE_01").ToString
                Dim vs1 As String = dr(s1).ToString
                ' st1 holds "|value|" markers for the level-1 values already seen, so each
                ' distinct value gets exactly one node.
                If st1.IndexOf("|" & vs1 & "|") = -1 Then
                    st1 &= "|" & vs1 & "|"
                    s01 &= vs1 & "|" '记截至1层
                    sdr &= s01 & "◆1◆"
                    iR1 = iR
                    ColsSelect(0) = iR.ToString
                    ColsSelect(1) = ""
                    ColsSelect(2) = vs1
                    ColsSelect(3) = s1 & "='" & vs1 & "'"
                    ' OTHER holds the number of source rows that match this node's filter.
                    ColsSelect(4) = ds.Tables(0).Select(ColsSelect(3)).Length.ToString
                    Dim iClos As Integer = 5 '5前的栏位作为本身的条件
                    For Each dr1 As DataRow In mDsData_01.Tables(2).Rows
                        ' DT_SELECT is appended after the node filter, so it must begin with a
                        ' connective. For example, "DEPT='A'" plus " and QTY>0" gives "DEPT='A'
                        ' and QTY>0".
                        Dim sQuery As String = ColsSelect(3) & " " & dr1.Item("DT_SELECT").ToString
                        Dim sSum = ""
                        ' A type "2" value is left blank on a node that has rows and a deeper
                        ' level; otherwise it is computed from the matching rows.
                        If dr1.Item("DT_DATA_TYPE").ToString = "2" And CInt(ColsSelect(4)) > 0 And drT.Item("DT_TREE_02").ToString <> "" Then
                            sSum = ""  ' 有二级的就等于需要统计
                        Else
                            sSum = getSumResultNew(ds, 0, dr1.Item("DT_DATA_TYPE").ToString, sQuery, dr1.Item("DT_FIELD").ToString)
                        End If
                        ColsSelect(iClos) = sSum
                        iClos += 1
                    Next
                    ' iR moves on after each insert, so IDs stay unique and every child's UPID
                    ' refers to an ID already added.
                    dt.Rows.Add(ColsSelect) : iR += 1

                    '再增加2级汇总
                    Try
                        Dim s2 As String = ""
                        Dim s02 As String = ""
                        Dim iR2 As Integer = 0
                        Dim sQuery1 As String = ColsSelect(3)
                        ' s2 starts empty for each level-1 group, so the same level-2 value can
                        ' appear under several parents. Errors in this part are swallowed, and the
                        ' level-1 node stays.
                        For Each dr2 As DataRow In ds.Tables(0).Select(sQuery1)
                            Dim s3 As String = drT.Item("DT_TREE_02").ToString
                            If s3.Trim <> "" Then
                                Dim vs2 As String = dr2(s3).ToString
                                If s2.IndexOf("|" & vs2 & "|") = -1 Then
                                    s2 &= "|" & vs2 & "|"
                                    s02 &= s01 & vs2 & "|" '记截至2层
                                    sdr &= s02 & "◆2◆" : iR2 = iR
                                    Dim ColsSelect1(5 + mDsData_01.Tables(2).Rows.Count - 1) As String
                                    ColsSelect1(0) = iR2.ToString
                                    ColsSelect1(1) = iR1.ToString
                                    ColsSelect1(2) = vs2
                                    ' The child filter narrows the parent filter with its own
                                    ' column and value.
                                    ColsSelect1(3) = sQuery1 & " and " & s3 & "='" & vs2 & "'"
                                    ColsSelect1(4) = ds.Tables(0).Select(ColsSelect1(3)).Length.ToString
                                    Dim iiClos As Integer = 5 '5前的栏位作为本身的条件
                                    For Each dr1 As DataRow In mDsData_01.Tables(2).Rows
                                        Dim sQuery2 As String = ColsSelect1(3) & " " & dr1.Item("DT_SELECT").ToString
                                        Dim sSum1 As String = ""
                                        ' Same blank rule as level 1, but it checks whether a
                                        ' third level is configured.
                                        If dr1.Item("DT_DATA_TYPE").ToString = "2" And CInt(ColsSelect1(4)) > 0 And drT.Item("DT_TREE_03").ToString <> "" Then
                                            sSum1 = ""  ' 有二级的就等于需要统计
                                        Else

                                            sSum1 = getSumResultNew(ds, 0, dr1.Item("DT_DATA_TYPE").ToString, sQuery2, dr1.Item("DT_FIELD").ToString)
                                        End If
                                        ColsSelect1(iiClos) = sSum1
                                        iiClos += 1
                                    Next
                                    dt.Rows.Add(ColsSelect1) : iR += 1

                                    Try
                                        Dim s4 As String = ""
                                        Dim s04 As String = ""
                                        Dim iR4 As Integer = 0
                                        Dim sQuery4 As String = sQuery1 & " and " & s3 & "='" & vs2 & "'"
                                        ' Level 3 walks only the rows of the current level-2
                                        ' group. Its count stays blank, and every summary is
                                        ' computed.
                                        For Each dr4 As DataRow In ds.Tables(0).Select(sQuery4)
                                            Dim s5 As String = drT.Item("DT_TREE_03").ToString
                                            If s5.Trim <> "" Then
                                                Dim vs4 As String = dr4(s5).ToString
                                                If s4.IndexOf("|" & vs4 & "|") = -1 Then
                                                    s4 &= "|" & vs4 & "|"
                                                    s04 &= s02 & vs4 & "|" '记截至3层
                                                    sdr &= s04 & "◆3◆"
                                                    iR4 = iR
                                                    Dim ColsSelect4(5 + mDsData_01.Tables(2).Rows.Count - 1) As String
                                                    ColsSelect4(0) = iR4.ToString
                                                    ColsSelect4(1) = iR2.ToString
                                                    ColsSelect4(2) = vs4
                                                    ColsSelect4(3) = sQuery4 & " and " & s5 & "='" & vs4 & "'"
                                                    ColsSelect4(4) = ""
                                                    Dim iiiClos As Integer = 5 '5前的栏位作为本身的条件
                                                    For Each dr1 As DataRow In mDsData_01.Tables(2).Rows
                                                        Dim sQuery3 As String = ColsSelect4(3) & " " & dr1.Item("DT_SELECT").ToString
                                                        Dim sSum3 As String = getSumResultNew(ds, 0, dr1.Item("DT_DATA_TYPE").ToString, sQuery3, dr1.Item("DT_FIELD").ToString)
                                                        ColsSelect4(iiiClos) = sSum3
                                                        iiiClos += 1
                                                    Next
                                                    dt.Rows.Add(ColsSelect4) : iR += 1
                                                    '4级不再汇总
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
            ' If an exception is reported, the function keeps its initial value and returns
            ' Nothing.
            getTreeDataTable = dt

        Catch ex As Exception
            ShowError(ex, "getTreeDataTable", Nothing, False)
        End Try
    End Function

    ''' <summary>
    ''' Over the rows matching sQuery, type "1" counts, type "2" returns the first row's sField
    ''' value at once, and other types add up the numeric sField values. When sReField is given,
    ''' only the first row for each distinct sReField value is added. Bill_ID returns the '|'-joined
    ''' bill values of the rows that were added, or "".
    ''' </summary>
    Private Function getSumResultNew(ByVal ds As DataSet, ByVal iTable As Integer, ByVal iType As String, ByVal sQuery As String, ByRef sField As String, Optional ByRef Bill_ID As String = "", Optional ByVal sReField As String = "", Optional ByVal booInt As Boolean = False) As String
        getSumResultNew = ""
        Dim dResult As Double = 0
        Dim sBill_ID As String = "" '对于求和时，除重合并单号或所用，生成
        Dim sReFind As String = ""
        Try
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                Select Case iType
                    Case "1" '计数
                        For Each drR As DataRow In ds.Tables(iTable).Select(sQuery)
                            dResult += 1
                        Next
                    Case "2" '取第一个不为空的记录（主要用于赋值到列，不统计相加）
                        For Each drR As DataRow In ds.Tables(iTable).Select(sQuery)
                            ' Returns immediately, so the Bill_ID bookkeeping at the end is
                            ' skipped for this type.
                            Return drR(sField).ToString
                        Next
                    Case Else
                        If sReField = "" Then
                            For Each drR As DataRow In ds.Tables(iTable).Select(sQuery)
                                ' Non-numeric values are skipped, not treated as errors.
                                If IsNumeric(drR(sField).ToString) Then
                                    dResult += CType(drR(sField).ToString, Double)
                                    Try
                                        If Bill_ID <> "" Then
                                            If sBill_ID.IndexOf("'" & drR(Bill_ID).ToString & "|") = -1 Then
                                                sBill_ID &= drR(Bill_ID).ToString & "|"
                                            End If
                                        End If
                                    Catch ex0 As Exception
                                    End Try
                                End If
                            Next
                        Else
                            For Each drR As DataRow In ds.Tables(iTable).Select(sQuery)
                                If sReFind.IndexOf(drR(sReField).ToString & "|") = -1 Then
                                    sReFind &= drR(sReField).ToString & "|"
                                    If IsNumeric(drR(sField).ToString) Then
                                        dResult += CType(drR(sField).ToString, Double)
                                        Try
                                            If Bill_ID <> "" Then
                                                sBill_ID &= drR(Bill_ID).ToString & "|"
                                            End If
                                        Catch ex0 As Exception
                                        End Try
                                    End If
                                End If
                            Next
                        End If
                End Select
            Else
                ' With no matching rows the sum stays 0, so types "0" and "3" return "0".
                Bill_ID = ""
            End If
        Catch ex As Exception
            ShowError(ex, "getSumResultNew", Nothing, False)
        End Try
        If sBill_ID <> "" Then
            Bill_ID = sBill_ID
        Else
            Bill_ID = "" '置空
        End If

        If booInt Then
            ' CType to Integer rounds to the nearest whole number with ties to even, so 2.5 gives
            ' "2" and 3.5 gives "4".
            getSumResultNew = CType(dResult, Integer).ToString
        Else
            If iType = "3" Or iType = "0" Then
                getSumResultNew = dResult.ToString
                If IsNumeric(getSumResultNew) Then
                    getSumResultNew = Double.Parse(dResult.ToString, System.Globalization.NumberStyles.Number).ToString
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Finishes the layout. Tree summary configuration uses the ID/UPID keys and expands
    ''' everything. BS_TREE = "Y" uses the configured key and parent fields. Otherwise grid grouping
    ''' and group summaries come from the field rows.
    ''' </summary>
    Private Sub LoadData_end()
        Try
            If mDsData_01.Tables(2).Rows.Count > 0 Then
                Me.GridControl1.Visible = False
                Me.TreeList1.KeyFieldName = "ID"
                Me.TreeList1.ParentFieldName = "UPID"
                Me.TreeList1.IndicatorWidth = 0
                Me.TreeList1.ExpandAll()
            Else
                If mDsData_01.Tables(0).Rows.Count > 0 Then
                    If mDsData_01.Tables(0).Rows(0).Item("BS_TREE").ToString = "Y" Then
                        Me.GridControl1.Visible = False
                        ' The key and parent field names are uppercased to match the uppercased
                        ' query text.
                        Me.TreeList1.KeyFieldName = mDsData_01.Tables(0).Rows(0).Item("BS_TREE_FIELD").ToString.ToUpper
                        Me.TreeList1.ParentFieldName = mDsData_01.Tables(0).Rows(0).Item("BS_TREE_PARENT").ToString.ToUpper
                        Me.TreeList1.IndicatorWidth = 0
                        If mDsData_01.Tables(0).Rows(0).Item("BS_EXPAND").ToString = "Y" Then
                            Me.TreeList1.ExpandAll()
                        End If
                    Else
                        If mDsData_01.Tables(1).Rows.Count > 0 Then
                            '分组处理
                            Dim iIndex As Integer = 0
                            For Each dr As DataRow In Me.mDsData_01.Tables(1).Select("BF_GROUP_INDEX >0 ")
                                Me.dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, dr.Item("BF_LANG_GB").ToString)
                                ' "{1}" makes each group row show only the group value text.
                                Me.dataview1.GroupFormat = "{1}"
                                Me.dataview1.Columns.Item(dr.Item("BF_LANG_GB").ToString).GroupIndex = iIndex
                            Next
                            '分组求和
                            For Each dr As DataRow In Me.mDsData_01.Tables(1).Select("BF_SUM_TYPE <>'' ")
                                ' Each group summary takes its display format from the last item
                                ' added. "Count" uses fixed text with no placeholder, and unknown
                                ' types fall back to Average.
                                Select Case dr.Item("BF_SUM_TYPE").ToString
                                    Case "Average"
                                        Me.dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Average, dr.Item("BF_LANG_GB").ToString, Me.dataview1.Columns.Item(dr.Item("BF_LANG_GB").ToString))
                                        CType(Me.dataview1.GroupSummary, DevExpress.XtraGrid.GridSummaryItemCollection).Item(Me.dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N0}"
                                    Case "Count"
                                        Me.dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, dr.Item("BF_LANG_GB").ToString, Me.dataview1.Columns.Item(dr.Item("BF_LANG_GB").ToString))
                                        CType(Me.dataview1.GroupSummary, DevExpress.XtraGrid.GridSummaryItemCollection).Item(Me.dataview1.GroupSummary.Count - 1).DisplayFormat = "小计："
                                    Case "Max"
                                        Me.dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Max, dr.Item("BF_LANG_GB").ToString, Me.dataview1.Columns.Item(dr.Item("BF_LANG_GB").ToString))
                                        CType(Me.dataview1.GroupSummary, DevExpress.XtraGrid.GridSummaryItemCollection).Item(Me.dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"
                                    Case "Min"
                                        Me.dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Min, dr.Item("BF_LANG_GB").ToString, Me.dataview1.Columns.Item(dr.Item("BF_LANG_GB").ToString))
                                        CType(Me.dataview1.GroupSummary, DevExpress.XtraGrid.GridSummaryItemCollection).Item(Me.dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"
                                    Case "Sum"
                                        Me.dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, dr.Item("BF_LANG_GB").ToString, Me.dataview1.Columns.Item(dr.Item("BF_LANG_GB").ToString))
                                        CType(Me.dataview1.GroupSummary, DevExpress.XtraGrid.GridSummaryItemCollection).Item(Me.dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N2}"
                                    Case Else
                                        Me.dataview1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Average, dr.Item("BF_LANG_GB").ToString, Me.dataview1.Columns.Item(dr.Item("BF_LANG_GB").ToString))
                                        CType(Me.dataview1.GroupSummary, DevExpress.XtraGrid.GridSummaryItemCollection).Item(Me.dataview1.GroupSummary.Count - 1).DisplayFormat = "{0:N0}"
                                End Select
                            Next
                            Me.dataview1.ExpandAllGroups()
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        ' These lines run after the Try, so the timer and the panel are handled even when the
        ' configuration steps failed.
        If mTime > 0 Then Me.Timer1.Enabled = True
        Me.progressPanelMainUI.Visible = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Counts ticks until mTime is reached, then resets the counter and runs the whole data
            ' query again with the stored configuration.
            If mTime = Me.mTimeNow Then
                Me.mTimeNow = 0
                Me.showData_01(Me.mDsData_01)
            Else
                Me.mTimeNow += 1
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' A new GUID folder for each export keeps repeated exports of the same caption from
            ' overwriting each other.
            Dim ExcelPath As String = G_PathUserDocument & "Temp\" & GetNewGUID() & "\"

            If Not System.IO.Directory.Exists(ExcelPath) Then
                System.IO.Directory.CreateDirectory(ExcelPath)
            End If
            Dim savePath As String = ExcelPath & Me.mBD.Caption & ".xls"
            ' Tag records whether the tree or the grid opened the menu, and that control is the
            ' one exported.
            If Me.BarButtonItem1.Tag.ToString = "tree" Then
                Me.TreeList1.ExportToXls(savePath)
            Else
                Me.dataview1.ExportToXls(savePath)
            End If
            G_Main.addNewfrmExcelDesign(Me.mBD.Caption, savePath)
        Catch ex As Exception
            ShowError(ex, "BarButtonItem1_ItemClick", Nothing, False)
        End Try
    End Sub

    Private Sub TreeList1_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeList1.MouseDown
        If e.Button = MouseButtons.Right Then
            ' Remembers the source control so the export button knows what to write.
            Me.BarButtonItem1.Tag = "tree"
            Me.PopupMenu1.ShowPopup(System.Windows.Forms.Cursor.Position)
        End If
    End Sub

    Private Sub dataview1_MouseDown(sender As Object, e As MouseEventArgs) Handles dataview1.MouseDown
        If e.Button = MouseButtons.Right Then
            Me.BarButtonItem1.Tag = "grid"
            Me.PopupMenu1.ShowPopup(System.Windows.Forms.Cursor.Position)
        End If
    End Sub

    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        ' Calls the parameterless getBillID. When a bill column yields a value, that value is
        ' passed twice to OpenBill1 under this screen's key.
        Dim s0 As String = getBillID()
        If s0 <> "" Then
            Me.OpenBill1.mUIID = Me.mUIID
            Me.OpenBill1.getData("", "", Me.OpenBill1, s0, s0, "", False, "", "")
        End If
    End Sub

    Private Sub TreeList1_DoubleClick(sender As Object, e As EventArgs) Handles TreeList1.DoubleClick
        ' Reads the bill value through getBillID, which looks only at dataview1.
        Dim s0 As String = getBillID()
        If s0 <> "" Then
            Me.OpenBill1.mUIID = Me.mUIID
            Me.OpenBill1.getData("", "", Me.OpenBill1, s0, s0, "", False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Only captions containing "_bill_id" match here. VB picks this overload for calls with no
    ''' arguments, because it needs no optional defaults.
    ''' </summary>
    Private Function getBillID() As String
        getBillID = ""
        Try
            For i As Integer = 0 To Me.dataview1.Columns.Count - 1
                If Me.dataview1.Columns(i).GetTextCaption.ToLower.IndexOf("_bill_id") > -1 Then
                    getBillID = Me.dataview1.GetFocusedRowCellValue(Me.dataview1.Columns(i).GetTextCaption).ToString
                    Exit For
                End If
            Next
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Function

    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' F1–F6 pressed without Ctrl choose combo items 0–5 on the picture form and run its
            ' SimpleButton3 handler. Errors, such as a missing form, are swallowed.
            If e.Control = False Then
                Select Case e.KeyCode
                    Case Keys.F1
                        Me.mfrmPics.ComboBoxEdit1.SelectedIndex = 0
                        Me.mfrmPics.SimpleButton3_Click(Nothing, Nothing)
                    Case Keys.F2
                        Me.mfrmPics.ComboBoxEdit1.SelectedIndex = 1
                        Me.mfrmPics.SimpleButton3_Click(Nothing, Nothing)
                    Case Keys.F3
                        Me.mfrmPics.ComboBoxEdit1.SelectedIndex = 2
                        Me.mfrmPics.SimpleButton3_Click(Nothing, Nothing)
                    Case Keys.F4
                        Me.mfrmPics.ComboBoxEdit1.SelectedIndex = 3
                        Me.mfrmPics.SimpleButton3_Click(Nothing, Nothing)
                    Case Keys.F5
                        Me.mfrmPics.ComboBoxEdit1.SelectedIndex = 4
                        Me.mfrmPics.SimpleButton3_Click(Nothing, Nothing)
                    Case Keys.F6
                        Me.mfrmPics.ComboBoxEdit1.SelectedIndex = 5
                        Me.mfrmPics.SimpleButton3_Click(Nothing, Nothing)
                End Select
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dataview1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles dataview1.RowCellStyle
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Negative row handles are not data rows, so only data rows are coloured.
            If e.RowHandle >= 0 Then
                If Me.mType = "5a2272873c1346f08a97d696f11ba275" Then   '照片校验
                    ' In check mode, 一录/二录 cells are light green when the two entries differ and
                    ' misty rose when they agree.
                    If e.Column.FieldName = "一录" Or e.Column.FieldName = "二录" Then
                        If Me.dataview1.GetDataRow(e.RowHandle).Item("一录").ToString <> Me.dataview1.GetDataRow(e.RowHandle).Item("二录").ToString Then
                            e.Appearance.BackColor = Color.LightGreen
                            e.Appearance.BackColor2 = Color.White
                        Else
                            e.Appearance.BackColor = Color.MistyRose
                            e.Appearance.BackColor2 = Color.White
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub dataview1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles dataview1.FocusedRowChanged
        DoSomething(Me.dataview1, e.FocusedRowHandle, e.PrevFocusedRowHandle, Me.dataview1.FocusedColumn, Me.dataview1.FocusedColumn)
    End Sub
    Private Sub DoSomething(ByVal gridView1 As DevExpress.XtraGrid.Views.Grid.GridView, ByVal FocusedRowHandle As Integer, ByVal PrevFocusedRowHandle As Integer, ByVal FocusedColumn As DevExpress.XtraGrid.Columns.GridColumn, ByVal PrevFocusedColumn As DevExpress.XtraGrid.Columns.GridColumn)
    End Sub

    Private Sub GridView1_ValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles dataview1.ValidatingEditor
        Try
            ' Finds the original row for the focused IV_ID in the unrenamed copy. When there is no
            ' such row, dr(0) throws, so validation and saving are skipped and the error is
            ' reported.
            Dim dr() As DataRow = CType(Me.GridControl1.Tag, DataSet).Tables(0).Select("IV_ID='" & Me.dataview1.GetFocusedRowCellValue("IV_ID").ToString & "'")
            Dim drF As DataRow = dr(0)
            ' The field type text, with carriage returns removed, chooses the check. Setting
            ' e.Valid = False makes the grid raise InvalidValueException, which shows mError.
            Select Case drF.Item("IC_FIELD_TYPE").ToString.Replace(vbCr, "")
                Case "日期"
                    If Not (IsDate(e.Value.ToString)) Then
                        Me.mError = "非日期格式！"
                        e.Valid = False
                        Exit Sub
                    End If
                Case "整数"
                    If Not (IsNumeric(e.Value.ToString)) Then
                        Me.mError = "非整数！"
                        e.Valid = False
                        Exit Sub
                    Else
                        ' IsNumeric also accepts decimals, and CInt rounds them, so "2.5" is
                        ' stored as 2.
                        e.Value = CInt(e.Value.ToString)
                    End If

                Case "数字(2位小数)"
                    If Not (IsNumeric(e.Value.ToString)) Then
                        Me.mError = "非数字！"
                        e.Valid = False
                        Exit Sub
                    Else
                        ' The value becomes formatted text; for example, "3.14159" becomes "3.14".
                        e.Value = Format(CDbl(e.Value.ToString), "0.00")
                    End If
                Case "数字(4位小数)"
                    If Not (IsNumeric(e.Value.ToString)) Then
                        Me.mError = "非数字！"
                        e.Valid = False
                        Exit Sub
                    Else
                        ' Four places; for example, "1.5" becomes "1.5000".
                        e.Value = Format(CDbl(e.Value.ToString), "0.0000")
                    End If
                Case "是/否"
                    If e.Value.ToString <> "1" And e.Value.ToString <> "0" Then
                        Me.mError = "请输入 1 / 0 ！"
                        e.Valid = False
                        Exit Sub
                    End If
            End Select

            Try
                ' A non-empty IC_CHECK is used as a regular expression that the whole value must
                ' match. A bad pattern or missing column is swallowed, and the check is skipped.
                If CType(Me.GridControl1.Tag, DataSet).Tables(0).Select("IV_ID='" & Me.dataview1.GetFocusedRowCellValue("IV_ID").ToString & "'")(0).Item("IC_CHECK").ToString.Trim <> "" Then
                    If Not (Regex.IsMatch(e.Value.ToString, CType(Me.GridControl1.Tag, DataSet).Tables(0).Select("IV_ID='" & Me.dataview1.GetFocusedRowCellValue("IV_ID").ToString & "'")(0).Item("IC_CHECK").ToString.Trim)) Then
                        Me.mError = "不符合校验格式！"
                        e.Valid = False
                        Exit Sub
                    End If
                End If
            Catch ex As Exception

            End Try

            ' The column Tag holds the BF_SQL_MODIFY statement set in SetDgvDataSource. @now@
            ' becomes the new value with quotes doubled, and $G_USER_ID becomes sysParams(1).
            Dim SaveSql As String = Me.dataview1.FocusedColumn.Tag.ToString
            SaveSql = SaveSql.Replace("@now@", e.Value.ToString.Replace("'", "''"))
            SaveSql = SaveSql.Replace("$G_USER_ID", sysParams(1))
            ' Any remaining @field@ tokens take the focused row's values, quoted for SQL.
            SaveSql = getNowResultSqlText(SaveSql)
            ' An empty save statement queues nothing, but focus still moves on.
            If SaveSql.Trim <> "" Then
                Dim dbBack As DatabaseBackDo = New DatabaseBackDo
                dbBack.mType = "single_sql_frmMainData_CellValueChanged"
                ' The column caption and row handle go with the save statement as mKey and
                ' mKeyValue.
                dbBack.mKey = Me.dataview1.FocusedColumn.GetCaption
                dbBack.mKeyValue = Me.dataview1.FocusedRowHandle.ToString
                dbBack.mSql = SaveSql
                dbBack.startRunBGSearch()
            End If
            ' Moves down the same column and wraps to the top. For example, with 10 rows an edit
            ' on handle 9 gives 9 + 1 = 10, which is not below 10, so focus goes to row 0.
            If Me.dataview1.FocusedRowHandle + 1 < Me.dataview1.RowCount Then
                setRowFocus(Me.dataview1.FocusedRowHandle + 1, Me.dataview1.FocusedColumn.GetCaption)
            Else
                setRowFocus(0, Me.dataview1.FocusedColumn.GetCaption)
            End If
        Catch ex As Exception
            ShowError(ex, "dataview1_CellValueChanged", Nothing, False)
        End Try
    End Sub

End Class
