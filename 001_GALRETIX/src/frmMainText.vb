' Shows a configurable text view whose content comes from a stored query, and whose toolbar
' buttons run configured procedures. Loading queues one background search that reads the query
' definition and the active button rows; showData_01 then starts the text query and binds up to
' three button rows to the bar buttons. A button click runs a chain: confirm, optional procedure
' EBT_SP01 (showData_05), optional procedure EBT_SP02 (showData_06), then the end action
' (showData_07). The chain shares mStartTime for elapsed-time messages and mBIll_ID for the
' selected bill, and each step reads its settings from the button's DataRow.
Imports GALRETIX.modBas
Imports GALRETIX.modFunction
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Text
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges
Imports DevExpress.XtraGauges.Core.Base
Public Class frmMainText
    ''' <summary>
    ''' Data form this text view is opened from; when set, the focused row's NBB_ID becomes the bill
    ''' ID passed to the button procedures. It may be Nothing, in which case the bill ID stays as it
    ''' was.
    ''' </summary>
    Public mfrmMainData As frmMainData = Nothing
    Public mUIID As String = "" 'frmUI的UIID
    ''' <summary>
    ''' Caller-supplied parameter; substituted for $parm$ in the configured query and shown on a
    ''' copyable bar button when not empty.
    ''' </summary>
    Public mParm As String = ""
    ''' <summary>
    ''' Index (0 to 2) of the last bound button flagged EBT_DOUBLE_CLICK = Y; -1 when none is
    ''' flagged.
    ''' </summary>
    Dim mDoubleClick As Integer = -1
    ''' <summary>
    ''' Reset on each button click so the progress messages report seconds elapsed since the click.
    ''' </summary>
    Dim mStartTime As DateTime = Now
    ''' <summary>
    ''' Bill ID taken from the data form at click time; it keeps its previous value if reading the
    ''' focused row fails.
    ''' </summary>
    Dim mBIll_ID As String = ""
    Private Sub frmMainText_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The configuration button is hidden unless the global admin flag is set.
        If G_ADMIN Then
            BarButtonItemConfig.Visibility = BarItemVisibility.Always
        End If
        If mParm <> "" Then
            BarSubItem1.Visibility = BarItemVisibility.Always
            BarButtonItem20.Caption = mParm
        End If
        ' The rest of the form fills in asynchronously once the background search started here
        ' returns.
        getData_01()
    End Sub
    Private Sub BarButtonItemConfig_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemConfig.ItemClick
        G_Main.addNewfrmMainTextDesign(Me.Text & "配置", "", Me.mUIID, False)
    End Sub
    Sub getData_01()
        ' Single quotes in the UI ID are doubled so the ID stays inside the SQL literal.
        Dim sql As String = "SELECT BS_SQL,BS_EXPAND,BS_MUL_SELECT,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & Me.mUIID.Replace("'", "''") & "'"
        ' Only active buttons are read, sorted by EBT_INDEX, so the three lowest-indexed ones get
        ' the toolbar slots.
        Dim sql_1 As String = "select * from TNB_BUTTON where EBT_UIID='" & Me.mUIID.Replace("'", "''") & "' and EBT_ACTIVE='Y' order by EBT_INDEX"

        ' Both queries go into one request, joined by "|", with mTable "0|1"; showData_01 reads
        ' the definition as table 0 and the buttons as table 1 of the returned set.
        Dim dbd As New DatabaseBackDo With {.mType = "mul_sql_frmMainText_01", .mForm = Me, .mSql = sql & "|" & sql_1, .mTable = "0|1"}
        dbd.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Puts the first column of the first row into the memo; bare line feeds become CR LF so the
    ''' memo breaks lines. An empty result leaves the memo unchanged.
    ''' </summary>
    Sub showData_Start(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                MemoEdit1.Text = ds.Tables(0).Rows(0).Item(0).ToString.Replace(vbLf, vbCrLf)
            End If
        Catch ex As Exception
            ShowError(ex, "showData_Start", Me, False)
        End Try
    End Sub
    ''' <summary>
    ''' Handles the definition/button result: starts the configured text query, then binds button
    ''' rows to the bar buttons.
    ''' </summary>
    Sub showData_01(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Dim strSql As String = ds.Tables(0).Rows(0).Item("BS_SQL").ToString
                If strSql.Trim <> "" Then
                    ' The whole query is uppercased before $PARM$ is replaced with the parameter
                    ' (quotes doubled). The next line uppercases again, so the substituted value
                    ' is uppercased too: with query "select a from t where b='$parm$'" and mParm
                    ' "ab" the result is "SELECT A FROM T WHERE B='AB'".
                    strSql = strSql.ToUpper.Replace("$parm$".ToUpper, mParm.Replace("'", "''"))
                    ' $G_USER_ID is replaced with element 1 of sysParams.
                    strSql = strSql.ToUpper.Replace("$G_USER_ID", sysParams(1))
                    ' The memo text arrives through this background search; the type tag and
                    ' showData_Start both name the starting step.
                    Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmMainText_Strat", .mForm = Me, .mSql = strSql}
                    dbd.startRunBGSearch()
                End If
            End If
            If ds.Tables(1).Rows.Count > 0 Then
                Dim i As Integer = 0
                ' Rows map by position onto BarButtonItem6, 7 and 8; the loop ends after the third
                ' row, so further active buttons are never shown.
                For Each dr As DataRow In ds.Tables(1).Rows
                    Select Case i
                        Case 0
                            BarButtonItem6.Caption = dr("EBT_NAME").ToString
                            ' The DataRow is kept in Tag; the click handlers read every later
                            ' setting (procedures, end action) from it.
                            BarButtonItem6.Tag = dr
                            BarButtonItem6.Visibility = BarItemVisibility.Always
                            If dr.Item("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 0
                            End If
                        Case 1
                            BarButtonItem7.Caption = dr("EBT_NAME").ToString
                            BarButtonItem7.Tag = dr
                            BarButtonItem7.Visibility = BarItemVisibility.Always
                            If dr.Item("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 1
                            End If
                        Case 2
                            BarButtonItem8.Caption = dr("EBT_NAME").ToString
                            BarButtonItem8.Tag = dr
                            BarButtonItem8.Visibility = BarItemVisibility.Always
                            If dr.Item("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 2
                            End If
                            Exit For
                    End Select
                    i = i + 1
                Next
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' BarButtonItem7 and BarButtonItem8 repeat this handler, each using its own Tag row.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            Dim r As String = XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString
            ' The dialog result is compared as text; only "No" cancels.
            If r = "No" Then
                Exit Sub
            End If
            Me.mStartTime = Now
            progressPanelMain.Description = "执行存储过程配置01..."
            progressPanelMain.Visible = True
            ' Lets the progress panel paint before the rest of the handler continues on the UI
            ' thread.
            Application.DoEvents()
            Try
                ' The bill ID comes from the grid's focused row while the grid is visible,
                ' otherwise from the tree's focused node. Any error here is ignored, so mBIll_ID
                ' keeps its earlier value.
                If Not Me.mfrmMainData Is Nothing Then
                    If Me.mfrmMainData.GridControl1.Visible Then
                        Me.mBIll_ID = Me.mfrmMainData.dataview1.GetFocusedRowCellValue("NBB_ID").ToString()
                    Else
                        Me.mBIll_ID = Me.mfrmMainData.TreeList1.FocusedNode.GetDisplayText("NBB_ID")
                    End If
                End If
            Catch ex As Exception

            End Try
            Dim dr As DataRow = BarButtonItem6.Tag
            ' With no EBT_SP01 the chain skips straight to showData_05 with no result set;
            ' otherwise the procedure runs in the background, carrying the row as mObject, under a
            ' type tag whose suffix matches showData_05.
            If dr.Item("EBT_SP01").ToString <> "" Then
                Dim sp_sel As String = ""
                sp_sel = dr.Item("EBT_SP01").ToString
                getGlobalValue(sp_sel, Me.mBIll_ID)
                Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmMainText_05", .mForm = Me, .mSql = sp_sel, .mObject = dr}
                dbd.startRunBGSearch()
            Else
                showData_05(dr, Nothing)
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Try
            Dim r As String = XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString
            If r = "No" Then
                Exit Sub
            End If
            Me.mStartTime = Now
            progressPanelMain.Description = "执行存储过程配置01..."
            progressPanelMain.Visible = True
            Application.DoEvents()
            Try
                If Not Me.mfrmMainData Is Nothing Then
                    If Me.mfrmMainData.GridControl1.Visible Then
                        Me.mBIll_ID = Me.mfrmMainData.dataview1.GetFocusedRowCellValue("NBB_ID").ToString()
                    Else
                        Me.mBIll_ID = Me.mfrmMainData.TreeList1.FocusedNode.GetDisplayText("NBB_ID")
                    End If
                End If
            Catch ex As Exception

            End Try
            Dim dr As DataRow = BarButtonItem7.Tag
            If dr.Item("EBT_SP01").ToString <> "" Then
                Dim sp_sel As String = ""
                sp_sel = dr.Item("EBT_SP01").ToString
                getGlobalValue(sp_sel, Me.mBIll_ID)
                Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmMainText_05", .mForm = Me, .mSql = sp_sel, .mObject = dr}
                dbd.startRunBGSearch()
            Else
                showData_05(dr, Nothing)
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Try
            Dim r As String = XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString
            If r = "No" Then
                Exit Sub
            End If
            Me.mStartTime = Now
            progressPanelMain.Description = "执行存储过程配置01..."
            progressPanelMain.Visible = True
            Application.DoEvents()
            Try
                If Not Me.mfrmMainData Is Nothing Then
                    If Me.mfrmMainData.GridControl1.Visible Then
                        Me.mBIll_ID = Me.mfrmMainData.dataview1.GetFocusedRowCellValue("NBB_ID").ToString()
                    Else
                        Me.mBIll_ID = Me.mfrmMainData.TreeList1.FocusedNode.GetDisplayText("NBB_ID")
                    End If
                End If
            Catch ex As Exception

            End Try
            Dim dr As DataRow = BarButtonItem8.Tag
            If dr.Item("EBT_SP01").ToString <> "" Then
                Dim sp_sel As String = ""
                sp_sel = dr.Item("EBT_SP01").ToString
                getGlobalValue(sp_sel, Me.mBIll_ID)
                Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmMainText_05", .mForm = Me, .mSql = sp_sel, .mObject = dr}
                dbd.startRunBGSearch()
            Else
                showData_05(dr, Nothing)
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the procedure's reply from the first cell: text containing $pass$ is shown without the
    ''' marker and the chain goes on; text containing $nopass$ is shown and the chain stops; any
    ''' other non-empty text is shown and the chain goes on. The markers match in any case, but the
    ''' shown text is lowercased, so "$NOPASS$Stock Low" shows "stock low" and stops.
    ''' </summary>
    Sub showData_05(ByVal dr As DataRow, ByVal ds As DataSet)
        Dim mss = (Now - Me.mStartTime).TotalSeconds.ToString & "秒，"
        progressPanelMain.Description = mss & "开始执行数据提交..."
        Application.DoEvents()
        Try
            Dim ispass As Boolean = True
            If Not ds Is Nothing Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim str As String = ds.Tables(0).Rows(0).Item(0).ToString.Trim
                    If str.ToLower.IndexOf("$pass$") > -1 Then
                        MsgBox(str.ToLower.Replace("$pass$", ""), MsgBoxStyle.Information, "系统提示")
                    ElseIf str.ToLower.IndexOf("$nopass$") > -1 Then
                        MsgBox(str.ToLower.Replace("$nopass$", ""), MsgBoxStyle.Information, "系统提示")
                        ispass = False
                    Else
                        If str <> "" Then
                            MsgBox(str, MsgBoxStyle.Information, "系统提示")
                        End If
                    End If
                End If
            End If
            If Not ispass Then
                Exit Sub
            End If
            ' Both values of EBT_FUCTION lead to the same showData_06 call.
            If dr.Item("EBT_FUCTION").ToString = "1" Then
                showData_06(dr, Nothing)
            Else
                showData_06(dr, Nothing)
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub
    ''' <summary>
    ''' Starts the second procedure EBT_SP02, or goes straight to showData_07 when none is set. The
    ''' returned data set is always Nothing.
    ''' </summary>
    Function showData_06(ByVal drTag As DataRow, ByVal ds As DataSet) As DataSet
        Dim mss = (Now - Me.mStartTime).TotalSeconds.ToString & "秒，"
        progressPanelMain.Description = mss & "开始处理提交数据..."
        Application.DoEvents()
        Dim dsreturn As DataSet = Nothing
        mss = (Now - Me.mStartTime).TotalSeconds.ToString & "秒，"
        progressPanelMain.Description = mss & "数据提交完成，开始执行最后存储过程02..."
        Application.DoEvents()
        If drTag.Item("EBT_SP02").ToString <> "" Then
            Dim sp_sel As String = ""
            sp_sel = drTag.Item("EBT_SP02").ToString
            ' Unlike EBT_SP01, this procedure gets an empty bill ID.
            getGlobalValue(sp_sel, "")
            Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmMainText_07", .mForm = Me, .mSql = sp_sel, .mObject = drTag}
            dbd.startRunBGSearch()
        Else
            showData_07(drTag, Nothing)
        End If
        Return dsreturn
    End Function
    ''' <summary>
    ''' Final step: reads the EBT_SP02 reply with the same $pass$/$nopass$ rules as showData_05,
    ''' then runs the end action chosen by EBT_ENDDO.
    ''' </summary>
    Sub showData_07(ByVal drTag As DataRow, ByVal ds As DataSet)
        Dim mss = (Now - Me.mStartTime).TotalSeconds.ToString & "秒，"
        progressPanelMain.Description = mss & "开始处理提交数据..."
        Application.DoEvents()
        Try
            Dim ispass As Boolean = True
            If Not ds Is Nothing Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim str As String = ds.Tables(0).Rows(0).Item(0).ToString.Trim
                    If str.ToLower.IndexOf("$pass$") > -1 Then
                        MsgBox(str.ToLower.Replace("$pass$", ""), MsgBoxStyle.Information, "系统提示")
                    ElseIf str.ToLower.IndexOf("$nopass$") > -1 Then
                        MsgBox(str.ToLower.Replace("$nopass$", ""), MsgBoxStyle.Information, "系统提示")
                        ispass = False
                    Else
                        If str <> "" Then
                            MsgBox(str, MsgBoxStyle.Information, "系统提示")
                        End If
                    End If
                End If
            End If
            If ispass Then
                Select Case drTag.Item("EBT_ENDDO").ToString
                    ' "0" reports completion and closes this form; "1" and "2" both open the bill
                    ' panel; any other value does nothing more.
                    Case "0"
                        MsgBox("执行完成！", MsgBoxStyle.Information, "系统提示")
                        Me.Close()
                    Case "1"
                        Dim sp_sid As String = drTag.Item("EBT_END_SELECT").ToString
                        ' The end query text is filled in with the bill ID captured at click time.
                        sp_sid = getGlobalValue(sp_sid, Me.mBIll_ID)
                        Dim strName As String = ""
                        Me.OpenBill1.Visible = True
                        Me.OpenBill1.mUIID = Me.mUIID
                        Me.OpenBill1.mOpenBill = Me.OpenBill1
                        Application.DoEvents()
                        ' EBT_END_OPEN = "N" passes an empty size; any other value passes
                        ' EBT_END_SIZE to the bill panel.
                        If drTag.Item("EBT_END_OPEN").ToString = "N" Then
                            Me.OpenBill1.mfrmMD = Me.mfrmMainData
                            OpenBill1.getData("", drTag.Item("EBT_END_UIID").ToString, Me.OpenBill1, "", sp_sid, False, "", "", "")
                        Else
                            Me.OpenBill1.mfrmMD = Me.mfrmMainData
                            OpenBill1.getData("", drTag.Item("EBT_END_UIID").ToString, Me.OpenBill1, "", sp_sid, False, drTag.Item("EBT_END_SIZE").ToString, "", "")
                        End If
                    Case "2"
                        Dim sp_sid As String = drTag.Item("EBT_END_SELECT").ToString
                        sp_sid = getGlobalValue(sp_sid, Me.mBIll_ID)
                        Me.OpenBill1.Visible = True
                        Me.OpenBill1.mOpenBill = Me.OpenBill1
                        Me.OpenBill1.mUIID = Me.mUIID
                        Application.DoEvents()
                        If drTag.Item("EBT_END_OPEN").ToString = "N" Then
                            Me.OpenBill1.mfrmMD = Me.mfrmMainData
                            OpenBill1.getData("", drTag.Item("EBT_END_UIID").ToString, Me.OpenBill1, "", sp_sid, False, "", "", "")
                        Else
                            Me.OpenBill1.mfrmMD = Me.mfrmMainData
                            OpenBill1.getData("", drTag.Item("EBT_END_UIID").ToString, Me.OpenBill1, "", sp_sid, False, drTag.Item("EBT_END_SIZE").ToString, "", "")
                        End If
                End Select
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        ' The progress panel is hidden after the end action, including when it threw.
        progressPanelMain.Visible = False
    End Sub

    Private Sub MemoEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles MemoEdit1.EditValueChanged
        ' Counts characters of the memo text, with each CR LF counting as two.
        BarButtonItem18.Caption = "总字数：" & MemoEdit1.Text.Length.ToString
    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        ' The caption holds mParm (set on load), so this copies the parameter.
        Clipboard.SetText(BarButtonItem20.Caption)
        XtraMessageBox.Show("已复制！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub BarButtonItem21_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        Try
            ' An empty path means the dialog was cancelled and nothing is written.
            Dim strFile As String = modFunction.save_FileDialog("文本文件（*.txt）|*.txt")
            If strFile <> "" Then
                ' Overwrites the chosen file, since append is False, using the system's default
                ' ANSI code page.
                My.Computer.FileSystem.WriteAllText(strFile, MemoEdit1.Text, False, Encoding.Default)
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "", Me, False)
        End Try
    End Sub
End Class
