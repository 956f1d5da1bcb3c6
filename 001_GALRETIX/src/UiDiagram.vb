' Shows a diagram document that is filled and coloured from database query results, and opens a
' bill view when a configured shape is clicked. Loading runs as a chain in a fixed order:
' getData_01 queries the page configuration, showData_01 downloads the template file, showData_02
' and LoadData_02 load it and lock every item, getData_03 runs the data queries, and showData_03
' with LoadData_03 writes values and colours onto shapes. Background threads hand work back to the
' UI thread through Invoke and BeginInvoke. Shared state includes mDs_01 (config), mDs_03 (data),
' DiagramControl1.Tag (the template path) and dcN (the shape being written). When mTime is
' positive, Timer1 repeats the chain from showData_01.
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraDiagram.Commands
Imports DevExpress.Diagram.Core
Imports System.Threading
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports System.Runtime.InteropServices


Public Class UiDiagram
    Public mUIID As String = ""
    ''' <summary>
    ''' Target object for the template download and the data queries. It must be set before the load
    ''' chain runs, because showData_01 and getData_03 hand it to DatabaseBackDo instead of Me.
    ''' </summary>
    Public mUiDiagram As UiDiagram = Nothing
#Region "数据出来"
    Private mStartTime As Date = Now
    ''' <summary>
    ''' Configuration set read by the rest of the class: table 0 is the template row (EF_URL), table
    ''' 1 holds BS_SQL and table 2 holds the per-node rules keyed by EDR_NODE_TAG.
    ''' </summary>
    Private mDs_01 As DataSet = Nothing
    Private mDs_02 As DataSet = Nothing
    ''' <summary>
    ''' Data tables for the node rules; a rule's 1-based EDR_SOURCE_xx or EDR_LOCK_SOURCE value n
    ''' reads table n-1.
    ''' </summary>
    Private mDs_03 As DataSet = Nothing
#End Region
#Region "引投循环"
    ''' <summary>
    ''' Refresh period in timer ticks; 0 leaves Timer1 off after loading.
    ''' </summary>
    Public mTime As Integer = 0
    Public mTimeNow As Integer = 0
#End Region
    ''' <summary>
    ''' Shape currently being written. LoadData_03 sets it before each SetTextValue call, and
    ''' SetTextValue writes only to this shape.
    ''' </summary>
    Private dcN As DiagramShape = Nothing
    Public Sub New()
        InitializeComponent()
        SubscribeEvents()

    End Sub
    Protected Overridable Sub SubscribeEvents()
        AddHandler DiagramControl1.SelectionChanged, AddressOf OnDiagramSelectionChanged
    End Sub
    ''' <summary>
    ''' Clicking a tagged shape opens the bill view named by the first rule row for that tag that
    ''' has a non-empty EDR_OPEN_UIID, unless that row's lock rules set b_Lock.
    ''' </summary>
    Protected Overridable Sub OnDiagramSelectionChanged(ByVal sender As Object, ByVal e As DiagramSelectionChangedEventArgs)
        Dim diagramPrimarySelection As DiagramItem = DiagramControl1.PrimarySelection
        If TypeOf diagramPrimarySelection Is DiagramConnector Then
            Dim dcL = CType(diagramPrimarySelection, DiagramConnector)
        ElseIf TypeOf diagramPrimarySelection Is DiagramShape Then
            If Not diagramPrimarySelection.Tag Is Nothing Then
                If diagramPrimarySelection.Tag.ToString.Trim <> "" Then
                    Dim oStr As String = ""
                    Dim oSelect As String = ""
                    Dim b_Lock As Boolean = False
                    For Each dr As DataRow In mDs_01.Tables(2).Select("EDR_NODE_TAG='" & diagramPrimarySelection.Tag.ToString & "' and EDR_OPEN_UIID<>''")
                        oStr = dr.Item("EDR_OPEN_UIID").ToString
                        oSelect = dr.Item("EDR_OPEN_SELECT").ToString
                        Exit For
                    Next
                    If oStr <> "" Then
                        ' Lock rows run in EDR_INDEX order, and each can set or clear b_Lock, so
                        ' the last matching row wins. Example: row 1 has EMPTY=1 and an empty
                        ' result, which locks; row 2 has NOEMPTY=2 and a non-empty result, which
                        ' unlocks, so the bill opens.
                        Dim drLock As DataRow() = mDs_01.Tables(2).Select("EDR_NODE_TAG='" & diagramPrimarySelection.Tag.ToString & "' and EDR_LOCK_SOURCE>0", "EDR_INDEX Asc")
                        For Each dr As DataRow In drLock
                            If CInt(dr.Item("EDR_LOCK_SOURCE").ToString) > 0 Then
                                Dim oTemp_Text As String = getSelectResult(mDs_03, CInt(dr.Item("EDR_LOCK_SOURCE").ToString) - 1, dr.Item("EDR_LOCK_SELECT").ToString)
                                ' EDR_LOCK_EMPTY applies when the looked-up value is blank: 1
                                ' locks and 2 unlocks. Other values leave b_Lock unchanged.
                                If CInt(dr.Item("EDR_LOCK_EMPTY").ToString) > 0 Then
                                    If CInt(dr.Item("EDR_LOCK_EMPTY").ToString) = 1 Then
                                        If oTemp_Text.Trim = "" Then
                                            b_Lock = True
                                        End If
                                    ElseIf CInt(dr.Item("EDR_LOCK_EMPTY").ToString) = 2 Then
                                        If oTemp_Text.Trim = "" Then
                                            b_Lock = False
                                        End If
                                    End If
                                End If
                                ' EDR_LOCK_NOEMPTY is the mirror rule for a non-blank value: 1
                                ' locks and 2 unlocks.
                                If CInt(dr.Item("EDR_LOCK_NOEMPTY").ToString) > 0 Then
                                    If CInt(dr.Item("EDR_LOCK_NOEMPTY").ToString) = 1 Then
                                        If oTemp_Text.Trim <> "" Then
                                            b_Lock = True
                                        End If
                                    ElseIf CInt(dr.Item("EDR_LOCK_NOEMPTY").ToString) = 2 Then
                                        If oTemp_Text.Trim <> "" Then
                                            b_Lock = False
                                        End If
                                    End If
                                    Dim oTemp_ID As String = dr.Item("EDR_ID").ToString
                                End If
                            End If
                        Next
                    End If
                    ' When no row supplies an open id, the lock loop is skipped and this branch
                    ' still runs, with oStr empty.
                    If b_Lock = False Then
                        OpenBill1.Visible = True
                        ' The bill control is given a reference to itself and shown, and pending
                        ' UI messages are pumped, before getData is called.
                        OpenBill1.mOpenBill = OpenBill1
                        Application.DoEvents()
                        OpenBill1.mUIID = mUIID
                        Call OpenBill1.getData("", oStr, OpenBill1, "", oSelect, "", False, "", "")

                    End If
                End If
            End If

        End If
    End Sub
#Region "获得数据第1步"
    ''' <summary>
    ''' Step 1 of the load chain. It resets the elapsed-time base that the progress texts report.
    ''' </summary>
    Public Sub getData_01()
        mStartTime = Now
        progressPanelMain.Description = "开始获取当前页面数据配置..."
        Application.DoEvents()
        ' Single quotes are doubled because the id is placed inside SQL string literals.
        Dim sUIID As String = Replace(mUIID, "'", "''")
        Dim sSql As String = "SELECT top 1 EF_NAME,EF_IS_INPUT,EF_URL from TNB_EXCEL_FILE where EF_UIID='" & sUIID & "' order by EF_CDATE desc"
        Dim sSql_01 As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & sUIID & "'"
        Dim sSql_02 As String = "select * from TNB_DIAGRAM_LOAD where EDR_UIID='" & sUIID & "' order by EDR_INDEX "
        Dim back As New DatabaseBackDo
        back.mType = "mul_sql_UiDiagram_01"
        back.mObject = Me
        ' The three queries are joined with "|" and paired with result table slots 0, 1 and 2 in
        ' mTable, matching how mDs_01 is read later.
        back.mSql = sSql & "|" & sSql_01 & "|" & sSql_02 & "|"
        back.mTable = "0|1|2|"
        back.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Takes the configuration set. With no template row it stops and hides the progress panel;
    ''' otherwise it keeps the set and starts the template download.
    ''' </summary>
    Public Sub showData_01(ByVal ds As DataSet)
        progressPanelMain.Tag = ""
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                mDs_01 = ds
                Dim dr As DataRow = ds.Tables(0).Rows(0)
                DiagramControl1.Tag = ""
                Dim dr_01 As DataRow = ds.Tables(0).Rows(0)
                If Not System.IO.Directory.Exists(G_PathUserDocument & "Temp\") Then
                    System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\")
                End If
                Dim sTypeExcel As String = ".xml"
                ' The download target is a new GUID-named .xml file in the user Temp folder, so
                ' repeated loads do not overwrite each other.
                Dim sFile As String = G_PathUserDocument & "Temp\" & modFunction.GetNewGUID() & sTypeExcel
                Dim oNowTime As String = (Now - mStartTime).TotalSeconds.ToString & "秒，"
                progressPanelMain.Description = oNowTime & "获得配置成功，开始下载模板..."
                Application.DoEvents()
                Dim back As New DatabaseBackDo
                back.mType = "downloadfile_UiDiagram_02"
                back.mObject = mUiDiagram
                back.mSql = sFile
                back.mTable = dr_01.Item("EF_URL").ToString
                back.startRunBGSearch()
            Else
                MsgBox("没有发现模板文件,请先进行页面配置！", MsgBoxStyle.Information, "系统提示")
                progressPanelMain.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the downloaded path in DiagramControl1.Tag and loads it on a background thread so the
    ''' progress panel keeps repainting.
    ''' </summary>
    Public Sub showData_02(ByVal sFile As String)
        Try
            Dim oNowTime As String = (Now - mStartTime).TotalSeconds.ToString & "秒，"
            progressPanelMain.Description = oNowTime & "下载模板成功，开始加载模板..."
            Application.DoEvents()
            ' LoadData_02 reads the path back from this Tag, so it must be set before the thread
            ' starts.
            DiagramControl1.Tag = sFile
            Dim thread As Thread = New Thread(AddressOf LoadData_02)
            thread.IsBackground = True
            thread.Start()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
#End Region
#Region "变成窗口"
    Private Delegate Sub fileOpen(ByVal sFile As String)


    ''' <summary>
    ''' Runs on the worker thread. SetFileOpen blocks until the document is loaded on the UI thread,
    ''' so getData_03 is queued only after the shapes exist.
    ''' </summary>
    Private Sub LoadData_02()
        Try
            SetFileOpen(DiagramControl1.Tag.ToString)
            BeginInvoke(New MethodInvoker(Sub()
                                              getData_03()
                                          End Sub))
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the template on the UI thread, fits it to the page, hides grid and rulers, and makes
    ''' every shape and connector non-editable so the diagram acts as a read-only view.
    ''' </summary>
    Private Sub SetFileOpen(ByVal sFile As String)
        Try
            If DiagramControl1.InvokeRequired Then
                ' Called from a worker thread, it re-enters itself on the UI thread through Invoke
                ' and waits there.
                Invoke(New fileOpen(AddressOf SetFileOpen), sFile)
            Else
                DiagramControl1.LoadDocument(sFile)
                DiagramControl1.FitToPage()
                DiagramControl1.OptionsView.ShowGrid = False
                DiagramControl1.OptionsView.ShowRulers = False
                DiagramControl1.OptionsView.AllowShapeShadows = True
                For Each oItem As Object In DiagramControl1.Items
                    If TypeOf oItem Is DiagramShape Then
                        Dim oShape = CType(oItem, DiagramShape)
                        oShape.CanDelete = False
                        oShape.CanMove = False
                        oShape.CanCopy = False
                        oShape.CanRotate = False
                        oShape.CanResize = False
                        oShape.CanRotate = False
                    ElseIf TypeOf oItem Is DiagramConnector Then
                        Dim oConnector = CType(oItem, DiagramConnector)
                        oConnector.CanDelete = False
                        oConnector.CanMove = False
                        oConnector.CanCopy = False
                        oConnector.CanRotate = False
                        oConnector.CanResize = False
                        oConnector.CanRotate = False
                    End If
                Next
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
#End Region
#Region "获得数据"
    ''' <summary>
    ''' Builds the data queries from BS_SQL entries of the form "flag:x:key". Only entries with flag
    ''' 0 are used, and the key is resolved through getGlobalValue. Example: "0:a:K1|1:b:K2|0:c:K3"
    ''' gives two queries and mTable "0|1|", so EDR_SOURCE 2 later reads the K3 result.
    ''' </summary>
    Private Sub getData_03()
        Try
            If Not mDs_01 Is Nothing Then
                If mDs_01.Tables(1).Rows.Count > 0 Then
                    Dim oSSTR As String = ""
                    oSSTR = mDs_01.Tables(1).Rows(0).Item("BS_SQL").ToString
                    Dim oStr As String = ""
                    Dim oRow As String = ""
                    Dim iRow As Integer = 0
                    For Each temp As String In oSSTR.Split("|")
                        If temp.IndexOf(":") > -1 Then
                            ' An entry needs at least three colon-separated parts, since part 2 is
                            ' read.
                            Dim aTemp() As String = temp.Split(":")
                            If aTemp(0).Trim = "0" Then
                                oStr = oStr & getGlobalValue(aTemp(2), "") & "|"
                                oRow = oRow & iRow.ToString & "|"
                                iRow = iRow + 1
                            End If
                        End If
                    Next
                    Dim back As New DatabaseBackDo
                    back.mType = "mul_sql_UiDiagram_03"
                    back.mObject = mUiDiagram
                    back.mSql = oStr
                    back.mTable = oRow
                    back.startRunBGSearch()
                Else
                    ' With no BS_SQL row or no configuration there is nothing to query, so loading
                    ' ends by hiding the progress panel on the UI thread.
                    BeginInvoke(New MethodInvoker(Sub()
                                                      progressPanelMain.Visible = False
                                                  End Sub))
                End If
            Else
                BeginInvoke(New MethodInvoker(Sub()
                                                  progressPanelMain.Visible = False
                                              End Sub))
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the data tables and fills the shapes on a background thread. The panel is hidden here,
    ''' before the fill starts.
    ''' </summary>
    Public Sub showData_03(ByVal ds As DataSet)
        mDs_03 = ds
        Dim oNowTime As String = (Now - mStartTime).TotalSeconds.ToString & "秒，"
        progressPanelMain.Description = oNowTime & "模板加载成功，开始获得填充初始化数据..."
        progressPanelMain.Visible = False
        Application.DoEvents()
        Dim thread As Thread = New Thread(AddressOf LoadData_03)
        thread.IsBackground = True
        thread.Start()
    End Sub
    ''' <summary>
    ''' For each node rule, finds the first shape whose Tag equals EDR_NODE_TAG, then applies up to
    ''' three sources: source 1 appends a computed value as text, and sources 2 and 3 pick the fore
    ''' and back colour from whether a lookup is blank.
    ''' </summary>
    Private Sub LoadData_03()
        Try
            If mDs_01.Tables(2).Rows.Count > 0 Then
                For Each dr_s As DataRow In mDs_01.Tables(2).Rows
                    ' dcN is cleared per rule so a rule with no matching shape writes nothing
                    ' instead of reusing the previous shape.
                    dcN = Nothing
                    For Each item As DiagramItem In DiagramControl1.Items
                        If TypeOf item Is DiagramShape AndAlso Not item.Tag Is Nothing Then
                            If item.Tag.ToString = dr_s.Item("EDR_NODE_TAG").ToString Then
                                dcN = CType(item, DiagramShape)
                                Exit For
                            End If
                        End If
                    Next
                    If Not dcN Is Nothing Then
                        If CInt(dr_s.Item("EDR_SOURCE_01").ToString) > 0 Then
                            ' Text is appended only when the aggregate is non-empty. The string
                            ' "tag|value|||" fills only field 1 of the SetTextValue format.
                            Dim TemData_01 As String = getSumResultNew(mDs_03, CInt(dr_s.Item("EDR_SOURCE_01").ToString) - 1, dr_s.Item("EDR_DATA_DOWITH").ToString, dr_s.Item("EDR_SELECT_01").ToString, dr_s.Item("EDR_RETURN_FIELD_NAME").ToString, "", "", False)
                            If TemData_01 <> "" Then
                                Call SetTextValue(dr_s.Item("EDR_NODE_TAG").ToString & "|" & TemData_01 & "|||")
                            End If
                        End If
                        If CInt(dr_s.Item("EDR_SOURCE_02").ToString) > 0 Then
                            ' Source 2 sets the fore colour (field 2). The empty and non-empty
                            ' colours are exclusive because the two tests are opposite.
                            Dim TemData_02 As String = getSelectResult(mDs_03, CInt(dr_s.Item("EDR_SOURCE_02").ToString) - 1, dr_s.Item("EDR_SELECT_02").ToString)
                            If dr_s.Item("EDR_EMPTY_COLOR_02").ToString <> "" Then
                                If TemData_02.Trim = "" Then
                                    Call SetTextValue(dr_s.Item("EDR_NODE_TAG").ToString & "|" & "|" & dr_s.Item("EDR_EMPTY_COLOR_02").ToString & "||")
                                End If
                            End If
                            If dr_s.Item("EDR_NOEMPTY_COLOR_02").ToString <> "" Then
                                If TemData_02.Trim <> "" Then
                                    Call SetTextValue(dr_s.Item("EDR_NODE_TAG").ToString & "|" & "|" & dr_s.Item("EDR_NOEMPTY_COLOR_02").ToString & "||")
                                End If
                            End If
                        End If
                        If CInt(dr_s.Item("EDR_SOURCE_03").ToString) > 0 Then
                            ' Source 3 works the same way but sets the back colour (field 3).
                            Dim TemData_03 As String = getSelectResult(mDs_03, CInt(dr_s.Item("EDR_SOURCE_03").ToString) - 1, dr_s.Item("EDR_SELECT_03").ToString)
                            If dr_s.Item("EDR_EMPTY_COLOR_03").ToString <> "" Then
                                If TemData_03.Trim = "" Then
                                    Call SetTextValue(dr_s.Item("EDR_NODE_TAG").ToString & "|" & "|" & "|" & dr_s.Item("EDR_EMPTY_COLOR_03").ToString & "|")
                                End If
                            End If
                            If dr_s.Item("EDR_NOEMPTY_COLOR_03").ToString <> "" Then
                                If TemData_03.Trim <> "" Then
                                    Call SetTextValue(dr_s.Item("EDR_NODE_TAG").ToString & "|" & "|" & "|" & dr_s.Item("EDR_NOEMPTY_COLOR_03").ToString & "|")
                                End If
                            End If
                        End If
                    End If
                    Application.DoEvents()
                Next
            End If
            BeginInvoke(New MethodInvoker(Sub()
                                              progressPanelMain.Visible = False
                                          End Sub))
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        ' Periodic refresh starts only after a full fill. It is reached even after an error in the
        ' loop above.
        If mTime > 0 Then
            Timer1.Enabled = True
        End If
    End Sub
    Private Delegate Sub setValue(ByVal sFile As String)
    ''' <summary>
    ''' Takes "tag|text|fore|back|extra|extra2". A colour is either "r,g,b" or a known colour name.
    ''' Example: "N1||0,128,0||" splits into five fields and only sets ForeColor to
    ''' FromArgb(0,128,0).
    ''' </summary>
    Private Sub SetTextValue(ByVal sFile As String)
        If DiagramControl1.InvokeRequired Then
            Invoke(New setValue(AddressOf SetTextValue), sFile)
        Else
            Dim aTemp() As String = sFile.Split("|")
            ' Text goes on a new line in parentheses under the existing content, and the font is
            ' made bold.
            If aTemp(1) <> "" Then
                dcN.Content &= vbCrLf & "(" & aTemp(1) & ")"
                dcN.Appearance.Font = New Font(dcN.Appearance.Font, FontStyle.Bold)
            End If
            If aTemp(2) <> "" Then
                If aTemp(2).IndexOf(",") > -1 Then
                    Dim aColor() As String = aTemp(2).Split(",")
                    dcN.Appearance.ForeColor = System.Drawing.Color.FromArgb(CInt(aColor(0)), CInt(aColor(1)), CInt(aColor(2)))
                Else
                    dcN.Appearance.ForeColor = System.Drawing.Color.FromName(aTemp(2))
                End If
            End If
            If aTemp(3) <> "" Then
                If aTemp(3).IndexOf(",") > -1 Then
                    Dim aColor() As String = aTemp(3).Split(",")
                    dcN.Appearance.BackColor = System.Drawing.Color.FromArgb(CInt(aColor(0)), CInt(aColor(1)), CInt(aColor(2)))
                Else
                    dcN.Appearance.BackColor = System.Drawing.Color.FromName(aTemp(3))
                End If
            End If
            ' Callers in this class always leave field 4 empty, so Tag is extended only for a
            ' six-field input.
            If Not aTemp(4) = "" Then
                dcN.Tag = dcN.Tag.ToString & "|" & aTemp(4) & "|" & aTemp(5)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns column 0 of the first row in table iTable matching the filter, or "" when nothing
    ''' matches or the lookup throws (the error is shown).
    ''' </summary>
    Private Function getSelectResult(ByVal ds As DataSet, ByVal iTable As Integer, ByVal sQuery As String) As String
        Dim oStr As String = ""
        Try
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                oStr = ds.Tables(iTable).Select(sQuery)(0).Item(0).ToString
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        Return oStr
    End Function
    ''' <summary>
    ''' Aggregates matching rows by iType: "1" counts, "2" returns sField of the first match, and
    ''' anything else sums numeric sField values. Bill_ID, passed by reference, names an id column
    ''' on input and returns the collected ids joined by "|", or "".
    ''' </summary>
    Private Function getSumResultNew(ByVal ds As DataSet, ByVal iTable As Integer, ByVal iType As String, ByVal sQuery As String, ByRef sField As String, Optional ByRef Bill_ID As String = "", Optional ByVal sReField As String = "", Optional ByVal booInt As Boolean = False) As String
        Dim oStr As String = ""
        Dim iCount As Double = 0
        Dim sAllID As String = ""
        Dim sAllRe As String = ""
        Try
            ' With no matching rows, the total stays 0.
            If ds.Tables(iTable).Select(sQuery).Length > 0 Then
                Select Case iType
                    Case "1"
                        For Each dr As DataRow In ds.Tables(iTable).Select(sQuery)
                            iCount = iCount + 1
                        Next
                    Case "2"
                        For Each dr As DataRow In ds.Tables(iTable).Select(sQuery)
                            Return dr.Item(sField).ToString
                        Next
                    Case Else
                        ' With sReField set, only the first row for each distinct sReField value
                        ' adds to the sum. Example: (A,5), (A,3), (B,2) gives 7.
                        If sReField = "" Then
                            For Each dr As DataRow In ds.Tables(iTable).Select(sQuery)
                                If IsNumeric(dr.Item(sField).ToString) Then
                                    iCount = iCount + CDbl(dr.Item(sField).ToString)
                                    Try
                                        ' An id column missing from the table is ignored by the
                                        ' empty Catch, so the sum still completes.
                                        If Bill_ID <> "" Then
                                            If sAllID.IndexOf("'" & dr.Item(Bill_ID).ToString & "|") = -1 Then
                                                sAllID = sAllID & dr.Item(Bill_ID).ToString & "|"
                                            End If
                                        End If
                                    Catch

                                    End Try
                                End If
                            Next
                        Else
                            For Each dr As DataRow In ds.Tables(iTable).Select(sQuery)
                                If sAllRe.IndexOf(dr.Item(sReField).ToString & "|") = -1 Then
                                    sAllRe = sAllRe & dr.Item(sReField).ToString & "|"
                                    If IsNumeric(dr.Item(sField).ToString) Then
                                        iCount = iCount + CDbl(dr.Item(sField).ToString)
                                        Try
                                            If Bill_ID <> "" Then
                                                sAllID = sAllID & dr.Item(Bill_ID).ToString & "|"
                                            End If
                                        Catch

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
            ShowError(ex, "", Nothing, False)
        End Try
        If sAllID <> "" Then
            Bill_ID = sAllID
        Else
            Bill_ID = ""
        End If
        ' booInt returns the total as an integer string. Without it, only types "3" and "0"
        ' produce text, so for other types the result is "".
        If booInt Then
            oStr = CInt(iCount).ToString
        Else
            If iType = "3" Or iType = "0" Then

                oStr = iCount.ToString
                If IsNumeric(oStr) Then
                    ' Reparses the number and prints it again in the current culture's number
                    ' style. Example: 7 gives "7".
                    oStr = Double.Parse(iCount.ToString, System.Globalization.NumberStyles.Number).ToString
                End If
            End If
        End If
        Return oStr
    End Function
#End Region
    ''' <summary>
    ''' Reloads every mTime+1 ticks. Example: with mTime 3, ticks 1 to 3 raise mTimeNow to 3, and
    ''' tick 4 resets it and restarts the chain at showData_01 with the stored configuration.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Try
            If mTime = mTimeNow Then
                mTimeNow = 0
                Call showData_01(mDs_01)
            Else
                mTimeNow += 1
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub
End Class
