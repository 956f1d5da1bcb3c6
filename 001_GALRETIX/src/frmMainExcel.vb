Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.Spreadsheet
''' <summary>
''' Spreadsheet page (UI_TYPE 2). The page's workbook (newest TNB_EXCEL_FILE) is opened and filled:
''' an existing bill (mBIll_ID) from its saved rows, a new one from the calling button's filter.
''' Cells are read back into the tables that TNB_EXCEL_DATA names ("保存" and the configured
''' TNB_BUTTON buttons whose EBT_FUCTION is "1"). TNB_EXCEL_CHOOSE cells pick their value from a
''' page, TNB_EXCEL_LOCK cells cannot be edited, TNB_EXCEL_PART ranges are the repeated sections.
''' Opened from the task page, "任务处理" approves (同意 / 不同意 / 加签) through BillDowith.
''' </summary>
Public Class frmMainExcel
    Public mUIID As String = ""
    Public mParm As String = ""
    Public mFromUIID As String = ""
    Public mTU_ID As String = ""
    Public mBIll_ID As String = ""
    Public mButtonQuery As String = ""
    Public mfrmMainData As frmMainData = Nothing
    Public mWorkFlow As WorkFlow = Nothing
    Public mWFID As String = ""

    ''' <summary>
    ''' Configuration of the page as showData_01 receives it: 0 TNB_SQL, 1 TNB_EXCEL_DATA,
    ''' 2 TNB_EXCEL_CHOOSE, 3 TNB_EXCEL_LOCK, 4 TNB_EXCEL_PART, 5 TNB_UI_CONFIG, 6 TNB_BUTTON,
    ''' 7 TNB_UI (the page's workflow UI_WFID).
    ''' </summary>
    Dim mDsConfig As DataSet = Nothing
    Dim mStartTime As DateTime = Now
    ''' <summary>
    ''' Bill id used while saving: mBIll_ID, or a new id for a bill saved the first time.
    ''' </summary>
    Dim mBillSave As String = ""
    ''' <summary>
    ''' Data sets that showData_061 built from the cells and showData_06 inserts one by one.
    ''' </summary>
    Dim mDsSave As New List(Of DataSet)
    Dim mDsBill As DataSet = Nothing

    Private Sub frmMainExcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If G_ADMIN Then
            BarButtonItemConfig.Visibility = BarItemVisibility.Always
        End If
        ' Opened from the task list page: the approval menu is offered.
        If mFromUIID = "625ee1a5668d47b290a5df7ba11a4c22" Then
            BarButtonItemTask.Visibility = BarItemVisibility.Always
        End If
        mBillSave = mBIll_ID
        progressPanelMain.Visible = True
        getData_01()
    End Sub

    Private Sub BarButtonItemConfig_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemConfig.ItemClick
        G_Main.addNewfrmMainExcelDesign(Me.Text & "配置", mUIID, mWFID, Me, False)
    End Sub

    ''' <summary>
    ''' Loads the page configuration; the queries are joined with "|" in the order of mDsConfig.
    ''' </summary>
    Sub getData_01()
        Dim sUIID As String = Replace(mUIID, "'", "''")
        Dim sql As String = "SELECT BS_SQL FROM TNB_SQL where BS_UID='" & sUIID & "'" & "|" &
            "SELECT * FROM TNB_EXCEL_DATA where ED_UIID='" & sUIID & "' order by ED_DATA_INDEX" & "|" &
            "SELECT * FROM TNB_EXCEL_CHOOSE where NBC_UIID='" & sUIID & "'" & "|" &
            "SELECT * FROM TNB_EXCEL_LOCK where EL_UIID='" & sUIID & "' order by EL_INDEX" & "|" &
            "SELECT * FROM TNB_EXCEL_PART where EP_UIID='" & sUIID & "' order by EP_INDEX" & "|" &
            "SELECT * FROM TNB_UI_CONFIG where UC_UIID='" & sUIID & "'" & "|" &
            "select * from TNB_BUTTON where EBT_UIID='" & sUIID & "' and EBT_ACTIVE='Y' order by EBT_INDEX" & "|" &
            "SELECT UI_WFID FROM TNB_UI where UI_ID='" & sUIID & "'"
        Dim dbd As New DatabaseBackDo With {.mType = "mul_sql_frmMainExcel_01", .mForm = Me, .mSql = sql, .mTable = "0|1|2|3|4|5|6|7"}
        dbd.startRunBGSearch()
    End Sub

    Sub showData_01(ByVal ds As DataSet)
        Try
            mDsConfig = ds
            If ds.Tables(7).Rows.Count > 0 Then mWFID = ds.Tables(7).Rows(0)("UI_WFID").ToString
            '按钮
            Dim i As Integer = 0
            For Each dr As DataRow In ds.Tables(6).Rows
                Dim item As BarButtonItem = Nothing
                Select Case i
                    Case 0 : item = BarButtonItem6
                    Case 1 : item = BarButtonItem7
                    Case 2 : item = BarButtonItem8
                End Select
                If item Is Nothing Then Exit For
                item.Caption = dr("EBT_NAME").ToString
                item.Tag = dr
                item.Visibility = BarItemVisibility.Always
                ' EBT_SP_SHOW hides the button when its first cell is not empty.
                If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                    Dim sp As String = dr("EBT_SP_SHOW").ToString
                    getGlobalValue(sp, mBIll_ID)
                    Dim dbb As New DatabaseBackDo With {.mType = "single_sql_BarButtonItem", .mObject = item, .mSql = sp}
                    dbb.startRunBGSearch()
                End If
                i += 1
            Next
            showTools()
            '工作簿
            Dim dbd As New DatabaseBackDo With {.mType = "mul_sql_frmMainExcel_getFile_01", .mForm = Me, .mTable = "0",
                .mSql = "SELECT TOP 1 EF_URL,EF_NAME FROM TNB_EXCEL_FILE where EF_UIID='" & Replace(mUIID, "'", "''") & "' order by EF_CDATE desc"}
            dbd.startRunBGSearch()
        Catch ex As Exception
            progressPanelMain.Visible = False
            ShowError(ex, "showData_01", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Attachment and workflow tabs of TNB_UI_CONFIG, as on the form page. The workflow tab needs
    ''' a saved bill; the task list of the bill is shown when there is one.
    ''' </summary>
    Private Sub showTools()
        Dim dt As DataTable = mDsConfig.Tables(5)
        If dt.Rows.Count = 0 Then Exit Sub
        With dt.Rows(0)
            If .Item("UC_WF_WFID").ToString <> "" Then mWFID = .Item("UC_WF_WFID").ToString
            If .Item("UC_ATT").ToString = "Y" AndAlso mBIll_ID <> "" Then
                Dim page As New XtraTabPage
                page.Text = " " & .Item("UC_ATT_NAME").ToString & " "
                XtraTabControl1.TabPages.Add(page)
                Dim ucFiles As New UiFiles
                ucFiles.mXtraTabPage = page
                ucFiles.mFID = mBIll_ID
                ucFiles.mfrmMainExcel = Me
                ucFiles.Dock = DockStyle.Fill
                page.Controls.Add(ucFiles)
                ucFiles.mUiFiles = ucFiles
                ucFiles.getData_01()
                XtraTabControl1.Visible = True
                SplitterControl1.Visible = True
            End If
            If .Item("UC_WF").ToString = "Y" AndAlso mBIll_ID <> "" Then
                Dim page As New XtraTabPage
                page.Text = " " & .Item("UC_WF_NAME").ToString & " "
                XtraTabControl1.TabPages.Add(page)
                Dim ucWorkFlow As New WorkFlow
                ucWorkFlow.mXtraTabPage = page
                ucWorkFlow.Dock = DockStyle.Fill
                page.Controls.Add(ucWorkFlow)
                mWorkFlow = ucWorkFlow
                ucWorkFlow.mWorkFlow = ucWorkFlow
                ucWorkFlow.BarButtonItem1.Visibility = BarItemVisibility.Never
                ucWorkFlow.mWFID = mWFID
                ucWorkFlow.mBillID = mBIll_ID
                ucWorkFlow.mType = "readonly"
                ucWorkFlow.getData_01()
                XtraTabControl1.Visible = True
                SplitterControl1.Visible = True

                Dim dbt As New DatabaseBackDo With {.mType = "single_sql_frmMainExcel_TaskList", .mForm = Me,
                    .mSql = "SELECT TL_INDEX as 序号,USER_NAME as 审批人,TU_FLAG as 状态,TU_COMMENT as 意见,TU_UPDATE as 时间 FROM TNB_TASK_USER,TNB_TASK_LIST,TNB_USER where TU_TL_ID=TL_ID and TU_USER_ID=USER_ID and TL_BILL_ID='" & Replace(mBIll_ID, "'", "''") & "' order by TL_INDEX"}
                dbt.startRunBGSearch()
            End If
        End With
    End Sub

    Sub showTaskList(ByVal ds As DataSet)
        Try
            GridControlTask.DataSource = ds.Tables(0)
            If GridControlTask.Parent Is Nothing Then
                Dim page As New XtraTabPage
                page.Text = " 审批记录 "
                page.Controls.Add(GridControlTask)
                XtraTabControl1.TabPages.Add(page)
            End If
        Catch ex As Exception
            ShowError(ex, "showTaskList", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' The newest workbook of the page is downloaded to Temp (showData_02 opens it).
    ''' </summary>
    Sub openFile_01(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count = 0 Then
                progressPanelMain.Visible = False
                XtraMessageBox.Show("当前页面还没有上传Excel文件，请先在页面配置中上传！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Not Directory.Exists(G_PathUserDocument & "Temp\") Then
                Directory.CreateDirectory(G_PathUserDocument & "Temp\")
            End If
            Dim sUrl As String = ds.Tables(0).Rows(0)("EF_URL").ToString
            Dim dbd As New DatabaseBackDo With {.mType = "downloadfile_frmMainExcel_02", .mForm = Me,
                .mSql = G_PathUserDocument & "Temp\" & GetNewGUID() & Path.GetExtension(sUrl), .mTable = sUrl}
            dbd.startRunBGSearch()
        Catch ex As Exception
            progressPanelMain.Visible = False
            ShowError(ex, "openFile_01", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the downloaded workbook, then fills it: the saved rows of an existing bill
    ''' (showData_03), or for a new bill the first data source filtered by the calling button
    ''' (showData_04).
    ''' </summary>
    Sub showData_02(ByVal sFile As String)
        Try
            SpreadsheetControl1.LoadDocument(sFile)
            If mBIll_ID <> "" Then
                Dim sql As String = ""
                Dim sTable As String = ""
                For Each grp As DataRow In getGroups()
                    If sql <> "" Then sql += "|" : sTable += "|"
                    sql += "SELECT * FROM " & grp("ED_TABLE").ToString & " where " & grp("ED_KEY").ToString & "='" & Replace(mBIll_ID, "'", "''") & "'"
                    sTable += grp("ED_DATA_INDEX").ToString
                Next
                If sql <> "" Then
                    Dim dbd As New DatabaseBackDo With {.mType = "mul_sql_frmMainExcel_03", .mForm = Me, .mSql = sql, .mTable = sTable}
                    dbd.startRunBGSearch()
                    Exit Sub
                End If
            ElseIf mButtonQuery <> "" Then
                Dim sSource As String = getSourceSql(1)
                If sSource <> "" Then
                    Dim sql As String = "SELECT * FROM (" & sSource & ") T WHERE 1=1 " & getGlobalValue(mButtonQuery, "")
                    sql = Replace(sql, "$PARM$", mParm.Replace("'", "''"), 1, -1, CompareMethod.Text)
                    Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmMainExcel_04", .mForm = Me, .mSql = getGlobalValue(sql, "")}
                    dbd.startRunBGSearch()
                    Exit Sub
                End If
            End If
            progressPanelMain.Visible = False
        Catch ex As Exception
            progressPanelMain.Visible = False
            ShowError(ex, "showData_02", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Saved rows of the bill, one table per data group (named by ED_DATA_INDEX): row n of a group
    ''' goes n rows below each field's cell.
    ''' </summary>
    Sub showData_03(ByVal ds As DataSet)
        Try
            For Each dt As DataTable In ds.Tables
                Dim n As Integer = 0
                For Each r As DataRow In dt.Rows
                    For Each f As DataRow In mDsConfig.Tables(1).Select("ED_DATA_INDEX=" & dt.TableName & " and ED_AS_DATA='0'")
                        If dt.Columns.Contains(f("ED_FIELD").ToString) AndAlso f("ED_CELL").ToString <> "" Then
                            getCell(f("ED_SHEET").ToString, f("ED_CELL").ToString, n).Value = r(f("ED_FIELD").ToString).ToString
                        End If
                    Next
                    n += 1
                    If f_isSingle(dt.TableName) Then Exit For
                Next
            Next
        Catch ex As Exception
            ShowError(ex, "showData_03", Me, False)
        End Try
        progressPanelMain.Visible = False
    End Sub

    ''' <summary>
    ''' New bill opened by a button: the fields found in the first row of the filtered source go
    ''' into their cells.
    ''' </summary>
    Sub showData_04(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Dim r As DataRow = ds.Tables(0).Rows(0)
                For Each f As DataRow In mDsConfig.Tables(1).Select("ED_AS_DATA='0'")
                    If ds.Tables(0).Columns.Contains(f("ED_FIELD").ToString) AndAlso f("ED_CELL").ToString <> "" Then
                        getCell(f("ED_SHEET").ToString, f("ED_CELL").ToString, 0).Value = r(f("ED_FIELD").ToString).ToString
                    End If
                Next
            End If
        Catch ex As Exception
            ShowError(ex, "showData_04", Me, False)
        End Try
        progressPanelMain.Visible = False
    End Sub

    '_______________________________________________________________________________ 单元格
    ''' <summary>
    ''' One row per data group (the first field row of each ED_DATA_INDEX).
    ''' </summary>
    Private Function getGroups() As List(Of DataRow)
        Dim list As New List(Of DataRow)
        Dim seen As New List(Of String)
        For Each f As DataRow In mDsConfig.Tables(1).Rows
            If Not seen.Contains(f("ED_DATA_INDEX").ToString) AndAlso f("ED_TABLE").ToString <> "" Then
                seen.Add(f("ED_DATA_INDEX").ToString)
                list.Add(f)
            End If
        Next
        Return list
    End Function

    ''' <summary>
    ''' A group without a main-data range (ED_RANGE) holds one row.
    ''' </summary>
    Private Function f_isSingle(ByVal sIndex As String) As Boolean
        For Each f As DataRow In mDsConfig.Tables(1).Select("ED_DATA_INDEX=" & sIndex)
            If f("ED_RANGE").ToString.Trim <> "" Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' The cell nOffset rows below sCell on sheet sSheet (the active sheet when sSheet is empty).
    ''' </summary>
    Private Function getCell(ByVal sSheet As String, ByVal sCell As String, ByVal nOffset As Integer) As Cell
        Dim sheet As Worksheet
        If sSheet = "" Then
            sheet = SpreadsheetControl1.ActiveWorksheet
        Else
            sheet = SpreadsheetControl1.Document.Worksheets(sSheet)
        End If
        Return sheet.Range(sCell).Item(nOffset, 0)
    End Function

    Private Function getCellText(ByVal c As Cell) As String
        If c.Value Is Nothing Then Return ""
        Return c.Value.ToString
    End Function

    ''' <summary>
    ''' SQL of the n-th named data source of TNB_SQL ("n:名称:sql|…", counted from 1).
    ''' </summary>
    Private Function getSourceSql(ByVal n As Integer) As String
        If mDsConfig.Tables(0).Rows.Count = 0 Then Return ""
        Dim i As Integer = 0
        For Each a As String In mDsConfig.Tables(0).Rows(0)("BS_SQL").ToString.Replace("：", ":").Split("|".ToCharArray)
            Dim x() As String = a.Split(":".ToCharArray)
            If x.Length >= 3 Then
                i += 1
                If i = n Then Return String.Join(":", x, 2, x.Length - 2)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' TNB_EXCEL_LOCK: a cell whose EL_LOCK is "1" (不可编辑) on its sheet cannot be edited.
    ''' </summary>
    Private Sub SpreadsheetControl1_CellBeginEdit(sender As Object, e As DevExpress.XtraSpreadsheet.SpreadsheetCellCancelEventArgs) Handles SpreadsheetControl1.CellBeginEdit
        Try
            If mDsConfig Is Nothing Then Exit Sub
            Dim sheet As Worksheet = e.Worksheet
            Dim c As Cell = e.Cell
            For Each r As DataRow In mDsConfig.Tables(3).Select("EL_LOCK='1'")
                If r("EL_SHEET").ToString = "" OrElse r("EL_SHEET").ToString = sheet.Name Then
                    If inRange(sheet, r("EL_CELL").ToString, c) Then
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Function inRange(ByVal sheet As Worksheet, ByVal sRange As String, ByVal c As Cell) As Boolean
        For Each rc As Cell In sheet.Range(sRange)
            If rc.RowIndex = c.RowIndex AndAlso rc.ColumnIndex = c.ColumnIndex Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' TNB_EXCEL_CHOOSE: double-clicking a choose cell picks a row from page NBC_OPEN_UIID; its
    ''' NBC_RE_NAME value goes into the cell, NBC_RE_OTHER ("字段=单元格;…") fills further cells.
    ''' </summary>
    Private Sub SpreadsheetControl1_CellDoubleClick(sender As Object, e As EventArgs) Handles SpreadsheetControl1.DoubleClick
        Try
            If mDsConfig Is Nothing Then Exit Sub
            Dim sheet As Worksheet = SpreadsheetControl1.ActiveWorksheet
            Dim c As Cell = sheet.Selection.Item(0, 0)
            If doPart(sheet, c) Then Exit Sub
            For Each r As DataRow In mDsConfig.Tables(2).Rows
                If (r("NBC_SHEET").ToString = "" OrElse r("NBC_SHEET").ToString = sheet.Name) AndAlso inRange(sheet, r("NBC_CELL").ToString, c) Then
                    Dim frm As New frmMainData
                    frm.Text = r("NBC_OPEN_NAME").ToString
                    frm.mUIID = r("NBC_OPEN_UIID").ToString
                    frm.mOpenType = "new_value"
                    frm.mQuery = getGlobalValue(r("NBC_OPEN_QUERY").ToString, mBIll_ID)
                    frm.Width = 960
                    frm.Height = 580
                    Dim wh() As String = r("NBC_OPEN_SIZE").ToString.Split("*".ToCharArray)
                    If wh.Length = 2 AndAlso IsNumeric(wh(0)) AndAlso IsNumeric(wh(1)) Then
                        frm.Width = CInt(wh(0))
                        frm.Height = CInt(wh(1))
                    End If
                    frm.mBooDialog = True
                    frm.ShowDialog()
                    If frm.mBooOK Then
                        c.Value = frm.dataview1.GetFocusedRowCellValue(r("NBC_RE_NAME").ToString).ToString
                        For Each pair As String In r("NBC_RE_OTHER").ToString.Split(";".ToCharArray)
                            Dim p() As String = pair.Split("=".ToCharArray)
                            If p.Length = 2 AndAlso p(1).Trim <> "" Then
                                sheet.Range(p(1).Trim).Item(0, 0).Value = frm.dataview1.GetFocusedRowCellValue(p(0).Trim).ToString
                            End If
                        Next
                    End If
                    Exit For
                End If
            Next
        Catch ex As Exception
            ShowError(ex, "frmMainExcel", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Rows added to each section (TNB_EXCEL_PART, by EP_PART_NAME) since the workbook was opened.
    ''' </summary>
    Dim mPartAdded As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' TNB_EXCEL_PART: double-clicking a section's EP_BUTTON_ADD cell adds a row at the end of its
    ''' range EP_RANGE, its EP_BUTTON_DEL cell removes the last added row. True when c was such a
    ''' button.
    ''' </summary>
    Private Function doPart(ByVal sheet As Worksheet, ByVal c As Cell) As Boolean
        For Each r As DataRow In mDsConfig.Tables(4).Rows
            If r("EP_SHEET").ToString <> "" AndAlso r("EP_SHEET").ToString <> sheet.Name Then Continue For
            Dim sName As String = r("EP_PART_NAME").ToString
            If Not mPartAdded.ContainsKey(sName) Then mPartAdded(sName) = 0
            Dim rng As CellRange = sheet.Range(r("EP_RANGE").ToString)
            Dim lastRow As Integer = rng.BottomRowIndex + mPartAdded(sName)
            If isPartButton(sheet, r("EP_BUTTON_ADD").ToString, rng, mPartAdded(sName), c) Then
                sheet.Rows.Insert(lastRow + 1)
                mPartAdded(sName) += 1
                Return True
            End If
            If isPartButton(sheet, r("EP_BUTTON_DEL").ToString, rng, mPartAdded(sName), c) Then
                If mPartAdded(sName) > 0 Then
                    sheet.Rows.Remove(lastRow)
                    mPartAdded(sName) -= 1
                End If
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' A section button below its range moves down with the rows added to the section.
    ''' </summary>
    Private Function isPartButton(ByVal sheet As Worksheet, ByVal sButton As String, ByVal rng As CellRange, ByVal nAdded As Integer, ByVal c As Cell) As Boolean
        If sButton.Trim = "" Then Return False
        Dim b As Cell = sheet.Range(sButton.Trim).Item(0, 0)
        Dim nRow As Integer = b.RowIndex
        If nRow > rng.BottomRowIndex Then nRow += nAdded
        Return c.RowIndex = nRow AndAlso c.ColumnIndex = b.ColumnIndex
    End Function

    '_______________________________________________________________________________ 按钮
    Private Sub BarButtonItemSave_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSave.ItemClick
        Try
            If mDsConfig Is Nothing Then Exit Sub
            ' The built-in save is the data step of a button with no SQL and no end action.
            Dim dt As New DataTable
            For Each sCol As String In New String() {"EBT_SP01", "EBT_FUCTION", "EBT_SP02", "EBT_ENDDO", "EBT_END_UIID", "EBT_END_SELECT", "EBT_END_OPEN", "EBT_END_SIZE"}
                dt.Columns.Add(sCol, GetType(String))
            Next
            Dim dr As DataRow = dt.NewRow
            For Each col As DataColumn In dt.Columns
                dr(col.ColumnName) = ""
            Next
            dr("EBT_FUCTION") = "1"
            dr("EBT_ENDDO") = "3"
            dt.Rows.Add(dr)
            startButton(dr)
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick, BarButtonItem7.ItemClick, BarButtonItem8.ItemClick
        Try
            Dim dr As DataRow = CType(e.Item.Tag, DataRow)
            If XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString = "No" Then
                Exit Sub
            End If
            startButton(dr)
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a button: EBT_SP01 (showData_05), the data step (showData_061 / showData_06), EBT_SP02
    ''' (showData_07) and the end action.
    ''' </summary>
    Private Sub startButton(ByVal dr As DataRow)
        mStartTime = Now
        progressPanelMain.Description = "执行存储过程配置01..."
        progressPanelMain.Visible = True
        Application.DoEvents()
        If dr.Item("EBT_SP01").ToString <> "" Then
            Dim sp_sel As String = Replace(dr.Item("EBT_SP01").ToString, "$PARM$", mParm.Replace("'", "''"), 1, -1, CompareMethod.Text)
            getGlobalValue(sp_sel, mBIll_ID)
            Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmMainExcel_05", .mForm = Me, .mSql = sp_sel, .mObject = dr}
            dbd.startRunBGSearch()
        Else
            showData_05(dr, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Result of EBT_SP01: "$pass$" shows the rest and continues, "$nopass$" shows the rest and
    ''' stops, other text is shown and the chain continues. EBT_FUCTION "1" then saves the cells.
    ''' </summary>
    Sub showData_05(ByVal dr As DataRow, ByVal ds As DataSet)
        Try
            If Not checkPass(ds) Then
                progressPanelMain.Visible = False
                Exit Sub
            End If
            If dr.Item("EBT_FUCTION").ToString = "1" Then
                progressPanelMain.Description = (Now - mStartTime).TotalSeconds.ToString & "秒，开始收集表格数据..."
                Application.DoEvents()
                Dim dbd As New DatabaseBackDo With {.mType = "do_sql_frmMainExcel_061", .mForm = Me, .mObject = dr}
                dbd.startRunBGSearch()
            Else
                showData_06(dr, Nothing)
            End If
        Catch ex As Exception
            progressPanelMain.Visible = False
            ShowError(ex, "", Me, True)
        End Try
    End Sub

    Private Function checkPass(ByVal ds As DataSet) As Boolean
        If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then Return True
        Dim str As String = ds.Tables(0).Rows(0).Item(0).ToString.Trim
        If str.ToLower.IndexOf("$pass$") > -1 Then
            MsgBox(str.ToLower.Replace("$pass$", ""), MsgBoxStyle.Information, "系统提示")
        ElseIf str.ToLower.IndexOf("$nopass$") > -1 Then
            MsgBox(str.ToLower.Replace("$nopass$", ""), MsgBoxStyle.Information, "系统提示")
            Return False
        ElseIf str <> "" Then
            MsgBox(str, MsgBoxStyle.Information, "系统提示")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs on the worker thread: reads the cells of every data group into rows of its table
    ''' (ED_KEY = bill id) and queues them in mDsSave, after the delete of the bill's old rows. A
    ''' bill saved the first time also gets its TNB_BASE_BILL row (mDsBill).
    ''' </summary>
    Function showData_061(ByVal obj As Object) As DataSet
        mDsSave.Clear()
        mDsBill = Nothing
        Try
            If mBillSave = "" Then
                mBillSave = GetNewGUID()
                Dim dsb As DataSet = AppDB.GetStruct(sysParams, "TNB_BASE_BILL", "")
                Dim b As DataRow = dsb.Tables(0).NewRow
                b("NBB_ID") = mBillSave
                b("NBB_UIID") = mUIID
                b("NBB_WFID") = mWFID
                b("NBB_CREATER") = sysParams(1)
                b("NBB_CDATE") = Now
                b("NBB_UPDATE") = Now
                b("NBB_FLAG") = 0
                b("NBB_NO") = Format(Now, "yyyyMMddHHmmss")
                dsb.Tables(0).Rows.Add(b)
                mDsBill = dsb
            End If
            For Each grp As DataRow In getGroups()
                Dim sIndex As String = grp("ED_DATA_INDEX").ToString
                Dim sTable As String = grp("ED_TABLE").ToString
                Dim sKey As String = grp("ED_KEY").ToString
                AppDB.DelData(sysParams, sTable, sKey, mBillSave)
                Dim ds As DataSet = AppDB.GetStruct(sysParams, sTable, "")
                Dim fields() As DataRow = mDsConfig.Tables(1).Select("ED_DATA_INDEX=" & sIndex)
                Dim booSingle As Boolean = f_isSingle(sIndex)
                Dim n As Integer = 0
                Do
                    ' A range group ends at the first row whose main-data cell (ED_RANGE) is empty.
                    If Not booSingle Then
                        Dim mainCell As String = ""
                        For Each f As DataRow In fields
                            If f("ED_RANGE").ToString.Trim <> "" Then mainCell = f("ED_RANGE").ToString.Trim : Exit For
                        Next
                        If getCellText(getCell(grp("ED_SHEET").ToString, mainCell.Split(":".ToCharArray)(0), n)) = "" Then Exit Do
                    End If
                    Dim r As DataRow = ds.Tables(0).NewRow
                    For Each f As DataRow In fields
                        If f("ED_FIELD").ToString <> "" AndAlso ds.Tables(0).Columns.Contains(f("ED_FIELD").ToString) Then
                            Dim v As String = getFieldValue(f, n)
                            If v <> "" OrElse ds.Tables(0).Columns(f("ED_FIELD").ToString).DataType Is GetType(String) Then
                                r(f("ED_FIELD").ToString) = v
                            End If
                        End If
                    Next
                    r(sKey) = mBillSave
                    ds.Tables(0).Rows.Add(r)
                    n += 1
                Loop Until booSingle OrElse n > 10000
                mDsSave.Add(ds)
            Next
        Catch ex As Exception
            ShowError(ex, "showData_061", Nothing, False)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Value of one field row: the cell (ED_AS_DATA "0") or the fixed value ED_AS_DATA_VALUE
    ''' ($A1$ = that cell, $BILL_ID$ … as getGlobalValue), then ED_RE_SOURCE → ED_RE_REPLACE, the
    ''' lookup in data source ED_CHANGE_DATA (field ED_CHANGE_FIELD where ED_CHANGE_SELECT, $VALUE$
    ''' = the value) and the SQL expression ED_FORMULA ($VALUE$ = the value).
    ''' </summary>
    Private Function getFieldValue(ByVal f As DataRow, ByVal n As Integer) As String
        Dim v As String
        If f("ED_AS_DATA").ToString = "0" OrElse f("ED_AS_DATA").ToString = "" Then
            v = getCellText(getCell(f("ED_SHEET").ToString, f("ED_CELL").ToString, n))
        Else
            v = f("ED_AS_DATA_VALUE").ToString
            For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(v, "\$([A-Za-z]+[0-9]+)\$")
                v = v.Replace(m.Value, getCellText(getCell(f("ED_SHEET").ToString, m.Groups(1).Value, 0)))
            Next
            v = getGlobalValue(v, mBillSave)
        End If
        If f("ED_RE_SOURCE").ToString <> "" Then
            v = v.Replace(f("ED_RE_SOURCE").ToString, f("ED_RE_REPLACE").ToString)
        End If
        If IsNumeric(f("ED_CHANGE_DATA").ToString) AndAlso CInt(f("ED_CHANGE_DATA").ToString) > 0 AndAlso v <> "" Then
            Dim sSource As String = getSourceSql(CInt(f("ED_CHANGE_DATA").ToString))
            Dim sql As String = "SELECT " & f("ED_CHANGE_FIELD").ToString & " FROM (" & sSource & ") T WHERE " & f("ED_CHANGE_SELECT").ToString.Replace("$VALUE$", v.Replace("'", "''"))
            Dim ds As DataSet = AppDB.getDataSet(sysParams, getGlobalValue(sql, mBillSave), G_WS)
            If ds.Tables(0).Rows.Count > 0 Then v = ds.Tables(0).Rows(0)(0).ToString
        End If
        If f("ED_FORMULA").ToString.Trim <> "" Then
            Dim sql As String = "SELECT " & f("ED_FORMULA").ToString.Replace("$VALUE$", v.Replace("'", "''"))
            Dim ds As DataSet = AppDB.getDataSet(sysParams, getGlobalValue(sql, mBillSave), G_WS)
            If ds.Tables(0).Rows.Count > 0 Then v = ds.Tables(0).Rows(0)(0).ToString
        End If
        Return v
    End Function

    ''' <summary>
    ''' Data step: inserts the bill row (showData_10), then each queued table (showData_09), then
    ''' uploads a copy of the workbook (showData_08), then EBT_SP02.
    ''' </summary>
    Function showData_06(ByVal drTag As DataRow, ByVal ds As DataSet) As DataSet
        Try
            progressPanelMain.Description = (Now - mStartTime).TotalSeconds.ToString & "秒，开始处理提交数据..."
            Application.DoEvents()
            If drTag.Item("EBT_FUCTION").ToString = "1" Then
                If mDsBill IsNot Nothing Then
                    Dim dbb As New DatabaseBackDo With {.mType = "addnewds_frmMainExcel_10", .mForm = Me, .mDs = mDsBill, .mObject = drTag}
                    mDsBill = Nothing
                    dbb.startRunBGSearch()
                    Return Nothing
                End If
                If mDsSave.Count > 0 Then
                    Dim dsNext As DataSet = mDsSave(0)
                    mDsSave.RemoveAt(0)
                    Dim dbd As New DatabaseBackDo With {.mType = "addnewds_frmMainExcel_09", .mForm = Me, .mDs = dsNext, .mObject = drTag}
                    dbd.startRunBGSearch()
                    Return Nothing
                End If
                If mBillSave <> "" AndAlso drTag.Item("EBT_FUCTION").ToString = "1" AndAlso SpreadsheetControl1.Tag Is Nothing Then
                    ' A copy of the filled workbook is kept beside the bill.
                    Dim sLocal As String = G_PathUserDocument & "Temp\" & mBillSave & ".xlsx"
                    SpreadsheetControl1.SaveDocument(sLocal)
                    SpreadsheetControl1.Tag = sLocal
                    Dim sRemote As String = My.Settings.SiteNo & "\upload\ExcelData\" & mBillSave & ".xlsx"
                    Dim dbu As New DatabaseBackDo With {.mType = "uploadfile_frmMainExcel_08", .mForm = Me, .mTable = sRemote, .mSql = sLocal, .mObject = drTag}
                    dbu.startRunBGSearch()
                    Return Nothing
                End If
                SpreadsheetControl1.Tag = Nothing
            End If
            progressPanelMain.Description = (Now - mStartTime).TotalSeconds.ToString & "秒，开始执行最后存储过程02..."
            Application.DoEvents()
            If drTag.Item("EBT_SP02").ToString <> "" Then
                Dim sp_sel As String = Replace(drTag.Item("EBT_SP02").ToString, "$PARM$", mParm.Replace("'", "''"), 1, -1, CompareMethod.Text)
                getGlobalValue(sp_sel, mBillSave)
                Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmMainExcel_07", .mForm = Me, .mSql = sp_sel, .mObject = drTag}
                dbd.startRunBGSearch()
            Else
                showData_07(drTag, Nothing)
            End If
        Catch ex As Exception
            progressPanelMain.Visible = False
            ShowError(ex, "showData_06", Me, True)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' A queued table was inserted; Nothing means the insert failed and the save stops.
    ''' </summary>
    Sub showData_09(ByVal oResult As Object, ByVal obj As Object)
        If oResult Is Nothing Then
            progressPanelMain.Visible = False
            mDsSave.Clear()
            XtraMessageBox.Show("数据保存失败！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        showData_06(CType(obj, DataRow), Nothing)
    End Sub

    ''' <summary>
    ''' The new bill's TNB_BASE_BILL row was inserted; the page now shows that bill.
    ''' </summary>
    Sub showData_10(ByVal oResult As Object, ByVal obj As Object)
        If oResult Is Nothing Then
            progressPanelMain.Visible = False
            mDsSave.Clear()
            mBillSave = mBIll_ID
            XtraMessageBox.Show("单据保存失败！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        mBIll_ID = mBillSave
        showData_06(CType(obj, DataRow), Nothing)
    End Sub

    ''' <summary>
    ''' The workbook copy was uploaded to sTable (or, for a query result, the rows of sTable came
    ''' back); the button goes on with EBT_SP02.
    ''' </summary>
    Sub showData_08(ByVal oResult As Object, ByVal sTable As String, Optional ByVal obj As Object = Nothing)
        If obj Is Nothing Then
            progressPanelMain.Visible = False
            Exit Sub
        End If
        showData_06(CType(obj, DataRow), Nothing)
    End Sub

    ''' <summary>
    ''' Result of EBT_SP02, then the end action EBT_ENDDO: "0" close, "1"/"2" open EBT_END_UIID,
    ''' "3" done message.
    ''' </summary>
    Sub showData_07(ByVal drTag As DataRow, ByVal ds As DataSet)
        Try
            If checkPass(ds) Then
                Select Case drTag.Item("EBT_ENDDO").ToString
                    Case "0"
                        MsgBox("执行完成！", MsgBoxStyle.Information, "系统提示")
                        Me.Close()
                    Case "1", "2"
                        Dim sp_sid As String = drTag.Item("EBT_END_SELECT").ToString
                        sp_sid = getGlobalValue(sp_sid, mBIll_ID)
                        Me.OpenBill1.Visible = True
                        Me.OpenBill1.mUIID = Me.mUIID
                        Me.OpenBill1.mOpenBill = Me.OpenBill1
                        Me.OpenBill1.mfrmMD = Me.mfrmMainData
                        Application.DoEvents()
                        If drTag.Item("EBT_END_OPEN").ToString = "N" Then
                            OpenBill1.getData("", drTag.Item("EBT_END_UIID").ToString, Me.OpenBill1, "", sp_sid, False, "", "", "")
                        Else
                            OpenBill1.getData("", drTag.Item("EBT_END_UIID").ToString, Me.OpenBill1, "", sp_sid, False, drTag.Item("EBT_END_SIZE").ToString, "", "")
                        End If
                        If drTag.Item("EBT_ENDDO").ToString = "2" Then Me.Close()
                    Case "3"
                        MsgBox("保存完成！", MsgBoxStyle.Information, "系统提示")
                End Select
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        progressPanelMain.Visible = False
    End Sub

    '_______________________________________________________________________________ 工作流
    Private Sub BarButtonItemTask_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTask.ItemClick
        RadialMenu1.ShowPopup(Cursor.Position)
    End Sub

    ''' <summary>
    ''' 工作流同意
    ''' </summary>
    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        If MessageBox.Show("你确定要对当前单据做 同意 处理吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        RadialMenu1.CloseOnOuterMouseClick = False
        Dim db As New DatabaseBackDo
        db.mType = "taskdowith_frmMainExcel_Agree"
        db.mKey = mTU_ID
        db.mKeyValue = ""
        db.mForm = Me
        db.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' 工作流不同意
    ''' </summary>
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        If MessageBox.Show("你确定要对当前单据做 不同意 处理吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        RadialMenu1.CloseOnOuterMouseClick = False
        Dim db As New DatabaseBackDo
        db.mType = "taskdowith_frmMainExcel_NoAgree"
        db.mKey = mTU_ID
        db.mKeyValue = ""
        db.mForm = Me
        db.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' 工作流加签: users picked from the user page are added to the current step.
    ''' </summary>
    Private Sub BarButtonItem14_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        Dim mDlg_Data As New frmMainData
        mDlg_Data.Text = "选取数据"
        mDlg_Data.mUIID = "986aa5b68bbb4fdab61617cf7dcd4a51"
        mDlg_Data.mOpenType = "new_value"
        mDlg_Data.mMul = True
        mDlg_Data.Width = 884
        mDlg_Data.Height = 462
        mDlg_Data.mBooDialog = True
        mDlg_Data.ShowDialog()
        If mDlg_Data.mBooOK Then
            Dim mKList As List(Of Integer) = mDlg_Data.dataview1.GetSelectedRows().ToList
            Dim mU As List(Of String) = (From x As Integer In mKList
                                        Select sName = mDlg_Data.dataview1.GetRowCellValue(x, "用户姓名").ToString).Distinct.ToList
            Dim mU_ID As List(Of String) = (From x As Integer In mKList
                                           Select sID = mDlg_Data.dataview1.GetRowCellValue(x, "USER_ID").ToString).Distinct.ToList
            If mU.LongCount > 0 Then
                If MessageBox.Show("你确定要加签给这些用户 " + String.Join(";", mU) + " 吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
                Dim db As New DatabaseBackDo
                db.mType = "taskdowith_frmMainExcel_AddSign"
                db.mKey = mTU_ID
                db.mList = mU_ID
                db.mKeyValue = ""
                db.mForm = Me
                db.startRunBGSearch()
            Else
                MsgBox("请先选择要加签的用户！", MsgBoxStyle.Information, "系统提示")
            End If
        End If
    End Sub
End Class
