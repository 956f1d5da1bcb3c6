' Shows generated sample people in a DevExpress grid and can rebuild the grid's layout as a Snap
' report. On load, 160 rows are bound directly. A button starts a background thread that builds
' 3600 rows and reaches the label, progress bar and grid only through the Invoke helpers. A
' one-shot timer adds grouping and group summaries. A second button walks the grid's level tree
' and turns each GridView into a Snap list, carrying over its data member, groups with summaries,
' sorting, filter, header and row templates, footer totals and nested detail lists.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.Charts.Model
Imports System.Threading
Imports System.IO
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.Handler
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports ZXing
Imports ZXing.Common
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports DevExpress.Snap
Imports DevExpress.Snap.Core.API
Imports DevExpress.Snap.Core.Fields
Imports DevExpress.XtraRichEdit.API.Native

Public Class frmDataGrid
    ''' <summary>
    ''' Filled by LoadData on the worker thread, then handed to the grid through SetDgvDataSource.
    ''' </summary>
    Dim table As DataTable
    ''' <summary>
    ''' Row counter for LoadData, reset to 0 on each run and pushed to the progress bar before each
    ''' row is added.
    ''' </summary>
    Dim currentIndex As Integer = 0
    ''' <summary>
    ''' Finds "{0}" placeholders in a summary DisplayFormat. The leading (?:^|[^\{]) skips an
    ''' escaped "{{0}". Group 1 is the placeholder itself and group 2 is the format after the colon,
    ''' which must be digits followed by at most one word character, as in "{0:c}". "{0,10}" also
    ''' matches, with an empty group 2.
    ''' </summary>
    Private Shared ReadOnly formatFinder As Regex = New Regex("(?:^|[^\{])(\{0(?:(?:,\d+)?(?::([\d]*[\w]?))?)?\})")
    ''' <summary>
    ''' Progress bar Maximum, equal to the 3600 rows LoadData builds.
    ''' </summary>
    Dim max As Integer = 3600

    Private Sub frmDataGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only 160 rows are built here, synchronously on the UI thread; the large set comes from
        ' the background load.
        fvgridctrl.DataSource = getDataTable(160)

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = max

    End Sub


    ''' <summary>
    ''' 建表取数据源
    ''' </summary>
    ''' <param name="rowNum"></param>
    ''' <returns></returns>
    Private Shared Function getDataTable(rowNum As Integer) As DataTable
        ' Every value comes from the index i, so the table depends only on rowNum and today's
        ' date. Names cycle name1, name2 and name3 by i Mod 5, 2 and 6, so i = 7 gives 唐 + 大 + 宝.
        Dim name1 As String() = {"李", "岑", "唐", "楚", "梁"}
        Dim name2 As String() = {"小", "大"}
        Dim name3 As String() = {"莉", "宝", "龙", "源", "静", "堂"}
        ' A count below 1 falls back to 6 rows rather than returning an empty table.
        If rowNum < 1 Then
            rowNum = 6
        End If
        Dim result As New DataTable()
        ' Columns added without a type are String columns, so 行号, 性别 and del hold text. Only check
        ' is Boolean, which later decides the Snap field kind in MakeTemplate.
        result.Columns.Add("行号")
        result.Columns.Add("姓名")
        result.Columns.Add("性别")
        result.Columns.Add("birthday")
        result.Columns.Add("del")
        result.Columns.Add("check", Type.GetType("System.Boolean"))
        Dim dr As DataRow
        For i As Integer = 0 To rowNum - 1
            dr = result.NewRow()
            dr("行号") = CLng("2014030800") + i
            dr("姓名") = name1(i Mod 5) & name2(i Mod 2) & name3(i Mod 6)
            ' Gender alternates starting with 1: i = 0 gives 1, i = 1 gives 0.
            dr("性别") = If((i + 1) Mod 2 = 0, 0, 1)
            ' For i = 2 this is today minus 20 years, plus 3 months, plus 2 days, stored as text.
            dr("birthday") = Date.Today.AddYears(-(18 + i)).AddMonths(i Mod 12 + 1).AddDays(i Mod 28)
            dr("del") = False
            dr("check") = False
            result.Rows.Add(dr)
        Next i

        Return result
    End Function


    ''' <summary>
    ''' Runs on the thread started by ButtonEdit1_Click, so every control access goes through the
    ''' Set* helpers. It builds a fresh table each run instead of changing the one already bound.
    ''' </summary>
    Private Sub LoadData()
        SetLabelText("数据加载中...")

        currentIndex = 0
        ' 申明一个包含中文姓名的名子数组
        Dim name1 As String() = {"李", "岑", "唐", "楚", "梁"}
        Dim name2 As String() = {"小", "大"}
        Dim name3 As String() = {"莉", "宝", "龙", "源", "静", "堂"}
        Dim rowNum As Integer = 3600
        If rowNum < 1 Then
            rowNum = 6
        End If
        table = New DataTable
        table.Columns.Add("行号")
        table.Columns.Add("姓名")
        table.Columns.Add("性别")
        table.Columns.Add("birthday")
        table.Columns.Add("del")
        table.Columns.Add("check", Type.GetType("System.Boolean"))
        ' Typed as Image rather than Byte(), so MakeTemplate gives this column a text field, not
        ' an image field.
        table.Columns.Add("image", GetType(System.Drawing.Image))
        Dim dr As DataRow
        For i As Integer = 0 To rowNum - 1
            ' Reported before the row is added, so the values run from 0 to 3599 on a bar whose
            ' Maximum is 3600.
            SetPbValue(currentIndex)
            dr = table.NewRow()
            dr.Item("行号") = 2014030800 + i
            dr.Item("姓名") = name1(i Mod 5) & name2(i Mod 2) & name3(i Mod 6)
            dr.Item("性别") = If((i + 1) Mod 2 = 0, 0, 1)
            ' Unlike getDataTable, birthday here is the current time as text.
            dr.Item("birthday") = Now.ToString()
            dr.Item("del") = False
            dr.Item("check") = False
            ' Every row shares the first image of icEditors.
            dr.Item("image") = icEditors.Images(0)
            table.Rows.Add(dr)
            currentIndex += 1
        Next
        ' Binding happens once, after all rows exist, so the grid never sees a partly filled
        ' table.
        SetDgvDataSource(table)
        SetLabelText("数据加载完成")
    End Sub

    Private Sub fvgridview_CustomDrawRowIndicator(sender As Object, e As RowIndicatorCustomDrawEventArgs) Handles fvgridview.CustomDrawRowIndicator
        e.Appearance.TextOptions.HAlignment = HorzAlignment.Center
        ' The special handle compared here is labelled 筛选行 instead of a number.
        If e.RowHandle = -2147483646 Then e.Info.DisplayText = "筛选行"
        ' Data rows show a 1-based number, so handle 0 displays "1". Other negative handles keep
        ' their default text.
        If e.Info.IsRowIndicator AndAlso e.RowHandle >= 0 Then e.Info.DisplayText = (e.RowHandle + 1).ToString()
        fvgridview.UpdateColumnsCustomization()
    End Sub
#Region "多线程操作控件"
    ''' <summary>
    ''' Each helper below checks InvokeRequired. Off the UI thread, it calls itself again through
    ''' Me.Invoke with the matching delegate, so the second call runs on the UI thread and takes the
    ''' Else branch. Invoke blocks the worker until the update finishes.
    ''' </summary>
    Private Delegate Sub labDelegate(ByVal str As String)
    Private Delegate Sub pbDelegate(ByVal value As Integer)
    Private Delegate Sub dgvDelegate(ByVal table As DataTable)
    Private Sub SetLabelText(ByVal str As String)
        If Label1.InvokeRequired Then
            Me.Invoke(New labDelegate(AddressOf SetLabelText), New String() {str})
        Else
            Label1.Text = str
        End If
    End Sub

    Private Sub SetPbValue(ByVal value As Integer)
        If ProgressBar1.InvokeRequired Then
            Me.Invoke(New pbDelegate(AddressOf SetPbValue), New Object() {value})
        Else
            ProgressBar1.Value = value
        End If
    End Sub

    Private Sub SetDgvDataSource(ByVal table As DataTable)
        If fvgridctrl.InvokeRequired Then
            Me.Invoke(New dgvDelegate(AddressOf SetDgvDataSource), New Object() {table})
        Else
            fvgridctrl.DataSource = table

        End If
    End Sub

#End Region

    ''' <summary>
    ''' A background thread does not keep the process alive on exit. The click returns at once while
    ''' LoadData reports progress through the helpers.
    ''' </summary>
    Private Sub ButtonEdit1_Click(sender As Object, e As EventArgs) Handles ButtonEdit1.Click
        Dim loadThread As Thread = New Thread(AddressOf LoadData)
        loadThread.IsBackground = True
        loadThread.Start()

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = max
    End Sub

    ''' <summary>
    ''' Runs only once because the timer disables itself first. It then groups by 性别 and adds count
    ''' summaries.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False

        ' Widens the indicator column to fit the row numbers drawn by CustomDrawRowIndicator, such
        ' as 3600.
        fvgridview.IndicatorWidth = 60
        fvgridview.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, "分组1")

        ' Group rows show the value and summary text without the column caption.
        fvgridview.GroupFormat = "{1} {2}"
        fvgridview.Columns("性别").GroupIndex = 0
        fvgridview.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, "id", fvgridview.Columns("id"))
        ' Index 1 is the id item only if the collection held just the 分组1 entry before this tick.
        fvgridview.GroupSummary(1).DisplayFormat = "AVG={0:c}"
        fvgridview.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, "姓名", fvgridview.Columns("姓名"))
        ' Count - 1 always addresses the item just added, whatever came before.
        fvgridview.GroupSummary(fvgridview.GroupSummary.Count - 1).DisplayFormat = "小计：{0:N0}"

    End Sub

    ''' <summary>
    ''' 设置GRID前景and背景色
    ''' </summary>
    ''' <param name="gridView1"></param>
    Public Sub setDgv(gridView1 As GridView)
        ' 设置列标题显示
        gridView1.OptionsView.ShowColumnHeaders = True
        ' 设置是否显示行标
        gridView1.OptionsView.ShowIndicator = False
        ' 设置是否显示分组面板
        gridView1.OptionsView.ShowGroupPanel = True
        ' 设置是否允许分组
        gridView1.OptionsCustomization.AllowGroup = True
        ' 设置是否已分组的列作为单独一列显示
        gridView1.OptionsView.ShowGroupedColumns = True
        ' 设置是否显示出 Filter Panel
        gridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        ' 设置是否允许筛选
        gridView1.OptionsCustomization.AllowFilter = True
        ' 设置是否允许拖动列
        gridView1.OptionsCustomization.AllowColumnMoving = True
        ' 设置是否允许改变列大小
        gridView1.OptionsCustomization.AllowColumnResizing = False
        ' 设置是否允许排序
        gridView1.OptionsCustomization.AllowSort = True
        ' 设置是否显示Cell的Focus Rectangle
        gridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        ' 设置单元格编辑器的显示方式
        gridView1.OptionsBehavior.EditorShowMode = EditorShowMode.Click
       
        ' 设置单元格为不可编辑
        gridView1.OptionsBehavior.Editable = False
        ' 设置偶数行为灰度颜色
        gridView1.OptionsView.EnableAppearanceEvenRow = True
        ' 设置奇数行为白色
        gridView1.OptionsView.EnableAppearanceOddRow = True
        ' 设置是否显示列菜单
        gridView1.OptionsMenu.EnableColumnMenu = False
        gridView1.PaintStyleName = "Flat"

        ' This appearance set is only staging. Colours and fonts are set on it first, then copied
        ' into gridView1.Appearance below, which is what the grid draws with.
        Dim apns As New GridViewAppearances(gridView1)
        ' 设置偶数行背景色
        apns.EvenRow.BackColor = Color.FromArgb(236, 249, 254)
        ' 设置偶数行字体
        apns.EvenRow.Font = New Font("宋体", 9, FontStyle.Regular, GraphicsUnit.Point, CType(134, Byte))
        ' 设置奇数行背景色
        apns.OddRow.BackColor = Color.White
        ' 设置奇数行字体
        apns.OddRow.Font = New Font("宋体", 9, FontStyle.Regular, GraphicsUnit.Point, CType(134, Byte))
        ' 设置选中行前景色、背景色
        apns.FocusedRow.BackColor = Color.FromArgb(254, 211, 128)
        apns.FocusedRow.ForeColor = Color.Black
        ' 设置GroupPanel背景色
        apns.GroupPanel.BackColor = Color.White
        apns.GroupPanel.BackColor2 = Color.CornflowerBlue
        ' 设置分组行的背景色
        apns.GroupRow.BackColor = Color.FromArgb(198, 232, 243)
        apns.GroupRow.BackColor2 = Color.FromArgb(198, 232, 243)
        ' 设置表格为空时的背景色
        apns.Empty.BackColor = Color.LightYellow
        ' 设置列头的背景色
        apns.HeaderPanel.BackColor = Color.FromArgb(210, 229, 249)

            gridView1.Appearance.EvenRow.BackColor = apns.EvenRow.BackColor
            gridView1.Appearance.EvenRow.Font = apns.EvenRow.Font
            gridView1.Appearance.OddRow.BackColor = apns.OddRow.BackColor
            gridView1.Appearance.OddRow.Font = apns.OddRow.Font
            gridView1.Appearance.FocusedRow.BackColor = apns.FocusedRow.BackColor
            ' The focused cell takes the focused row colour, so it does not stand out from its
            ' row.
            gridView1.Appearance.FocusedCell.BackColor = apns.FocusedRow.BackColor
            gridView1.Appearance.FocusedRow.ForeColor = apns.FocusedRow.ForeColor
            gridView1.Appearance.GroupPanel.BackColor = apns.GroupPanel.BackColor
            gridView1.Appearance.GroupPanel.BackColor2 = apns.GroupPanel.BackColor2
            gridView1.Appearance.GroupRow.BackColor = apns.GroupRow.BackColor
            gridView1.Appearance.Empty.BackColor = apns.Empty.BackColor
            gridView1.Appearance.HeaderPanel.BackColor = apns.HeaderPanel.BackColor
        
        ' 添加SummaryItem
        gridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, "分组1")
        gridView1.GroupFormat = "{1} {2}"
        ' 表格默认按此列分组
        gridView1.Columns("姓名").GroupIndex = 0
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub
    ''' <summary>
    ''' Rebuilds the Snap document from scratch on each click, and the wait dialog closes when Using
    ''' disposes it. Fields.Update runs before EndUpdate so the new Snap fields are evaluated inside
    ''' the batched edit.
    ''' </summary>
    Private Sub ButtonEdit2_Click(sender As Object, e As EventArgs) Handles ButtonEdit2.Click

        Using New WaitDialogForm("Please wait", "Document processing...")
            SnapControl1.CreateNewDocument(False)

            Dim document As SnapDocument = SnapControl1.Document
            document.BeginUpdate()
            Convert(fvgridctrl.LevelTree, document)
            document.Fields.Update()
            document.EndUpdate()

        End Using
    End Sub

    ''' <summary>
    ''' Entry point: the root level goes at the end of the document with level 1. The level rises by
    ''' one for each nested detail and drives ApplyTableStyles.
    ''' </summary>
    Private Sub Convert(ByVal node As GridLevelNode, ByVal document As SnapDocument)
        Convert(node, document, document.Range.[End], 1)
    End Sub

    Private Sub Convert(ByVal node As GridLevelNode, ByVal document As SnapDocument, ByVal position As DocumentPosition, ByVal level As Integer)
        ' A level whose template is not a GridView, or that has no visible columns, produces no
        ' list, and its children are skipped too.
        Dim grid As GridView = TryCast(node.LevelTemplate, GridView)

        If grid Is Nothing OrElse grid.VisibleColumns.Count = 0 Then
            Return
        End If
        Dim list As SnapList = document.CreateSnList(position, grid.Name)

        list.BeginUpdate()

        ' Data source, groups, sorting and filter are set before the templates. MakeTemplate must
        ' run before ApplyDetails, because details append rows to the table it returns ByRef.
        ApplyDataSource(list, node)
        ApplyGroups(list, grid)
        ApplySorting(list, grid)
        ApplyFilter(list, grid)

        Dim table As Table = Nothing
        Dim templateSnapDocument As SnapDocument = Nothing
        MakeTemplate(list, grid, table, templateSnapDocument)
        MakeReportFooter(list, grid)

        ApplyDetails(node, table, templateSnapDocument, level)
        list.ApplyTableStyles(level)
        list.EndUpdate()
    End Sub

    ''' <summary>
    ''' Makes the table span the full width: 5000 fiftieths of a percent is 100%, and fixed layout
    ''' keeps each cell at its assigned share.
    ''' </summary>
    Private Sub AdjustSize(ByVal table As Table)
        table.SetPreferredWidth(5000.0F, WidthType.FiftiethsOfPercent)
        table.TableLayout = TableLayoutType.Fixed
        table.ForEachCell(AddressOf AssignPreferredWidth)
    End Sub

    ''' <summary>
    ''' Each cell gets 5000 divided by the cells in its row, so 4 cells get 1250 each, which is 25%.
    ''' A merged detail row has one cell and gets all 5000.
    ''' </summary>
    Private Sub AssignPreferredWidth(ByVal cell As TableCell, ByVal rowIndex As Integer, ByVal cellIndex As Integer)
        cell.PreferredWidthType = WidthType.FiftiethsOfPercent
        cell.PreferredWidth = CSng(5000 / cell.Row.Cells.Count)
    End Sub

    ''' <summary>
    ''' The root list keeps the document's data source; nested levels bind to the relation name of
    ''' their master.
    ''' </summary>
    Private Sub ApplyDataSource(ByVal list As SnapList, ByVal node As GridLevelNode)
        If Not node.IsRootLevel Then
            list.DataMember = node.RelationName
        End If
    End Sub

    ''' <summary>
    ''' Each child level gets its own extra row in the master's row template. Merging that row into
    ''' one cell gives the nested list the full width. Converting into the template rather than the
    ''' main document places the detail list inside every master row.
    ''' </summary>
    Private Sub ApplyDetails(ByVal node As GridLevelNode, ByVal table As Table, ByVal template As SnapDocument, ByVal level As Integer)
        If node.HasChildren Then
            For Each child As GridLevelNode In node.Nodes
                Dim row As TableRow = table.Rows.Append()
                table.MergeCells(row.FirstCell, row.LastCell)
                Convert(child, template, row.Range.Start, level + 1)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Groups total summaries by visible column index. For example, column 0 with Sum and Count
    ''' plus column 2 with Max gives a 2-row table: Sum at (0,0), Count at (1,0) and Max at (0,2).
    ''' </summary>
    Private Sub MakeReportFooter(ByVal list As SnapList, ByVal grid As GridView)
        Dim columnIndexSummaryMap As New Dictionary(Of Integer, List(Of GridColumnSummaryItem))()
        For Each column As GridColumn In grid.VisibleColumns
            Dim index As Integer = column.VisibleIndex
            For Each item As GridColumnSummaryItem In column.Summary
                If Not columnIndexSummaryMap.ContainsKey(index) Then
                    columnIndexSummaryMap(index) = New List(Of GridColumnSummaryItem)(1)
                End If

                columnIndexSummaryMap(index).Add(item)
            Next
        Next

        ' With no column summaries, no footer table is created.
        If columnIndexSummaryMap.Count = 0 Then
            Return
        End If
        Dim footer As SnapDocument = list.ListFooter
        ' Rows equal the largest number of summaries in any one column, and columns equal the
        ' visible column count, so every item has a cell.
        Dim table As Table = footer.Tables.Create(footer.Range.Start, columnIndexSummaryMap.Values.Max(Function(o) o.Count), grid.VisibleColumns.Count)
        AdjustSize(table)

        For Each indexSummaryMapPair As KeyValuePair(Of Integer, List(Of GridColumnSummaryItem)) In columnIndexSummaryMap
            Dim colIndex As Integer = indexSummaryMapPair.Key
            Dim rowIndex As Integer = 0
            For Each summaryItem As GridColumnSummaryItem In indexSummaryMapPair.Value
                ' SummaryRunning.Report computes over the whole list rather than per group.
                BuildSummaryTemplate(footer, table.Cell(rowIndex, colIndex), summaryItem, SummaryRunning.Report)
                rowIndex += 1
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each group summary of the grid is added to every group this is called for. Items without a
    ''' footer column go into the header cell after the group value; items tied to a column go into
    ''' that column's cell of the group footer.
    ''' </summary>
    Private Sub ApplySummary(ByVal group As SnapListGroupInfo, ByVal grid As GridView)
        For Each summaryItem As GridSummaryItem In grid.GroupSummary
            Dim gridGroupSummary As GridGroupSummaryItem = TryCast(summaryItem, GridGroupSummaryItem)
            If gridGroupSummary IsNot Nothing Then

                If gridGroupSummary.ShowInGroupColumnFooter Is Nothing Then
                    BuildSummaryTemplate(group.Header, group.Header.Tables(0).Cell(0, 0), gridGroupSummary, SummaryRunning.Group)
                Else

                    Dim index As Integer = grid.VisibleColumns.IndexOf(gridGroupSummary.ShowInGroupColumnFooter)
                    ' A hidden footer column has no cell, so its item is skipped.
                    If index < 0 Then
                        Continue For
                    End If
                    Dim footer As SnapDocument = group.Footer
                    If footer Is Nothing Then
                        footer = group.CreateFooter()
                    End If

                    ' A one-row table with a cell for each visible column is created at the footer
                    ' start only when the footer lacks one. Later items reuse it.
                    If footer.Tables.Count = 0 OrElse footer.Tables(0).Rows.Count = 0 OrElse footer.Tables(0).Rows(0).Cells.Count <> grid.VisibleColumns.Count Then
                        Dim table As Table = footer.Tables.Create(footer.Range.Start, 1, grid.VisibleColumns.Count)
                        AdjustSize(table)
                    End If

                    BuildSummaryTemplate(footer, footer.Tables(0).Cell(0, index), gridGroupSummary, SummaryRunning.Group)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Turns a DisplayFormat into text and SnText fields inside the cell. Literal text is inserted
    ''' as is, and each placeholder becomes a summary field over source.FieldName. For "AVG={0:c}",
    ''' group 1 starts at 4, so "AVG=" is inserted, then a currency-formatted field, then the empty
    ''' remainder.
    ''' </summary>
    Private Sub BuildSummaryTemplate(ByVal template As SnapDocument, ByVal box As TableCell, ByVal source As GridSummaryItem, ByVal running As SummaryRunning)
        Dim matches As MatchCollection = formatFinder.Matches(source.DisplayFormat)
        Dim start As Integer = 0
        ' The leading space separates the summary from content already in the cell, such as the
        ' group value in a header.
        template.InsertText(box.ContentRange.[End], " ")

        For Each match As Match In matches
            ' Groups(1).Index is used instead of match.Index because the match may include the
            ' character before the brace, which belongs to the literal text.
            template.InsertText(box.ContentRange.[End], source.DisplayFormat.Substring(start, match.Groups(1).Index - start))
            start = match.Groups(1).Index + match.Groups(1).Length

            ' Every insert targets the end of the cell content, so the pieces appear in the order
            ' of the format string.
            Dim text As SnapText = template.CreateSnText(box.ContentRange.[End], source.FieldName)
            text.BeginUpdate()
            text.SummaryRunning = running
            text.SummaryFunc = source.SummaryType

            Dim tmp As String = match.Groups(2).Value
            If Not String.IsNullOrEmpty(tmp) Then
                ' Only a currency specifier is translated: c or C gives "$0.00" whatever digits
                ' follow. Other specifiers keep the default format.
                If tmp.EndsWith("C", StringComparison.InvariantCultureIgnoreCase) Then
                    text.FormatString = "$0.00"
                End If
            End If
            text.EndUpdate()
        Next

        ' Inserts the text after the last placeholder. With no matches, the whole DisplayFormat
        ' becomes plain text and no field is created.
        template.InsertText(box.ContentRange.[End], source.DisplayFormat.Substring(start))
    End Sub

    Private Sub ApplySorting(ByVal list As SnapList, ByVal grid As GridView)
        ' The order of grid.SortedColumns is kept, so primary and secondary sort keys stay in
        ' sequence.
        For Each column As GridColumn In grid.SortedColumns
            list.Sorting.Add(New SnapListGroupParam(column.FieldName, column.SortOrder))
        Next
    End Sub

    Private Sub ApplyFilter(ByVal list As SnapList, ByVal grid As GridView)
        ' The grid's active filter criteria string is passed unchanged; an empty string adds no
        ' filter.
        Dim filter As String = grid.ActiveFilterString
        If Not String.IsNullOrEmpty(filter) Then
            list.Filters.Add(filter)
        End If
    End Sub

    Private Sub ApplyGroups(ByVal list As SnapList, ByVal grid As GridView)
        ' One Snap group is created per grouped column, in grouping order.
        For Each column As GridColumn In grid.GroupedColumns
            Dim info As SnapListGroupInfo = list.Groups.CreateSnapListGroupInfo(New SnapListGroupParam(column.FieldName, column.SortOrder))
            Dim header As SnapDocument = info.CreateHeader()
            Dim table As Table = header.Tables.Create(header.Range.[End], 1, 1)

            AdjustSize(table)

            ' Both inserts use the cell start: the field goes in first, then the "name: " label in
            ' front of it, so the header reads label then value.
            header.CreateSnText(table.Cell(0, 0).Range.Start, column.FieldName)
            header.InsertText(table.Cell(0, 0).Range.Start, String.Format("{0}: ", column.FieldName))

            ApplySummary(info, grid)
            list.Groups.Add(info)
        Next
    End Sub

    ''' <summary>
    ''' Fills the list header with field names and the row template with one data field per visible
    ''' column, each placed by VisibleIndex. It returns the row template and its table ByRef for
    ''' ApplyDetails.
    ''' </summary>
    Private Sub MakeTemplate(ByVal list As SnapList, ByVal grid As GridView, ByRef table As Table, ByRef template As SnapDocument)
        template = list.RowTemplate
        Dim header As SnapDocument = list.ListHeader

        table = template.Tables.Create(template.Range.[End], 1, grid.VisibleColumns.Count)
        Dim headerTable As Table = header.Tables.Create(header.Range.[End], 1, grid.VisibleColumns.Count)

        AdjustSize(table)
        AdjustSize(headerTable)

        For Each column As GridColumn In grid.VisibleColumns
            header.InsertText(headerTable.Cell(0, column.VisibleIndex).Range.Start, column.FieldName)
            Dim box As TableCell = table.Cell(0, column.VisibleIndex)
            Dim position As DocumentPosition = box.Range.Start
            Dim colType As Type = GetColType(column)
            ' Byte() becomes an image field, Boolean a checkbox and everything else text. In the
            ' sample data, check becomes a checkbox and del, a String column, becomes text.
            If colType Is GetType(Byte()) Then
                template.CreateSnImage(position, column.FieldName)
            ElseIf colType Is GetType(Boolean) Then
                template.CreateSnCheckBox(position, column.FieldName)
            Else
                template.CreateSnText(position, column.FieldName)
            End If
        Next
    End Sub

    ''' <summary>
    ''' When the view has no data source, Object is returned, and MakeTemplate treats that as a text
    ''' field.
    ''' </summary>
    Private Function GetColType(ByVal gridCol As GridColumn) As Type
        If gridCol.View.DataSource IsNot Nothing Then
            Return gridCol.ColumnType
        Else
            Return GetType(Object)
        End If
    End Function
     
End Class
