' Runs the configurable toolbar actions of the data form, plus a few small toolbar commands. Each
' of the three action buttons carries a DataRow of settings in its Tag. Its click handler checks
' the selection and may ask for confirmation. It then stores the focused bill ID in mBIll_ID and
' either hands the expanded EBT_SP01 statement to DatabaseBackDo or calls showData_05 directly.
' showData_05 and showData_07 read the first returned cell as a status message, showData_06
' dispatches EBT_SP02 the same way, and showData_07 finishes with the EBT_ENDDO action.
' getNowResult fills @field@ placeholders from the current grid, tile or tree, and mStartTime,
' mBIll_ID and mParm carry state between these steps.
Imports DREngine
Imports DBBase
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Partial Public Class frmMainData
    Inherits DevExpress.XtraEditors.XtraForm



    ''' <summary>
    ''' Runs the first configurable action. Unlike the other two action handlers, it also reads the
    ''' bill ID from the tile view when that view is showing, using its c_Bill_ID column.
    ''' </summary>
    Public Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDo1.ItemClick



        Try
            ' In multi-select mode at least one grid row must be selected, because getNowResult
            ' later joins values from the selected rows.
            If mMul = True Then
                If dataview1.SelectedRowsCount = 0 Then
                    XtraMessageBox.Show("请选取需要的数据！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            ' The button's Tag holds the DataRow of action settings. Every EBT_ column read below
            ' comes from it, and the same row travels on to showData_05, showData_06 and
            ' showData_07.
            Dim dr As DataRow = BarButtonItemDo1.Tag
            If dr("EBT_DC_TIPS").ToString = "Y" Then
                ' The DialogResult is turned into its enum name, so choosing No gives the string
                ' "No" and ends the action before anything runs.
                Dim ms As String = XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString
                If ms = "No" Then
                    Exit Sub
                End If
            End If

            ' When EBT_END_TYPE is "1" the progress panel stays hidden and mStartTime is left as
            ' it was, so the elapsed seconds shown later count from its previous value. DoEvents
            ' lets the panel paint before the work starts.
            If dr("EBT_END_TYPE").ToString <> "1" Then
                mStartTime = Now()
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If

            Dim mOldBill_ID As String = ""
            ' The view lookup is wrapped so that a missing focused row, node or column leaves
            ' mBIll_ID with whatever value it already held, rather than aborting the action.
            Try
                '说明使用了tileview的排列形式
                If DataTileView1.Visible = True Then
                    ' Visibility picks the source: the tile view first, then the grid's focused
                    ' row, then the tree's focused node.
                    mBIll_ID = DataTileView1.tileView1.GetRowCellDisplayText(DataTileView1.tileView1.FocusedRowHandle, DataTileView1.tileView1.Columns("c_Bill_ID"))
                Else
                    If GridControl1.Visible = True Then
                        mBIll_ID = dataview1.GetFocusedRowCellValue("NBB_ID").ToString
                    Else
                        mBIll_ID = TreeList1.FocusedNode.GetDisplayText("NBB_ID")
                    End If
                End If
            Catch ex As Exception

            End Try

            ' An empty EBT_SP01 skips the first statement and goes straight to showData_05 with no
            ' dataset, which then shows no message.
            If dr("EBT_SP01").ToString <> "" Then
                Dim mNowSql As String = ""
                ' The statement is upper-cased first, so the "$PARM$" replacement matches however
                ' the placeholder was typed. For example, "exec p '$parm$'" becomes "EXEC P
                ' '$PARM$'" and then takes mParm; string literals written in the setting are
                ' upper-cased as well.
                mNowSql = dr("EBT_SP01").ToString.ToUpper
                getGlobalValue(mNowSql, mBIll_ID)
                mNowSql = mNowSql.Replace("$parm$".ToUpper, mParm)
                mNowSql = getNowResult(mNowSql)

                ' The expanded statement, this form and the settings row are handed to
                ' DatabaseBackDo with the type tag single_sql_frmMainData_05. startRunBGSearch is
                ' the last call in this branch, so nothing after it in the handler depends on the
                ' result.
                Dim mDataBack As DatabaseBackDo = New DatabaseBackDo
                mDataBack.mType = "single_sql_frmMainData_05"
                mDataBack.mForm = Me
                mDataBack.mSql = mNowSql
                mDataBack.mObject = dr
                mDataBack.startRunBGSearch()
            Else
                showData_05(dr, Nothing)
            End If
        Catch ex As Exception

            ' Errors anywhere in the handler are reported through ShowError with True as the last
            ' argument, whereas the later steps pass False.
            ShowError(ex, "", Me, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Second configurable action, with the same flow as BarButtonItemDo1. It reads its settings
    ''' from BarButtonItemDo2.Tag and takes the bill ID only from the grid or the tree, never the
    ''' tile view.
    ''' </summary>
    Public Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDo2.ItemClick


        Try
            If mMul = True Then
                If dataview1.SelectedRowsCount = 0 Then
                    XtraMessageBox.Show("请选取需要的数据！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            Dim dr As DataRow = BarButtonItemDo2.Tag
            If dr("EBT_DC_TIPS").ToString = "Y" Then
                Dim ms As String = XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString
                If ms = "No" Then
                    Exit Sub
                End If
            End If

            If dr("EBT_END_TYPE").ToString <> "1" Then
                mStartTime = Now()
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If
            ' If neither the grid nor a tree node can supply NBB_ID, the exception is swallowed
            ' and mBIll_ID keeps its previous value.
            Try

                If GridControl1.Visible = True Then
                    mBIll_ID = dataview1.GetFocusedRowCellValue("NBB_ID").ToString
                Else
                    mBIll_ID = TreeList1.FocusedNode.GetDisplayText("NBB_ID")
                End If
            Catch ex As Exception

            End Try


            If dr("EBT_SP01").ToString <> "" Then
                Dim mNowSql As String = ""
                mNowSql = dr("EBT_SP01").ToString.ToUpper
                getGlobalValue(mNowSql, mBIll_ID)
                mNowSql = mNowSql.Replace("$parm$".ToUpper, mParm)
                mNowSql = getNowResult(mNowSql)

                Dim mDataBack As DatabaseBackDo = New DatabaseBackDo
                mDataBack.mType = "single_sql_frmMainData_05"
                mDataBack.mForm = Me
                mDataBack.mSql = mNowSql
                mDataBack.mObject = dr
                mDataBack.startRunBGSearch()
            Else
                showData_05(dr, Nothing)
            End If

        Catch ex As Exception

            ShowError(ex, "", Me, True)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Third configurable action, identical to the second apart from reading its settings from
    ''' BarButtonItemDo3.Tag.
    ''' </summary>
    Public Sub BarButtonItem8_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDo3.ItemClick


        Try
            If mMul = True Then
                If dataview1.SelectedRowsCount = 0 Then
                    XtraMessageBox.Show("请选取需要的数据！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            Dim dr As DataRow = BarButtonItemDo3.Tag
            If dr("EBT_DC_TIPS").ToString = "Y" Then
                Dim ms As String = XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString
                If ms = "No" Then
                    Exit Sub
                End If
            End If

            If dr("EBT_END_TYPE").ToString <> "1" Then
                mStartTime = Now()
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If
            Try

                If GridControl1.Visible = True Then
                    mBIll_ID = dataview1.GetFocusedRowCellValue("NBB_ID").ToString
                Else
                    mBIll_ID = TreeList1.FocusedNode.GetDisplayText("NBB_ID")
                End If
            Catch ex As Exception

            End Try


            ' When EBT_SP01 is set, the statement is expanded with global values, mParm and
            ' @field@ values before DatabaseBackDo receives it; otherwise showData_05 is entered
            ' with no dataset.
            If dr("EBT_SP01").ToString <> "" Then
                Dim mNowSql As String = ""
                mNowSql = dr("EBT_SP01").ToString.ToUpper
                getGlobalValue(mNowSql, mBIll_ID)
                mNowSql = mNowSql.Replace("$parm$".ToUpper, mParm)
                mNowSql = getNowResult(mNowSql)

                Dim mDataBack As DatabaseBackDo = New DatabaseBackDo
                mDataBack.mType = "single_sql_frmMainData_05"
                mDataBack.mForm = Me
                mDataBack.mSql = mNowSql
                mDataBack.mObject = dr
                mDataBack.startRunBGSearch()
            Else
                showData_05(dr, Nothing)
            End If
        Catch ex As Exception

            ShowError(ex, "", Me, True)
            Exit Sub
        End Try

    End Sub


    '执行第一个存储过程
    Public Sub showData_05(ByVal dr As DataRow, ByVal ds As DataSet)
        ' Elapsed time since mStartTime is shown in seconds in the panel text, and DoEvents
        ' repaints the panel before the status is examined.
        Dim ms As String = (Now() - mStartTime).TotalSeconds.ToString & "秒，"
        progressPanelMain.Description = ms & "开始执行数据提交..."
        Application.DoEvents()

        Try
            Dim fanhui As Boolean = True
            ' Only the first cell of the first table is read as a status message. A null,
            ' table-less or empty dataset means no message, and the chain continues.
            If Not ds Is Nothing Then
                If ds.Tables.Count > 0 Then
                    If ds.Tables(0).Rows.Count > 0 Then
                        Dim mStr As String = ds.Tables(0).Rows(0)(0).ToString.Trim
                        ' The marker test and the shown text are both lower-cased, so the message
                        ' loses its original case. For example, "$NOPASS$Stock low" shows "stock
                        ' low" and stops the chain, while "$PASS$Done" shows "done" and continues.
                        ' "$nopass$" does not contain "$pass$", so this first test never catches a
                        ' failure marker.
                        If mStr.ToLower.IndexOf("$pass$") > -1 Then
                            showMsgHtml(mStr.ToLower.Replace("$pass$", ""))
                        ElseIf mStr.ToLower.IndexOf("$nopass$") > -1 Then
                            showMsgHtml(mStr.ToLower.Replace("$nopass$", ""))
                            fanhui = False
                        ElseIf mStr <> "" Then
                            showMsgHtml(mStr)
                        End If
                    End If
                End If
            End If

            ' A $nopass$ result ends the chain here, before EBT_SP02 or the end action runs.
            If fanhui = False Then
                Exit Sub
            End If
            If dr("EBT_FUCTION").ToString = "1" Then
                showData_06(dr, Nothing)
            Else
                showData_06(dr, Nothing)
            End If

        Catch ex As Exception

            ShowError(ex, "", Me, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Second step. It expands EBT_SP02 and passes it to DatabaseBackDo with the type tag
    ''' single_sql_frmMainData_07, or calls showData_07 directly with no dataset when the setting is
    ''' empty.
    ''' </summary>
    Public Function showData_06(ByVal drTag As DataRow, ByVal ds As DataSet) As DataSet
        Dim ms As String = (Now() - mStartTime).TotalSeconds.ToString & "秒，"
        progressPanelMain.Description = ms & "开始处理提交数据..."
        Application.DoEvents()
        showData_06 = Nothing

        ms = (Now() - mStartTime).TotalSeconds.ToString & "秒，"
        progressPanelMain.Description = ms & "数据提交完成，开始执行最后存储过程02..."
        Application.DoEvents()
        If drTag("EBT_SP02").ToString <> "" Then
            Dim mNowSql As String = ""
            ' Unlike EBT_SP01, this statement is not upper-cased. Only a placeholder written
            ' exactly as "$PARM$" is replaced by mParm, and "$parm$" stays in the SQL.
            mNowSql = drTag("EBT_SP02").ToString
            ' getGlobalValue receives mBIll_ID, the bill ID captured by the click handler, before
            ' mParm and the @field@ values are substituted.
            getGlobalValue(mNowSql, mBIll_ID)
            mNowSql = mNowSql.Replace("$parm$".ToUpper, mParm)
            mNowSql = getNowResult(mNowSql)

            Dim mDataBack As DatabaseBackDo = New DatabaseBackDo
            mDataBack.mType = "single_sql_frmMainData_07"
            mDataBack.mForm = Me
            mDataBack.mSql = mNowSql
            mDataBack.mObject = drTag
            mDataBack.startRunBGSearch()
        Else
            showData_07(drTag, Nothing)
        End If
    End Function

    '执行第三个存储过程
    Public Sub showData_07(ByVal drTag As DataRow, ByVal ds As DataSet)
        ' Final step. It checks the EBT_SP02 result the same way showData_05 checks the first one,
        ' then runs the end action chosen by EBT_ENDDO.
        Dim ms As String = (Now() - mStartTime).TotalSeconds.ToString & "秒，"
        progressPanelMain.Description = ms & "开始处理提交数据..."
        Application.DoEvents()

        Try

            Dim fanhui As Boolean = True
            If Not ds Is Nothing Then
                If ds.Tables.Count > 0 Then
                    If ds.Tables(0).Rows.Count > 0 Then

                        Dim mStr As String = ds.Tables(0).Rows(0)(0).ToString.Trim
                        If mStr.ToLower.IndexOf("$pass$") > -1 Then
                            showMsgHtml(mStr.ToLower.Replace("$pass$", ""))
                        ElseIf mStr.ToLower.IndexOf("$nopass$") > -1 Then
                            showMsgHtml(mStr.ToLower.Replace("$nopass$", ""))
                            fanhui = False
                        ElseIf mStr <> "" Then
                            showMsgHtml(mStr)
                        End If
                    End If
                End If
            End If

            ' The end action runs only when the result carried no $nopass$ marker. Code "5" and
            ' any unlisted value do nothing.
            If fanhui = True Then
                Dim mEndDo As String = drTag("EBT_ENDDO").ToString
                Select Case mEndDo
                    ' "0": confirm completion and close this form.
                    Case "0"
                        MsgBox("执行完成！", MsgBoxStyle.Information, "系统提示")
                        Me.Close()
                    ' "1": keep this form open and show a follow-up screen for EBT_END_UIID. When
                    ' EBT_END_TYPE is "1" it is a modal frmAddNew, and this view refreshes only if
                    ' that dialog reports mBooOK; otherwise the screen opens inside OpenBill1.
                    Case "1"
                        If drTag("EBT_END_TYPE").ToString = "1" Then
                            Dim frmAddNew As frmAddNew = New frmAddNew
                            frmAddNew.mUIID = drTag("EBT_END_UIID").ToString
                            frmAddNew.mDefaultValues = ""
                            frmAddNew.mDefaultQuerys = ""
                            frmAddNew.ShowDialog()
                            If frmAddNew.mBooOK = True Then
                                BarButtonItemRefresh_ItemClick(Nothing, Nothing)
                            End If
                        Else
                            ' The follow-up query from EBT_END_SELECT receives the bill ID through
                            ' getGlobalValue, then the current @field@ values through
                            ' getNowResult.
                            Dim mEndSql As String = drTag("EBT_END_SELECT").ToString
                            mEndSql = getGlobalValue(mEndSql, mBIll_ID)
                            mEndSql = getNowResult(mEndSql)
                            Dim mCanshu As String = ""

                            OpenBill1.Visible = True
                            OpenBill1.mUIID = mUIID
                            '单击工具栏的按钮的时候，传出点中的视图的数据。（确保数据已提交到数据库后）
                            Dim mNewParm As String = ""
                            ' EBT_PARM is optional. When set, it is upper-cased, takes mParm for
                            ' $PARM$, is filled from the current selection and upper-cased again,
                            ' so values read from the grid also end up upper-case; when empty,
                            ' mNewParm stays an empty string.
                            If drTag("EBT_PARM").ToString.Trim <> "" Then
                                mNewParm = drTag("EBT_PARM").ToString.ToUpper
                                mNewParm = mNewParm.Replace("$parm$".ToUpper, mParm)
                                mNewParm = getNowResult(mNewParm).ToUpper
                            End If
                            Application.DoEvents()
                            OpenBill1.mfrm = Me
                            OpenBill1.mOpenBill = OpenBill1
                            ' EBT_END_OPEN "N" passes an empty size to getData, and any other
                            ' value passes EBT_END_SIZE. Both branches set mfrmMD to this form
                            ' first.
                            If drTag("EBT_END_OPEN").ToString = "N" Then

                                OpenBill1.mfrmMD = Me
                                OpenBill1.getData(mNewParm, drTag("EBT_END_UIID").ToString, OpenBill1, "", mEndSql, mDefault, False, "", drTag("EBT_NAME").ToString)
                            Else
                                OpenBill1.mfrmMD = Me
                                OpenBill1.getData(mNewParm, drTag("EBT_END_UIID").ToString, OpenBill1, "", mEndSql, mDefault, False, drTag("EBT_END_SIZE").ToString, drTag("EBT_NAME").ToString)
                            End If
                        End If
                    ' "2": the same follow-up as "1", but Close is called on this form before the
                    ' follow-up is shown.
                    Case "2"


                        Me.Close()
                        If drTag("EBT_END_TYPE").ToString = "1" Then
                            Dim frmAddNew As frmAddNew = New frmAddNew
                            frmAddNew.mUIID = drTag("EBT_END_UIID").ToString
                            frmAddNew.mDefaultValues = ""
                            frmAddNew.mDefaultQuerys = ""
                            frmAddNew.ShowDialog()
                            If frmAddNew.mBooOK = True Then
                                BarButtonItemRefresh_ItemClick(Nothing, Nothing)
                            End If
                        Else
                            Dim mEndSql As String = drTag("EBT_END_SELECT").ToString
                            mEndSql = getGlobalValue(mEndSql, mBIll_ID)
                            mEndSql = getNowResult(mEndSql)

                            OpenBill1.Visible = True
                            OpenBill1.mUIID = mUIID
                            '单击工具栏的按钮的时候，传出点中的视图的数据。（确保数据已提交到数据库后）
                            Dim mNewParm As String = ""
                            If drTag("EBT_PARM").ToString.Trim <> "" Then
                                mNewParm = drTag("EBT_PARM").ToString.ToUpper
                                mNewParm = mNewParm.Replace("$parm$".ToUpper, mParm)
                                mNewParm = getNowResult(mNewParm).ToUpper
                            End If
                            Application.DoEvents()
                            OpenBill1.mfrm = Me
                            OpenBill1.mOpenBill = OpenBill1
                            If drTag("EBT_END_OPEN").ToString = "N" Then
                                OpenBill1.mfrmMD = Me
                                OpenBill1.getData(mNewParm, drTag("EBT_END_UIID").ToString, OpenBill1, "", mEndSql, mDefault, False, "", drTag("EBT_NAME").ToString)
                            Else
                                OpenBill1.mfrmMD = Me
                                OpenBill1.getData(mNewParm, drTag("EBT_END_UIID").ToString, OpenBill1, "", mEndSql, mDefault, False, drTag("EBT_END_SIZE").ToString, drTag("EBT_NAME").ToString)
                            End If
                        End If
                    ' "3": only reload this form's data.
                    Case "3"
                        BarButtonItemRefresh_ItemClick(Nothing, Nothing)
                    ' "4": closes every MDI child of G_Main whose caption equals
                    ' EBT_APPOINT_UIID_NAME, then this form. If no caption matches, only this form
                    ' closes.
                    Case "4"
                        XtraMessageBox.Show("执行完成，即将关闭相关页面！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Dim mAppoint_UIID_NAME As String = drTag("EBT_APPOINT_UIID_NAME").ToString
                        For Each item As Form In G_Main.MdiChildren
                            If item.Text = mAppoint_UIID_NAME Then
                                item.Close()
                            End If
                        Next
                        Me.Close()

                    Case "5"
                End Select
            End If

        Catch ex As Exception

            ' Errors in this step are reported with False as the last ShowError argument, and Exit
            ' Sub leaves the progress panel as it is.
            ShowError(ex, "", Me, False)
            Exit Sub
        End Try

        ' Reached after any end action, and also after a $nopass$ result, so the panel is hidden
        ' even when the end action is skipped.
        progressPanelMain.Visible = False
    End Sub


    Public Function getNowResult(ByVal sV As String) As String
        getNowResult = ""
        Try

            getNowResult = sV
            ' mNo caps the loop at 21 passes. Text whose placeholder yields no field name, or a
            ' value that itself contains @, therefore cannot loop forever.
            Dim mNo As Integer = 0
            While getNowResult.IndexOf("@") > -1
                ' The Replace below swaps every occurrence of @name@ at once, so a field used
                ' twice costs a single pass.
                Dim mColField As String = getMidStringTrue(getNowResult, "@", "@", False)
                If mColField <> "" Then
                    Dim mNewValue As String = ""
                    If GridControl1.Visible = True Then
                        If mMul = True Then
                            Dim selectedRows As List(Of Integer) = dataview1.GetSelectedRows().ToList()
                            ' Distinct drops repeats before joining. Selected rows showing A, B, A
                            ' give "A,B,", which is then passed to clearLastDouHao.
                            Dim mNewList = selectedRows.Select(Function(num) dataview1.GetRowCellDisplayText(num, mColField)).Distinct.ToList

                            Dim mNewValues As String = ""
                            For Each stringValue As String In mNewList
                                mNewValues = mNewValues & stringValue & ","
                            Next
                            clearLastDouHao(mNewValues)
                            mNewValue = mNewValues
                        Else
                            ' Any exception here is caught by the outer Catch. The function then
                            ' returns whatever substitutions were already made, since getNowResult
                            ' holds the working text.
                            mNewValue = dataview1.GetFocusedRowCellValue(mColField).ToString
                        End If
                    Else
                        If DataTileView1.Visible = True Then
                            ' In the tile view a failed lookup leaves mNewValue empty, so the
                            ' placeholder is replaced by an empty string.
                            Try
                                mNewValue = DataTileView1.tileView1.GetRowCellDisplayText(DataTileView1.tileView1.FocusedRowHandle, DataTileView1.tileView1.Columns(mColField))
                            Catch ex As Exception

                            End Try
                        Else
                            Try
                                ' The tree lookup tries the node's raw value first and falls back
                                ' to its display text if that throws.
                                mNewValue = TreeList1.FocusedNode.GetValue(mColField).ToString
                            Catch ex As Exception
                                mNewValue = TreeList1.FocusedNode.GetDisplayText(mColField).ToString
                            End Try
                        End If
                    End If
                    getNowResult = getNowResult.Replace("@" & mColField & "@", mNewValue)
                End If
                mNo = mNo + 1
                If mNo > 20 Then
                    Exit While
                End If
            End While
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reads the focused grid row's bill ID from the first column whose caption contains "_bill_id"
    ''' or equals "NBB_ID", ignoring case. When the caller passes a non-empty TU_ID, that ByRef
    ''' argument is first overwritten with the focused value of the column captioned TU_ID. The
    ''' caption text is used as the field name for each lookup.
    ''' </summary>
    Private Function getBillID(Optional ByRef TU_ID As String = "") As String
        getBillID = ""
        Try
            If TU_ID <> "" Then
                For i As Integer = 0 To dataview1.Columns.Count - 1
                    If dataview1.Columns(i).GetTextCaption.ToUpper = "TU_ID" Then
                        TU_ID = dataview1.GetFocusedRowCellValue(dataview1.Columns(i).GetTextCaption).ToString
                        Exit For
                    End If
                Next
            End If

            For i As Integer = 0 To dataview1.Columns.Count - 1
                If dataview1.Columns(i).GetTextCaption.ToLower.IndexOf("_bill_id") > -1 Or dataview1.Columns(i).GetTextCaption.ToUpper = "NBB_ID" Then
                    getBillID = dataview1.GetFocusedRowCellValue(dataview1.Columns(i).GetTextCaption).ToString
                    Exit For
                End If
            Next
        Catch ex As Exception

            ShowError(ex, "", Me, False)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Returns the focused grid row's value from the first column whose caption contains "单号" or
    ''' equals "单据号". The second test is needed because "单据号" does not contain "单号" as a run; with
    ''' no matching caption the result stays empty.
    ''' </summary>
    Private Function getBillNo() As String
        getBillNo = ""
        Try
            For i As Integer = 0 To dataview1.Columns.Count - 1
                If dataview1.Columns(i).GetTextCaption.ToLower.IndexOf("单号") > -1 Or dataview1.Columns(i).GetTextCaption.ToUpper = "单据号" Then
                    getBillNo = dataview1.GetFocusedRowCellValue(dataview1.Columns(i).GetTextCaption).ToString
                    Exit For
                End If
            Next
        Catch ex As Exception

            ShowError(ex, "", Me, False)
            Exit Function
        End Try
    End Function


    Private Sub BarButtonItemSql_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSql.ItemClick
        ' Opens the SQL window of G_Main with mSqlDo.
        G_Main.addNewfrmSql(mSqlDo)
    End Sub


    Private Sub BarButtonItem13_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        ' Turns automatic column width on; the next button turns it off again, and each does
        ' nothing if the setting is already in that state.
        If dataview1.OptionsView.ColumnAutoWidth = False Then
            dataview1.OptionsView.ColumnAutoWidth = True
        End If
    End Sub

    Private Sub BarButtonItem14_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        If dataview1.OptionsView.ColumnAutoWidth = True Then
            dataview1.OptionsView.ColumnAutoWidth = False
        End If
    End Sub

    Private Sub BarButtonItem15_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemConfig.ItemClick

        Try
            ' Opens the settings screen for this form's mUIID, titled with this form's caption
            ' plus a suffix, and copies the caption into its TextEdit6.
            Dim mNewFrm As frmManage = G_Main.addNewfrmManage(Me.Text & "(配置)", mUIID, "", False)
            mNewFrm.ConfigDataShow1.TextEdit6.Text = Me.Text
        Catch ex As Exception

            ShowError(ex, "", Me, False)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Edit button. It normally opens frmAddNew in modify mode for mUIID and, if that dialog
    ''' reports mBooOK, shows the panel and reloads the data through showData_01 with mDsData_01.
    ''' </summary>
    Private Sub BarButtonItem16_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemModify.ItemClick

        Try
            If mOpenType <> "new_value" Then
                Dim frmAddNew As frmAddNew = New frmAddNew
                frmAddNew.mfrmMainData = Me
                frmAddNew.mUIID = mUIID
                frmAddNew.mModify = True
                frmAddNew.Text = "修改数据"
                frmAddNew.SimpleButton1.Text = "修 改"
                frmAddNew.ShowDialog()
                If frmAddNew.mBooOK = True Then
                    progressPanelMain.Visible = True
                    Application.DoEvents()
                    showData_01(mDsData_01, "", "", False)
                End If
            Else
                ' When the form was opened with mOpenType "new_value", this button instead sets
                ' mBooOK and closes the form.
                mBooOK = True
                Me.Close()
            End If
        Catch ex As Exception

            ShowError(ex, "", Me, False)
            Exit Sub
        End Try
    End Sub

End Class
