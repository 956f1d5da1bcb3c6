' Binds the data loaded for a configurable data form to a grid, a tile view or a tree list, driven
' by the definition tables in mDsData_01: table 0 holds form flags (BS_OTHER, BS_TREE), table 1
' the per-field settings, and table 3 the summary-tree definition. LoadData is the entry point. It
' either builds a grouped summary tree through getTreeDataTable, or reorders and renames the
' columns of mDsData_02's first table and hands that table to SetDgvDataSource or
' SetTreeDataSource. The Set methods marshal themselves onto the UI thread, so LoadData may be
' called from another thread. getTreeDataTable fills each node's summary columns through
' getSumResultNew, and getFormulaResult evaluates the same {Name} formula syntax against cells of
' a bound TreeList node.
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraGrid

Partial Public Class frmMainData
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SetDgvDataSource(ByVal table As DataTable)

        Try
            ' When called off the UI thread, the method re-enters itself through Invoke with the
            ' same table and does nothing else; all control work happens in the Else branch.
            If Me.GridControl1.InvokeRequired Then
                Dim tdelegate As New dgvDelegate(AddressOf SetDgvDataSource)
                Me.Invoke(tdelegate, table)
            Else


                ' BS_OTHER = Y switches the form to the tile view: the toolbar items, the search
                ' box and Bar3 are hidden, and the table goes to DataTileView1's own grid. None of
                ' the column, width or edit settings below apply in that mode.
                If Me.mDsData_01.Tables(0).Rows(0).Item("BS_OTHER").ToString = "Y" Then
                    Me.BarStaticItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    Me.SearchControl1.Visible = False

                    Me.BarSubItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    Me.DataTileView1.Visible = True
                    Me.Bar3.Visible = False

                    Me.DataTileView1.gridControl1.DataSource = table
                Else

                    ' Clearing the columns first lets them be regenerated from the new table,
                    ' whose column names are the BF_LANG_GB captions set in LoadData; every column
                    ' lookup below uses those names.
                    Me.dataview1.Columns.Clear()

                    Me.GridControl1.DataSource = table

                    Me.dataview1.BestFitColumns()

                    Dim drs As DataRow
                    ' Fields marked BF_VISUAL='N' stay in the table, but their columns are hidden.
                    For Each drs In Me.mDsData_01.Tables(1).Select("BF_VISUAL='N'")
                        Me.dataview1.Columns(drs("BF_LANG_GB").ToString).Visible = False
                    Next

                    ' Widths are overridden only when at least one visible field has a BF_WIDTH
                    ' other than 6. If every visible field says 6, the best-fit widths stay.
                    Dim bWidth As Boolean = False
                    For Each drs In Me.mDsData_01.Tables(1).Select("BF_VISUAL='Y'")
                        If drs("BF_WIDTH").ToString <> "6" Then
                            bWidth = True
                            Exit For
                        End If
                    Next
                    If bWidth = True Then
                        ' BF_WIDTH is a divisor of the grid width, not a pixel count: with a
                        ' 1200-pixel grid, BF_WIDTH 4 gives a 300-pixel column and 6 gives 200.
                        ' Entries that are not numeric keep their best-fit width.
                        For Each drs In Me.mDsData_01.Tables(1).Select("BF_VISUAL='Y'")
                            If IsNumeric(drs("BF_WIDTH").ToString) = True Then
                                Me.dataview1.Columns(drs("BF_LANG_GB").ToString).Width = Me.GridControl1.Width / CInt(drs("BF_WIDTH").ToString)
                            End If
                        Next
                    End If


                    ' Editing is switched on for the view only if some field is marked
                    ' BF_ISMODIFY='Y'; otherwise the view's editability is left as it was.
                    If Me.mDsData_01.Tables(1).Select("BF_ISMODIFY='Y'").Length > 0 Then



                        Me.dataview1.OptionsBehavior.Editable = True

                        For Each dr As DataRow In Me.mDsData_01.Tables(1).Select("1=1")
                            If dr("BF_ISMODIFY").ToString = "Y" Then

                                ' A modifiable field becomes editable only when the current user's
                                ' role rows in G_Main.M_Ds_Role table 2 include the field's
                                ' BF_MODIFY_ROLE. The column's Tag then keeps the field's
                                ' BF_SQL_MODIFY text, and the blue gradient marks the column as
                                ' editable.
                                If G_Main.M_Ds_Role.Tables(2).Select("ROLEU_ROLE='" & dr("BF_MODIFY_ROLE").ToString & "'").Length > 0 Then
                                    Me.dataview1.Columns(dr("BF_LANG_GB").ToString).OptionsColumn.AllowEdit = True
                                    Me.dataview1.Columns(dr("BF_LANG_GB").ToString).Tag = dr("BF_SQL_MODIFY").ToString

                                    Me.dataview1.Columns(dr("BF_LANG_GB").ToString).AppearanceCell.BackColor = Color.DeepSkyBlue
                                    Me.dataview1.Columns(dr("BF_LANG_GB").ToString).AppearanceCell.BackColor2 = Color.LightCyan

                                Else
                                    Me.dataview1.Columns(dr("BF_LANG_GB").ToString).OptionsColumn.AllowEdit = False
                                End If
                            Else
                                Me.dataview1.Columns(dr("BF_LANG_GB").ToString).OptionsColumn.AllowEdit = False
                            End If

                        Next

                    End If




                    ' mMul turns on checkbox row selection, so several rows can be picked at once.
                    If Me.mMul Then
                        Me.dataview1.OptionsSelection.MultiSelect = True
                        Me.dataview1.OptionsSelection.MultiSelectMode =
                            DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
                    End If

                End If
            End If
        Catch ex As Exception
            ' Any failure is reported and the progress panel is hidden, so the panel does not stay
            ' on screen after a failed bind.
            ShowError(ex, "", Me, False)
            progressPanelMain.Visible = False
        End Try

    End Sub


    ''' <summary>
    ''' Binds a table to TreeList1 on the UI thread and hides the BF_VISUAL='N' columns. Unlike the
    ''' grid path, a field with no matching column skips only that field, because each lookup has
    ''' its own Catch.
    ''' </summary>
    Private Sub SetTreeDataSource(ByVal table As DataTable)
        If Me.TreeList1.InvokeRequired Then
            Dim tdelegate As New treeDelegate(AddressOf SetTreeDataSource)
            Me.Invoke(tdelegate, table)
        Else
            Me.TreeList1.Columns.Clear()
            Me.TreeList1.DataSource = table
            Me.TreeList1.BestFitColumns()
            Try
                For Each drs As DataRow In Me.mDsData_01.Tables(1).Select("BF_VISUAL='N'")
                    Try
                        Me.TreeList1.Columns(drs("BF_LANG_GB").ToString).Visible = False
                    Catch ex As Exception

                    End Try
                Next
            Catch

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Sets the progress panel's caption, going through Invoke when called from another thread.
    ''' </summary>
    Private Sub SetLabelText(ByVal str As String)
        If Me.progressPanelMain.InvokeRequired Then
            Dim tdelegate As New labDelegate(AddressOf SetLabelText)
            Me.Invoke(tdelegate, New String() {str})
        Else
            Me.progressPanelMain.Description = str
        End If
    End Sub

    ''' <summary>
    ''' mDsData_02 table 0 holds the fetched data and GridControl1.Tag holds a DataSet whose first
    ''' table supplies the column list and the tree source; mMax records the fetched row count.
    ''' </summary>
    Private Sub LoadData()
        Try
            SetLabelText("数据加载中...")
            If Me.mDsData_02.Tables.Count > 0 Then
                Me.mMax = Me.mDsData_02.Tables(0).Rows.Count
            End If
            ' GridControl1.Tag must hold a DataSet; DirectCast throws otherwise, and the Catch
            ' reports it.
            Dim tagDs As DataSet = DirectCast(Me.GridControl1.Tag, DataSet)
            ' A non-empty table 3 means a summary tree is configured, and it takes priority over
            ' BS_TREE and the plain grid.
            If Me.mDsData_01.Tables(3).Rows.Count > 0 Then
                Me.mDtTree = getTreeDataTable(tagDs, New String() {""})

                ' SX and OTHER carry each node's filter expression and row count while the tree is
                ' built; they are dropped so they do not show as tree columns.
                Me.mDtTree.Columns.Remove("SX")
                Me.mDtTree.Columns.Remove("OTHER")
                SetTreeDataSource(Me.mDtTree)
            Else


                Dim i As Integer = 0
                ' Each column is moved to the position of its field's row in table 1, so the
                ' display order follows the field definitions. This runs before the renaming below
                ' because it looks columns up by BF_NAME. A field missing from the data is
                ' reported with its name, and the loop goes on.
                For Each drs As DataRow In Me.mDsData_01.Tables(1).Rows
                    Try

                        Me.mDsData_02.Tables(0).Columns.Item(drs("BF_NAME").ToString).SetOrdinal(i)
                    Catch ex As Exception
                        DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message & vbNewLine & drs("BF_NAME").ToString,
                                                                   "系统提示",
                                                                   MessageBoxButtons.OK,
                                                                   MessageBoxIcon.Question)
                    End Try
                    i += 1
                Next
                ' Columns of the Tag data set that have a field definition are renamed in
                ' mDsData_02 to their BF_LANG_GB caption; columns without one are removed, so only
                ' defined fields reach the view.
                For Each clm As DataColumn In tagDs.Tables(0).Columns
                    If Me.mDsData_01.Tables(1).Select("BF_NAME='" & clm.ColumnName & "'").Length > 0 Then
                        Dim ToColumnName As DataRow = Me.mDsData_01.Tables(1).Select("BF_NAME='" & clm.ColumnName & "'")(0)
                        Me.mDsData_02.Tables(0).Columns.Item(clm.ColumnName).ColumnName = ToColumnName("BF_LANG_GB").ToString
                    Else
                        Me.mDsData_02.Tables(0).Columns.Remove(clm.ColumnName)
                    End If
                Next


                ' For the flat table, BS_TREE chooses the tree list over the grid.
                If Me.mDsData_01.Tables(0).Rows(0).Item("BS_TREE").ToString = "Y" Then
                    SetTreeDataSource(Me.mDsData_02.Tables(0))
                Else
                    SetDgvDataSource(Me.mDsData_02.Tables(0))
                End If
            End If

            SetLabelText("数据加载完成")
            ' BeginInvoke posts the timer start to the UI thread, so Timer1 is enabled from the
            ' thread that owns it even when LoadData runs elsewhere.
            Me.BeginInvoke(New MethodInvoker(Sub() Me.Timer1.Enabled = True))
        Catch ex As Exception
            ShowError(ex, "", Me, False)

        End Try
    End Sub

    ''' <summary>
    ''' 生成树型表的数据源
    ''' </summary>
    ''' <param name="ds">原始数据</param>
    ''' <param name="sField">分组依据字段数组：按顺序分组的字段，如：{"CP_WXLB","CP_WXXL"}</param>
    ''' <returns>包含树形关系的数据源</returns>
    Public Function getTreeDataTable(ByVal ds As DataSet, ByVal sField() As String) As DataTable
        ' Builds a flat parent/child table for the tree list from up to three grouping levels
        ' named in table 3's first row (DT_TREE_01 to DT_TREE_03), with one summary column per
        ' table 3 row. Rows of ds table 0 are walked in order, and each new distinct value at a
        ' level becomes a node. A node's children are found by selecting rows with the node's
        ' accumulated filter. If an error escapes the level-one loop, the error is shown and
        ' Nothing is returned.
        Dim toDt As DataTable = Nothing
        Try


            ' Only the first row of table 3 supplies the level fields and the caption column.
            ' Every row, including the first, also defines a summary column.
            Dim drTree As DataRow = Me.mDsData_01.Tables(3).Rows(0)

            '正式使用，含创建序号与分组
            Dim TempDt_Tree As New DataTable

            ' ID and UPID link the nodes into a tree. The DT_TREE_NAME column shows the node's
            ' group value, SX keeps the node's filter expression and OTHER its matching row count.
            TempDt_Tree.Columns.Add("ID", GetType(System.String))
            TempDt_Tree.Columns.Add("UPID", GetType(System.String))
            TempDt_Tree.Columns.Add(drTree("DT_TREE_NAME").ToString, GetType(System.String))
            TempDt_Tree.Columns.Add("SX", GetType(System.String))
            TempDt_Tree.Columns.Add("OTHER", GetType(System.String))

            '添加合计字段

            For Each drData As DataRow In Me.mDsData_01.Tables(3).Rows
                ' The column type follows DT_DATA_TYPE. Node values are built as strings and
                ' converted when the row is added.
                Select Case drData("DT_DATA_TYPE").ToString

                    Case "0" '金钱
                        TempDt_Tree.Columns.Add(drData("DT_FIELD_NAME").ToString, GetType(System.Double))
                    Case "1" '次数
                        TempDt_Tree.Columns.Add(drData("DT_FIELD_NAME").ToString, GetType(System.Int32))
                    Case "2" '初始值
                        TempDt_Tree.Columns.Add(drData("DT_FIELD_NAME").ToString, GetType(System.String))
                    Case "3" '计算
                        TempDt_Tree.Columns.Add(drData("DT_FIELD_NAME").ToString, GetType(System.Double))

                End Select
            Next

            Dim STemp As String = ""
            Dim ITemp As Integer = 0

            Dim STempR1 As String = ""
            Dim STempR2 As String = ""
            Dim IP1 As Integer = 0
            ' ItmePall is the upper bound of each node's value array: five fixed slots plus one
            ' per table 3 row. For example, three summary rows give bound 7 and eight slots, laid
            ' out like the columns above.
            Dim ItmePall As Integer = 5 + Me.mDsData_01.Tables(3).Rows.Count - 1

            For Each TempDr1 As DataRow In ds.Tables(0).Rows

                '取出第一级节点
                Dim DT_Field As String = drTree("DT_TREE_01").ToString
                Dim DT_FieldV As String = TempDr1(DT_Field).ToString
                ' STempR1 is a pipe-wrapped list of the level-one values already used, so each
                ' distinct value makes one node, in the order it first appears. Wrapping each
                ' value in pipes keeps A from matching inside AB.
                If STempR1.IndexOf("|" & DT_FieldV & "|") = -1 Then
                    STempR1 &= "|" & DT_FieldV & "|"
                    STempR2 &= DT_FieldV & "|"


                    STemp &= STempR2 & "◆1◆"
                    ' IP1 remembers this node's ID so its children can use it as their UPID.
                    IP1 = ITemp

                    ' IDs come from ITemp in depth-first order: a first group A gets 0, its first
                    ' child 1, that child's first grandchild 2, and so on, before the next
                    ' level-one group gets its ID.
                    Dim drNew(ItmePall) As String
                    drNew(0) = ITemp.ToString '数据库的自定义ID
                    drNew(1) = "" '上一个节点
                    drNew(2) = DT_FieldV '选择条件的数值
                    drNew(3) = DT_Field & "='" & DT_FieldV & "'"
                    ' OTHER holds the number of source rows that fall under this node.
                    drNew(4) = ds.Tables(0).Select(drNew(3)).Length.ToString
                    Dim IDrDrNew As Integer = 5
                    For Each TempDrSum As DataRow In Me.mDsData_01.Tables(3).Rows
                        Dim SFormu As String = ""
                        ' For types other than 3, DT_SELECT is appended to the node's filter to
                        ' narrow the rows that are summarised. For type 3 the filter stays as it
                        ' is, and DT_SELECT is passed as the formula instead.
                        If TempDrSum("DT_DATA_TYPE").ToString <> "3" Then
                            SFormu = "" & drNew(3) & " " & TempDrSum("DT_SELECT").ToString
                        Else
                            SFormu = drNew(3)
                        End If


                        Dim SDtValue As String = ""

                        ' An initial-value (type 2) column is left blank on a node that has rows
                        ' and a deeper level below it, so such text shows only on the lowest
                        ' nodes.
                        If TempDrSum("DT_DATA_TYPE").ToString = "2" And CInt(drNew(4)) > 0 And drTree("DT_TREE_02").ToString <> "" Then
                            SDtValue = ""
                        Else
                            ' Values are computed in table 3 order and written into drNew as they
                            ' go. A type 3 formula can therefore use only columns that come before
                            ' it; later slots are still empty and read as 0.
                            SDtValue = getSumResultNew(ds,
                                                    0,
                                                    TempDrSum("DT_DATA_TYPE").ToString,
                                                    SFormu,
                                                    TempDrSum("DT_SELECT").ToString,
                                                    drNew,
                                                    TempDrSum("DT_FIELD").ToString)
                        End If

                        drNew(IDrDrNew) = SDtValue
                        IDrDrNew += 1
                    Next

                    TempDt_Tree.Rows.Add(drNew)


                    ITemp += 1


                    '取出第二级节点
                    Try
                        ' Exceptions inside a subtree are swallowed, so a failure stops only the
                        ' remaining nodes of that parent, and the level-one loop continues.
                        Dim STempR1_2 As String = ""
                        Dim STempR2_2 As String = ""
                        Dim IP2_2 As Integer = 0

                        Dim SqlTmep2 As String = "" & DT_Field & "='" & DT_FieldV & "'"
                        ' Level-two nodes come from the rows that match this level-one value; when
                        ' DT_TREE_02 is blank, the loop adds nothing. The dedupe list restarts for
                        ' each parent, so the same level-two value can appear under several
                        ' parents.
                        For Each TempDr2 As DataRow In ds.Tables(0).Select(SqlTmep2)
                            Dim DT_Field2 As String = drTree("DT_TREE_02").ToString

                            If DT_Field2.Trim <> "" Then

                                Dim DT_FieldV2 As String = TempDr2(DT_Field2).ToString

                                If STempR1_2.IndexOf("|" & DT_FieldV2 & "|") = -1 Then

                                    STempR1_2 &= "|" & DT_FieldV2 & "|"
                                    STempR2_2 &= STempR2 & DT_FieldV2 & "|"


                                    STemp &= STempR2_2 & "◆2◆"
                                    IP2_2 = ITemp


                                    Dim drNew2(ItmePall) As String
                                    drNew2(0) = IP2_2.ToString
                                    drNew2(1) = IP1.ToString
                                    drNew2(2) = DT_FieldV2
                                    ' The child's filter joins its own field to the parent's with
                                    ' and, for example CAT='A' and SUB='x'.
                                    drNew2(3) = "" & SqlTmep2 & " and " & DT_Field2 & "='" & DT_FieldV2 & "'"
                                    drNew2(4) = ds.Tables(0).Select(drNew2(3)).Length.ToString
                                    Dim idrDrNew2 As Integer = 5
                                    For Each TempDrSum1 As DataRow In Me.mDsData_01.Tables(3).Rows
                                        Dim SFormu As String = ""
                                        If TempDrSum1("DT_DATA_TYPE").ToString <> "3" Then
                                            SFormu = "" & drNew2(3) & " " & TempDrSum1("DT_SELECT").ToString
                                        Else
                                            SFormu = drNew2(3)
                                        End If


                                        Dim SDtValue2 As String = ""

                                        ' As at level one, type 2 values are left blank here when
                                        ' a third level is configured.
                                        If TempDrSum1("DT_DATA_TYPE").ToString = "2" And CInt(drNew2(4)) > 0 And drTree("DT_TREE_03").ToString <> "" Then
                                            SDtValue2 = ""
                                        Else

                                            SDtValue2 = getSumResultNew(ds,
                                                                        0,
                                                                        TempDrSum1("DT_DATA_TYPE").ToString,
                                                                        SFormu,
                                                                        TempDrSum1("DT_SELECT").ToString,
                                                                        drNew2,
                                                                        TempDrSum1("DT_FIELD").ToString)
                                        End If

                                        drNew2(idrDrNew2) = SDtValue2
                                        idrDrNew2 += 1
                                    Next

                                    TempDt_Tree.Rows.Add(drNew2)


                                    ITemp += 1


                                    '取出第三级节点
                                    Try
                                        Dim STempR1_3 As String = ""
                                        Dim STempR2_3 As String = ""
                                        Dim IP2_3 As Integer = 0

                                        Dim SqlTmep3 As String = "" & SqlTmep2 & " and " & DT_Field2 & "='" & DT_FieldV2 & "'"
                                        For Each TempDr3 As DataRow In ds.Tables(0).Select(SqlTmep3)
                                            Dim DT_Field3 As String = drTree("DT_TREE_03").ToString

                                            If DT_Field3.Trim <> "" Then

                                                Dim DT_FieldV3 As String = TempDr3(DT_Field3).ToString

                                                If STempR1_3.IndexOf("|" & DT_FieldV3 & "|") = -1 Then

                                                    STempR1_3 &= "|" & DT_FieldV3 & "|"
                                                    STempR2_3 &= STempR2_2 & DT_FieldV3 & "|"


                                                    STemp &= STempR2_3 & "◆3◆"
                                                    IP2_3 = ITemp


                                                    Dim drNew3(ItmePall) As String
                                                    drNew3(0) = IP2_3.ToString
                                                    drNew3(1) = IP2_2.ToString
                                                    drNew3(2) = DT_FieldV3
                                                    drNew3(3) = "" & SqlTmep3 & " and " & DT_Field3 & "='" & DT_FieldV3 & "'"

                                                    ' Level-three nodes keep an empty count, and their
                                                    ' type 2 values are always looked up because no
                                                    ' level lies below them.
                                                    drNew3(4) = ""


                                                    Dim idrDrNew3 As Integer = 5
                                                    For Each TempDrSum2 As DataRow In Me.mDsData_01.Tables(3).Rows
                                                        Dim SFormu As String = ""
                                                        If TempDrSum2("DT_DATA_TYPE").ToString <> "3" Then
                                                            SFormu = "" & drNew3(3) & " " & TempDrSum2("DT_SELECT").ToString
                                                        Else
                                                            SFormu = drNew3(3)
                                                        End If

                                                        Dim SDtValue3 As String = getSumResultNew(ds,
                                                                                                    0,
                                                                                                    TempDrSum2("DT_DATA_TYPE").ToString,
                                                                                                    SFormu,
                                                                                                    TempDrSum2("DT_SELECT").ToString,
                                                                                                    drNew3,
                                                                                                    TempDrSum2("DT_FIELD").ToString)

                                                        drNew3(idrDrNew3) = SDtValue3
                                                        idrDrNew3 += 1
                                                    Next


                                                    TempDt_Tree.Rows.Add(drNew3)


                                                    ITemp += 1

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


            toDt = TempDt_Tree
        Catch ex As Exception
            ' On an error the message is shown and toDt stays Nothing.
            ShowError(ex, "getTreeDataTable", Me, False)
        End Try
        Return toDt
    End Function

    ''' <summary>
    ''' 获取计算结果
    ''' </summary>
    ''' <param name="sFunction">表达式</param>
    ''' <param name="Node">节点</param>
    ''' <param name="ctlTree">树形控件</param>
    ''' <returns>计算结果，字符型</returns>
    Private Function getFormulaResult(ByRef sFunction As String, ByVal Node As TreeListNode, ByVal ctlTree As TreeList) As String
        ' Replaces each {Caption} in the formula with the numeric cell value of the matching
        ' column in Node, evaluates the result with CalcByJs, and returns it with two decimals, or
        ' as empty text. sFunction is ByRef and is emptied, so the caller's variable loses the
        ' formula.
        Dim result As String = ""

        Try


            result = sFunction

            sFunction = ""
            Dim I As Integer = 0
            While result.IndexOf("{") > -1
                ' Each pass substitutes one placeholder, with all of its occurrences. The loop
                ' stops after 21 passes even if braces remain, so it always ends.
                Dim sNow As String = getMidStringTrue(result, "{", "}", False)
                If sNow <> "" Then
                    ' A caption that matches no column falls back to column 0, and non-numeric
                    ' cells count as 0. For example, {Qty}*{Price} with Qty blank and Price 5
                    ' becomes 0*5.
                    Dim ColIndex As Integer = 0
                    For iCol As Integer = 0 To ctlTree.Columns.Count - 1
                        If ctlTree.Columns(iCol).Caption = sNow.Trim Then
                            ColIndex = iCol
                            Exit For
                        End If
                    Next
                    Dim sNum As String = ctlTree.GetRowCellValue(Node, ctlTree.Columns(ColIndex)).ToString
                    If IsNumeric(sNum) = False Then
                        sNum = "0"
                    End If
                    result = result.Replace("{" & sNow & "}", sNum)

                End If
                I += 1
                If I > 20 Then
                    Exit While
                End If
            End While

            If result <> "" Then
                ' Commas are removed first, because values formatted with N2 carry group
                ' separators, such as 1,234.50.
                result = CalcByJs(result.Replace(",", ""))

                result = Double.Parse(result.ToString(), Globalization.NumberStyles.Float).ToString
                ' These are the texts Double.ToString gives for positive infinity and NaN under a
                ' Chinese culture, for example after a division by zero; they become an empty
                ' result.
                If result = "正无穷大" Or result = "非数字" Then
                    result = ""
                End If
                ' Finite numbers get two decimals and group separators; for example, 1234.5
                ' becomes 1,234.50 under a culture that groups with commas.
                If IsNumeric(result) = True Then _
                result = Convert.ToDecimal(result).ToString("N2")

            End If

        Catch ex As Exception
            ShowError(ex, "getFormulaResult", Me, False)
        End Try
        Return result
    End Function

    Private Function getSumResultNew(ByVal ds As DataSet,
                                     ByVal iTable As Integer,
                                     ByVal iType As String,
                                     ByVal sQuery As String,
                                     ByVal sFormula As String,
                                     ByVal sNowValue() As String,
                                     ByRef sField As String,
                                     Optional ByRef Bill_ID As String = "",
                                     Optional ByVal sReField As String = "",
                                     Optional ByVal booInt As Boolean = False) As String
        ' Computes one summary value over the rows of ds.Tables(iTable) that match sQuery,
        ' according to iType: 1 counts rows, 2 takes the first row's sField, 3 evaluates sFormula,
        ' and any other type sums the numeric sField values. Bill_ID goes in as a column name and
        ' comes back as a pipe-separated list of that column's values from the summed rows, or as
        ' empty text.
        Dim sreVe As String = ""
        Dim dreVe As Double = 0
        Dim sBillID As String = ""

        Dim sReField2 As String = ""
        Try
            ' With no matching rows nothing is computed, so types 0 and 3 come back as 0 from the
            ' formatting at the end.
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                Select Case iType

                    Case "1" '次数

                        For Each drLoop As DataRow In ds.Tables(iTable).Select(sQuery)
                            dreVe += 1
                        Next
                    Case "2" '初始值
                        For Each drLoop As DataRow In ds.Tables(iTable).Select(sQuery)
                            ' The first matching row's value is returned at once, which skips the
                            ' Bill_ID update and the formatting at the end.
                            Return drLoop(sField).ToString
                        Next
                    Case "3" '计算


                        Dim iP As Integer = 0

                        While sFormula.IndexOf("{") > -1
                            ' Placeholders name table 3 fields by DT_FIELD_NAME. The field's
                            ' position in table 3 selects a slot in sNowValue after the five fixed
                            ' ones; for example, the third field reads sNowValue(7). Non-numeric
                            ' or empty slots become 0, and at most 21 passes run.
                            Dim sNow As String = getMidStringTrue(sFormula, "{", "}", False)
                            Dim ColIndex As Integer = 0

                            If sNow <> "" Then
                                For Each TempDrSum2 As DataRow In Me.mDsData_01.Tables(3).Rows
                                    If sNow = TempDrSum2("DT_FIELD_NAME").ToString Then
                                        Exit For
                                    End If
                                    ColIndex += 1
                                Next

                                Dim sNum As String = sNowValue(5 + ColIndex)
                                If IsNumeric(sNum) = False Then
                                    sNum = "0"
                                End If

                                sFormula = sFormula.Replace("{" & sNow & "}", sNum)

                            End If
                            iP += 1
                            If iP > 20 Then
                                Exit While
                            End If
                        End While


                        ' The substituted formula is evaluated by CalcByJs and must give text that
                        ' CDbl can read. Otherwise the Catch reports the error and dreVe stays 0.
                        sreVe = CalcByJs(sFormula.Replace(",", ""))
                        dreVe = CDbl(sreVe)

                    Case Else

                        ' Without sReField, every matching row adds its numeric sField value; text
                        ' that is not numeric is skipped.
                        If sReField = "" Then
                            For Each drLoop As DataRow In ds.Tables(iTable).Select(sQuery)

                                If IsNumeric(drLoop(sField).ToString) Then
                                    dreVe += CDbl(drLoop(sField).ToString)
                                    Try
                                        If Bill_ID <> "" Then

                                            If sBillID.IndexOf("'" & drLoop(Bill_ID).ToString & "|") = -1 Then
                                                sBillID &= drLoop(Bill_ID).ToString & "|"
                                            End If

                                        End If
                                    Catch ex As Exception

                                    End Try

                                End If


                            Next
                        Else
                            ' With sReField, only the first row for each distinct sReField value
                            ' is summed. For example, three rows that share one order number with
                            ' 100 each add 100, not 300.
                            For Each drLoop As DataRow In ds.Tables(iTable).Select(sQuery)
                                If sReField2.IndexOf(drLoop(sReField).ToString & "|") = -1 Then
                                    sReField2 &= drLoop(sReField).ToString & "|"

                                    If IsNumeric(drLoop(sField).ToString) Then
                                        dreVe += CDbl(drLoop(sField).ToString)
                                        Try
                                            If Bill_ID <> "" Then
                                                sBillID &= drLoop(Bill_ID).ToString & "|"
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
            ShowError(ex, "getSumResultNew", Me, False)
        End Try

        ' Bill_ID is overwritten in every case that reaches this point, so the column name the
        ' caller passed is replaced by the collected list or by empty text.
        If sBillID <> "" Then
            Bill_ID = sBillID
        Else
            Bill_ID = ""
        End If


        ' booInt returns the total converted with CInt, which rounds half to even, so 2.5 gives 2.
        ' Otherwise only types 0 and 3 are turned into text here, and any other type that reaches
        ' this point returns empty text.
        If booInt Then
            sreVe = CInt(dreVe).ToString
        Else
            If iType = "3" Or iType = "0" Then
                sreVe = dreVe.ToString
                If IsNumeric(sreVe) Then _
                sreVe = Double.Parse(dreVe.ToString, Globalization.NumberStyles.Number).ToString
            End If
        End If

        Return sreVe

    End Function

End Class
