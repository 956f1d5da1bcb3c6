' Shows a report built from a Snap template whose layout, data queries and action buttons are
' stored in configuration tables keyed by mUIID. Loading runs as a chain of background requests
' through DatabaseBackDo, and each showData_ method takes the output of the request before it.
' getData_01 fetches the configuration, showData_01 downloads the template and requests the button
' rows, and showData_02 loads the template on a worker thread. getData_03 then builds the data
' queries and showData_03 binds the returned tables to the document. The configuration DataSet
' kept in mDs_01 must be in place before getData_03 runs. Action buttons carry their configuration
' row in Tag and finish in showData_07, which may close the form, open another form or rerun the
' whole chain.
Imports GALRETIX.modFunction
Imports DevExpress.Snap.Extensions.UI
Imports DevExpress.Snap
Imports EvNet
Imports DevExpress.Snap.Extensions
Imports DevExpress.XtraBars
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraPdfViewer.Commands
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Snap.Core
Imports DevExpress.Snap.Core.API
Imports Spire.Pdf
Imports Spire.Pdf.Graphics
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit
Imports System.IO.Compression
Imports DevExpress.Diagram.Core


Public Class frmReportView
    ''' <summary>
    ''' Key used to select rows from every configuration table queried here (template file, SQL
    ''' setup, query setup and buttons).
    ''' </summary>
    Public mUIID As String = "123"

    ''' <summary>
    ''' Reset before each long step so that progress messages can show the elapsed seconds.
    ''' </summary>
    Dim mStartTime As DateTime = Now
    ''' <summary>
    ''' Configuration result of getData_01: table 0 is the template file row, table 1 the SQL setup,
    ''' table 2 the query setup. getData_03 reads table 1 from here.
    ''' </summary>
    Dim mDs_01 As DataSet = Nothing
    Dim mDs_02 As DataSet = Nothing
    Dim mDs_03 As DataSet = Nothing

    ''' <summary>
    ''' Base filter text substituted for $G_QUERY in every data query; text from the query dialog is
    ''' appended after it.
    ''' </summary>
    Public mQuery As String = "" '需要查询的表
    ''' <summary>
    ''' Index (0 to 2) of the last action button whose row has EBT_DOUBLE_CLICK set to Y; stays -1
    ''' when none has.
    ''' </summary>
    Dim mDoubleClick As Integer = -1 '双击空间
    ''' <summary>
    ''' SQL text shown by BarButtonItem13. showData_04 appends button SQL to it, but each getData_03
    ''' call replaces it with the data queries.
    ''' </summary>
    Dim mSqlDo As String = "" 'sql 集合
    ''' <summary>
    ''' Inserted verbatim wherever $PARM$ appears in button SQL (EBT_SP01, EBT_PARM).
    ''' </summary>
    Public mParm As String = "" '各按钮执行需要的参数
    Public mDefault As String = ""
    Public mBillID As String = ""

    Public Sub getData_01()
        ' Restarting the clock here makes every later elapsed-seconds message count from the start
        ' of this load or refresh.
        mStartTime = Now
        progressPanelMain.Description = "开始获取当前页面数据配置..."
        Application.DoEvents()

        ' Every query doubles single quotes in mUIID so that the value stays inside its string
        ' literal. Only the newest template row (by EF_CDATE) is taken.
        Dim mSql As String = "SELECT top 1 EF_NAME,EF_IS_INPUT,EF_URL from TNB_EXCEL_FILE where EF_UIID='" & mUIID.Replace("'", "''") & "' order by EF_CDATE desc"
        Dim mSql01 As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & mUIID.Replace("'", "''") & "'"
        Dim mSql02 As String = "select BQ_UIID from TNB_QUERY where BQ_UIID='" & mUIID.Replace("'", "''") & "'"

        Dim vDatabase As New DatabaseBackDo
        vDatabase.mType = "mul_sql_frmReportView_01"
        vDatabase.mForm = Me
        ' The three statements and the table indexes are pipe-joined in the same order, so result
        ' table 0, 1 and 2 match the template, SQL and query setups that showData_01 and
        ' getData_03 read.
        vDatabase.mSql = mSql & "|" & mSql01 & "|" & mSql02 & "|"
        vDatabase.mTable = "0|1|2|"
        vDatabase.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Starts two independent requests: the template download, which only happens when a template
    ''' row exists, and the button configuration, which is requested even when no template was found
    ''' or an error was caught.
    ''' </summary>
    Public Sub showData_01(ByVal ds As DataSet)
        progressPanelMain.Tag = ""
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                ' The query button is shown only when a TNB_QUERY row exists for this UIID;
                ' otherwise it stays as the designer left it.
                If ds.Tables(2).Rows.Count > 0 Then
                    BarButtonItemQuery.Visibility = BarItemVisibility.Always
                End If
                ' Kept so that getData_03 can later read the SQL setup in table 1 after the
                ' template has loaded.
                mDs_01 = ds
                Dim dr As DataRow = ds.Tables(0).Rows(0)
                SnapControl1.Tag = ""
                Dim dr01 As DataRow = ds.Tables(0).Rows(0)
                If IO.Directory.Exists(G_PathUserDocument & "Temp\") = False Then
                    IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\")
                End If
                Dim mHZ As String = ".snx"
                ' A new GUID per load gives each download its own temp file, so a refresh never
                ' overwrites the file the control may still have open.
                Dim mTempFile As String = G_PathUserDocument & "Temp\" & GetNewGUID() & mHZ
                Dim mSecond As String = (Now - mStartTime).TotalSeconds.ToString + "秒，"
                progressPanelMain.Description = mSecond + "获得配置成功，开始下载模板..."
                Application.DoEvents()

                Dim vDatabaseFileDo As New DatabaseBackDo
                vDatabaseFileDo.mType = "downloadfile_frmReportView_02"
                vDatabaseFileDo.mForm = Me
                ' For a download request, mSql carries the local target path and mTable carries
                ' the source EF_URL, rather than SQL text and table indexes.
                vDatabaseFileDo.mSql = mTempFile
                vDatabaseFileDo.mTable = dr01("EF_URL").ToString
                vDatabaseFileDo.startRunBGSearch()
            Else
                MsgBox("没有发现模板文件,请先进行页面配置！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "系统提示")
                progressPanelMain.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try

        Dim mSql03 As String = ""
        ' Only active buttons are requested, in EBT_INDEX order, because showData_04 assigns them
        ' to the three bar buttons by position.
        mSql03 = "select * from TNB_BUTTON where EBT_UIID='" & mUIID.Replace("'", "''") & "' and EBT_ACTIVE='Y' order by EBT_INDEX"
        Dim vDatabase01 As New DatabaseBackDo
        vDatabase01.mType = "single_sql_frmReportView_04"
        vDatabase01.mForm = Me
        vDatabase01.mSql = mSql03
        vDatabase01.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Maps the first three button rows onto BarButtonItemDo1 to Do3 in order; Exit For after the
    ''' third ignores any further rows. Each button keeps its DataRow in Tag, and its click handler
    ''' reads the settings from there.
    ''' </summary>
    Public Sub showData_04(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Dim mIndex As Integer = 0
                For Each dr As DataRow In ds.Tables(0).Rows
                    Select Case mIndex
                        Case 0
                            BarButtonItemDo1.Caption = dr("EBT_NAME").ToString
                            BarButtonItemDo1.Tag = dr
                            BarButtonItemDo1.Visibility = BarItemVisibility.Always
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 0
                            End If
                            ' An EBT_ALIGN of 1 moves the button to the left side; any other value
                            ' keeps the designer alignment.
                            If dr("EBT_ALIGN").ToString = "1" Then
                                BarButtonItemDo1.Alignment = BarItemLinkAlignment.Left
                            End If
                            ' When EBT_SP_SHOW holds SQL, it is upper-cased and run in the
                            ' background with the button as mObject. The same text is also
                            ' recorded in mSqlDo for the SQL viewer.
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim mSql01 As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                mSqlDo = mSqlDo + mSql01 + vbCrLf + vbCrLf
                                Dim vDatabase01 As New DatabaseBackDo
                                vDatabase01.mType = "single_sql_BarButtonItem"
                                vDatabase01.mObject = BarButtonItemDo1
                                vDatabase01.mSql = mSql01
                                vDatabase01.startRunBGSearch()
                            Else
                                BarButtonItemDo1.Visibility = BarItemVisibility.Always
                            End If
                        Case 1
                            BarButtonItemDo2.Caption = dr("EBT_NAME").ToString
                            BarButtonItemDo2.Tag = dr
                            BarButtonItemDo2.Visibility = BarItemVisibility.Always
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 1
                            End If
                            If dr("EBT_ALIGN").ToString = "1" Then
                                BarButtonItemDo2.Alignment = BarItemLinkAlignment.Left
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim mSql01 As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                mSqlDo = mSqlDo + mSql01 + vbCrLf + vbCrLf
                                Dim vDatabase01 As New DatabaseBackDo
                                vDatabase01.mType = "single_sql_BarButtonItem"
                                vDatabase01.mObject = BarButtonItemDo2
                                vDatabase01.mSql = mSql01
                                vDatabase01.startRunBGSearch()
                            Else
                                BarButtonItemDo2.Visibility = BarItemVisibility.Always
                            End If
                        Case 2
                            BarButtonItemDo3.Caption = dr("EBT_NAME").ToString
                            BarButtonItemDo3.Tag = dr
                            BarButtonItemDo3.Visibility = BarItemVisibility.Always
                            If dr("EBT_DOUBLE_CLICK").ToString.ToUpper = "Y" Then
                                mDoubleClick = 2
                            End If
                            If dr("EBT_ALIGN").ToString = "1" Then
                                BarButtonItemDo3.Alignment = BarItemLinkAlignment.Left
                            End If
                            If dr("EBT_SP_SHOW").ToString.Trim <> "" Then
                                Dim mSql01 As String = dr("EBT_SP_SHOW").ToString.ToUpper
                                mSqlDo = mSqlDo + mSql01 + vbCrLf + vbCrLf
                                Dim vDatabase01 As New DatabaseBackDo
                                vDatabase01.mType = "single_sql_BarButtonItem"
                                vDatabase01.mObject = BarButtonItemDo3
                                vDatabase01.mSql = mSql01
                                vDatabase01.startRunBGSearch()
                            Else
                                BarButtonItemDo3.Visibility = BarItemVisibility.Always
                            End If
                            Exit For
                    End Select
                    mIndex = mIndex + 1
                Next
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' The first button alone may run EBT_SP01 before finishing. That SQL runs in the background
    ''' with the row as mObject; without it, the button goes straight to showData_07 with no result
    ''' set.
    ''' </summary>
    Public Sub BarButtonItem6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDo1.ItemClick
        Try
            Dim dr As DataRow = BarButtonItemDo1.Tag
            ' A confirmation is asked only when EBT_DC_TIPS is Y; answering No ends the click
            ' before any SQL runs.
            If dr("EBT_DC_TIPS").ToString = "Y" Then
                If XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString = "No" Then
                    Exit Sub
                End If
            End If
            ' An EBT_END_TYPE of 1 opens a modal form at the end, so the progress panel is not
            ' shown for it.
            If dr("EBT_END_TYPE").ToString <> "1" Then
                mStartTime = Now
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If
            If dr("EBT_SP01").ToString <> "" Then
                Dim mSql02 As String = ""
                mSql02 = dr("EBT_SP01").ToString.ToUpper
                ' The SQL is upper-cased before substitution, so the marker must be matched as
                ' $PARM$. mParm itself is inserted without changing its case.
                mSql02 = mSql02.Replace("$parm$".ToUpper, mParm)
                Dim vDatabase02 As New DatabaseBackDo
                vDatabase02.mType = "single_sql_frmMainData_05"
                vDatabase02.mForm = Me
                vDatabase02.mSql = mSql02
                vDatabase02.mObject = dr
                vDatabase02.startRunBGSearch()
            Else
                showData_07(dr, Nothing)
            End If

        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the first button, this one has no EBT_SP01 step and finishes directly through
    ''' showData_07.
    ''' </summary>
    Public Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDo2.ItemClick
        Try
            Dim dr As DataRow = BarButtonItemDo2.Tag
            If dr("EBT_DC_TIPS").ToString = "Y" Then
                If XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString = "No" Then
                    Exit Sub
                End If
            End If
            If dr("EBT_END_TYPE").ToString <> "1" Then
                mStartTime = Now
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If
            showData_07(dr, Nothing)
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the second button: optional confirmation, optional progress panel, then
    ''' showData_07 with no result set.
    ''' </summary>
    Public Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDo3.ItemClick
        Try
            Dim dr As DataRow = BarButtonItemDo3.Tag
            If dr("EBT_DC_TIPS").ToString = "Y" Then
                If XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString = "No" Then
                    Exit Sub
                End If
            End If
            If dr("EBT_END_TYPE").ToString <> "1" Then
                mStartTime = Now
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If
            showData_07(dr, Nothing)
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub

    ''' <summary>
    ''' ds is Nothing when no SQL ran before this call. Otherwise its first cell is a message: text
    ''' with $pass$ is shown and the button continues; text with $nopass$ is shown and the button
    ''' stops; any other non-empty text is just shown. In the marker cases, the message is
    ''' lower-cased and the marker is removed. EBT_ENDDO then chooses the ending: 0 closes the form,
    ''' 1 and 2 open a form, and 3 reloads the report.
    ''' </summary>
    Public Sub showData_07(ByVal drTag As DataRow, ByVal ds As DataSet)
        Dim mSecond As String = (Now - mStartTime).TotalSeconds.ToString + "秒，"
        progressPanelMain.Description = mSecond + "开始处理提交数据..."
        Application.DoEvents()
        Try
            Dim booOk As Boolean = True
            If ds IsNot Nothing Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim vMsg As String = ds.Tables(0).Rows(0).Item(0).ToString.Trim
                    ' The markers are matched case-insensitively because the text is lower-cased
                    ' first; $nopass$ does not contain $pass$, so the two checks cannot both
                    ' match.
                    If vMsg.ToLower.IndexOf("$pass$") > -1 Then
                        MsgBox(vMsg.ToLower.Replace("$pass$", ""), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "系统提示")
                    ElseIf vMsg.ToLower.IndexOf("$nopass$") > -1 Then
                        MsgBox(vMsg.ToLower.Replace("$nopass$", ""), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "系统提示")
                        booOk = False
                    ElseIf vMsg <> "" Then
                        MsgBox(vMsg, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "系统提示")
                    End If
                End If
            End If
            If booOk = True Then
                Select Case drTag("EBT_ENDDO").ToString
                    Case "0"
                        MsgBox("执行完成！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "系统提示")
                        Me.Close()
                    Case "1"
                        ' With EBT_END_TYPE 1, a modal frmAddNew opens for EBT_END_UIID, and the
                        ' whole report reloads only if that form reports success.
                        If drTag("EBT_END_TYPE").ToString = "1" Then
                            Dim vfrmAddNew As New frmAddNew
                            vfrmAddNew.mUIID = drTag("EBT_END_UIID").ToString
                            vfrmAddNew.mDefaultValues = ""
                            vfrmAddNew.mDefaultQuerys = ""
                            vfrmAddNew.ShowDialog()
                            If vfrmAddNew.mBooOK = True Then
                                BarButtonItem9_ItemClick(Nothing, Nothing)
                            End If
                        Else
                            Dim dr03 As DataRow = drTag
                            ' This local mQuery hides the form field of the same name, so
                            ' OpenBill1 receives the button's EBT_END_SELECT and not the report
                            ' filter.
                            Dim mQuery As String = dr03("EBT_END_SELECT").ToString
                            Dim mDefault01 As String = ""
                            OpenBill1.Visible = True

                            OpenBill1.mUIID = mUIID
                            Dim mSql03 As String = ""
                            If drTag("EBT_PARM").ToString.Trim <> "" Then
                                mSql03 = drTag("EBT_PARM").ToString.ToUpper
                                ' As in the click handlers, the upper-cased EBT_PARM text needs
                                ' the marker in upper case; an empty EBT_PARM passes an empty
                                ' string.
                                mSql03 = mSql03.Replace("$parm$".ToUpper, mParm)
                            End If
                            Application.DoEvents()
                            Dim mfrm = Me
                            OpenBill1.mfrm = mfrm
                            OpenBill1.mOpenBill = OpenBill1
                            ' The two calls differ only in EBT_END_SIZE: it is passed unless
                            ' EBT_END_OPEN is N, in which case an empty size goes instead.
                            If drTag("EBT_END_OPEN").ToString = "N" Then
                                OpenBill1.mfrmReportView = Me
                                OpenBill1.getData(mSql03, drTag("EBT_END_UIID").ToString, OpenBill1, "", mQuery, mDefault, False, "", drTag("EBT_NAME").ToString)
                            Else
                                OpenBill1.mfrmReportView = Me
                                OpenBill1.getData(mSql03, drTag("EBT_END_UIID").ToString, OpenBill1, "", mQuery, mDefault, False, drTag("EBT_END_SIZE").ToString, drTag("EBT_NAME").ToString)
                            End If
                        End If
                    ' Ending 2 runs exactly the same steps as ending 1.
                    Case "2"
                        If drTag("EBT_END_TYPE").ToString = "1" Then
                            Dim vfrmAddNew As New frmAddNew
                            vfrmAddNew.mUIID = drTag("EBT_END_UIID").ToString
                            vfrmAddNew.mDefaultValues = ""
                            vfrmAddNew.mDefaultQuerys = ""
                            vfrmAddNew.ShowDialog()
                            If vfrmAddNew.mBooOK = True Then
                                BarButtonItem9_ItemClick(Nothing, Nothing)
                            End If
                        Else
                            Dim dr03 As DataRow = drTag
                            Dim mQuery As String = dr03("EBT_END_SELECT").ToString
                            OpenBill1.Visible = True

                            OpenBill1.mUIID = mUIID
                            Dim mSql03 As String = ""
                            If drTag("EBT_PARM").ToString.Trim <> "" Then
                                mSql03 = drTag("EBT_PARM").ToString.ToUpper
                                mSql03 = mSql03.Replace("$parm$".ToUpper, mParm)
                            End If
                            Application.DoEvents()
                            Dim mfrm = Me
                            OpenBill1.mfrm = mfrm
                            OpenBill1.mOpenBill = OpenBill1
                            If drTag("EBT_END_OPEN").ToString = "N" Then
                                OpenBill1.mfrmReportView = Me
                                OpenBill1.getData(mSql03, drTag("EBT_END_UIID").ToString, OpenBill1, "", mQuery, mDefault, False, "", drTag("EBT_NAME").ToString)
                            Else
                                OpenBill1.mfrmReportView = Me
                                OpenBill1.getData(mSql03, drTag("EBT_END_UIID").ToString, OpenBill1, "", mQuery, mDefault, False, drTag("EBT_END_SIZE").ToString, drTag("EBT_NAME").ToString)
                            End If
                        End If
                    Case "3"
                        BarButtonItem9_ItemClick(Nothing, Nothing)
                End Select
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        ' Runs after every ending, including errors, so the panel never stays up after a button
        ' finishes.
        progressPanelMain.Visible = False
    End Sub

    Private Delegate Sub fileOpen(ByVal sFile As String)
    ''' <summary>
    ''' Receives the downloaded template path and keeps it in SnapControl1.Tag for the worker
    ''' thread. Loading happens off the UI thread so that this method returns at once.
    ''' </summary>
    Public Sub showData_02(ByVal sFile As String)
        Try
            Dim mSecond As String = (Now - mStartTime).TotalSeconds.ToString + "秒，"
            progressPanelMain.Description = mSecond + "下载模板成功，开始加载模板..."
            Application.DoEvents()
            SnapControl1.Tag = sFile
            Dim vThread As New Threading.Thread(New Threading.ThreadStart(AddressOf LoadData_02))
            vThread.IsBackground = True
            vThread.Start()
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub

    ''' <summary>
    ''' SetFileOpen uses Invoke, which blocks until the document is loaded on the UI thread; only
    ''' then is getData_03 queued with an empty extra filter, so data never arrives before the
    ''' template.
    ''' </summary>
    Private Sub LoadData_02()
        Try
            SetFileOpen(SnapControl1.Tag.ToString)
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 getData_03("")
                                             End Sub))
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub

    Private Sub SetFileOpen(ByVal sFile As String)
        Try
            ' LoadDocument must run on the thread that owns the control. A call from another
            ' thread re-enters this method through the fileOpen delegate on the UI thread.
            If SnapControl1.InvokeRequired Then
                Me.Invoke(New fileOpen(AddressOf SetFileOpen), New String() {sFile})
            Else
                SnapControl1.LoadDocument(sFile)
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' BS_SQL is a pipe-separated list in which each entry with a colon must have at least three
    ''' colon-separated parts. The third part is passed to getGlobalValue, and the result becomes
    ''' one query. Entries without a colon, such as the empty piece after a trailing pipe, are
    ''' skipped without using up an index. For example, "a:b:K1|c:d:K2|" gives two queries with
    ''' table indexes "0|1|".
    ''' </summary>
    Private Sub getData_03(ByVal sQuery As String)
        '根据第一次打开的页面数据，调用相关查询数据的sql语句，并将查询出来的数据赋值到Word中
        Try
            If mDs_01 IsNot Nothing Then
                If mDs_01.Tables(1).Rows.Count > 0 Then
                    Dim mSql01 As String = ""
                    mSql01 = mDs_01.Tables(1).Rows(0).Item("BS_SQL").ToString
                    Dim mSql As String = ""
                    Dim mId As String = ""
                    Dim mCount As Integer = 0
                    Dim mSqls() As String = mSql01.Split("|")
                    For Each str1 As String In mSqls
                        If str1.IndexOf(":") > -1 Then
                            Dim array01 As String() = str1.Split(":")
                            Dim mDataSet As String = getGlobalValue(array01(2), "")
                            ' The filter is the base mQuery plus the text from the query dialog;
                            ' on the first load sQuery is empty.
                            mDataSet = mDataSet.Replace("$G_QUERY", mQuery + sQuery)
                            mSql = mSql + mDataSet & "|"
                            mId = mId + mCount.ToString & "|"
                            mCount = mCount + 1
                        End If
                    Next
                    ' The SQL viewer then shows the data queries, replacing any button SQL that
                    ' showData_04 added earlier.
                    mSqlDo = mSql
                    Dim vDatabase03 As New DatabaseBackDo
                    vDatabase03.mType = "mul_sql_frmReportView_03"
                    vDatabase03.mForm = Me
                    vDatabase03.mSql = mSql
                    vDatabase03.mTable = mId
                    vDatabase03.startRunBGSearch()
                Else
                    ' With no SQL setup there is nothing to fetch, so only the progress panel is
                    ' hidden, queued to the UI thread.
                    Me.BeginInvoke(New MethodInvoker(Sub()
                                                         progressPanelMain.Visible = False
                                                     End Sub))
                End If

            Else
                Me.BeginInvoke(New MethodInvoker(Sub()
                                                     progressPanelMain.Visible = False
                                                 End Sub))
            End If
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub

    Public Sub showData_03(ByVal ds As DataSet)
        '得到填充的所有数据
        mDs_03 = ds

        Dim mSecond As String = (Now - mStartTime).TotalSeconds.ToString + "秒，"
        progressPanelMain.Description = mSecond + "模板加载成功，开始获得填充初始化数据..."
        progressPanelMain.Visible = False
        SnapControl1.DataSources.Clear()
        Application.DoEvents()
        Dim mRows As Integer = 0
        ' Each table is registered under its 1-based position as the source name. With three
        ' tables, "1", "2" and "3" map to Tables(0), Tables(1) and Tables(2), so template fields
        ' must use these names. Fields.Update then refreshes the document with the new data.
        For index = 1 To ds.Tables.Count
            SnapControl1.DataSources.Add(New DataSourceInfo(index.ToString, ds.Tables(index - 1)))
            mRows = ds.Tables(index - 1).Rows.Count
        Next
        SnapControl1.Document.Fields.Update()
    End Sub

    ''' <summary>
    ''' Binds the whole stored DataSet as the document's single data source, unlike the named
    ''' per-table sources that showData_03 registers.
    ''' </summary>
    Private Sub LoadData_03()
        Try
            SnapControl1.Document.DataSource = mDs_03
        Catch ex As Exception
            ShowError(ex, "showData_03", Me, False)
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        '配置功能按钮
        G_Main.addNewfrmReport(Me.Text + "配置", mUIID, True)
    End Sub

    ''' <summary>
    ''' Only administrators see the edit toggle on the bar; for other users it appears only while
    ''' the bars are being customized.
    ''' </summary>
    Private Sub frmReportView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If G_ADMIN = True Then
            BarCheckItem1.Visibility = BarItemVisibility.Always
        Else
            BarCheckItem1.Visibility = BarItemVisibility.OnlyInCustomizing
        End If
        getData_01()
    End Sub

    ''' <summary>
    ''' Flips edit mode and the side panel together, so the two keep whatever pairing they started
    ''' with.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        SnapControl1.ReadOnly = Not SnapControl1.ReadOnly
        panelContainer1.Visible = Not panelContainer1.Visible
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        SnapControl1.ShowPrintPreview()
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Try
            Dim mFileName As String = save_FileDialog("Pdf文件（*.pdf）|*.pdf")
            ' An empty name means the save dialog was cancelled, so nothing is exported.
            If Not mFileName = "" Then
                SnapControl1.ExportToPdf(mFileName)
            End If
        Catch ex As Exception
            ShowError(ex, "BarButtonItem12_ItemClick", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the full chain from getData_01: configuration, template download, buttons and data.
    ''' showData_07 uses this to reload after an action.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        progressPanelMain.Visible = True
        getData_01()
    End Sub

    ''' <summary>
    ''' The query form is created once and cached in the button's Tag. Later clicks reopen the same
    ''' instance with mRefresh False instead of building a new one. A confirmed, non-empty query
    ''' (read from SimpleButton1.Tag) reloads only the data through getData_03, keeping the loaded
    ''' template.
    ''' </summary>
    Private Sub BarButtonItemQuery_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemQuery.ItemClick
        If BarButtonItemQuery.Tag Is Nothing Then
            Dim vfrmAddNew As New frmAddNew
            vfrmAddNew.mRefresh = True
            vfrmAddNew.Text = "数据查询"
            vfrmAddNew.SimpleButton1.Text = "确 定"
            BarButtonItemQuery.Tag = vfrmAddNew
            vfrmAddNew.mfrmReportView = Me
            vfrmAddNew.mType = "query"
            vfrmAddNew.mUIID = mUIID
            vfrmAddNew.ShowDialog()
            If vfrmAddNew.mBooOK Then
                Dim mQuery01 As String = vfrmAddNew.SimpleButton1.Tag.ToString
                If mQuery01 <> "" Then
                    progressPanelMain.Visible = True
                    Application.DoEvents()
                    getData_03(mQuery01)
                End If
            End If
        Else
            Dim vfrmAddNew As frmAddNew = BarButtonItemQuery.Tag
            vfrmAddNew.mRefresh = False
            vfrmAddNew.ShowDialog()
            If vfrmAddNew.mBooOK Then
                Dim mQuery01 As String = vfrmAddNew.SimpleButton1.Tag.ToString
                If mQuery01 <> "" Then
                    progressPanelMain.Visible = True
                    Application.DoEvents()
                    getData_03(mQuery01)
                End If
            End If
        End If
    End Sub

    Private Sub progressPanelMain_DoubleClick(sender As Object, e As EventArgs) Handles progressPanelMain.DoubleClick
        progressPanelMain.Visible = False
    End Sub

    ''' <summary>
    ''' Passes whatever SQL mSqlDo holds at that moment: the data queries after a load, followed by
    ''' any button SQL from showData_04 if the buttons loaded later.
    ''' </summary>
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        G_Main.addNewfrmSql(mSqlDo)
    End Sub
End Class
