' Shows a configured diagram as a read-only dashboard: it loads the page setup for mUIID,
' downloads the diagram template, runs the configured data queries, then writes the values and
' colours into the shapes and containers whose Tag matches each binding row. The work runs as a
' chain. getData_01 starts the setup queries, showData_01 stores them in mDs_01 and starts the
' download, showData_02 and LoadData_02 load the file on a worker thread, getData_03 runs the data
' SQL, and showData_03 and LoadData_03 fill the nodes. Timer1 is switched on at the end of each
' path to close the chain and load the action buttons. The filters (mQuery, mQueryQuick), the
' shared node field dcN and the result sets mDs_01 and mDs_03 carry state between these steps.
Imports DevExpress.XtraDiagram
Imports DevExpress.Diagram.Core
Imports System.Threading
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Public Class frmMainDiagram
    ''' <summary>
    ''' Key for every setup query; each query doubles its apostrophes so the value stays inside the
    ''' SQL literal.
    ''' </summary>
    Public mUIID As String = ""
    Public mFromUIID As String = ""
    ''' <summary>
    ''' Base time for the elapsed-seconds prefix on each progress message; getData_01 and the three
    ''' action buttons reset it.
    ''' </summary>
    Dim mStartTime As Date = Now()
    ''' <summary>
    ''' Setup tables in the order getData_01 builds them: 0 template file, 1 data SQL, 2 node
    ''' bindings, 3 query-field marker, 4 quick queries.
    ''' </summary>
    Dim mDs_01 As DataSet = Nothing   '数据
    Dim mDs_02 As DataSet = Nothing   '数据
    ''' <summary>
    ''' Data result tables; a binding's EDR_SOURCE value n reads table n-1 here.
    ''' </summary>
    Dim mDs_03 As DataSet = Nothing
    ''' <summary>
    ''' Grows each time the query dialog returns a condition; getData_03 puts it in place of
    ''' $G_QUERY.
    ''' </summary>
    Public mQuery As String = "" '查询条件
    ''' <summary>
    ''' Filter text of the chosen quick query, added after mQuery in getData_03.
    ''' </summary>
    Dim mQueryQuick As String = ""
    ''' <summary>
    ''' Index (0 to 2) of the last action button whose row has EBT_DOUBLE_CLICK set to Y; stays -1
    ''' when no row has it.
    ''' </summary>
    Dim mDoubleClick As Integer = -1
    ''' <summary>
    ''' The node LoadData_03 is filling now. It is set on the worker thread and read by SetTextValue
    ''' on the UI thread while the worker waits in Invoke.
    ''' </summary>
    Dim dcN = Nothing
    ''' <summary>
    ''' Put in place of the $PARM$ placeholder in a button's EBT_PARM before OpenBill1 is opened.
    ''' </summary>
    Public mParm As String = "" '传递的参数
    ''' <summary>
    ''' Name of the quick query to preselect. When it is empty, the row flagged BQQ_DEFAULT is used.
    ''' It is also passed on to OpenBill1.
    ''' </summary>
    Public mDefault As String = "" '默认选择的月份
    ''' <summary>
    ''' All SQL run for this page, kept so admins can view it with BarButtonItemSql; getData_03
    ''' resets it and showData_04 appends to it.
    ''' </summary>
    Dim mSqlDo As String = ""
    ''' <summary>
    ''' Shows the design and SQL buttons only to admins, hides grid, rulers and page breaks, then
    ''' starts loading.
    ''' </summary>
    Private Sub frmMainDiagram_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '控制是否可以配置
        If G_ADMIN = True Then
            BarButtonItem5.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemSql.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
        Try
            DiagramControl1.OptionsView.ShowGrid = False
            DiagramControl1.OptionsView.ShowRulers = False
            DiagramControl1.OptionsView.ShowPageBreaks = False

            getData_01()
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub

    ''' <summary>
    ''' First step of the loading chain. It sends five setup queries as one batch to a background
    ''' request, so the form stays responsive while they run.
    ''' </summary>
    Public Sub getData_01()
        ' Restart the timer so the progress text counts from this load.
        mStartTime = Now()
        progressPanelMain.Description = "开始获取当前页面数据配置..."
        ' Lets the progress panel repaint before the request is queued.
        Application.DoEvents()

        Dim sSql As String = ""

        '获得ET_EXCEL_FILE
        Dim sSql1 As String = "SELECT top 1 EF_NAME,EF_IS_INPUT,EF_URL from TNB_EXCEL_FILE where EF_UIID='" + Replace(mUIID, "'", "''") + "' order by EF_CDATE desc"

        '获得
        Dim sSql3 As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & Replace(mUIID, "'", "''") & "'"
        ' Binding rows are ordered by EDR_INDEX, so LoadData_03 applies them in that order and a
        ' later row can overwrite a colour set by an earlier one.
        Dim sSql4 As String = "select * from TNB_DIAGRAM_LOAD where EDR_UIID='" & Replace(mUIID, "'", "''") & "' order by EDR_INDEX "
        '查询条件
        Dim sSql5 As String = "select BQ_UIID from TNB_QUERY where BQ_UIID='" & Replace(mUIID, "'", "''") & "'"
        '快速查询
        Dim sSql6 As String = "SELECT  BQQ_NAME, BQQ_QUERY,  BQQ_DEFAULT FROM TNB_QUERY_QUICK where BQQ_UIID='" & Replace(mUIID, "'", "''") + "' and BQQ_ACTIVE='Y' order by BQQ_INDEX"

        ' Queries are joined with "|", each one followed by a separator. sTab gives each result
        ' its table index 0 to 4, which is the order in which mDs_01 is read by index later.
        Dim sMul As String = sSql1 + "|" + sSql3 + "|" + sSql4 + "|" + sSql5 + "|" + sSql6 + "|"
        ' The batch is tagged mul_sql_frmMainDiagram_01 so the request is tied to this step of the
        ' chain.
        Dim sTab As String = "0|1|2|3|4|"
        Dim ddo As New DatabaseBackDo
        ddo.mType = "mul_sql_frmMainDiagram_01"
        ddo.mForm = Me
        ddo.mSql = sMul
        ddo.mTable = sTab
        ddo.startRunBGSearch()
    End Sub
    '属性相关
    Private Sub BI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            BarButtonItem20.Caption = e.Item.Caption
            mQueryQuick = e.Item.Tag.ToString()
            RadialMenu1.HidePopup()
            progressPanelMain.Visible = True
            showData_01(mDs_01)
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub
    ''' <summary>
    ''' Second step, also used by refresh and the filters. It reuses the cached setup rather than
    ''' querying it again, and starts the template download into a new temp file.
    ''' </summary>
    Public Sub showData_01(ds As DataSet)
        ' The progress panel's Tag is cleared at the start of each load.
        progressPanelMain.Tag = ""
        Try
            ' Kept so refresh, quick-query and query clicks can call this again with the same
            ' setup.
            mDs_01 = ds
            ' Only the newest template row is fetched (top 1 by EF_CDATE). No row means the page
            ' has no template; the user is told and the panel is hidden.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim dr As DataRow = ds.Tables(0).Rows(0)
                ' Cleared here because showData_02 later stores the downloaded file path in it.
                DiagramControl1.Tag = ""

                Dim dr00 As DataRow = ds.Tables(0).Rows(0) '

                '创建目录
                If Directory.Exists(G_PathUserDocument + "Temp\") = False Then
                    Directory.CreateDirectory(G_PathUserDocument + "Temp\")
                End If
                ' A new GUID name per load, so each reload writes its own XML file in the user's
                ' Temp folder.
                Dim sFilename As String = ".xml"
                Dim sFile As String = G_PathUserDocument + "Temp\" + GetNewGUID() + sFilename


                ' Elapsed time, for example 1.5 seconds after getData_01 gives a prefix of
                ' "1.5秒，".
                Dim dt00 As String = (Now() - mStartTime).TotalSeconds.ToString() + "秒，"
                progressPanelMain.Description = dt00 + "获得配置成功，开始下载模板..."
                Application.DoEvents()

                ' The download request takes the local target path in mSql and the template URL
                ' (EF_URL) in mTable.
                Dim ddo As New DatabaseBackDo
                ddo.mType = "downloadfile_frmMainDiagram_02"
                ddo.mForm = Me
                ddo.mSql = sFile
                ddo.mTable = dr00("EF_URL").ToString()
                ddo.startRunBGSearch()

                '处理查询
                If ds.Tables(3).Rows.Count > 0 Then
                    ' Table 3 only shows whether query fields exist for this page; any row makes
                    ' the query button visible.
                    BarButtonItemQuery.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                End If

            Else
                MsgBox("没有发现模板文件,请先进行页面配置！", MsgBoxStyle.Information, "系统提示")
                progressPanelMain.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub
    ''' <summary>
    ''' Receives the local template path and loads it off the UI thread, so the progress panel keeps
    ''' updating while the file is read.
    ''' </summary>
    Public Sub showData_02(sFile As String)
        Try
            Dim dt00 As String = (Now() - mStartTime).TotalSeconds.ToString() + "秒，"
            progressPanelMain.Description = dt00 + "下载模板成功，开始加载模板..."
            Application.DoEvents()

            ' The control's Tag carries the path to LoadData_02, which takes no arguments.
            DiagramControl1.Tag = sFile
            ' Background thread, so it does not keep the process alive if the form closes while
            ' loading.
            Dim thH As Thread = New Thread(AddressOf LoadData_02)
            thH.IsBackground = True
            thH.Start()
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. SetFileOpen moves the load onto the UI thread and waits for it.
    ''' getData_03 is then queued with BeginInvoke because it builds menu items and reads bar
    ''' captions on the UI thread.
    ''' </summary>
    Private Sub LoadData_02()
        Try
            SetFileOpen(DiagramControl1.Tag.ToString())
            BeginInvoke(New MethodInvoker(Sub()
                                              getData_03()
                                          End Sub))
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub
    ''' <summary>
    ''' Delegate with SetFileOpen's signature, used to re-call it through Invoke.
    ''' </summary>
    Private Delegate Sub fileOpen(sFile As String)
    ''' <summary>
    ''' Loads the template into the diagram and locks every top-level shape, container and
    ''' connector, so the page can be viewed and double-clicked but not edited.
    ''' </summary>
    Private Sub SetFileOpen(ByVal sFile As String)
        Try
            ' Called from a worker thread, so it re-enters itself on the UI thread through a
            ' blocking Invoke.
            If DiagramControl1.InvokeRequired Then
                Invoke(New fileOpen(AddressOf SetFileOpen), New String() {sFile})
            Else
                ' Loading replaces the items, so any text, colours or tag suffixes from an earlier
                ' fill are replaced by the file's values.
                DiagramControl1.LoadDocument(sFile)
                '定位到合适的位置
                DiagramControl1.FitToPage()
                ' Grid and rulers are hidden again after loading, since Load set them only once.
                DiagramControl1.OptionsView.ShowGrid = False
                DiagramControl1.OptionsView.ShowRulers = False
                '不能修改
                For Each dc4 As Object In DiagramControl1.Items
                    ' Shapes lose delete, move, copy, rotate, resize and text editing.
                    If TypeOf (dc4) Is DiagramShape Then
                        Dim dcS = DirectCast(dc4, DiagramShape)
                        dcS.CanDelete = False
                        dcS.CanMove = False
                        dcS.CanCopy = False
                        dcS.CanRotate = False
                        dcS.CanResize = False
                        dcS.CanRotate = False
                        dcS.CanEdit = False
                    ElseIf TypeOf (dc4) Is DiagramContainer Then
                        Dim dcS = DirectCast(dc4, DiagramContainer)
                        dcS.CanDelete = False
                        dcS.CanMove = False
                        dcS.CanCopy = False
                        dcS.CanRotate = False
                        dcS.CanResize = False
                        dcS.CanRotate = False
                        dcS.CanEdit = False
                        dcS.ItemsCanAttachConnectorBeginPoint = False
                        dcS.ItemsCanAttachConnectorEndPoint = False
                        dcS.ItemsCanChangeParent = False
                        dcS.ItemsCanCopyWithoutParent = False
                        dcS.ItemsCanDeleteWithoutParent = False
                        dcS.ItemsCanEdit = False
                        dcS.ItemsCanMove = False
                        dcS.ItemsCanResize = False
                        dcS.ItemsCanRotate = False
                        dcS.ItemsCanSelect = False
                        dcS.ItemsCanSnapToOtherItems = False
                        dcS.ItemsCanSnapToThisItem = False
                    ElseIf TypeOf (dc4) Is DiagramConnector Then
                        Dim dcS = DirectCast(dc4, DiagramConnector)
                        dcS.CanDelete = False
                        dcS.CanMove = False
                        dcS.CanCopy = False
                        dcS.CanRotate = False
                        dcS.CanResize = False
                        dcS.CanRotate = False
                        dcS.CanEdit = False
                    End If
                Next
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the data SQL for the current filters and runs it in the background. On the first call
    ''' only, it also fills the quick-query menu and picks its default.
    ''' </summary>
    Private Sub getData_03(Optional sQuery As String = "", Optional sQueryQuick As String = "")
        Try
            ' The dialog conditions (mQuery) go first, then the quick-query filter is added after
            ' the menu is handled.
            sQuery += mQuery  '加上点击或者选择的查询条件
            Try
                '处理快速查询
                If RadialMenu1.Tag Is Nothing Then
                    ' RadialMenu1.Tag is empty only before the first fill. Setting it here makes
                    ' later reloads skip building the menu again, which would add duplicate items.
                    RadialMenu1.Tag = ""
                    If mDs_01.Tables(4).Rows.Count > 0 Then '快速查询
                        For Each dr4 As DataRow In mDs_01.Tables(4).Rows
                            ' One bar button per active quick query, in BQQ_INDEX order, with the
                            ' filter text kept in its Tag.
                            Dim bItem As BarItem = New BarButtonItem(BarManager1, dr4("BQQ_NAME").ToString())
                            bItem.Tag = dr4("BQQ_QUERY").ToString()
                            bItem.ImageOptions.ImageUri.Uri = "Copy;Size16x16"
                            AddHandler bItem.ItemClick, AddressOf BI_ItemClick
                            RadialMenu1.AddItem(bItem)
                            ' A row flagged as default is chosen only when no name is given in
                            ' mDefault; its caption gets the "(默认)" suffix.
                            If dr4("BQQ_DEFAULT").ToString() = "Y" Then
                                If mDefault = "" Then
                                    BarButtonItem20.Caption = dr4("BQQ_NAME").ToString() + " (默认)"
                                    mQueryQuick = bItem.Tag.ToString()
                                    sQueryQuick = mQueryQuick
                                End If
                            End If
                            ' A name match with mDefault wins whatever the flag says. For example,
                            ' with rows A (flagged Y) and B and mDefault "B", the caption becomes
                            ' "B" and B's filter is used; with mDefault "" it becomes "A (默认)".
                            If mDefault = dr4("BQQ_NAME").ToString() Then
                                BarButtonItem20.Caption = dr4("BQQ_NAME").ToString()
                                mQueryQuick = bItem.Tag.ToString()
                                sQueryQuick = mQueryQuick
                            End If
                        Next
                        ' The quick-query button is shown only when the page has quick queries.
                        BarButtonItem20.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    End If
                End If
            Catch ex As Exception
                ' A menu failure is reported without a dialog, and loading goes on with whatever
                ' mQueryQuick already holds.
                ShowError(ex, "", Nothing, False)
            End Try
            ' The filter added here is taken from the field mQueryQuick.
            sQuery += mQueryQuick '快速查询

            '执行查询数据源脚本
            If mDs_01 IsNot Nothing Then
                ' With no data SQL, or no setup at all, the chain jumps to Timer1 so the panel
                ' still closes and buttons still load.
                If mDs_01.Tables(1).Rows.Count > 0 Then
                    Dim sSql As String = ""
                    ' BS_SQL holds "|"-separated entries, each at least "a:b:key". The third part
                    ' is a key looked up with getGlobalValue, and entries without a colon are
                    ' skipped.
                    sSql = mDs_01.Tables(1).Rows(0)("BS_SQL").ToString() '标准的 
                    Dim mySql04 As String = ""
                    Dim mySqlField As String = ""
                    Dim kk As Integer = 0
                    For Each s As String In sSql.Split("|".ToCharArray())
                        If s.IndexOf(":") > -1 Then
                            ' An entry with only one colon has no third part; the exception ends
                            ' this method in the outer catch.
                            Dim s00() As String = s.Split(":".ToCharArray())
                            Dim s01 = getGlobalValue(s00(2), "")
                            ' Every $G_QUERY in the SQL is replaced with the combined filters. For
                            ' example, entries "x:y:K1|x:y:K2" give mySql04 "sqlK1|sqlK2|" and
                            ' table indexes "0|1|".
                            s01 = s01.Replace("$G_QUERY", sQuery)
                            mySql04 += s01 + "|"
                            mySqlField += kk.ToString() + "|"
                            kk += 1
                        End If
                    Next
                    ' Starts the SQL viewer's text again with just the data queries; showData_04
                    ' appends the button queries after it.
                    mSqlDo = mySql04
                    Dim ddo As New DatabaseBackDo
                    ddo.mType = "mul_sql_frmMainDiagram_03"
                    ddo.mForm = Me
                    ddo.mSql = mySql04
                    ddo.mTable = mySqlField
                    ddo.startRunBGSearch()
                Else
                    ' Queued with BeginInvoke so the timer is switched on from the UI thread's
                    ' message loop.
                    BeginInvoke(New MethodInvoker(Sub()
                                                      Timer1.Enabled = True
                                                  End Sub))
                End If
            Else
                BeginInvoke(New MethodInvoker(Sub()
                                                  Timer1.Enabled = True
                                              End Sub))
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the data results and fills the nodes on a worker thread, so the progress panel keeps
    ''' updating during a long fill.
    ''' </summary>
    Public Sub showData_03(ds As DataSet)
        mDs_03 = ds
        Dim dt00 As String = (Now() - mStartTime).TotalSeconds.ToString() + "秒，"
        progressPanelMain.Description = dt00 + "模板加载成功，开始获得填充初始化数据..."
        Application.DoEvents()

        ' Background thread, like the one in showData_02.
        Dim thH As Thread = New Thread(AddressOf LoadData_03)
        thH.IsBackground = True
        thH.Start()
    End Sub
    ''' <summary>
    ''' For each binding row, finds the first top-level shape or container whose Tag equals
    ''' EDR_NODE_TAG and applies up to three sources: a computed value, a text colour and a
    ''' background colour.
    ''' </summary>
    Private Sub LoadData_03()
        Try
            If mDs_01.Tables(2).Rows.Count > 0 Then
                For Each dr4 As DataRow In mDs_01.Tables(2).Rows
                    ' Reset for each row, so a row whose tag matches no node is skipped and does
                    ' not touch the previous node.
                    dcN = Nothing
                    ' The first match ends the search, so if two nodes share a tag, only the first
                    ' one in item order is filled.
                    For Each dc4 As Object In DiagramControl1.Items
                        If TypeOf (dc4) Is DiagramShape Then
                            Dim dcS = DirectCast(dc4, DiagramShape)
                            If dcS.Tag IsNot Nothing Then
                                If dcS.Tag.ToString() = dr4("EDR_NODE_TAG").ToString() Then
                                    dcN = dcS
                                    Exit For
                                End If
                            End If
                        ElseIf TypeOf (dc4) Is DiagramContainer Then
                            Dim dcS = DirectCast(dc4, DiagramContainer)
                            If dcS.Tag IsNot Nothing Then
                                If dcS.Tag.ToString() = dr4("EDR_NODE_TAG").ToString() Then
                                    dcN = dcS
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                    ' A source of 0 turns that step off. A blank or non-numeric source makes CInt
                    ' throw; the catch then stops the remaining rows, but Timer1 is still started
                    ' below.
                    If dcN IsNot Nothing Then
                        If CInt(dr4("EDR_SOURCE_01").ToString()) > 0 Then
                            ' Builds the node value from table EDR_SOURCE_01 minus 1, using
                            ' EDR_DATA_DOWITH as the mode (1 count, 2 first field value, 0 or 3
                            ' sum) and EDR_SELECT_01 as the row filter.
                            Dim s01 = getSumResultNew(mDs_03, CInt(dr4("EDR_SOURCE_01").ToString()) - 1, dr4("EDR_DATA_DOWITH").ToString(), dr4("EDR_SELECT_01").ToString(), dr4("EDR_RETURN_FIELD_NAME").ToString())
                            ' The message is tag|value|||mode|. It splits into 6 parts: index 1 is
                            ' the value, 2 and 3 are empty colours, 4 is the mode and 5 is empty.
                            SetTextValue(dr4("EDR_NODE_TAG").ToString() + "|" + s01 + "|||" + dr4("EDR_DATA_DOWITH").ToString() + "|")
                        End If
                        If CInt(dr4("EDR_SOURCE_02").ToString()) > 0 Then
                            ' Source 2 only tests whether a matching cell exists. The result picks
                            ' the empty or non-empty colour and sends it as the text colour at
                            ' index 2 of the message.
                            Dim s01 = getSelectResult(mDs_03, CInt(dr4("EDR_SOURCE_02").ToString()) - 1, dr4("EDR_SELECT_02").ToString())
                            ' An empty colour column means no colour for that case.
                            If dr4("EDR_EMPTY_COLOR_02").ToString() <> "" Then
                                If s01.Trim() = "" Then
                                    SetTextValue(dr4("EDR_NODE_TAG").ToString() + "|" + "" + "|" + dr4("EDR_EMPTY_COLOR_02").ToString() + "||")
                                End If
                            End If
                            If dr4("EDR_NOEMPTY_COLOR_02").ToString() <> "" Then
                                If s01.Trim() <> "" Then
                                    SetTextValue(dr4("EDR_NODE_TAG").ToString() + "|" + "" + "|" + dr4("EDR_NOEMPTY_COLOR_02").ToString() + "||")
                                End If
                            End If
                        End If
                        If CInt(dr4("EDR_SOURCE_03").ToString()) > 0 Then
                            ' Source 3 works like source 2, but its colour goes to index 3, the
                            ' background colour.
                            Dim s01 = getSelectResult(mDs_03, CInt(dr4("EDR_SOURCE_03").ToString()) - 1, dr4("EDR_SELECT_03").ToString())
                            If dr4("EDR_EMPTY_COLOR_03").ToString() <> "" Then
                                If s01.Trim() = "" Then
                                    SetTextValue(dr4("EDR_NODE_TAG").ToString() + "|" + "" + "|" + "|" + dr4("EDR_EMPTY_COLOR_03").ToString() + "|")
                                End If
                            End If
                            If dr4("EDR_NOEMPTY_COLOR_03").ToString() <> "" Then
                                If s01.Trim() <> "" Then
                                    SetTextValue(dr4("EDR_NODE_TAG").ToString() + "|" + "" + "|" + "|" + dr4("EDR_NOEMPTY_COLOR_03").ToString() + "|")
                                End If
                            End If
                        End If
                    End If
                    ' Pumps messages between rows.
                    Application.DoEvents()
                Next
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

        ' Placed outside the Try, so the buttons are loaded and the panel closes even when a row
        ' fails.
        BeginInvoke(New MethodInvoker(Sub()
                                          Timer1.Enabled = True
                                      End Sub))
    End Sub

    ''' <summary>
    ''' Delegate with SetTextValue's signature, used to re-call it through Invoke.
    ''' </summary>
    Private Delegate Sub setValue(sFile As String)
    ''' <summary>
    ''' Applies one "tag|value|fore|back|mode|extra" message to dcN. Empty parts are left unchanged.
    ''' It must run on the UI thread, so calls from the worker go through a blocking Invoke.
    ''' </summary>
    Private Sub SetTextValue(ByVal sFile As String)
        If DiagramControl1.InvokeRequired Then
            Invoke(New setValue(AddressOf SetTextValue), New String() {sFile})
        Else
            ' Parts 0 to 4 always exist in the messages LoadData_03 builds. Part 5 is read only
            ' when part 4 is set, and only the value message, which has 6 parts, sets it.
            Dim sFiles() As String = sFile.Split("|".ToCharArray())

            ' A Tag match is only searched among shapes and containers, so dcN is one of these two
            ' or Nothing.
            If TypeOf (dcN) Is DiagramShape Then
                Dim dcNS = DirectCast(dcN, DiagramShape)
                If sFiles(1) <> "" Then
                    ' With mode "1" (a count) the number is shown as it is. Other numbers get two
                    ' decimals, so "12.5" is shown as "12.50" and "3" with mode 1 stays "3".
                    If IsNumeric(sFiles(1)) Then
                        If sFiles(4) = "1" Then
                            dcNS.Content = sFiles(1)
                        Else
                            dcNS.Content = Format(CType(sFiles(1), System.Double), "0.00")
                        End If

                    Else
                        dcNS.Content = sFiles(1)
                    End If
                End If
                If sFiles(2) <> "" Then
                    ' A colour with a comma is read as R,G,B, so "255,0,0" gives pure red.
                    ' Anything else is looked up as a known colour name such as "Red".
                    If sFiles(2).IndexOf(",") > -1 Then
                        Dim ss() As String = sFiles(2).Split(",".ToCharArray())
                        dcNS.Appearance.ForeColor = Color.FromArgb(CInt(ss(0)), CInt(ss(1)), CInt(ss(2)))
                    Else
                        dcNS.Appearance.ForeColor = Color.FromName(sFiles(2))
                    End If
                End If
                If sFiles(3) <> "" Then
                    If sFiles(3).IndexOf(",") > -1 Then
                        Dim ss() As String = sFiles(3).Split(",".ToCharArray())
                        dcNS.Appearance.BackColor = Color.FromArgb(CInt(ss(0)), CInt(ss(1)), CInt(ss(2)))
                    Else
                        dcNS.Appearance.BackColor = Color.FromName(sFiles(3))
                    End If
                End If
                If sFiles(4) <> "" Then
                    ' Adds the mode to the tag, for example "N01" becomes "N01|1|". The
                    ' double-click handler cuts everything after the first "|" to get back "N01".
                    dcNS.Tag = dcNS.Tag.ToString() + "|" + sFiles(4) + "|" + sFiles(5)
                End If
            ElseIf TypeOf (dcN) Is DiagramContainer Then
                Dim dcNS = DirectCast(dcN, DiagramContainer)
                If sFiles(1) <> "" Then
                    ' A container shows the value on a new line under its header, in parentheses,
                    ' and its header font becomes bold and red. A colour part in a later message
                    ' can still change the red.
                    dcNS.Header = dcNS.Header + vbCrLf + "(" + sFiles(1) + ")"
                    Dim f As Font = New Font(dcNS.Appearance.Font, FontStyle.Bold)
                    dcNS.Appearance.Font = f
                    dcNS.Appearance.ForeColor = Color.Red
                End If
                If sFiles(2) <> "" Then
                    If sFiles(2).IndexOf(",") > -1 Then
                        Dim ss() As String = sFiles(2).Split(",".ToCharArray())
                        dcNS.Appearance.ForeColor = Color.FromArgb(CInt(ss(0)), CInt(ss(1)), CInt(ss(2)))
                    Else
                        dcNS.Appearance.ForeColor = Color.FromName(sFiles(2))
                    End If
                End If
                If sFiles(3) <> "" Then
                    If sFiles(3).IndexOf(",") > -1 Then
                        Dim ss() As String = sFiles(3).Split(",".ToCharArray())
                        dcNS.Appearance.BackColor = Color.FromArgb(CInt(ss(0)), CInt(ss(1)), CInt(ss(2)))
                    Else
                        dcNS.Appearance.BackColor = Color.FromName(sFiles(3))
                    End If
                End If
                If sFiles(4) <> "" Then
                    dcNS.Tag = dcNS.Tag.ToString() + "|" + sFiles(4) + "|" + sFiles(5)
                End If
            End If
        End If
    End Sub

    '取出数字
    Private Function getSelectResult(ds As DataSet, iTable As Integer, sQuery As String) As String
        Dim sResult As String = ""
        Try
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                sResult = ds.Tables(iTable).Select(sQuery)(0)(0).ToString()
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        Return sResult
    End Function
    ''' <summary>
    ''' Reduces the rows of one table that match sQuery to a single string, following iType. Bill_ID
    ''' collects row ids, and sReField counts only the first row for each of its values. Callers
    ''' here pass neither, nor booInt, so the plain paths run.
    ''' </summary>
    Private Function getSumResultNew(ds As DataSet, iTable As Integer, iType As String, sQuery As String, ByRef sField As String, Optional ByRef Bill_ID As String = "", Optional sReField As String = "", Optional booInt As Boolean = False) As String
        Dim sResult As String = ""
        Dim iCount As Double = 0
        Dim sID As String = ""
        Dim sReField0 As String = ""
        Try
            ' No matching row leaves iCount at 0, so a count or sum returns "0", while mode "2"
            ' returns "".
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                Select Case iType
                    ' Mode 1 counts the matching rows.
                    Case "1" '个数
                        For Each dr In ds.Tables(iTable).Select(sQuery)
                            iCount += 1
                        Next
                    ' Mode 2 returns the sField value of the first matching row at once and skips
                    ' the formatting below.
                    Case "2"
                        For Each dr In ds.Tables(iTable).Select(sQuery)
                            Return dr(sField).ToString()
                        Next
                    Case Else
                        ' Other modes add up the numeric sField values and skip text ones. For
                        ' example, rows 2, 3.5 and "x" give 5.5.
                        If sReField = "" Then
                            For Each dr In ds.Tables(iTable).Select(sQuery)
                                If IsNumeric(dr(sField).ToString()) Then
                                    iCount += dr(sField).ToString()
                                    Try
                                        If Bill_ID <> "" Then
                                            If sID.IndexOf("'" + dr(Bill_ID).ToString() + "|") = -1 Then
                                                sID += dr(Bill_ID).ToString() + "|"
                                            End If
                                        End If
                                    Catch er As Exception

                                    End Try
                                End If
                            Next
                        Else
                            ' With sReField, only the first row for each sReField value is added.
                            ' For example, rows (A,2), (A,2) and (B,3) give 5, not 7. The list is
                            ' "|"-separated.
                            For Each dr In ds.Tables(iTable).Select(sQuery)
                                If sReField0.IndexOf(dr(sReField).ToString() + "|") = -1 Then
                                    sReField0 += dr(sReField).ToString() + "|"
                                    If IsNumeric(dr(sField).ToString()) Then
                                        iCount += dr(sField).ToString()
                                        Try
                                            If Bill_ID <> "" Then
                                                sID += dr(Bill_ID).ToString() + "|"
                                            End If
                                        Catch er As Exception

                                        End Try
                                    End If
                                End If
                            Next
                        End If
                End Select
            Else
                ' Bill_ID is ByRef, so the caller gets it back cleared when nothing matches.
                Bill_ID = ""
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        If sID <> "" Then
            ' Returns the collected ids through the ByRef argument, or "" if none.
            Bill_ID = sID
        Else
            Bill_ID = ""
        End If

        ' booInt rounds the total to a whole number.
        If booInt = True Then
            sResult = CInt(iCount).ToString()
        Else
            ' Only modes 0, 3 and 1 produce text here. Any other mode that reaches this point
            ' returns "".
            If iType = "3" Or iType = "0" Then
                sResult = iCount.ToString()
                If IsNumeric(sResult) Then
                    sResult = Double.Parse(iCount.ToString, System.Globalization.NumberStyles.Number).ToString
                End If
            ElseIf iType = "1" Then
                sResult = iCount.ToString()
            End If
        End If

        Return sResult
    End Function

    ''' <summary>
    ''' Admin-only: opens the designer for this page, titled with this form's caption plus "(配置)".
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        G_Main.addNewfrmMainDiagramDesign(Me.Text + "(配置)", mUIID, False, "", Nothing)
    End Sub

    ''' <summary>
    ''' Reloads from the cached setup. It downloads the template again and reruns the data SQL with
    ''' the current filters, but does not query the setup tables again.
    ''' </summary>
    Private Sub BarButtonItemRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        progressPanelMain.Visible = True
        Application.DoEvents()
        showData_01(mDs_01)
    End Sub

    ''' <summary>
    ''' A double-click on a tagged shape or container opens its configured target in OpenBill1, if
    ''' the role check passes and no lock rule applies. Both branches follow the same steps.
    ''' </summary>
    Private Sub DiagramControl1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DiagramControl1.MouseDoubleClick
        Try
            ' Read after the double-click has selected the item under the cursor; the selection is
            ' cleared at the end so the next double-click starts fresh.
            Dim pitem As DiagramItem = DiagramControl1.PrimarySelection
            ' Connectors are accepted but do nothing.
            If TypeOf pitem Is DiagramConnector Then
                Dim pconn As DiagramConnector = pitem

            ElseIf TypeOf pitem Is DiagramShape Then
                Dim pShape As DiagramShape = pitem

                If (pShape.Tag IsNot Nothing) Then
                    If pShape.Tag.ToString().Trim() <> "" Then
                        Dim sOpenData As String = ""
                        Dim sSPC As String = ""
                        Dim mBooLock As Boolean = False
                        Dim mRole As String = ""


                        Dim mNodeTag As String = pShape.Tag.ToString()
                        Dim mNodeTag0 As String = ""
                        ' Removes the "|mode|" suffix added by SetTextValue, so the base tag
                        ' matches EDR_NODE_TAG again.
                        If mNodeTag.Contains("|") Then
                            mNodeTag0 = mNodeTag.Split("|".ToCharArray())(0)
                        Else
                            mNodeTag0 = mNodeTag
                        End If
                        ' The first binding row with a non-empty EDR_OPEN_UIID gives the target
                        ' page, its row filter and the role needed.
                        For Each dr00 As DataRow In mDs_01.Tables(2).Select("EDR_NODE_TAG='" + mNodeTag0 + "' and EDR_OPEN_UIID<>''")
                            sOpenData = dr00("EDR_OPEN_UIID").ToString()
                            sSPC = dr00("EDR_OPEN_SELECT").ToString()
                            mRole = dr00("EDR_ROLE_ID").ToString()
                            Exit For
                        Next

                        ' With a role set, the user must have a ROLEU_ROLE row for it in G_Main's
                        ' role table 2; otherwise a message is shown and nothing opens.
                        If mRole <> "" Then
                            Dim drMul As DataRow() = G_Main.M_Ds_Role.Tables(2).Select("ROLEU_ROLE='" + mRole + "'")
                            If drMul.Length = 0 Then
                                XtraMessageBox.Show("当前角色没有权限！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        End If

                        ' Lock rules are checked only when there is a target. They run in
                        ' EDR_INDEX order and the last rule to fire wins.
                        If sOpenData <> "" Then '可以打开
                            '判断锁定数据
                            For Each dr00 As DataRow In mDs_01.Tables(2).Select("EDR_NODE_TAG='" + mNodeTag0 + "' and EDR_LOCK_SOURCE>0", "EDR_INDEX Asc")
                                'EDR_LOCK_SOURCE
                                If CInt(dr00("EDR_LOCK_SOURCE").ToString()) > 0 Then
                                    ' The lock cell is taken from table EDR_LOCK_SOURCE minus 1
                                    ' using EDR_LOCK_SELECT.
                                    Dim s01 As String = getSelectResult(mDs_03, CInt(dr00("EDR_LOCK_SOURCE").ToString()) - 1, dr00("EDR_LOCK_SELECT").ToString())
                                    ' LOCK_EMPTY 1 locks when the cell is empty and 2 unlocks
                                    ' then. For example, rule one with 1 and rule two with 2 on an
                                    ' empty cell leave the node unlocked.
                                    If CInt(dr00("EDR_LOCK_EMPTY").ToString()) > 0 Then
                                        '为空
                                        If CInt(dr00("EDR_LOCK_EMPTY").ToString()) = 1 Then
                                            If s01.Trim() = "" Then
                                                mBooLock = True
                                            End If
                                        ElseIf CInt(dr00("EDR_LOCK_EMPTY").ToString()) = 2 Then
                                            '取反
                                            If s01.Trim() = "" Then
                                                mBooLock = False
                                            End If
                                        End If
                                    End If
                                    ' LOCK_NOEMPTY works the same way for a non-empty cell: 1
                                    ' locks and 2 unlocks.
                                    If CInt(dr00("EDR_LOCK_NOEMPTY").ToString()) > 0 Then
                                        '不为空
                                        If CInt(dr00("EDR_LOCK_NOEMPTY").ToString()) = 1 Then
                                            If s01.Trim() <> "" Then
                                                mBooLock = True
                                            End If
                                        ElseIf CInt(dr00("EDR_LOCK_NOEMPTY").ToString()) = 2 Then
                                            '取反
                                            If s01.Trim() <> "" Then
                                                mBooLock = False
                                            End If
                                        End If
                                        Dim sId As String = dr00("EDR_ID").ToString()
                                    End If
                                End If
                            Next
                        End If

                        ' Opens whenever no rule set the lock, including when no target was found.
                        ' The quick-query caption is passed on as the period.
                        If mBooLock = False Then
                            OpenBill1.Visible = True
                            Application.DoEvents()
                            OpenBill1.mOpenBill = OpenBill1
                            OpenBill1.getData("", sOpenData, OpenBill1, "", sSPC, BarButtonItem20.Caption, False, "", "")
                        End If
                    End If

                End If

            ElseIf TypeOf pitem Is DiagramContainer Then
                ' Same steps as the shape branch, for containers.
                Dim pContainer As DiagramContainer = pitem
                If (pContainer.Tag IsNot Nothing) Then
                    If pContainer.Tag.ToString().Trim() <> "" Then
                        Dim sOpenData As String = ""
                        Dim sSPC As String = ""
                        Dim mBooLock As Boolean = False
                        Dim mRole As String = ""


                        Dim mNodeTag As String = pContainer.Tag.ToString()
                        Dim mNodeTag0 As String = ""
                        If mNodeTag.Contains("|") Then
                            mNodeTag0 = mNodeTag.Split("|".ToCharArray())(0)
                        Else
                            mNodeTag0 = mNodeTag
                        End If
                        For Each dr00 As DataRow In mDs_01.Tables(2).Select("EDR_NODE_TAG='" + mNodeTag0 + "' and EDR_OPEN_UIID<>''")
                            sOpenData = dr00("EDR_OPEN_UIID").ToString()
                            sSPC = dr00("EDR_OPEN_SELECT").ToString()
                            mRole = dr00("EDR_ROLE_ID").ToString()
                            Exit For
                        Next

                        If mRole <> "" Then
                            Dim drMul As DataRow() = G_Main.M_Ds_Role.Tables(2).Select("ROLEU_ROLE='" + mRole + "'")
                            If drMul.Length = 0 Then
                                XtraMessageBox.Show("当前角色没有权限！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            End If
                        End If

                        If sOpenData <> "" Then '可以打开
                            '判断锁定数据
                            For Each dr00 As DataRow In mDs_01.Tables(2).Select("EDR_NODE_TAG='" + mNodeTag0 + "' and EDR_LOCK_SOURCE>0", "EDR_INDEX Asc")
                                'EDR_LOCK_SOURCE
                                If CInt(dr00("EDR_LOCK_SOURCE").ToString()) > 0 Then
                                    Dim s01 As String = getSelectResult(mDs_03, CInt(dr00("EDR_LOCK_SOURCE").ToString()) - 1, dr00("EDR_LOCK_SELECT").ToString())
                                    If CInt(dr00("EDR_LOCK_EMPTY").ToString()) > 0 Then
                                        '为空
                                        If CInt(dr00("EDR_LOCK_EMPTY").ToString()) = 1 Then
                                            If s01.Trim() = "" Then
                                                mBooLock = True
                                            End If
                                        ElseIf CInt(dr00("EDR_LOCK_EMPTY").ToString()) = 2 Then
                                            '取反
                                            If s01.Trim() = "" Then
                                                mBooLock = False
                                            End If
                                        End If
                                    End If
                                    If CInt(dr00("EDR_LOCK_NOEMPTY").ToString()) > 0 Then
                                        '不为空
                                        If CInt(dr00("EDR_LOCK_NOEMPTY").ToString()) = 1 Then
                                            If s01.Trim() <> "" Then
                                                mBooLock = True
                                            End If
                                        ElseIf CInt(dr00("EDR_LOCK_NOEMPTY").ToString()) = 2 Then
                                            '取反
                                            If s01.Trim() <> "" Then
                                                mBooLock = False
                                            End If
                                        End If
                                        Dim sId As String = dr00("EDR_ID").ToString()
                                    End If
                                End If
                            Next
                        End If

                        If mBooLock = False Then
                            OpenBill1.Visible = True
                            Application.DoEvents()
                            OpenBill1.mOpenBill = OpenBill1
                            OpenBill1.getData("", sOpenData, OpenBill1, "", sSPC, BarButtonItem20.Caption, False, "", "")
                        End If
                    End If
                End If
            Else
                ' Shown when nothing diagram-like is selected, for example a double-click on empty
                ' canvas.
                XtraMessageBox.Show("没有双击到图标，呵呵，再来一次！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            ShowError(ex, "DiagramControl1_MouseDoubleClick", Me, False)
        End Try
        ' Runs even after an error, so a failed double-click leaves no item selected.
        DiagramControl1.ClearSelection()
    End Sub
    ''' <summary>
    ''' Lets the user hide the progress panel by double-clicking it.
    ''' </summary>
    Private Sub progressPanelMain_DoubleClick(sender As Object, e As EventArgs) Handles progressPanelMain.DoubleClick
        progressPanelMain.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the quick-query radial menu where the cursor is.
    ''' </summary>
    Private Sub BarButtonItem20_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        RadialMenu1.ShowPopup(Cursor.Position)
    End Sub

    ''' <summary>
    ''' Shared handler for the seven period buttons. It puts the period name on BarButtonItem20,
    ''' reloads the page, and shows the period as text in BarStaticItem1.
    ''' </summary>
    Private Sub BarButtonItem29_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem29.ItemClick, BarButtonItem30.ItemClick, BarButtonItem31.ItemClick, BarButtonItem32.ItemClick, BarButtonItem33.ItemClick, BarButtonItem34.ItemClick, BarButtonItem35.ItemClick
        Dim BI As BarButtonItem = e.Item
        BarButtonItem20.Caption = BI.Caption
        ' Only the caption changes; mQueryQuick keeps its value. The caption itself is what
        ' double-click passes to OpenBill1.
        showData_01(mDs_01)
        RadialMenu1.HidePopup()

        ' Month periods show year and month, and year periods show only the year, counted from the
        ' current date. "所有" (all) leaves the label as it is.
        Select Case BarButtonItem20.Caption
            Case "上个月"
                BarStaticItem1.Caption = Format(Now().AddMonths(-1), "yyyy年MM月")
            Case "本月"
                BarStaticItem1.Caption = Format(Now(), "yyyy年MM月")
            Case "下个月"
                BarStaticItem1.Caption = Format(Now().AddMonths(1), "yyyy年MM月")
            Case "本年"
                BarStaticItem1.Caption = Format(Now(), "yyyy年")
            Case "上一年"
                BarStaticItem1.Caption = Format(Now().AddYears(-1), "yyyy年")
            Case "下一年"
                BarStaticItem1.Caption = Format(Now().AddYears(1), "yyyy年")
            Case "所有"

        End Select

    End Sub
    ''' <summary>
    ''' Picks a project in a modal frmMainData tree, opened on a fixed page id with only leaf nodes
    ''' allowed. On OK the project id goes into the button's Tag and its name into the Caption;
    ''' column names are resolved with f.getLangName.
    ''' </summary>
    Private Sub BarButtonItemProject_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemProject.ItemClick
        Try
            Dim f As New frmMainData
            f.Text = "选择项目"
            f.mUIID = "1ecc004ea3be4412823aaec10b59102d"
            f.mOpenType = "new_value"
            f.Width = 960
            f.Height = 580
            f.mBooDialog = True
            f.mBooLeaf = True
            f.ShowDialog()
            If f.mBooOK = True Then
                BarButtonItemProject.Tag = f.TreeList1.FocusedNode.GetValue(f.getLangName(f.mDsData_01.Tables(1), "PROJECT_ID")).ToString()
                BarButtonItemProject.Caption = f.TreeList1.FocusedNode.GetDisplayText(f.getLangName(f.mDsData_01.Tables(1), "PROJECT_NAME"))
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Last step of the loading chain. It fires once, since it turns itself off first, then hides
    ''' the progress panel and loads this page's active action buttons in EBT_INDEX order.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        progressPanelMain.Visible = False

        Dim sSql1 As String = ""
        sSql1 = "select * from TNB_BUTTON where EBT_UIID='" + Replace(mUIID, "'", "''") + "' and EBT_ACTIVE='Y' order by EBT_INDEX"
        Dim ddo As New DatabaseBackDo
        ddo.mType = "single_sql_frmMainDiagram_04"
        ddo.mForm = Me
        ddo.mSql = sSql1
        ddo.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Maps up to the first three button rows onto BarButtonItemDo1 to Do3; later rows are ignored
    ''' because of the Exit For in case 2. Each row is kept in the button's Tag for its click
    ''' handler.
    ''' </summary>
    Public Sub showData_04(ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Dim ll = 0
                For Each dr As DataRow In ds.Tables(0).Rows
                    Select Case ll
                        Case 0
                            BarButtonItemDo1.Caption = dr("EBT_NAME").ToString()
                            BarButtonItemDo1.Tag = dr
                            ' Records which button is flagged for double-click; if several rows
                            ' are flagged, the last one wins.
                            If dr("EBT_DOUBLE_CLICK").ToString().ToUpper() = "Y" Then
                                mDoubleClick = 0
                            End If
                            ' EBT_ALIGN 1 moves the button to the left of the bar.
                            If dr("EBT_ALIGN").ToString() = "1" Then
                                BarButtonItemDo1.Alignment = BarItemLinkAlignment.Left
                            End If
                            ' If EBT_SP_SHOW is set, its SQL (in upper case) runs as a background
                            ' request tied to the button object, and the button is not made
                            ' visible here. Without it, the button is shown at once.
                            If dr("EBT_SP_SHOW").ToString().Trim() <> "" Then
                                Dim sSql As String = dr("EBT_SP_SHOW").ToString().ToUpper()
                                ' Added to the SQL viewer text with blank lines between queries.
                                mSqlDo += sSql + vbCrLf + vbCrLf
                                Dim ddo As New DatabaseBackDo
                                ddo.mType = "single_sql_BarButtonItem"
                                ddo.mObject = BarButtonItemDo1
                                ddo.mSql = sSql
                                ddo.startRunBGSearch()
                            Else
                                BarButtonItemDo1.Visibility = BarItemVisibility.Always
                            End If
                        ' Same mapping for the second row.
                        Case 1
                            BarButtonItemDo2.Caption = dr("EBT_NAME").ToString()
                            BarButtonItemDo2.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString().ToUpper() = "Y" Then
                                mDoubleClick = 1
                            End If
                            If dr("EBT_ALIGN").ToString() = "1" Then
                                BarButtonItemDo2.Alignment = BarItemLinkAlignment.Left
                            End If
                            If dr("EBT_SP_SHOW").ToString().Trim() <> "" Then
                                Dim sSql As String = dr("EBT_SP_SHOW").ToString().ToUpper()
                                mSqlDo += sSql + vbCrLf + vbCrLf
                                Dim ddo As New DatabaseBackDo
                                ddo.mType = "single_sql_BarButtonItem"
                                ddo.mObject = BarButtonItemDo2
                                ddo.mSql = sSql
                                ddo.startRunBGSearch()
                            Else
                                BarButtonItemDo2.Visibility = BarItemVisibility.Always
                            End If
                        ' Same mapping for the third row, then the loop stops.
                        Case 2
                            BarButtonItemDo3.Caption = dr("EBT_NAME").ToString()
                            BarButtonItemDo3.Tag = dr
                            If dr("EBT_DOUBLE_CLICK").ToString().ToUpper() = "Y" Then
                                mDoubleClick = 2
                            End If
                            If dr("EBT_ALIGN").ToString() = "1" Then
                                BarButtonItemDo3.Alignment = BarItemLinkAlignment.Left
                            End If
                            If dr("EBT_SP_SHOW").ToString().Trim() <> "" Then
                                Dim sSql As String = dr("EBT_SP_SHOW").ToString().ToUpper()
                                mSqlDo += sSql + vbCrLf + vbCrLf
                                Dim ddo As New DatabaseBackDo
                                ddo.mType = "single_sql_BarButtonItem"
                                ddo.mObject = BarButtonItemDo3
                                ddo.mSql = sSql
                                ddo.startRunBGSearch()
                            Else
                                BarButtonItemDo3.Visibility = BarItemVisibility.Always
                            End If
                            Exit For
                    End Select
                    ll += 1
                Next

            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub
    ''' <summary>
    ''' Click on action button 1. If EBT_DC_TIPS is Y, the user is asked first. Unless EBT_END_TYPE
    ''' is 1 (the add dialog), the progress timer is reset and the panel shown; then showData_07
    ''' runs with no procedure result.
    ''' </summary>
    Public Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDo1.ItemClick
        Try
            Dim drTag As DataRow = BarButtonItemDo1.Tag
            If drTag("EBT_DC_TIPS").ToString() = "Y" Then
                If XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString() = "No" Then
                    Exit Sub
                End If
            End If
            If drTag("EBT_END_TYPE").ToString() <> "1" Then
                mStartTime = Now()
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If

            showData_07(drTag, Nothing)
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same as button 1, for the row in BarButtonItemDo2.Tag.
    ''' </summary>
    Public Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDo2.ItemClick

        Try
            Dim drTag As DataRow = BarButtonItemDo2.Tag
            If drTag("EBT_DC_TIPS").ToString() = "Y" Then
                If XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString() = "No" Then
                    Exit Sub
                End If
            End If
            If drTag("EBT_END_TYPE").ToString() <> "1" Then
                mStartTime = Now()
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If
            showData_07(drTag, Nothing)
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try

    End Sub
    ''' <summary>
    ''' Same as button 1, for the row in BarButtonItemDo3.Tag.
    ''' </summary>
    Public Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDo3.ItemClick
        Try
            Dim drTag As DataRow = BarButtonItemDo3.Tag
            If drTag("EBT_DC_TIPS").ToString() = "Y" Then
                If XtraMessageBox.Show("请确定要继续当前的操作吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question).ToString() = "No" Then
                    Exit Sub
                End If
            End If
            If drTag("EBT_END_TYPE").ToString() <> "1" Then
                mStartTime = Now()
                progressPanelMain.Description = "执行存储过程配置01..."
                progressPanelMain.Visible = True
                Application.DoEvents()
            End If
            showData_07(drTag, Nothing)
        Catch ex As Exception
            ShowError(ex, "", Me, True)
        End Try

    End Sub

    '执行操作，处理按钮动作
    Public Sub showData_07(drTag As DataRow, ds As DataSet)
        Dim dt00 As String = (Now() - mStartTime).TotalSeconds.ToString() + "秒，"
        progressPanelMain.Description = dt00 + "开始处理提交数据..."
        Application.DoEvents()

        Try
            ' Stays True unless the procedure message carries $nopass$.
            Dim boo00 As Boolean = True
            '用户写的存储过程
            If ds IsNot Nothing Then

                ' The message is tested and shown in lower case. For example, "$NOPASS$Stock
                ' short" shows "stock short" and stops the action, "$pass$" shows its text and
                ' goes on, and plain text is shown and the action goes on.
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim sTexts As String = ds.Tables(0).Rows(0)(0).ToString().Trim()
                    If sTexts.ToLower().IndexOf("$pass$") > -1 Then
                        MsgBox(sTexts.ToLower().Replace("$pass$", ""), MsgBoxStyle.Information, "系统提示")

                    ElseIf sTexts.ToLower().IndexOf("$nopass$") > -1 Then
                        MsgBox(sTexts.ToLower().Replace("$nopass$", ""), MsgBoxStyle.Information, "系统提示")
                        boo00 = False
                    ElseIf sTexts <> "" Then
                        MsgBox(sTexts, MsgBoxStyle.Information, "系统提示")
                    End If
                End If

            End If

            If boo00 = True Then
                '0 继续 1 新增 2 调转（如：编码规则，配置_架构） 3 刷新
                Select Case drTag("EBT_ENDDO").ToString()
                    ' 0 closes the form after confirming the action is done.
                    Case "0"
                        MsgBox("执行完成！", MsgBoxStyle.Information, "系统提示")
                        Me.Close()
                    Case "1"
                        ' EBT_END_TYPE 1 opens a modal add form for EBT_END_UIID, and the page
                        ' refreshes if it returns OK.
                        If drTag("EBT_END_TYPE").ToString() = "1" Then
                            '新增界面，检查是否新增
                            Dim dd0 As New frmAddNew()
                            dd0.mUIID = drTag("EBT_END_UIID").ToString()
                            dd0.mDefaultValues = ""
                            dd0.mDefaultQuerys = ""
                            dd0.ShowDialog()
                            If dd0.mBooOK Then '刷新
                                BarButtonItemRefresh_ItemClick(Nothing, Nothing)
                            End If
                        Else
                            Dim sSelect As String = drTag("EBT_END_SELECT").ToString()
                            Dim sField As String = ""
                            OpenBill1.Visible = True
                            OpenBill1.mUIID = mUIID

                            '是否有参数
                            Dim sParms As String = ""
                            ' The parameter string is made upper case first so "$parm$" and
                            ' "$PARM$" both match. For example, "id=$parm$" becomes "ID=" followed
                            ' by mParm as it is.
                            If drTag("EBT_PARM").ToString().Trim() <> "" Then
                                sParms = drTag("EBT_PARM").ToString().ToUpper()
                                sParms = sParms.Replace("$parm$".ToUpper(), mParm)
                            End If

                            Application.DoEvents()
                            OpenBill1.mfrm = Me
                            OpenBill1.mOpenBill = OpenBill1
                            ' EBT_END_OPEN "N" opens with no size; otherwise EBT_END_SIZE is
                            ' passed. In both cases OpenBill1 gets this form, the target page, the
                            ' filter and mDefault.
                            If drTag("EBT_END_OPEN").ToString() = "N" Then
                                OpenBill1.mfrmMainDiagram = Me
                                OpenBill1.getData(sParms, drTag("EBT_END_UIID").ToString(), OpenBill1, "", sSelect, mDefault, False, "", drTag("EBT_NAME").ToString())
                            Else
                                OpenBill1.mfrmMainDiagram = Me
                                OpenBill1.getData(sParms, drTag("EBT_END_UIID").ToString(), OpenBill1, "", sSelect, mDefault, False, drTag("EBT_END_SIZE").ToString(), drTag("EBT_NAME").ToString())
                            End If

                        End If
                    ' Same steps as case 1.
                    Case "2"
                        If drTag("EBT_END_TYPE").ToString() = "1" Then
                            '新增界面，检查是否新增
                            Dim dd0 As New frmAddNew()
                            dd0.mUIID = drTag("EBT_END_UIID").ToString()
                            dd0.mDefaultValues = ""
                            dd0.mDefaultQuerys = ""
                            dd0.ShowDialog()
                            If dd0.mBooOK Then '刷新
                                BarButtonItemRefresh_ItemClick(Nothing, Nothing)
                            End If
                        Else
                            Dim sSelect As String = drTag("EBT_END_SELECT").ToString()
                            OpenBill1.Visible = True
                            OpenBill1.mUIID = mUIID
                            '是否有参数
                            Dim sParms As String = ""
                            If drTag("EBT_PARM").ToString().Trim() <> "" Then
                                sParms = drTag("EBT_PARM").ToString().ToUpper()
                                sParms = sParms.Replace("$parm$".ToUpper(), mParm)
                            End If
                            Application.DoEvents()
                            OpenBill1.mfrm = Me
                            OpenBill1.mOpenBill = OpenBill1
                            If drTag("EBT_END_OPEN").ToString() = "N" Then
                                OpenBill1.mfrmMainDiagram = Me
                                OpenBill1.getData(sParms, drTag("EBT_END_UIID").ToString(), OpenBill1, "", sSelect, mDefault, False, "", drTag("EBT_NAME").ToString())
                            Else
                                OpenBill1.mfrmMainDiagram = Me
                                OpenBill1.getData(sParms, drTag("EBT_END_UIID").ToString(), OpenBill1, "", sSelect, mDefault, False, drTag("EBT_END_SIZE").ToString(), drTag("EBT_NAME").ToString())
                            End If
                        End If
                    ' 3 reloads the page with the current filters.
                    Case "3"
                        '刷新
                        BarButtonItemRefresh_ItemClick(Nothing, Nothing)
                End Select
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try

        ' Runs after every outcome, including errors.
        progressPanelMain.Visible = False
    End Sub

    ''' <summary>
    ''' The first click creates the query dialog and keeps it in the button's Tag, so later clicks
    ''' reopen the same dialog with its entries kept.
    ''' </summary>
    Private Sub BarButtonItemQuery_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemQuery.ItemClick
        If BarButtonItemQuery.Tag Is Nothing Then
            Dim f As New frmAddNew()
            f.mRefresh = True
            f.Text = "数据查询"
            f.SimpleButton1.Text = "确 定"
            BarButtonItemQuery.Tag = f
            f.mfrmMainDiagram = Me
            f.mType = "query"
            f.mUIID = mUIID
            f.ShowDialog()
            If f.mBooOK Then
                ' The dialog returns its condition text in SimpleButton1.Tag. It is added to
                ' mQuery, so conditions pile up across OK clicks, and the page reloads.
                Dim sQuery As String = f.SimpleButton1.Tag.ToString()
                If sQuery <> "" Then
                    progressPanelMain.Visible = True
                    Application.DoEvents()
                    mQuery += sQuery
                    showData_01(mDs_01)
                    ' The " (*)" mark is added only once, however many conditions are added.
                    If BarButtonItemQuery.Caption.IndexOf(" (") = -1 Then
                        BarButtonItemQuery.Caption += " (*)"
                    End If
                    ' The tooltip shows the condition from this click only, not the whole of
                    ' mQuery.
                    Dim superTip As New DevExpress.Utils.SuperToolTip()
                    ' 初始化一个SuperToolTipSetupArgs类的实例，以指定超级工具提示设置.
                    Dim setupArgs2 As New DevExpress.Utils.SuperToolTipSetupArgs()
                    ' 指定超级工具提示标题.
                    setupArgs2.Title.Text = "查询"
                    ' 指定超级工具提示内容.
                    setupArgs2.Contents.Text = "当前查询：" + sQuery
                    ' 指定显示分隔符.
                    setupArgs2.ShowFooterSeparator = True
                    ' 配置超级工具提示.
                    superTip.Setup(setupArgs2)
                    ' 将AllowHtmlText设置为True.
                    superTip.AllowHtmlText = DevExpress.Utils.DefaultBoolean.True
                    ' 将包含指定设置的超级工具提示分配给BarButtonItem.
                    BarButtonItemQuery.SuperTip = superTip
                End If
            End If
        Else
            ' When reopened with mRefresh off, this branch reads the result without changing
            ' mQuery or reloading.
            Dim f As frmAddNew = BarButtonItemQuery.Tag
            f.mRefresh = False
            f.ShowDialog()
            If f.mBooOK Then
                Dim sQuery As String = f.SimpleButton1.Tag.ToString()
                If sQuery <> "" Then
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Admin-only: opens the SQL viewer with the data and button SQL gathered in mSqlDo.
    ''' </summary>
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSql.ItemClick
        G_Main.addNewfrmSql(mSqlDo)
    End Sub

End Class
