' Event handlers and helpers for the main MDI window. Tab clicks close child forms or offer to
' close them, navigation groups open their start diagram and load their tree once, and toolbar
' items hide the window to the tray, restart it, copy text or open forms. Startup runs from a
' one-shot Timer1 tick that prepares the per-user documents folder, fills the status bar, reads
' configuration, checks for an update and starts a background login record. Database work goes
' through DatabaseBackDo objects, whose mType selects the background job. Closing the form stamps
' the end of the login row whose id that job stored in mLogID. The right-click handler leaves the
' clicked tab page in BarButtonItem18.Tag, and the close-one and close-others items read it from
' there.
Imports System.IO
Imports DevExpress.XtraNavBar
Imports DREngine
Imports DBBase

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Detects a double click by hand: two left presses less than 300 ms apart on the same selected
    ''' tab page close the active child. m_LastClick and m_lastPage persist between calls, so a
    ''' first press only records its time and page.
    ''' </summary>
    Private Sub XtraTabbedMdiManager1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XtraTabbedMdiManager1.MouseDown
        Try
            Dim sourcePage As DevExpress.XtraTabbedMdi.XtraMdiTabPage = TryCast(sender, DevExpress.XtraTabbedMdi.XtraTabbedMdiManager).SelectedPage
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Dim now As Date = Date.Now
                ' Example: presses at 0 ms and 250 ms give 250 < 300, which counts as a double
                ' click. A press at 400 ms instead starts a new timing.
                If now.Subtract(m_LastClick).TotalMilliseconds < 300 Then
                    If sourcePage.Equals(m_lastPage) Then
                        ActiveMdiChild.Close()
                    End If
                    ' Pushing the stamp one minute back makes a third quick press count as a new
                    ' first press, so one double click closes at most one form.
                    m_LastClick = now.AddMinutes(-1)

                Else
                    m_LastClick = now
                    m_lastPage = sourcePage
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right AndAlso
            ActiveMdiChild IsNot Nothing Then
                ' The clicked page is parked here for BarButtonItem18 and BarButtonItem19, which
                ' read it when their popup item is chosen.
                BarButtonItem18.Tag = sourcePage
                PopupMenu1.ShowPopup(Control.MousePosition)
            End If
        Catch ex As Exception
            ShowError(ex, "XtraTabbedMdiManager1_MouseDown")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the main form and starts a fresh instance. Any failure is ignored, so the click never
    ''' shows an error.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            G_Main.Close()
            Application.Restart()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub NavBarControl1_Click(sender As Object, e As EventArgs) Handles NavBarControl1.Click

    End Sub

    ''' <summary>
    ''' Every case follows one pattern for its own group and tree. The tree's Tag must already hold
    ''' a DataRow with MI_ID and MI_UIID, and MI_ID becomes the tree's mMID. A non-blank MI_UIID
    ''' opens a diagram page titled with the group caption on every expansion, while the tree data
    ''' is fetched only on the first expansion. Group names not listed do nothing.
    ''' </summary>
    Private Sub NavBarControl1_GroupExpanded(sender As Object, e As NavBarGroupEventArgs) Handles NavBarControl1.GroupExpanded
        Try
            Select Case e.Group.Name
                Case "NavBarGroup2"
                    Dim row As DataRow = MainTreeList2.Tag
                    MainTreeList2.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup2.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    ' A group Tag of Nothing means the tree is not loaded yet, and setting it to
                    ' an empty string marks it loaded. So expanding NavBarGroup2 a second time
                    ' reopens the diagram but skips getData.
                    If NavBarGroup2.Tag Is Nothing Then
                        NavBarGroup2.Tag = "" : MainTreeList2.myMainTreeList = MainTreeList2
                        ' The filter text is appended to the tree's query, limiting it to rows
                        ' with UI_ACTIVE='Y'.
                        MainTreeList2.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup3"
                    Dim row As DataRow = MainTreeList3.Tag
                    MainTreeList3.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup3.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup3.Tag Is Nothing Then
                        NavBarGroup3.Tag = "" : MainTreeList3.myMainTreeList = MainTreeList3
                        MainTreeList3.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup4"
                    Dim row As DataRow = MainTreeList4.Tag
                    MainTreeList4.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup4.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup4.Tag Is Nothing Then
                        NavBarGroup4.Tag = "" : MainTreeList4.myMainTreeList = MainTreeList4
                        MainTreeList4.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup5"
                    Dim row As DataRow = MainTreeList5.Tag
                    MainTreeList5.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup5.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup5.Tag Is Nothing Then
                        NavBarGroup5.Tag = "" : MainTreeList5.myMainTreeList = MainTreeList5
                        MainTreeList5.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup6"
                    Dim row As DataRow = MainTreeList6.Tag
                    MainTreeList6.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup6.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup6.Tag Is Nothing Then
                        NavBarGroup6.Tag = "" : MainTreeList6.myMainTreeList = MainTreeList6
                        MainTreeList6.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup7"
                    Dim row As DataRow = MainTreeList7.Tag
                    MainTreeList7.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup7.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup7.Tag Is Nothing Then
                        NavBarGroup7.Tag = "" : MainTreeList7.myMainTreeList = MainTreeList7
                        MainTreeList7.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup8"
                    Dim row As DataRow = MainTreeList8.Tag
                    MainTreeList8.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup8.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup8.Tag Is Nothing Then
                        NavBarGroup8.Tag = "" : MainTreeList8.myMainTreeList = MainTreeList8
                        MainTreeList8.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup9"
                    Dim row As DataRow = MainTreeList9.Tag
                    MainTreeList9.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup9.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup9.Tag Is Nothing Then
                        NavBarGroup9.Tag = "" : MainTreeList9.myMainTreeList = MainTreeList9
                        MainTreeList9.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup10"
                    Dim row As DataRow = MainTreeList10.Tag
                    MainTreeList10.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup10.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup10.Tag Is Nothing Then
                        NavBarGroup10.Tag = "" : MainTreeList10.myMainTreeList = MainTreeList10
                        MainTreeList10.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup11"
                    Dim row As DataRow = MainTreeList11.Tag
                    MainTreeList11.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup11.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup11.Tag Is Nothing Then
                        NavBarGroup11.Tag = "" : MainTreeList11.myMainTreeList = MainTreeList11
                        MainTreeList11.getData(" and UI_ACTIVE='Y' ")
                    End If
                Case "NavBarGroup12"
                    Dim row As DataRow = MainTreeList12.Tag
                    MainTreeList12.mMID = row("MI_ID").ToString
                    If row("MI_UIID").ToString.Trim <> "" Then
                        addNewfrmMainDiagram(NavBarGroup12.Caption, row("MI_UIID").ToString.Trim, row("MI_ID").ToString)
                    End If
                    If NavBarGroup12.Tag Is Nothing Then
                        NavBarGroup12.Tag = "" : MainTreeList12.myMainTreeList = MainTreeList12
                        MainTreeList12.getData(" and UI_ACTIVE='Y' ")
                    End If
            End Select
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub
    ''' <summary>
    ''' Puts G_USER_NAME into the greeting caption. It reveals BarStaticItemTel only for sites whose
    ''' SiteNo contains "SmartC" and never hides that item.
    ''' </summary>
    Private Sub iniMain()
        Try
            BarButtonItemWX.Caption = " " & G_USER_NAME & " 欢迎您"
            If My.Settings.SiteNo.Contains("SmartC") Then
                BarStaticItemTel.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If

        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub
    ''' <summary>
    ''' Startup runs once: the timer disables itself first, so later ticks cannot repeat the work
    ''' even if a step below throws.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Try
            ' G_PathUserDocument ends up as the user's Documents folder plus a G_SoftType
            ' subfolder, each with a trailing backslash, and that folder is created when missing.
            ' Later code, such as the Temp\View cleanup on closing, appends to it directly.
            G_PathUserDocument = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\"
            If Not Directory.Exists(G_PathUserDocument & G_SoftType & "\") Then
                Directory.CreateDirectory(G_PathUserDocument & G_SoftType & "\")
            End If
            G_PathUserDocument = G_PathUserDocument & G_SoftType & "\"


            ' These four steps run in this order, and a failure in one skips the rest because they
            ' share a single Try block.
            iniMain()
            getSystemConfig()
            checkVersion()
            writeLog()
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub
    ''' <summary>
    ''' Opens frmModelNew modally. Only when it reports mBooOK does it hide the navigation and
    ''' reload the main data through G_Main.
    ''' </summary>
    Private Sub ModelToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim fm As New frmModelNew
        fm.ShowDialog()
        If fm.mBooOK Then
            G_Main.hideNav()
            G_Main.getData_01()

        End If
    End Sub
    ''' <summary>
    ''' Queues a background lookup of one TNB_UI row by id. Single quotes are doubled so the id
    ''' stays inside the SQL string literal. The result is not handled here; showPageFromUIID takes
    ''' a DataSet with these same columns.
    ''' </summary>
    Public Sub getPageFromUIID(ByVal sUIID As String)
        Dim strSql As String = ""
        strSql = "select UI_TYPE,UI_ID,UI_TREE_TYPE,UI_NAME,UI_MID from TNB_UI where UI_ID='" & Replace(sUIID, "'", "''") & "'"
        Dim MyDB As New DatabaseBackDo
        MyDB.mType = "single_sql_opnePageFromUIID"
        MyDB.mSql = strSql
        MyDB.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Uses only the first row, and an empty table does nothing. UI_TYPE 0, 2 and 3 open
    ''' addNewfrmMainData, addNewfrmMainExcel and addNewfrmMainDiagram respectively, each only when
    ''' UI_TREE_TYPE is "1". Any other combination is ignored without a message.
    ''' </summary>
    Public Sub showPageFromUIID(ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Dim row As DataRow = ds.Tables(0).Rows(0)
                Dim sType As String = row("UI_TYPE").ToString
                Select Case sType
                    Case "0"
                        Select Case row("UI_TREE_TYPE").ToString
                            Case "1"
                                addNewfrmMainData("", row("UI_NAME").ToString, row("UI_ID").ToString, row("UI_MID").ToString, "")
                        End Select
                    Case "2"
                        Select Case row("UI_TREE_TYPE").ToString
                            Case "1"
                                addNewfrmMainExcel("", row("UI_NAME").ToString, row("UI_ID").ToString, row("UI_MID").ToString, "", Nothing, "")
                        End Select
                    Case "3"
                        Select Case row("UI_TREE_TYPE").ToString
                            Case "1"
                                addNewfrmMainDiagram(row("UI_NAME").ToString, row("UI_ID").ToString, row("UI_MID").ToString)
                        End Select
                End Select
            End If
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        ' Opens the fixed UI id as a data page restricted by an extra filter, USER_ID equal to
        ' sysParams(1), with quotes doubled. BarButtonItemWX does the same except for the velmeria
        ' soft type.
        G_Main.addNewfrmMainData("", "个人基础信息", "986aa5b68bbb4fdab61617cf7dcd4a51", "", "", True, " and USER_ID='" & Replace(sysParams(1), "'", "''") & "' ")
    End Sub

    ''' <summary>
    ''' Hides the window rather than closing it. The tray icon takes the form title as its text, and
    ''' a single click on the icon shows the form again.
    ''' </summary>
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        NotifyIcon1.BalloonTipText = Text
        NotifyIcon1.Text = Text
        Me.Hide()
    End Sub

    Private Sub NotifyIcon1_MouseClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        Me.Show()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        ' Copies the item's own caption, so whatever text was last placed there is what reaches
        ' the clipboard.
        Clipboard.SetText(BarButtonItem15.Caption)
        MsgBox("已复制！", MsgBoxStyle.Information, "系统提示")
    End Sub

    ''' <summary>
    ''' Shows a busy caption and disables the item so it cannot be clicked again while the
    ''' EG_makeTaskList background job, with an empty key, is queued.
    ''' </summary>
    Private Sub BarButtonItem17_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTask.ItemClick
        BarButtonItemTask.Caption = "正在刷新..."
        BarButtonItemTask.Enabled = False
        Dim MyDB As New DatabaseBackDo
        MyDB.mType = "EG_makeTaskList"
        MyDB.mKey = ""
        MyDB.startRunBGSearch()
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick

    End Sub

    ''' <summary>
    ''' Saves the skin, closes the login record and removes temporary view files. Every error is
    ''' swallowed, so closing is never blocked.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The empty branch keeps the default. The skin is saved unless no skin was ever stored
            ' and the current one is still VS2010, so an untouched setting stays empty.
            If My.Settings.MySkin = "" And DefaultLookAndFeel1.LookAndFeel.SkinName = "VS2010" Then
            Else
                My.Settings.MySkin = DefaultLookAndFeel1.LookAndFeel.SkinName
            End If
            ' mLogID stays empty until the writeLog background job has stored the row id, so a
            ' window closed before then writes no end time.
            If mLogID <> "" Then
                Dim strSql As String = "update TNB_LOG_LOGIN set NL_END_DATE=getdate() where NL_ID='" & Replace(mLogID, "'", "''") & "'"
                AppDB.getDataSet(sysParams, strSql)
            End If
            ' Deletes Temp\View under the per-user folder together with everything inside it.
            If Directory.Exists(G_PathUserDocument & "Temp\View") Then
                Directory.Delete(G_PathUserDocument & "Temp\View", True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes the active child and lowers the open-form count by one.
    ''' </summary>
    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        Try
            Dim page As DevExpress.XtraTabbedMdi.XtraMdiTabPage = BarButtonItem18.Tag
            ActiveMdiChild.Close()
            formCount -= 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes every MDI child whose Text differs from the tab page saved by the right-click
    ''' handler, lowering formCount for each. Children sharing that page's title all stay open.
    ''' </summary>
    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        Try
            Dim page As DevExpress.XtraTabbedMdi.XtraMdiTabPage = BarButtonItem18.Tag
            Dim curForm As Form
            For Each curForm In MdiChildren
                Dim bool As Boolean = True
                If curForm.Text = page.Text Then
                Else
                    formCount -= 1
                    curForm.Close()
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes all MDI children, lowering formCount once per child.
    ''' </summary>
    Private Sub BarButtonItem20_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        Try
            Dim curForm As Form
            For Each curForm In MdiChildren
                Dim bool As Boolean = True
                formCount -= 1
                curForm.Close()
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick

    End Sub

    ''' <summary>
    ''' For G_SoftType velmeria the click does nothing; otherwise it opens the same personal-data
    ''' page as BarButtonItem9.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemWX.ItemClick
        Select Case G_SoftType
            Case "velmeria"
            Case Else
                G_Main.addNewfrmMainData("", "个人基础信息", "986aa5b68bbb4fdab61617cf7dcd4a51", "", "", True, " and USER_ID='" & Replace(sysParams(1), "'", "''") & "' ")
        End Select

    End Sub

    Private Sub BarButtonItem22_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        If BarButtonItemWX.Tag.ToString <> "" Then
            Process.Start(BarButtonItem22.Tag.ToString)
        End If
    End Sub

    Private Sub BarStaticItemSite_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarStaticItemSite.ItemClick
    End Sub

    ''' <summary>
    ''' G_Debug mirrors the check state on every change.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        G_Debug = BarCheckItem1.Checked
    End Sub

    ''' <summary>
    ''' Same hide-to-tray behaviour as BarButtonItem13.
    ''' </summary>
    Private Sub BarButtonItem32_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem32.ItemClick
        NotifyIcon1.BalloonTipText = Text
        NotifyIcon1.Text = Text
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same close-and-restart as BarButtonItem6.
    ''' </summary>
    Private Sub BarButtonItem33_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem33.ItemClick
        Try
            G_Main.Close()
            Application.Restart()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SplitterControl1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitterControl1.SplitterMoved

    End Sub

    ''' <summary>
    ''' One-shot: the timer disables itself, then hands the mail component the status bar item, a
    ''' reference to itself and the marquee progress bar before starting mail reception. Errors are
    ''' ignored.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try

            Timer2.Enabled = False
            ComMailRecevie1.mBarEditItem = BarEditItem5
            ComMailRecevie1.mComMailRecevie = ComMailRecevie1
            ComMailRecevie1.mRepositoryItemMarqueeProgressBar = RepositoryItemMarqueeProgressBar1
            ComMailRecevie1.startMails()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Mail reception starts through Timer2 only when the mail/ali config value for sysParams(1) is
    ''' non-blank after trimming. TimerAlert is enabled in every case.
    ''' </summary>
    Public Sub dowithConfigValue()
        Dim sValue As String = getConfigValue("mail", "ali", sysParams(1)).Trim
        If sValue <> "" Then
            Timer2.Enabled = True
        End If
        TimerAlert.Enabled = True
    End Sub
    Private Sub BarButtonItem5_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        ' Opens the start page through addNewfrmStartC with empty ids and False as its last
        ' argument.
        addNewfrmStartC("开始页", "", "", False)
    End Sub

    ''' <summary>
    ''' Nothing happens when MyLnk is blank. A non-empty sQPath must end with a backslash, because
    ''' "GALRETIX.exe" is appended to it directly.
    ''' </summary>
    Public Sub createLnk(Optional sQPath As String = "")
        Try
            If My.Settings.MyLnk.Trim = "" Then Return
            Dim DesktopSearchPath As String
            '查询 
            DesktopSearchPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
            ' Searches the desktop and all its subfolders for .lnk files and deletes only the
            ' first one whose path contains the fixed name fragment; later matches are kept.
            Dim myfiles() As String = Directory.GetFiles(DesktopSearchPath, "*.lnk", SearchOption.AllDirectories)
            For Each curFile In myfiles
                If curFile.Contains("财务引擎") Then
                    System.IO.File.Delete(curFile)
                    Exit For
                End If
            Next
            Dim strDesktopPath As String '字符串变量 
            strDesktopPath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)

            Dim shellApp As New IWshRuntimeLibrary.WshShell '声明一个WshShell对象 
            Dim shortcut As IWshRuntimeLibrary.IWshShortcut '声明快捷方式对象 
            ' The shortcut is named after MyLnk on the desktop. Save below writes it, replacing
            ' any existing shortcut of the same name.
            shortcut = CType(shellApp.CreateShortcut(strDesktopPath & "\" & My.Settings.MyLnk & ".lnk"), IWshRuntimeLibrary.IWshShortcut) '快捷方式的保存路径 
            ' With no sQPath, the target, working directory and icon all come from G_StartPath;
            ' otherwise all three use sQPath. Either way the folder must end with a backslash.
            If sQPath = "" Then
                shortcut.TargetPath = G_StartPath & "GALRETIX.exe" '获取或设置该快捷方式的目标路径 
            Else
                shortcut.TargetPath = sQPath & "GALRETIX.exe" '获取或设置该快捷方式的目标路径 
            End If

            shortcut.Arguments = "" '获取或设置传递给快捷方式目标程序的命令行参数 
            shortcut.Description = My.Settings.MyLnk & "快捷方式" '获取或设置该快捷方式的描述 
            If sQPath = "" Then
                shortcut.WorkingDirectory = G_StartPath '获取或设置快捷方式目标程序的运行的工作目录 
                ' The ",0" suffix selects the first icon inside the executable.
                shortcut.IconLocation = G_StartPath & "GALRETIX.exe,0" '获取或设置指定该快捷方式的图标位置 
            Else
                shortcut.WorkingDirectory = sQPath '获取或设置快捷方式目标程序的运行的工作目录 
                shortcut.IconLocation = sQPath & "GALRETIX.exe,0" '获取或设置指定该快捷方式的图标位置 
            End If

            ' WindowStyle 1 opens the target in a normal window.
            shortcut.WindowStyle = 1 '获取或设置该快捷方式是运行时目标程序窗口的显示方式
            shortcut.Save() '创建快捷方式,并将快捷方式保存为StartupPath文件

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Records this session in TNB_LOG_LOGIN in the background; the completion stores the row id in
    ''' mLogID, which frmMain_FormClosing closes.
    ''' </summary>
    Private Sub writeLog()
        Dim qds As New DatabaseBackDo
        qds.mType = "writeLog"
        ' Passing the form lets the background completion write mLogID back to it.
        qds.mForm = Me
        qds.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' When the site list names a newer version (G_Version) than this program's own
    ''' (BarButtonItem11.Tag), hands the update package of that version on the data service to
    ''' AutoUpdate through its updatelog.txt beside the program, and starts AutoUpdate.
    ''' </summary>
    Private Sub checkVersion()
        ' Val compares the two versions as numbers. A G_Version of 3.2 against a Tag of 3.1 gives
        ' 3.2 > 3.1 and continues; equal or lower values, or a blank G_Version, return at once.
        If G_Version.Trim = "" OrElse Val(G_Version) <= Val(Me.BarButtonItem11.Tag) Then Return
        ' Without AutoUpdate.exe beside the program, nothing is written or started.
        If Not File.Exists(G_StartPath & "AutoUpdate.exe") Then Return
        ' sysParams(7) must end with a slash because the path is appended directly; a version of
        ' 3.2 yields Update/3.2.zip under it.
        Dim sUrl As String = sysParams(7) & "Update/" & G_Version.Trim & ".zip"
        ' The file is overwritten, not appended, in UTF-8. Its fields are separated by | and ;;;
        ' and hold the package address and a label made of MyLnk plus the version.
        My.Computer.FileSystem.WriteAllText(G_StartPath & "updatelog.txt", "0|" & sUrl & "|0;;;" & My.Settings.MyLnk & " v" & G_Version.Trim & "|", False, System.Text.Encoding.UTF8)
        ' Shell starts AutoUpdate without waiting for it, so this method returns immediately.
        Shell(G_StartPath & "AutoUpdate.exe", AppWinStyle.NormalFocus)
    End Sub
End Class
