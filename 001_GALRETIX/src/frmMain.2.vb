' Builds the main MDI shell: on load it chooses a login path from G_SoftType, then requests menu
' and role data through DatabaseBackDo and opens child forms inside the tabbed MDI area. On first
' run each path creates a folder under the user's documents, copies the program there, makes a
' shortcut, starts the copied executable and closes this instance. showData_01 takes a DataSet
' laid out like getData_01's three queries, fills navigation groups and apply items, and routes
' clicks through openUi to the addNew* methods. formCount and TabColor are shared state: each
' child form increments formCount before ColourTab paints the newest tab.
Imports System.Drawing
Imports DevExpress.XtraBars
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraNavBar

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Count of MDI children opened so far; ColourTab derives the tab colour from it, so each
    ''' opener increments it before calling ColourTab.
    ''' </summary>
    Private formCount As Integer = 0
    Private m_LastClick As System.DateTime = System.DateTime.Now

#Region "-- 公共定义 --"

    Public mLogID As String = ""

    ''' <summary>
    ''' Six tab header colours; ColourTab picks one with (formCount - 1) Mod 6, so colours repeat
    ''' after every sixth form.
    ''' </summary>
    Private TabColor() As Color = {
        Color.FromArgb(35, 83, 194),
        Color.FromArgb(64, 168, 19),
        Color.FromArgb(245, 121, 10),
        Color.FromArgb(141, 62, 168),
        Color.FromArgb(70, 155, 183),
        Color.FromArgb(196, 19, 19)
        }

#End Region

    ''' <summary>
    ''' Runs once, before the first frmMain is created, so bonus skins are registered and form
    ''' skinning is on before any skin name is applied during Load.
    ''' </summary>
    Shared Sub New()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
    End Sub

    ''' <summary>
    ''' Localization runs before InitializeComponent, so it is already in effect when the designer
    ''' controls are built.
    ''' </summary>
    Public Sub New()
        EvWinLocalization.DXActive.Localization()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The caption uses formCount before it is incremented, so the first form is "Form 0";
    ''' formCount becomes 1 and ColourTab uses (1 - 1) Mod 6 = 0, the first colour.
    ''' </summary>
    Private Sub AddNewForm()
        Dim mBody As frmDataGrid = New frmDataGrid()
        mBody.Text = String.Format("Form {0}", formCount)
        formCount += 1
        mBody.MdiParent = Me
        mBody.Show()
        ColourTab()
    End Sub

    Public Sub ColourTab()
        ' Colours the last page, taken to be the child just shown; needs at least one page and
        ' formCount of 1 or more. Example: formCount 7 gives 6 Mod 6 = 0, the first colour again.
        Me.XtraTabbedMdiManager1.Pages((Me.XtraTabbedMdiManager1.Pages.Count - 1)).Appearance.Header.BackColor = TabColor(((formCount - 1) Mod 6))
    End Sub 'ColourTab  

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Publishes this form globally; openUi and other callers reach the addNew* methods
            ' through G_Main.
            G_Main = Me
            G_SoftType = "norronix"
            ' The later assignment is the one in effect, so the Select below takes its first Case.
            G_SoftType = "velmeria"
            ' Shows the web service setting as it stands before the first Case replaces it with
            ' the cloud address.
            Me.BarButtonItem15.Caption = My.Settings.WebService
            If Not G_SPLIT_CHAR = "▓" Then
                G_SPLIT_CHAR = "▓"
            End If
            Dim mBooExit As Boolean = False
            G_Debug = True
            Select Case G_SoftType
                Case "velmeria"
                    My.Settings.MyLnk = "链签-区块链智能合同软件"
                    ' Personal is the user's documents folder; the trailing backslash lets the
                    ' subfolder name be appended directly.
                    Dim mPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\"
                    ' Only when the folder is missing: copy the whole start directory into it,
                    ' create a shortcut, start the copied executable and close this instance.
                    ' Later runs find the folder and go straight to login.
                    If System.IO.Directory.Exists(mPath + "velmeria\") = False Then
                        System.IO.Directory.CreateDirectory(mPath + "velmeria\")
                        FileIO.FileSystem.CopyDirectory(G_StartPath, mPath + "velmeria\", FileIO.UIOption.OnlyErrorDialogs)
                        Call createLnk(mPath + "velmeria\")
                        Shell(mPath + "velmeria\GALRETIX.exe", AppWinStyle.NormalFocus)
                        Dim n As Integer = 0
                        ' Pumps the message queue 1000 times so the new process gets a moment to
                        ' start before Close; it is not a timed wait.
                        Do While n < 1000
                            n = n + 1
                            Application.DoEvents()
                        Loop
                        Me.Close()
                    End If

                    ' In this Case all later requests use the cloud service address.
                    My.Settings.WebService = My.Settings.WebServiceCloud

                    ' The login dialog is borderless and maximized, capped at the primary screen's
                    ' working area; ShowDialog blocks until it closes, and mBooExit is read after
                    ' that.
                    Dim frmX As New frmLoginSass

                    frmX.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                    frmX.MaximumSize = New Size(Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)
                    frmX.WindowState = FormWindowState.Maximized
                    frmX.ShowDialog()
                    mBooExit = frmX.mBooExit

                    ' Swaps which bar items are visible for this soft type.
                    Me.BarSubItem2.Visibility = BarItemVisibility.Never
                    Me.BarButtonItem5.Visibility = BarItemVisibility.Always
                Case Else
                    My.Settings.MyLnk = "财务在线"
                    Dim mPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) + "\"
                    ' Same first-run copy and relaunch as the other Case, into a different folder.
                    If System.IO.Directory.Exists(mPath + "norronix\") = False Then
                        System.IO.Directory.CreateDirectory(mPath + "norronix\")
                        FileIO.FileSystem.CopyDirectory(G_StartPath, mPath + "norronix\", FileIO.UIOption.OnlyErrorDialogs)
                        Call createLnk(mPath + "norronix\")
                        Shell(mPath + "norronix\GALRETIX.exe", AppWinStyle.NormalFocus)
                        Dim n As Integer = 0
                        Do While n < 1000
                            n = n + 1
                            Application.DoEvents()
                        Loop

                        Me.Close()
                    End If

                    ' Login dialog for every other soft type, shown the same way.
                    Dim frmX As New frmLG

                    frmX.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                    frmX.MaximumSize = New Size(Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)
                    frmX.WindowState = FormWindowState.Maximized
                    frmX.ShowDialog()
                    mBooExit = frmX.mBooExit
            End Select

            ' If the login dialog asked to exit, the application ends; otherwise setup continues.
            If mBooExit = True Then
                Me.Close()
                Application.Exit()
            Else
                ' Applies the saved skin only when one is set and differs from the current skin;
                ' an empty setting keeps the default look.
                If My.Settings.MySkin <> "" And DefaultLookAndFeel1.LookAndFeel.SkinName <> My.Settings.MySkin Then
                    DefaultLookAndFeel1.LookAndFeel.SkinName = My.Settings.MySkin
                End If
                '当前版本
                Me.BarButtonItem11.Tag = "27.001"
                ' The Tag holds the finer version value and the caption shows the shorter one.
                Me.BarButtonItem11.Caption = "版本号：v27.00"
                ' Slot 5 of sysParams carries the soft type for other code to read.
                sysParams(5) = G_SoftType
                ' Starts the background menu and role request; Load does not wait for the results.
                getData_01()
                If G_ADMIN = True Then
                    BarCheckItem1.Visibility = BarItemVisibility.Always
                End If
                Select Case G_SoftType
                    Case "velmeria"
                        ' The start page opens automatically only for this soft type.
                        addNewfrmStartC("开始页", "", "", True)
                    Case Else
                End Select
            End If

        Catch ex As Exception
            ' Any error during Load is shown in a message box and the main form stays open.
            XtraMessageBox.Show(ex.Message, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub


    Private Sub BarButtonItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ' Test entry: opens frmMainExcel under a fixed UI id as a numbered, coloured MDI tab.
        Dim mBody As frmMainExcel = New frmMainExcel()
        mBody.Text = String.Format("Form {0}", formCount)
        mBody.mUIID = "测试页面001"
        formCount += 1
        mBody.MdiParent = Me
        mBody.Show()

        ColourTab()
    End Sub

    Sub getSystemConfig()
        Dim qds As New DatabaseBackDo

        ' Fetches config rows that are global (empty CV_USER) or belong to the current user.
        ' Quotes are doubled for the SQL literal: ab'c becomes 'ab''c'. The trailing "|" follows
        ' the delimited format that mSql and mTable share.
        qds.mSql = "select CV_TYPE,CV_KEY,CV_VALUE,CV_USER from TNB_CONFIG where (CV_USER='' or CV_USER='" + CStr(sysParams(1)).Replace("'", "''") + "')|"
        qds.mTable = "TNB_CONFIG|"
        qds.mType = "mul_sql_Config"
        qds.mForm = Me
        qds.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Builds three queries joined with "|", with mTable "0|1|2" naming the result tables in the
    ''' same order. Admins get all active menus and UI roles; other users only those whose role
    ''' appears in TNB_ROLE_USER for them.
    ''' </summary>
    Sub getData_01()
        Dim mSql_m As String = ""
        Dim mSql_r As String = ""
        Dim mSql_u As String = ""
        Dim mUser As String = CStr(sysParams(1)).Replace("'", "''")
        If G_ADMIN = True Then
            mSql_m = "SELECT MI_ID, MI_NAME, MI_REMARK, MI_TYPE, MI_SITE,MI_UIID  FROM TNB_MI where MI_ACTIVE ='Y' order by MI_INDEX"
            mSql_r = "SELECT * FROM VNB_UI_ROLE WHERE UI_ACTIVE='Y' order by UR_INDEX"

        Else
            mSql_m = "SELECT MI_ID, MI_NAME, MI_REMARK, MI_TYPE, MI_SITE,MI_UIID  FROM TNB_MI where MI_ACTIVE ='Y' and MI_CROLE IN (SELECT  ROLEU_ROLE  FROM TNB_ROLE_USER  WHERE (ROLEU_USER = '" + mUser + "')) order by MI_INDEX"
            mSql_r = "SELECT * FROM VNB_UI_ROLE WHERE UI_ACTIVE='Y' and UR_ROLE_ID IN (SELECT  ROLEU_ROLE  FROM TNB_ROLE_USER  WHERE (ROLEU_USER = '" + mUser + "')) order by UR_INDEX"
        End If
        ' The user's own role rows are fetched the same way for admins and non-admins.
        mSql_u = "SELECT ROLEU_ID, ROLEU_ROLE, ROLEU_USER, ROLEU_SITE FROM  TNB_ROLE_USER where ROLEU_USER='" + mUser + "'"

        Dim qds As New DatabaseBackDo
        qds.mType = "mul_sql_frmMain_01"
        qds.mForm = Me '自定义传入参数
        ' Order matters: showData_01 reads Tables(0) as menu rows (MI_NAME) and Tables(1) as UI
        ' role rows (UR_*).
        qds.mSql = mSql_m + "|" + mSql_r + "|" + mSql_u
        qds.mTable = "0|1|2"
        qds.startRunBGSearch()

    End Sub

    Public Sub getData_02()
        ' Asks the database server for its current time rather than using the local clock.
        Dim mSql As String = "select GETDATE()" '当前时间

        Dim qds As New DatabaseBackDo

        qds.mType = "mul_sql_frmMain_02"
        qds.mForm = Me '自定义传入参数
        ' A single statement, still written in the "|"-terminated format with a matching table
        ' name.
        qds.mSql = mSql + "|"
        qds.mTable = "0|"
        qds.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Hides groups 2 through 12; showData_01 shows one again for each menu row. Group 1 is left
    ''' alone.
    ''' </summary>
    Public Sub hideNav()
        NavBarGroup2.Visible = False
        NavBarGroup3.Visible = False
        NavBarGroup4.Visible = False
        NavBarGroup5.Visible = False
        NavBarGroup6.Visible = False
        NavBarGroup7.Visible = False
        NavBarGroup8.Visible = False
        NavBarGroup9.Visible = False
        NavBarGroup10.Visible = False
        NavBarGroup11.Visible = False
        NavBarGroup12.Visible = False
    End Sub

    Public Sub showData_01(ds As DataSet)
        ' Stored globally before any parsing, so it is set even if the parsing below throws.
        M_Ds_Role = ds '权限表
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                ' Menu rows fill groups 2 to 12 in query order, and group 1 holds the apply items.
                ' With 13 menu rows, n reaches 13 and 14 for the last two, which match no Case and
                ' are skipped.
                Dim n As Integer = 2
                For Each dr As DataRow In ds.Tables(0).Rows
                    Select Case n.ToString
                        Case "2" '菜单2
                            ' The tree list's Tag keeps the whole menu row for later use.
                            Me.MainTreeList2.Tag = dr
                            Me.NavBarGroup2.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup2.Visible = True
                            ' Lets the form repaint as each group appears.
                            Application.DoEvents()
                        Case "3" '菜单3
                            Me.MainTreeList3.Tag = dr
                            Me.NavBarGroup3.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup3.Visible = True
                            Application.DoEvents()
                        Case "4" '菜单4
                            Me.MainTreeList4.Tag = dr
                            Me.NavBarGroup4.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup4.Visible = True
                            Application.DoEvents()
                        Case "5" '菜单5
                            Me.MainTreeList5.Tag = dr
                            Me.NavBarGroup5.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup5.Visible = True
                            Application.DoEvents()
                        Case "6" '菜单6
                            Me.MainTreeList6.Tag = dr
                            Me.NavBarGroup6.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup6.Visible = True
                            Application.DoEvents()
                        Case "7" '菜单7
                            Me.MainTreeList7.Tag = dr
                            Me.NavBarGroup7.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup7.Visible = True
                            Application.DoEvents()
                        Case "8" '菜单8
                            Me.MainTreeList8.Tag = dr
                            Me.NavBarGroup8.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup8.Visible = True
                            Application.DoEvents()
                        Case "9" '菜单9
                            Me.MainTreeList9.Tag = dr
                            Me.NavBarGroup9.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup9.Visible = True
                            Application.DoEvents()
                        Case "10" '菜单10
                            Me.MainTreeList10.Tag = dr
                            Me.NavBarGroup10.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup10.Visible = True
                            Application.DoEvents()
                        Case "11" '菜单11
                            Me.MainTreeList11.Tag = dr
                            Me.NavBarGroup11.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup11.Visible = True
                            Application.DoEvents()
                        Case "12" '菜单12
                            Me.MainTreeList12.Tag = dr
                            Me.NavBarGroup12.Caption = dr("MI_NAME").ToString
                            Me.NavBarGroup12.Visible = True
                            Application.DoEvents()
                    End Select
                    n = n + 1
                Next
            End If
            ' Clears existing items before the apply rows are added again.
            NavBarControl1.Items.Clear()
            If ds.Tables(1).Rows.Count > 0 Then
                ' Filters in memory to rows flagged as apps. Each becomes an item in group 1 with
                ' its row in Tag for the click handler. A missing icon file throws here, and the
                ' Catch below then skips the remaining rows.
                For Each dr As DataRow In ds.Tables(1).Select("UR_APPLY='Y'")
                    Dim mNavBarItem As New NavBarItem
                    mNavBarItem.Caption = dr("UR_APPLY_NAME").ToString
                    ' Converts stored backslashes to the platform separator; on Windows this
                    ' changes nothing.
                    mNavBarItem.LargeImage = System.Drawing.Image.FromFile((G_StartPath + "Apply\Icon\" + dr("UR_ICON").ToString).Replace("\", IO.Path.DirectorySeparatorChar))
                    mNavBarItem.Tag = dr
                    AddHandler mNavBarItem.LinkClicked, AddressOf NavBarItem_LinkClicked
                    NavBarControl1.Items.Add(mNavBarItem)
                    NavBarGroup1.ItemLinks.Add(New NavBarItemLink(mNavBarItem))
                Next
                ' Rows flagged to start open immediately, through the same openUi path used by
                ' clicks.
                For Each dr As DataRow In ds.Tables(1).Select("UR_START='Y'")
                    openUi(dr)
                Next
            End If

        Catch ex As Exception
            modFunction.ShowError(ex, "", Me, False)
        End Try

        ' Runs even after an error above, so the time request always follows the menu results.
        getData_02()

    End Sub

    Private Sub addThumbnail(ByVal sCaption As String)
        Try
            Dim mNavBarItem As New NavBarItem
            mNavBarItem.Caption = sCaption
            mNavBarItem.LargeImage = System.Drawing.Image.FromFile(G_StartPath + "Apply\Icon\statistics_48px.ico")
        Catch ex As Exception
            modFunction.ShowError(ex, "", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the full path of a random file in Apply\Icon, caching the DirectoryInfo in mDir.
    ''' With an empty folder, Next(0, 0) gives 0, no file matches, and "" is returned; errors also
    ''' return "".
    ''' </summary>
    Private Function getRndFileName() As String
        Dim sFileName As String = ""
        Try
            If mDir Is Nothing = True Then
                mDir = New System.IO.DirectoryInfo(G_StartPath + "Apply\Icon\")
            End If
            Dim Files() As System.IO.FileInfo = mDir.GetFiles

            Dim random As New Random
            ' The upper bound is exclusive, so the index falls in 0 to Count - 1.
            Dim rndi As Integer = random.Next(0, Files.Count)
            Dim i As Integer = 0
            For Each f As System.IO.FileInfo In Files
                If i = rndi Then
                    sFileName = f.FullName
                    Exit For
                End If
                i = i + 1
            Next

        Catch ex As Exception

        End Try
        Return sFileName
    End Function

    ''' <summary>
    ''' Only items created in showData_01 are wired to this handler, so the sender is a NavBarItem
    ''' whose Tag holds its UI role row.
    ''' </summary>
    Private Sub NavBarItem_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)
        Try
            Me.NavBarControl1.Cursor = Cursors.AppStarting
            Application.DoEvents()
            Dim mNavItem As NavBarItem = DirectCast(sender, NavBarItem)
            Dim dr As DataRow = mNavItem.Tag
            openUi(dr)

            Me.NavBarControl1.Cursor = Cursors.Default
        Catch ex As Exception
            modFunction.ShowError(ex, "", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on UI_TYPE (0 body, 2 Excel, 3 diagram, 4 workflow) and then on UI_TREE_TYPE.
    ''' Only tree type "1" opens anything; other combinations do nothing. Errors are reported, not
    ''' thrown.
    ''' </summary>
    Private Sub openUi(dr As DataRow)
        Try
            Select Case dr("UI_TYPE").ToString '页面类型
                Case "0" 'Body
                    Select Case dr("UI_TREE_TYPE").ToString '树类型
                        Case "1" '文档树
                            ' A few specific UI_ID values open dedicated forms; any other id falls
                            ' through to the generic data form.
                            If dr("UI_ID").ToString = "fa040b38781746b8a20699835de0b7e2" Then
                                G_Main.addNewfrmContract("新增合同", "fa040b38781746b8a20699835de0b7e2", False, "")
                            ElseIf dr("UI_ID").ToString = "c71e316d9a024e67b02c853d86d2c61c" Then '图表分析
                                G_Main.addNewfrmMainGroup("图表分析", "", "5ae9d2c9b87046579b0f2704c3eb19db", False)
                            ElseIf dr("UI_ID").ToString = "a51babbfab8d4a27b0f5530426eac068" Then '精彩历程 (Top100)
                                addNewfrmMainView("精彩历程 (Top100)", "", "", False)
                            ElseIf dr("UI_ID").ToString = "739d3292efd848b6aaf220a533f84a51" Then '文档权限
                                addNewfrmDoc("新建合同", "3192315d0fba421f96d2df0db62ff020", False, "", "")
                            ElseIf dr("UI_ID").ToString = "mail_list" Then '发件箱
                                addNewfrmMainMail("邮件列表", "new", False, "")
                            Else
                                ' UI_LANG_GB becomes the tab text, which addNewfrmMainData uses to
                                ' find an already open tab.
                                G_Main.addNewfrmMainData("", dr("UI_LANG_GB").ToString, dr("UI_ID").ToString, dr("UI_WFID").ToString, "", False, "", "")
                            End If
                    End Select

                Case "2" 'Excel 
                    Select Case dr("UI_TREE_TYPE").ToString '树类型
                        Case "1" '文档树
                            G_Main.addNewfrmMainExcel("", dr("UI_LANG_GB").ToString, dr("UI_ID").ToString, dr("UI_WFID").ToString, "", Nothing, "", False, "", "")
                    End Select
                Case "3" 'Diagram
                    Select Case dr("UI_TREE_TYPE").ToString '树类型
                        Case "1" '文档树
                            G_Main.addNewfrmMainDiagram(dr("UI_LANG_GB").ToString, dr("UI_ID").ToString, dr("UI_WFID").ToString, False, "", Nothing)
                        Case "2" '网格树
                    End Select

                Case "4" '工作流
                    Select Case dr("UI_TREE_TYPE").ToString '树类型
                        Case "1" '文档树
                            G_Main.addNewfrmStart(dr("UI_LANG_GB").ToString, "", dr("UI_ID").ToString, False)
                        Case "2" '网格树
                    End Select

            End Select

        Catch ex As Exception
            modFunction.ShowError(ex, "", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the test form modally, outside the MDI tabs, so formCount is not touched.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Dim frmX As New frmTest
        frmX.ShowDialog()
    End Sub

    ''' <summary>
    ''' The caption is fixed, but formCount is still incremented so ColourTab picks the next colour.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim mBody As frmMainExcelDesign = New frmMainExcelDesign()
        mBody.Text = "Excel设计"
        formCount += 1
        mBody.MdiParent = Me
        mBody.Show()
        ColourTab()
    End Sub

    ''' <summary>
    ''' Opens frmMainData under the same fixed test UI id as a numbered MDI tab.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim mBody As frmMainData = New frmMainData()
        mBody.Text = String.Format("Form {0}", formCount)
        mBody.mUIID = "测试页面001"
        formCount += 1
        mBody.MdiParent = Me
        mBody.Show()
        ColourTab()
    End Sub

    ''' <summary>
    ''' Loads the SQL into the editor before showing the form, so it opens with the text already in
    ''' place.
    ''' </summary>
    Public Sub addNewfrmSql(sSql As String)
        Dim mBody As New frmSql()
        mBody.Text = "Sql校验"
        formCount += 1
        mBody.MdiParent = Me
        mBody.richEditControlSql.Text = sSql
        mBody.Show()
        ColourTab()
    End Sub

    ''' <summary>
    ''' Unless booRe is True, an open tab whose text equals sText is selected and Nothing is
    ''' returned, so callers must allow for Nothing. Otherwise a new frmMainData is built and
    ''' returned; any error also returns Nothing.
    ''' </summary>
    Public Function addNewfrmMainData(sParm As String, sText As String, sUIID As String, sFromUiid As String, sDefault As String, Optional booRe As Boolean = False, Optional sQuery As String = "", Optional sDialog As String = "") As frmMainData
        Dim mfrm As frmMainData = Nothing
        Try
            If booRe = False Then
                For Each P As DevExpress.XtraTabbedMdi.XtraMdiTabPage In Me.XtraTabbedMdiManager1.Pages
                    If P.Text = sText Then
                        Me.XtraTabbedMdiManager1.SelectedPage = P
                        Return Nothing
                    End If
                Next
            End If
            Dim mBody As New frmMainData
            mBody.Text = sText
            mBody.mUIID = sUIID
            mBody.mDefault = sDefault
            mBody.mParm = sParm
            mBody.mFromUIID = sFromUiid
            mBody.mQuery = sQuery
            Select Case sUIID
                ' This UI id is also kept in mfrmMainData1, so other code can reach that one form.
                Case "0cfcea3f96374ff6b1f8d7621f6c7f32"
                    mfrmMainData1 = mBody
                Case Else

            End Select

            If sDialog <> "" Then
                ' sDialog is "width,height": "800,600" sets 800 by 600. A non-numeric part throws,
                ' and the Catch returns Nothing.
                mBody.Width = CInt(sDialog.Split(",")(0))
                mBody.Height = CInt(sDialog.Split(",")(1))
                ' The modal path skips MdiParent, formCount and ColourTab, and the form is already
                ' closed when it is returned.
                mBody.ShowDialog()
            Else
                mBody.MdiParent = Me
                formCount += 1
                mBody.Show()
                ColourTab()
            End If
            mfrm = mBody
        Catch ex As Exception
            modFunction.ShowError(ex, "addNewfrmMainData", Me, False)
        End Try
        Return mfrm
    End Function

End Class
