' Handles user interaction on the main data form: double-clicks, row clicks, keys, toolbar items
' and popup menu items for the grid view dataview1 and the tree list TreeList1. In dialog mode
' (mBooDialog) a pick sets mBooOK and closes the form so the opener can read the selection.
' Otherwise a double-click opens a bill in the embedded OpenBill1 control or forwards to a
' configured action button. Much of the behaviour comes from configuration tables in mDsData_01:
' table 1 field settings, table 3 per-field operation settings, table 6 barcode settings and table
' 8 sub-page settings. Action buttons carry their configuration DataRow in Tag, and $NAME$
' placeholders in configured text are filled from the focused row before use.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Web.HttpUtility
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json
Imports System.Runtime.InteropServices

Partial Public Class frmMainData
    Inherits DevExpress.XtraEditors.XtraForm


    '数据



    ''' <summary>
    ''' gridview
    ''' </summary>
    ''' <param name="table"></param>
    ''' <remarks></remarks>
    Private Delegate Sub dgvDelegate(ByVal table As DataTable)

    ''' <summary>
    ''' treelist
    ''' </summary>
    ''' <param name="table"></param>
    ''' <remarks></remarks>
    Private Delegate Sub treeDelegate(ByVal table As DataTable)

    ''' <summary>
    ''' label
    ''' </summary>
    ''' <param name="str"></param>
    ''' <remarks></remarks>
    Private Delegate Sub labDelegate(ByVal str As String)


    ''' <summary>
    ''' Double-click on a grid row: in dialog mode it picks the row, otherwise it opens the row's
    ''' bill or runs the first action button that is configured for double-click.
    ''' </summary>
    Private Sub dataview1_DoubleClick(sender As Object, e As EventArgs) Handles dataview1.DoubleClick
        If mBooDialog Then
            ' With multi-select (mMul) a double-click never picks; the user must tick the rows and
            ' confirm with the toolbar button instead.
            If mMul Then
                XtraMessageBox.Show("请勾选需要的数据后点击右上角 确定 按钮！", "系统提示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Else
                ' mBooOK tells the code that opened this dialog that it closed with a selection
                ' rather than being cancelled.
                mBooOK = True
                Me.Close()
            End If
        Else
            Dim BILL_ID_COL As String
            Dim BILL_ID As String
            Dim BILLNO As String

            Select Case mUIID
                ' For this UI id the focused row's value in the column captioned UI_ID is passed
                ' as getData's second argument, not as a bill id.
                Case "ec539676efc0408c909bfd0bfb4469fc" 'grid view 库存查询
                    Try
                        Dim strGOODS_ID As String = ""
                        ' The caption match ignores case; if no column matches, strGOODS_ID stays
                        ' empty and getData receives "".
                        For ir As Integer = 0 To dataview1.Columns.Count - 1
                            If dataview1.Columns(ir).GetTextCaption.ToUpper = "UI_ID" Then
                                ' The caption text is used as the field name here, so this only
                                ' works when a column's caption equals its field name.
                                strGOODS_ID = dataview1.GetFocusedRowCellValue(dataview1.Columns(ir).GetTextCaption()).ToString()
                                Exit For
                            End If
                        Next

                        OpenBill1.Visible = True
                        OpenBill1.mOpenBill = OpenBill1
                        ' DoEvents lets the newly shown OpenBill1 repaint before the slower data
                        ' load starts.
                        Application.DoEvents()
                        OpenBill1.getData("", strGOODS_ID, OpenBill1, "", "", mDefault, False, "", "")

                    Catch ex As Exception
                        ShowError(ex, "新建单据 页面 打开单据 出错", Me)
                    End Try

                Case Else
                    BILL_ID_COL = "TU_ID"
                    ' getBillID receives the id column name and getBillNo the bill number; a
                    ' number such as "A001" becomes " (A001)" and is passed as getData's last
                    ' argument.
                    BILL_ID = getBillID(BILL_ID_COL)
                    BILLNO = getBillNo()
                    If BILLNO <> "" Then
                        BILLNO = " (" & BILLNO & ")"
                    End If
                    ' An empty bill id means the row is not a bill, so control falls through to
                    ' the configured action buttons.
                    If BILL_ID <> "" Then '双击打开单据
                        OpenBill1.Visible = True
                        Application.DoEvents()
                        OpenBill1.mUIID = mUIID
                        OpenBill1.mOpenBill = OpenBill1

                        '特殊情况直接用本grid中的订货管理的bill_id
                        If BILL_ID_COL <> "TU_ID" And BILL_ID_COL <> "" Then
                            OpenBill1.mTU_ID = BILL_ID_COL
                        End If

                        OpenBill1.mfrmMD = Me
                        OpenBill1.getData("", "", OpenBill1, BILL_ID, BILL_ID, mDefault, False, "", BILLNO)
                    Else '在这里添加双击编辑或者查看，看界面设置
                        ' The action buttons are checked in order Do1, Do2, Do3; the first visible
                        ' one whose configuration row has EBT_DOUBLE_CLICK = "Y" runs its click
                        ' handler, and Return keeps any later one from also running.
                        If BarButtonItemDo1.Visibility = BarItemVisibility.Always Then
                            ' Tag holds the button's configuration DataRow, set elsewhere when the
                            ' buttons are built.
                            Dim rowView As DataRow = BarButtonItemDo1.Tag
                            If rowView("EBT_DOUBLE_CLICK").ToString = "Y" Then
                                BarButtonItem6_ItemClick(Nothing, Nothing)
                                Return
                            End If
                        End If
                        If BarButtonItemDo2.Visibility = BarItemVisibility.Always Then
                            Dim rowView As DataRow = BarButtonItemDo2.Tag
                            If rowView("EBT_DOUBLE_CLICK").ToString = "Y" Then
                                BarButtonItem7_ItemClick(Nothing, Nothing)
                                Return
                            End If
                        End If
                        If BarButtonItemDo3.Visibility = BarItemVisibility.Always Then
                            Dim rowView As DataRow = BarButtonItemDo3.Tag
                            If rowView("EBT_DOUBLE_CLICK").ToString = "Y" Then
                                BarButtonItem8_ItemClick(Nothing, Nothing)
                            Else
                            End If
                        Else
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Double-click on a tree node: picks the node in dialog mode, otherwise opens its bill and,
    ''' per table 3, opens a new bill prefilled from the focused cell.
    ''' </summary>
    Private Sub TreeList1_DoubleClick(sender As Object, e As EventArgs) Handles TreeList1.DoubleClick
        ' strE collects step markers so the message box at the end shows how far the handler got
        ' before an error.
        Dim strE As String = ""
        Try
            If mBooDialog Then
                ' mBooLeaf restricts picking to leaf nodes; a double-click on a node that has
                ' children does nothing.
                If mBooLeaf Then
                    If TreeList1.FocusedNode.Nodes.Count = 0 Then
                        mBooOK = True
                        Me.Close()
                    Else
                    End If
                Else
                    mBooOK = True
                    Me.Close()
                End If
            Else
                Dim BILL_ID_COL As String = ""
                Dim BILL_ID As String
                ' An empty column name is passed here, unlike the grid path, which passes "TU_ID".
                BILL_ID = getBillID(BILL_ID_COL)
                If BILL_ID <> "" Then
                    OpenBill1.mUIID = mUIID
                    OpenBill1.mfrmMD = Me
                    OpenBill1.getData("", "", OpenBill1, BILL_ID, BILL_ID, mDefault, False, "", "")
                Else

                End If
                '从grid中读取值，进入新建单据，设置默认值
                strE += "TreeList1.GetColumnByColumnHandle"
                ' The focused column's caption is used both to find table 3 settings and as the
                ' field name to read from the node.
                Dim cols As String = TreeList1.GetColumnByColumnHandle(TreeList1.FocusedColumn.ColumnHandle).GetTextCaption()
                ' Each table 3 row whose DT_FIELD_NAME equals the caption and that has a
                ' DT_CLICK_UIID opens a new bill of that UI, seeded with default values.
                If mDsData_01.Tables(3).Rows.Count > 0 Then '单据操作定制表，用于双击打开、加载grid行定制、设置默认值，复制table、复制brow、导出excel、复制icell、复制ccell
                    strE += "mDsData_01.Tables(3).Rows.Count"
                    For Each rowView As DataRow In mDsData_01.Tables(3).Select("DT_FIELD_NAME='" + cols + "'")
                        Dim dt_click_uiid As String = rowView("DT_CLICK_UIID").ToString
                        If dt_click_uiid <> "" Then
                            '取出默认值
                            Dim dt_click_select As String = rowView("DT_CLICK_SELECT").ToString
                            ' The default-value text goes through getNowResult and then has $PARM$
                            ' replaced by mParm before being passed to getData.
                            dt_click_select = getNowResult(dt_click_select)
                            dt_click_select = dt_click_select.Replace("$PARM$", mParm)
                            Dim sValue As String = ""
                            ' Reading the raw value by field name can throw; the display text of
                            ' the same column is used as a fallback.
                            Try
                                sValue = TreeList1.FocusedNode.GetValue(cols).ToString()
                            Catch ex As Exception
                                sValue = TreeList1.FocusedNode.GetDisplayText(cols).ToString()
                            End Try
                            strE += "sValue"
                            OpenBill1.getData("", dt_click_uiid, OpenBill1, BILL_ID, dt_click_select, "", True, "", sValue)
                        End If
                    Next
                Else
                End If


            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message & vbCrLf & strE, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    ''' <summary>
    ''' Toolbar confirm for dialog mode, used when rows were ticked in multi-select.
    ''' </summary>
    Private Sub BarButtonItem17_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        mBooOK = True
        Me.Close()
    End Sub

    Private Sub BarButtonItem18_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem18.ItemClick

    End Sub


    Private Sub BarButtonItem19_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem19.ItemClick

    End Sub

    ''' <summary>
    ''' Exports the visible view to a new .xls and opens it in the Excel design window; the tree is
    ''' exported when the grid is hidden.
    ''' </summary>
    Private Sub BarButtonItem20_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSave.ItemClick
        Try
            ' A fresh GUID-named folder under the user's Temp directory plus a GUID file name
            ' keeps exports from overwriting each other.
            Dim note As String = G_PathUserDocument & "Temp\" & GetNewGUID() & "\"
            If Directory.Exists(note) = False Then
                Directory.CreateDirectory(note)
            End If
            Dim newfname As String

            newfname = note & GetNewGUID() & ".xls"
            If GridControl1.Visible = False Then
                TreeList1.ExportToXls(newfname)
            Else
                dataview1.ExportToXls(newfname)
            End If
            G_Main.addNewfrmExcelDesign("导出Excel", newfname)
        Catch ex As Exception
            ShowError(ex, "BarButtonItem1_ItemClick")
        End Try
    End Sub

    Private Sub BarButtonItem22_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObject.ItemClick
        ' Opens the target view for this UI id, passing this form so the new window can use its
        ' data.
        G_Main.addNewfrmMainCircul(Me.Text & " 目标", mUIID, Me)

    End Sub

    Private Sub BarButtonItem21_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemCH.ItemClick
        ' Opens the multi-column chart for this UI id, again passing this form.
        G_Main.addNewfrmMainChartMul(Me.Text & " 多列图", mUIID, Me)

    End Sub

    ''' <summary>
    ''' Shows the progress panel and reloads with the stored query strings; NewRefreshData makes the
    ''' same call with True as the last argument and without the panel.
    ''' </summary>
    Public Sub BarButtonItemRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        progressPanelMain.Visible = True
        showData_01(mDsData_01, mQuery, mQueryQuick, False)

    End Sub

    Private Sub BarButtonItem23_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        Try
            ' Collapse only applies in tree mode, which is when the grid is hidden; errors are
            ' ignored.
            If GridControl1.Visible = False Then
                TreeList1.CollapseAll()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem24_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        Try
            ' Expand only applies in tree mode; errors are ignored.
            If GridControl1.Visible = False Then
                TreeList1.ExpandAll()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves focus to row handle ir and the column with field name col, then opens its editor;
    ''' focus must be set first so that ShowEditor acts on that cell.
    ''' </summary>
    Private Sub setRowFocus(ir As Integer, col As String)
        Try
            dataview1.Focus()
            dataview1.FocusedRowHandle = ir
            dataview1.FocusedColumn = dataview1.Columns(col)
            dataview1.ShowEditor()
        Catch ex As Exception
            ShowError(ex, "setRowFocus", Me)
        End Try
    End Sub

    Public Sub showData_CellValueChanged(row As String, col As String)

    End Sub


    Private Sub BarButtonItem16_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        ' Copies the button's caption text, which holds the value to copy, to the clipboard.
        Clipboard.SetText(BarButtonItem16.Caption)
        XtraMessageBox.Show("已复制！", "系统提示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
    End Sub

    Private Sub BarButtonItem20_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem20.ItemClick

        ' The caption selects the mode: "重置密码" resets the password of the focused row's USER_ID,
        ' "修改密码" changes the current user's password, and any other caption does nothing.
        If BarButtonItem20.Caption = "重置密码" Then
            Dim userID As String = ""
            Try
                ' When the focused row gives no USER_ID value the call throws, and the user is
                ' told to have the column set up.
                userID = dataview1.GetFocusedRowCellValue("USER_ID").ToString

            Catch ex As Exception
                XtraMessageBox.Show("当前数据没有 USER_ID 列，请联系管理员设置！", "系统提示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Return
            End Try
            Dim frm As New frmPassword
            frm.Text = BarButtonItem20.Caption
            ' In reset mode the first text box of the password dialog is disabled.
            frm.TextEdit1.Enabled = False
            frm.mUserID = userID
            frm.ShowDialog()
        ElseIf BarButtonItem20.Caption = "修改密码" Then
            Dim userID As String = ""
            ' sysParams(1) is used as the logged-in user's id.
            userID = sysParams(1)
            Dim frm As New frmPassword
            frm.Text = BarButtonItem20.Caption
            frm.mUserID = userID
            frm.ShowDialog()
        End If

    End Sub


    Private Sub GridControl1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' F11 without Ctrl opens the barcode form, configured by the first row of table 6;
            ' nothing happens when table 6 is empty.
            If e.KeyCode = Keys.F11 AndAlso e.Control = False Then '扫描条码显示
                '扫描条码 显示 条码可能与领料单有关

                If mDsData_01.Tables(6).Rows.Count > 0 Then
                    Dim frmB As New frmBarcode

                    frmB.mfrmMainData = Me
                    frmB.mDr = mDsData_01.Tables(6).Rows(0)
                    frmB.ShowDialog()


                Else

                End If

            End If
        Catch ex As Exception
            ShowError(ex, "GridControl1_KeyDown", Me)

        End Try

    End Sub



    Private Sub BarButtonItem22_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        ' Shows the radial menu at the mouse position.
        RadialMenu1.ShowPopup(Cursor.Position)

    End Sub


    ''' <summary>
    ''' Loads the side sub-page for the focused row; BarCheckItem1_CheckedChanged also calls it with
    ''' Nothing arguments, so sender and e are not used.
    ''' </summary>
    Private Sub dataview1_RowClick(sender As Object, e As RowClickEventArgs) Handles dataview1.RowClick
        Try
            If mBooDialog Then Exit Sub
            ' When the sub-page toggle is shown but unchecked, the user has hidden the sub-page,
            ' so nothing is loaded.
            If BarCheckItem1.Visibility = BarItemVisibility.Always And BarCheckItem1.Checked = False Then
                Exit Sub
            End If

            ' Any sub-page configuration in table 8 makes the show/hide toggle visible.
            If mDsData_01.Tables(8).Rows.Count > 0 Then
                If BarCheckItem1.Visibility = BarItemVisibility.Never Then
                    BarCheckItem1.Visibility = BarItemVisibility.Always
                End If
            End If

            If mDsData_01.Tables(8).Rows.Count > 0 Then
                ' Only the first row of table 8 is used; its text fields go through getCSResult so
                ' that $COLUMN$ placeholders take the focused row's values.
                Dim rowView As DataRow = mDsData_01.Tables(8).Rows(0)
                DataLeft1.UiData1.progressPanelMainUI.Visible = True
                ' DoEvents lets the sub-page's progress panel appear before its data loads.
                Application.DoEvents()
                DataLeft1.LabelControl1.Text = getCSResult(rowView("US_NAME").ToString)
                DataLeft1.UiData1.mDefaultValues = getCSResult(rowView("US_INI_VALUE").ToString)
                DataLeft1.UiData1.mDefaultQuerys = getCSResult(rowView("US_INI_QUERY").ToString)
                DataLeft1.UiData1.mUIID = rowView("US_SUB_UIID").ToString
                DataLeft1.UiData1.mUiData = DataLeft1.UiData1
                DataLeft1.UiData1.mfrmMainData = Me
                DataLeft1.UiData1.mQuery = getCSResult(rowView("US_QUERY").ToString)
                DataLeft1.UiData1.getData_01()
                ' The chart panel is shown and loaded only when both US_CHART_REMARK and
                ' US_CHART_UIID are set.
                If rowView("US_CHART_REMARK").ToString <> "" And rowView("US_CHART_UIID").ToString <> "" Then
                    If DataLeft1.PanelControl2.Visible = False Then
                        DataLeft1.PanelControl2.Visible = True
                    End If
                    DataLeft1.UiCircul1.mUIID = rowView("US_CHART_UIID").ToString
                    DataLeft1.UiCircul1.mUICircul = DataLeft1.UiCircul1
                    DataLeft1.UiCircul1.mQuery = getCSResult(rowView("US_CHART_QUERY").ToString)
                    DataLeft1.UiCircul1.getData_01()
                Else

                End If
            Else
            End If
        Catch ex As Exception
            ShowError(ex, "GridControl1_KeyDown", Me)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces $NAME$ placeholders with the focused grid row's value in column NAME; date values
    ''' are written as yyyy/MM/dd. Example: "ID='$BILL_ID$'" with BILL_ID 42 in the focused row
    ''' gives "ID='42'".
    ''' </summary>
    Private Function getCSResult(sContent As String) As String
        Dim newResult As String = ""

        Try
            newResult = sContent
            Dim i As Integer = 0
            While newResult.IndexOf("$") > -1
                ' str1 is used as the name between a pair of $ markers, and the whole "$name$" is
                ' replaced below.
                Dim str1 As String = getMidStringTrue(newResult, "$", "$", False)
                If str1 <> "" Then
                    Try

                        ' If the column lookup fails, the exception is swallowed and the
                        ' placeholder stays, so the loop would find the same $ again.
                        Dim sValue As String = dataview1.GetFocusedRowCellValue(str1).ToString()
                        If IsDate(sValue) Then
                            newResult = newResult.Replace("$" & str1 & "$", Format(CDate(sValue), "yyyy/MM/dd"))
                        Else
                            newResult = newResult.Replace("$" & str1 & "$", sValue)
                        End If
                    Catch ex As Exception

                    End Try

                End If
                i += 1
                ' The counter stops the loop after 21 passes, which ends it when a placeholder
                ' cannot be replaced.
                If i > 20 Then
                    Exit While
                End If
            End While
        Catch ex As Exception

        End Try

        ' On any outer error the text is returned with as many replacements as were made up to
        ' that point.
        Return newResult
    End Function


    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        ' The splitter and group panel that hold the sub-page follow the toggle's state.
        SplitterControl1.Visible = BarCheckItem1.Checked
        GroupControl1.Visible = BarCheckItem1.Checked
        If BarCheckItem1.Checked Then
            BarCheckItem1.Caption = "隐藏子页面"
            ' On check, the sub-page is loaded at once for the current row instead of waiting for
            ' the next row click.
            dataview1_RowClick(Nothing, Nothing)
        Else
            BarCheckItem1.Caption = "显示子页面"
        End If
    End Sub

    Private Sub progressPanelMain_DoubleClick(sender As Object, e As EventArgs) Handles progressPanelMain.DoubleClick
        progressPanelMain.Visible = False
    End Sub


    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' One-shot timer: disabling it first keeps the data-bar rules from being added more than
        ' once.
        Timer2.Enabled = False
        Try
            Dim i1 As Integer = 0
            ' Tree mode is used when table 3 has rows: tree columns named by DT_FIELD_NAME with
            ' DT_BARDATA='Y' get data bars; otherwise grid columns named by BF_LANG_GB with
            ' BF_ISBAR_DATA='Y' do.
            If mDsData_01.Tables(3).Rows.Count > 0 Then

                For Each rowView As DataRow In mDsData_01.Tables(3).Select("DT_BARDATA='Y'")

                    Dim frmatTree As DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule = New DevExpress.XtraTreeList.StyleFormatConditions.TreeListFormatRule()
                    Dim nq As New DevExpress.XtraEditors.FormatConditionRuleDataBar
                    frmatTree.Column = TreeList1.Columns(rowView("DT_FIELD_NAME").ToString)
                    Dim ro2 As New Random
                    ' A random predefined bar style is drawn again until it differs from the last
                    ' one used, so neighbouring bar columns get different styles; i1 starts at 0,
                    ' so the first rule never gets index 0.
                    Dim ix As Integer = ro2.Next(0, mPredefinedName.Length - 1)
                    While ix = i1
                        ix = ro2.Next(0, mPredefinedName.Length - 1)
                    End While
                    i1 = ix
                    nq.PredefinedName = mPredefinedName(i1)
                    frmatTree.Rule = nq
                    TreeList1.FormatRules.Add(frmatTree)
                Next
            Else
                For Each rowView As DataRow In mDsData_01.Tables(1).Select("BF_ISBAR_DATA='Y'")
                    '加入grid格式
                    Dim frm As New DevExpress.XtraGrid.GridFormatRule
                    Dim q As New DevExpress.XtraEditors.FormatConditionRuleDataBar
                    frm.Column = dataview1.Columns(rowView("BF_LANG_GB").ToString)
                    Dim ro As New Random
                    ' Same style selection as in the tree branch, here for grid columns.
                    Dim i As Integer = ro.Next(0, mPredefinedName.Length - 1)
                    While i = i1
                        i = ro.Next(0, mPredefinedName.Length - 1)
                    End While
                    i1 = i
                    q.PredefinedName = mPredefinedName(i1)

                    frm.Rule = q
                    dataview1.FormatRules.Add(frm)
                Next

            End If
        Catch ex As Exception
            ShowError(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Highlights rows with a gradient and bold font when the display text in column mColorID,
    ''' followed by ";", occurs in mColorIDs. Example: with mColorIDs "A1;B2;" a row showing B2
    ''' matches "B2;".
    ''' </summary>
    Private Sub dataview1_RowStyle(sender As Object, e As RowStyleEventArgs) Handles dataview1.RowStyle
        Try
            ' An empty mColorID turns highlighting off.
            If mColorID = "" Then Return
            Dim View As GridView = CType(sender, GridView)
            ' Negative row handles are group or special rows and are never highlighted.
            If e.RowHandle >= 0 Then
                Dim s As String = View.GetRowCellDisplayText(e.RowHandle, View.Columns(mColorID))
                If mColorIDs.Contains(s & ";") Then
                    e.Appearance.BackColor = Color.White
                    e.Appearance.BackColor2 = Color.DeepSkyBlue

                    Dim bf As Font = New Font(e.Appearance.Font, FontStyle.Bold)
                    e.Appearance.Font = bf

                End If

            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Reloads with the stored queries, passing True as the last argument, where the refresh button
    ''' passes False.
    ''' </summary>
    Public Sub NewRefreshData()

        showData_01(mDsData_01, mQuery, mQueryQuick, True)

    End Sub

    Private Sub dataview1_MouseDown(sender As Object, e As MouseEventArgs) Handles dataview1.MouseDown
        ' Only the right button opens the shared popup menu, at the mouse position.
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        PopupMenu1.ShowPopup(Cursor.Position)
    End Sub

    Private Sub TreeList1_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeList1.MouseDown
        ' Same right-click popup menu for the tree list.
        If e.Button <> Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        PopupMenu1.ShowPopup(Cursor.Position)
    End Sub

    Private Sub BarButtonItem25New_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem25New.ItemClick
        ' The popup menu items below forward to the toolbar handlers with Nothing arguments, so
        ' those handlers must not depend on sender or e.
        BarButtonItemNew_ItemClick(Nothing, Nothing)

    End Sub

    Private Sub BarButtonItem26Mod_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem26Mod.ItemClick
        BarButtonItem16_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem27Del_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem27Del.ItemClick
        BarButtonItemDel_ItemClick(Nothing, Nothing)
    End Sub

    Private Sub BarButtonItem28Query_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem28Query.ItemClick
        BarButtonItemQuery_ItemClick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' When a form with this UI id closes, G_Main.mfrmMainData1 is cleared so the main form no
    ''' longer refers to the closed form.
    ''' </summary>
    Private Sub frmMainData_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            Select Case mUIID
                Case "0cfcea3f96374ff6b1f8d7621f6c7f32" '结账
                    G_Main.mfrmMainData1 = Nothing

            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared handler for the six More buttons; the clicked button's Tag holds its configuration
    ''' DataRow.
    ''' </summary>
    Private Sub BarButtonItemMore1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMore1.ItemClick, BarButtonItemMore2.ItemClick, BarButtonItemMore3.ItemClick, BarButtonItemMore4.ItemClick, BarButtonItemMore5.ItemClick, BarButtonItemMore6.ItemClick
        Try
            If mMul Then
                ' In multi-select mode at least one selected row is needed before any action runs.
                If dataview1.SelectedRowsCount = 0 Then
                    XtraMessageBox.Show("请选取需要的数据！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

            End If
            Dim Dr As DataRow = CType(CType(sender, BarButtonItem).Tag, DataRow)
            ' EBT_DC_TIPS = "Y" asks for a Yes/No confirmation first, and No ends the action.
            If Dr("EBT_DC_TIPS").ToString = "Y" Then
                If XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString = "No" Then
                    Exit Sub
                End If
            End If
            ' Unless EBT_END_TYPE is "1", the start time is recorded and the progress panel is
            ' shown before the work starts.
            If Dr("EBT_END_TYPE").ToString <> "1" Then
                mStartTime = Now
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If

            Try
                ' The bill id comes from the tile view's c_Bill_ID when it is visible, otherwise
                ' from NBB_ID in the grid or the tree; on failure mBIll_ID keeps its previous
                ' value.
                If DataTileView1.Visible Then
                    mBIll_ID = DataTileView1.tileView1.GetRowCellDisplayText(DataTileView1.tileView1.FocusedRowHandle, DataTileView1.tileView1.Columns("c_Bill_ID"))
                Else
                    If GridControl1.Visible Then
                        mBIll_ID = dataview1.GetFocusedRowCellValue("NBB_ID").ToString
                    Else
                        mBIll_ID = TreeList1.FocusedNode.GetDisplayText("NBB_ID")
                    End If
                End If


            Catch ex As Exception

            End Try


            '存储过程数据准备
            If Dr("EBT_SP01").ToString <> "" Then
                '设置条件一
                Dim str As String = ""
                ' The statement is upper-cased first, so placeholders are matched in upper case,
                ' which is why "$parm$" is upper-cased before the replace.
                str = Dr("EBT_SP01").ToString.ToUpper
                '特殊处理GUID,替换$GUID$的值，
                'getGuid('$GUIDNEW$')、getGuid('$GUIDOLD$')、getGuid('$GUID$')
                getGlobalValue(str, mBIll_ID)
                str = str.Replace("$parm$".ToUpper, mParm)
                str = getNowResult(str)

                ' A statement runs in the background through DatabaseBackDo; mType tags the job,
                ' and the configuration row goes in mObject for the code that handles the result.
                Dim d1 As New DatabaseBackDo

                d1.mType = "single_sql_frmMainData_05"
                d1.mForm = Me
                d1.mSql = str
                d1.mObject = Dr
                d1.startRunBGSearch()
            Else
                ' With no statement configured, showData_05 is called at once with the
                ' configuration row and no result data.
                showData_05(Dr, Nothing)
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub

End Class
