' Hosts a configurable bill-entry form that the embedded browser renders as HTML from XML data and
' an XSL layout stored in the database. Load starts a background configuration query. show_Data_00
' then runs any default-value queries, show_Data_01 puts field defaults into the template XML (or
' takes the latest saved XML of an existing bill), and makeView writes the page and builds the
' side tabs. Page script calls JavascriptCall for pickers and formulas; Timer1 delays each formula
' request, countFormula evaluates it, and showcountFormula writes its encoded result back into the
' page. On submit the page XML goes to DataSubmit, which inserts rows table by table, and
' showSubmit then either closes the form or deletes those rows again.
Imports System.Xml
Imports DevExpress.XtraTab
Imports System.Web
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' The class must be COM-visible because Load assigns it to WebBrowser1.ObjectForScripting, which
''' is how the page's script reaches public members such as JavascriptCall.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class frmForm
    ''' <summary>
    ''' Key of the UI configuration; every configuration query in getData_00 filters on it.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' UI the form was opened from; Load uses it only to decide whether the workflow task button or
    ''' the submit button is shown.
    ''' </summary>
    Public mFromUIID As String = ""
    ''' <summary>
    ''' Task id sent with the agree, disagree and add-signer workflow requests.
    ''' </summary>
    Public mTU_ID As String = ""
    Public mfrmMainData As frmMainData = Nothing
    ''' <summary>
    ''' Configuration returned for getData_00's queries, read by table index: 0 query definitions, 1
    ''' design, 2 field rules (new bill) or saved XML (existing bill), 3 latest Excel file, 4 UI
    ''' config.
    ''' </summary>
    Dim mData_01 As DataSet = Nothing
    ''' <summary>
    ''' Results of the extra queries taken from BS_SQL; Nothing when none ran. Field rules address
    ''' these tables one-based through FF_DF_SOURCE.
    ''' </summary>
    Dim mData_02 As DataSet = Nothing
    ''' <summary>
    ''' True while a formula computation is pending; JavascriptCall sets it and only
    ''' showcountFormula clears it, so further formula requests are dropped in between.
    ''' </summary>
    Dim mBooCount As Boolean = False
    Dim mStartTime As DateTime = Now
    ''' <summary>
    ''' Empty means a new bill is being entered; non-empty opens a saved bill read-only. DataSubmit
    ''' fills it after creating the bill, which also stops JavascriptCall from acting.
    ''' </summary>
    Public mBIll_ID As String = ""
    ''' <summary>
    ''' Id that a bill has both before and after it exists: attachment tabs are keyed on it and
    ''' DataSubmit passes it to addNewBill, so files attached before submitting belong to the bill
    ''' that gets created.
    ''' </summary>
    Public mBIll_ID_IniNew As String = ""
    Public mWorkFlow As WorkFlow = Nothing
    ''' <summary>
    ''' Workflow id from the UI config, filled by showTools and used when the bill is created and
    ''' when the designer is opened.
    ''' </summary>
    Public mWFID As String = ""
    ''' <summary>
    ''' Decoded page XML as it was read at the last submit.
    ''' </summary>
    Public mXml As String = ""
    Public mXsl As String = ""
    ''' <summary>
    ''' Exposes the form to page script before any navigation, fixes the bill id, sets toolbar
    ''' visibility, makes sure the HTML assets exist, then starts the background configuration
    ''' query.
    ''' </summary>
    Private Sub frmForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        WebBrowser1.ObjectForScripting = Me

        ' A new bill reserves a fresh GUID now, so attachments and the later insert share one id;
        ' an existing bill keeps its own id.
        If mBIll_ID = "" Then
            mBIll_ID_IniNew = getNewGUID()
        Else
            mBIll_ID_IniNew = mBIll_ID
        End If

        ' The design and source-view buttons appear only for administrators.
        If G_Admin Then
            BarButtonItem3.Visibility = BarItemVisibility.Always
            BarButtonItem4.Visibility = BarItemVisibility.Always
        Else
            BarButtonItem3.Visibility = BarItemVisibility.Never
            BarButtonItem4.Visibility = BarItemVisibility.Never
        End If

        ' One specific originating UI shows the workflow task menu, and opening with no origin
        ' shows Submit; any other value changes neither button here.
        Select Case mFromUIID
            Case "625ee1a5668d47b290a5df7ba11a4c22"
                BarButtonItemTask.Visibility = BarItemVisibility.Always
            Case ""
                BarButtonItemSubmit.Visibility = BarItemVisibility.Always
        End Select


        ' Assets are copied from the application's View folder into the user's Temp\View only when
        ' that folder is missing, so an existing folder is never refreshed. makeView reads
        ' Model.html from there and writes its pages beside it.
        If IO.Directory.Exists(G_PathUserDocument + "Temp\View") = False Then
            IO.Directory.CreateDirectory(G_PathUserDocument + "Temp\View")
            FileIO.FileSystem.CopyDirectory(AppDomain.CurrentDomain.BaseDirectory + "View\", G_PathUserDocument + "Temp\View\", FileIO.UIOption.AllDialogs)
        End If

        ' getData_00 only starts the query; the form is filled in later by show_Data_00, which
        ' expects the DataSet of these queries.
        getData_00()
    End Sub

    ''' <summary>
    ''' Opens the form designer for this UI with the current workflow id, passing this form along.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        G_Main.addNewfrmFormDesign(Text + "配置", mUIID, mWFID, Me, True)
    End Sub

    ''' <summary>
    ''' Builds five queries joined by "|" and names their tables "0|1|2|3|4|" in the same order,
    ''' then runs them in one background request. Both branches keep that order, so show_Data_00 and
    ''' show_Data_01 can read the tables by position. Single quotes in the ids are doubled before
    ''' being embedded.
    ''' </summary>
    Sub getData_00()
        ' For a new bill the design row carries both template XML and XSL, and table 2 holds the
        ' field rules used for defaults, pickers and formulas.
        If mBIll_ID = "" Then
            Dim sSql As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" + Replace(mUIID, "'", "''") + "'"
            sSql = sSql + "|SELECT FD_ID, FD_UIID, FD_XML, FD_XSL FROM TNB_FORM_DESIGN where FD_UIID='" + Replace(mUIID, "'", "''") + "'"
            sSql = sSql + "|SELECT * FROM TNB_FORM_FIELD where FF_UIID='" + Replace(mUIID, "'", "''") + "'"
            sSql = sSql + "|SELECT top 1 EF_NAME,EF_IS_INPUT,EF_URL from TNB_EXCEL_FILE where EF_UIID='" + Replace(mUIID, "'", "''") + "' order by EF_CDATE desc"
            sSql = sSql + "|select * from TNB_UI_CONFIG where UC_UIID='" + Replace(mUIID, "'", "''") + "'"
            Dim db As New DatabaseBackDo
            db.mType = "mul_sql_frmForm_00"
            db.mForm = Me
            ' The trailing "|" closes the last query, in the same format as mTable.
            db.mSql = sSql + "|"
            db.mTable = "0|1|2|3|4|"
            db.startRunBGSearch()
        Else
            ' For an existing bill the design supplies only the XSL, and table 2 becomes this
            ' bill's most recently updated saved XML, so saved data takes the place of the
            ' template data.
            Dim sSql As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" + Replace(mUIID, "'", "''") + "'"
            sSql = sSql + "|SELECT FD_ID, FD_UIID,FD_XSL FROM TNB_FORM_DESIGN where FD_UIID='" + Replace(mUIID, "'", "''") + "'"
            sSql = sSql + "|SELECT top 1 FD_XML FROM TNB_FORM_DATA where FD_BILL_ID='" + Replace(mBIll_ID, "'", "''") + "' order by FD_UPDATE desc"
            sSql = sSql + "|SELECT top 1 EF_NAME,EF_IS_INPUT,EF_URL from TNB_EXCEL_FILE where EF_UIID='" + Replace(mUIID, "'", "''") + "' order by EF_CDATE desc"
            sSql = sSql + "|select * from TNB_UI_CONFIG where UC_UIID='" + Replace(mUIID, "'", "''") + "'"
            Dim db As New DatabaseBackDo
            db.mType = "mul_sql_frmForm_00"
            db.mForm = Me
            db.mSql = sSql + "|"
            db.mTable = "0|1|2|3|4|"
            db.startRunBGSearch()
        End If

    End Sub

    ''' <summary>
    ''' Stores the configuration. For a new bill it then runs the default-value queries listed in
    ''' BS_SQL as a second background request, or it goes straight to show_Data_01 with Nothing when
    ''' there is no query row or when the bill already exists.
    ''' </summary>
    Public Sub show_Data_00(ds As DataSet)
        mData_01 = ds
        Try


            If mBIll_ID = "" Then
                ' Without a design row there is nothing to render, so the user is told the
                ' template has no Xml and Xsl and the method stops.
                If ds.Tables(1).Rows.Count > 0 Then
                    If ds.Tables(0).Rows.Count > 0 Then
                        Dim sSql As String = ds.Tables(0).Rows(0)("BS_SQL").ToString
                        Dim sMyTables As String = ""
                        Dim sMySql As String = ""
                        Dim iNum As Integer = 0
                        ' BS_SQL holds "|"-separated entries of at least three ":"-separated
                        ' parts. Only entries whose first part is "0" are used, and their third
                        ' part is resolved through getGlobalValue into SQL. Example:
                        ' "0:a:Q1|1:b:Q2|0:c:Q3" keeps Q1 and Q3 and gives table names "0|1|", so
                        ' their results come back as tables 0 and 1 in that order. An entry with
                        ' fewer than three parts throws, and the Catch reports it.
                        Dim sTable() As String = sSql.Split("|".ToCharArray)
                        For Each sT As String In sTable
                            If sT.IndexOf(":") > -1 Then
                                Dim sList() As String = sT.Split(":".ToCharArray)

                                If sList(0).Trim = "0" Then
                                    Dim sR As String = getGlobalValue(sList(2), "")
                                    sMySql = sMySql + sR + "|"

                                    sMyTables = sMyTables + iNum.ToString + "|"
                                    iNum = iNum + 1
                                End If
                            End If
                        Next
                        ' The request is sent even when no entry qualifies, with empty query and
                        ' table lists.
                        Dim db As New DatabaseBackDo
                        db.mType = "mul_sql_frmForm_01"
                        db.mForm = Me
                        db.mSql = sMySql
                        db.mTable = sMyTables
                        db.startRunBGSearch()

                    Else
                        show_Data_01(Nothing)
                    End If
                Else
                    XtraMessageBox.Show("模板没有配置Xml和Xsl内容！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

            Else
                show_Data_01(Nothing)
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the XML and XSL to render. For a new bill the template XML receives field defaults
    ''' only when the BS_SQL queries ran (ds not Nothing); otherwise the template is shown as
    ''' stored. For an existing bill the latest saved XML is shown against the read-only XSL from
    ''' GetXslPrintContent.
    ''' </summary>
    Public Sub show_Data_01(ds As DataSet)
        mData_02 = ds
        Try
            If mBIll_ID = "" Then
                If mData_01.Tables(1).Rows.Count > 0 Then
                    Dim row01 As DataRow = mData_01.Tables(1).Rows(0)
                    Dim sXml As String = row01("FD_XML").ToString
                    Dim sXsl As String = row01("FD_XSL").ToString
                    mXsl = sXsl

                    ' The date defaults are also applied only on this path, because the whole
                    ' default step sits inside this check.
                    If ds IsNot Nothing Then

                        If mData_01.Tables(2).Rows.Count > 0 Then
                            Dim xd As New XmlDocument
                            xd.XmlResolver = Nothing
                            xd.LoadXml(sXml)

                            ' Each field rule is matched against every column node of every table
                            ' node under XmlData/SaveTable, so a field present in several tables
                            ' or rows gets the default in each of them.
                            For Each row As DataRow In mData_01.Tables(2).Rows

                                ' If the template has no XmlData/SaveTable, xn is Nothing and the
                                ' next line throws. The outer Catch swallows the error and no page
                                ' is rendered.
                                Dim xn As XmlNode = xd.SelectSingleNode("//XmlData/SaveTable")
                                If xn.LocalName = "SaveTable" Then


                                    For Each xn1 As XmlNode In xn.ChildNodes


                                        Try
                                            For Each xn2 As XmlNode In xn1.ChildNodes
                                                If xn2.LocalName = row("FF_FIELD").ToString Then
                                                    Dim sDefault As String = row("FF_DEFAULT").ToString
                                                    ' FF_DEFAULT chooses the default: 1 takes columns
                                                    ' from a BS_SQL result, and 2 to 5 take the server
                                                    ' date held in G_Main.M_Ds_ServerDate as full date,
                                                    ' year, month or day.
                                                    Select Case sDefault
                                                        Case "1"
                                                            Dim sValue As String = ""
                                                            Dim sOther As String = ""
                                                            Try
                                                                ' FF_DF_SOURCE is one-based while the result tables
                                                                ' are numbered from 0: source "1" reads
                                                                ' mData_02.Tables(0), first row, with columns named
                                                                ' by FF_DF_VALUE and FF_DF_NAME. On any failure both
                                                                ' strings stay empty, and the node is then cleared.
                                                                sValue = mData_02.Tables(CInt(row("FF_DF_SOURCE").ToString) - 1).Rows(0)(row("FF_DF_VALUE").ToString).ToString
                                                                sOther = mData_02.Tables(CInt(row("FF_DF_SOURCE").ToString) - 1).Rows(0)(row("FF_DF_NAME").ToString).ToString
                                                            Catch ex As Exception

                                                            End Try


                                                            xn2.InnerText = sValue
                                                            If xn2.Attributes("desc") IsNot Nothing Then
                                                                ' The display name goes into the desc attribute,
                                                                ' which getXmlNodeValue returns when a description
                                                                ' is requested.
                                                                xn2.Attributes("desc").Value = sOther
                                                            End If

                                                        Case "2"
                                                            If G_Main.M_Ds_ServerDate IsNot Nothing Then
                                                                Dim dIn As Date = CDate(G_Main.M_Ds_ServerDate.Tables(0).Rows(0)(0).ToString)
                                                                ' Case 2 writes the full date as yyyy-MM-dd, case 3
                                                                ' the four-digit year, and case 4 the month padded
                                                                ' to two digits.
                                                                xn2.InnerText = Format(dIn, "yyyy-MM-dd")

                                                            End If
                                                        Case "3"
                                                            If G_Main.M_Ds_ServerDate IsNot Nothing Then
                                                                Dim dIn As Date = CDate(G_Main.M_Ds_ServerDate.Tables(0).Rows(0)(0).ToString)
                                                                xn2.InnerText = Format(dIn, "yyyy")

                                                            End If
                                                        Case "4"
                                                            If G_Main.M_Ds_ServerDate IsNot Nothing Then
                                                                Dim dIn As Date = CDate(G_Main.M_Ds_ServerDate.Tables(0).Rows(0)(0).ToString)
                                                                xn2.InnerText = Format(dIn, "MM")

                                                            End If
                                                        Case "5"
                                                            If G_Main.M_Ds_ServerDate IsNot Nothing Then
                                                                Dim dIn As Date = CDate(G_Main.M_Ds_ServerDate.Tables(0).Rows(0)(0).ToString)
                                                                ' The day is written without padding: the 5th gives
                                                                ' "5", while month five gives "05" in case 4.
                                                                xn2.InnerText = dIn.Day.ToString
                                                            End If
                                                    End Select
                                                End If
                                            Next
                                        Catch ex As Exception

                                        End Try


                                    Next

                                End If
                            Next
                            ' The edited document replaces sXml only when field rules exist;
                            ' otherwise the stored template text is rendered.
                            sXml = xd.InnerXml

                        End If

                        makeView(sXml, sXsl)
                    Else
                        makeView(sXml, sXsl)
                    End If

                End If
            Else

                ' If the bill has no saved form data, nothing is rendered.
                If mData_01.Tables(2).Rows.Count > 0 Then
                    Dim row01 As DataRow = mData_01.Tables(1).Rows(0)
                    Dim sXsl As String = row01("FD_XSL").ToString
                    Dim row_0 As DataRow = mData_01.Tables(2).Rows(0)
                    Dim sXml As String = row_0("FD_XML").ToString

                    makeView(sXml, GetXslPrintContent(sXsl))
                End If

            End If
        Catch ex As Exception

        End Try

        ' The progress panel is hidden after every path, including swallowed errors.
        progressPanelMain.Visible = False
    End Sub

    ''' <summary>
    ''' 生成网页
    ''' </summary>
    ''' <param name="sXml"></param>
    ''' <param name="sXsl"></param>
    Private Sub makeView(sXml As String, sXsl As String)

        Try
            ' Every render writes a new GUID-named page into Temp\View, so earlier pages are not
            ' overwritten.
            Dim sFileName As String = G_PathUserDocument + "Temp\View\" + getNewGUID() + ".html"
            ' The template is read with the system default encoding and written back as UTF-8. XML
            ' and XSL are HTML-encoded so that they sit inside the page markup as plain text for
            ' the page script to pick up.
            Dim sContent As String = My.Computer.FileSystem.ReadAllText(G_PathUserDocument + "Temp\View\js\Model.html", System.Text.Encoding.Default)
            sContent = sContent.Replace("$TempLate_Xml$", HttpUtility.HtmlEncode(sXml))
            sContent = sContent.Replace("$Display_Xsl$", HttpUtility.HtmlEncode(sXsl))
            Dim sXmlS As String = ""
            sXmlS = sXml
            ' The save-data placeholder receives the same XML as the template placeholder.
            sContent = sContent.Replace("$SaveData_Xml$", HttpUtility.HtmlEncode(sXmlS))

            My.Computer.FileSystem.WriteAllText(sFileName, sContent, False, System.Text.Encoding.UTF8)
            WebBrowser1.Navigate(sFileName)

            ' Tabs are built only after navigation has started, and only when the page was
            ' written, because an exception skips this call.
            showTools()
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try


    End Sub

    ''' <summary>
    ''' Builds the tab strip from the first TNB_UI_CONFIG row. Each of four tab kinds (attachments,
    ''' workflow, two extras) has a Y/N switch, a caption and a position, and the loop over 1 to 4
    ''' adds them in position order. Example: workflow at 1 and attachments at 2 puts the workflow
    ''' tab first for an existing bill. A kind whose position is outside 1 to 4 is never added;
    ''' kinds sharing a position are added in the order attachments, workflow, extra 1, extra 2.
    ''' </summary>
    Private Sub showTools()
        Try
            Dim dtATTNew As DataTable = Nothing
            dtATTNew = mData_01.Tables(4)
            If dtATTNew.Rows.Count > 0 Then
                ' The side panel is expanded only when a config row exists.
                SplitContainerControl2.Collapsed = False

                Dim myWorkFlow As XtraTabPage = Nothing
                Dim iTile As Integer = 0
                With dtATTNew.Rows(0)
                    For iju As Integer = 1 To 4

                        If iju.ToString = .Item("UC_ATT_INDEX").ToString Then
                            If .Item("UC_ATT").ToString = "Y" Then
                                Dim XtraTabPage As New XtraTabPage
                                XtraTabPage.Text = " " & .Item("UC_ATT_NAME").ToString & " "
                                XtraTabControl1.TabPages.Add(XtraTabPage)

                                Dim ucFiles As New UiFiles
                                ucFiles.mXtraTabPage = XtraTabPage
                                ' Attachments are keyed on mBIll_ID_IniNew, so a new bill's files
                                ' use the id reserved in Load.
                                ucFiles.mFID = mBIll_ID_IniNew
                                ucFiles.Dock = System.Windows.Forms.DockStyle.Fill
                                XtraTabPage.Controls.Add(ucFiles)
                                ucFiles.mUiFiles = ucFiles
                                ucFiles.GC.Gallery.ShowGroupCaption = False
                                ucFiles.getData_01()

                                iTile += 1
                            End If
                        End If

                        If iju.ToString = .Item("UC_WF_INDEX").ToString Then
                            If .Item("UC_WF").ToString = "Y" Then
                                ' The workflow tab appears only for an existing bill, in read-only
                                ' mode with its own toolbar button hidden. For a new bill only the
                                ' workflow id is recorded, for DataSubmit.
                                If mBIll_ID <> "" Then
                                    Dim XtraTabPage As New XtraTabPage
                                    XtraTabPage.Text = " " & .Item("UC_WF_NAME").ToString & " "
                                    XtraTabControl1.TabPages.Add(XtraTabPage)

                                    Dim ucWorkFlow As New WorkFlow
                                    ucWorkFlow.mXtraTabPage = XtraTabPage
                                    ucWorkFlow.Dock = System.Windows.Forms.DockStyle.Fill
                                    XtraTabPage.Controls.Add(ucWorkFlow)


                                    myWorkFlow = XtraTabPage
                                    mWorkFlow = ucWorkFlow
                                    mWFID = .Item("UC_WF_WFID").ToString
                                    ucWorkFlow.mWorkFlow = ucWorkFlow
                                    ucWorkFlow.BarButtonItem1.Visibility = BarItemVisibility.Never
                                    ucWorkFlow.mWFID = mWFID
                                    ucWorkFlow.mBillID = mBIll_ID
                                    ucWorkFlow.mType = "readonly"
                                    ucWorkFlow.getData_01()
                                    iTile += 1
                                Else
                                    mWFID = .Item("UC_WF_WFID").ToString
                                End If

                            End If
                        End If


                        If iju.ToString = .Item("UC_EX1_INDEX").ToString Then
                            If .Item("UC_EX1").ToString = "Y" Then
                                ' The two extra kinds add empty tabs that carry only their
                                ' caption.
                                Dim XtraTabPage As New XtraTabPage
                                XtraTabPage.Text = " " & .Item("UC_EX1_NAME").ToString & " "
                                XtraTabControl1.TabPages.Add(XtraTabPage)
                                iTile += 1

                            End If
                        End If

                        If iju.ToString = .Item("UC_EX2_INDEX").ToString Then
                            If .Item("UC_EX2").ToString = "Y" Then
                                Dim XtraTabPage As New XtraTabPage
                                XtraTabPage.Text = " " & .Item("UC_EX2_NAME").ToString & " "
                                XtraTabControl1.TabPages.Add(XtraTabPage)
                                iTile += 1
                            End If
                        End If

                    Next

                    ' With one tab or none, the tab header is hidden.
                    If iTile <= 1 Then
                        XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
                    End If
                End With
            End If
        Catch ex As Exception
            ShowError(ex, "showTools", Me, True)
        End Try


    End Sub

    ''' <summary>
    ''' Shows the page's current data XML in a viewer. SaveXmlData returns URL-encoded text, which
    ''' is decoded first; errors such as a page not yet loaded are reported through ShowError.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Dim sR As String = WebBrowser1.Document.InvokeScript("SaveXmlData").ToString
            Dim sXml1 As String = HttpUtility.UrlDecode(sR)
            G_Main.addNewfrmXmlShow(Text + " 源码", sXml1)
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try

    End Sub

    ''' <summary>
    ''' Entry point for page script. It acts only for a new bill and always returns an empty string,
    ''' and sType is compared case-insensitively. "filed" opens a picker for field sID and writes
    ''' the chosen value and name into row sNum's inputs; "formula" schedules a recalculation. Other
    ''' types are ignored.
    ''' </summary>
    Public Function JavascriptCall(sType As String, sName As String, sID As String, sNum As String) As String
        Dim sResult As String = ""
        If mBIll_ID = "" Then
            Select Case sType.ToLower
                Case "filed"
                    ' Only field rules with a non-empty FF_OPEN_UIID make a field a picker;
                    ' without one the call does nothing.
                    If mData_01.Tables(2).Select("FF_FIELD='" + sID + "' and FF_OPEN_UIID<>''").Length > 0 Then
                        Dim row01 As DataRow = mData_01.Tables(2).Select("FF_FIELD='" + sID + "' and FF_OPEN_UIID<>''")(0)

                        Dim mDlg_Data As New frmMainData
                        mDlg_Data.Text = "选取数据"
                        mDlg_Data.mMul = False
                        mDlg_Data.mUIID = row01("FF_OPEN_UIID").ToString
                        ' FF_OPEN_LEAF, given as Y or N, becomes the picker's leaf flag.
                        mDlg_Data.mBooLeaf = getBooleanFromYN(row01("FF_OPEN_LEAF").ToString)
                        mDlg_Data.mBooDialog = True
                        mDlg_Data.ShowDialog()
                        If mDlg_Data.mBooOK Then


                            If mDlg_Data.mBooTree = False Then
                                ' The picker shows its columns under captions, so FF_OPEN_VALUE
                                ' and FF_OPEN_NAME are mapped through getLangName before the
                                ' focused row is read. Example: sID "DEPT" with sNum "2" writes
                                ' the value into element search_DEPT_ctl2_input and the name into
                                ' search_DEPT_ctl2_showinput.
                                Dim sValue As String = mDlg_Data.dataview1.GetFocusedRowCellValue(getLangName(mDlg_Data.mDsData_01.Tables(1), row01("FF_OPEN_VALUE").ToString)).ToString
                                Dim sName1 As String = mDlg_Data.dataview1.GetFocusedRowCellValue(getLangName(mDlg_Data.mDsData_01.Tables(1), row01("FF_OPEN_NAME").ToString)).ToString
                                WebBrowser1.Document.All("search_" + sID + "_ctl" + sNum + "_input").SetAttribute("Value", sValue)
                                WebBrowser1.Document.All("search_" + sID + "_ctl" + sNum + "_showinput").SetAttribute("Value", sName1)
                            Else
                                ' A tree-mode picker is read from its focused node instead of the
                                ' grid row.
                                Dim sValue As String = mDlg_Data.TreeList1.FocusedNode.GetValue(getLangName(mDlg_Data.mDsData_01.Tables(1), row01("FF_OPEN_VALUE").ToString)).ToString
                                Dim sName1 As String = mDlg_Data.TreeList1.FocusedNode.GetValue(getLangName(mDlg_Data.mDsData_01.Tables(1), row01("FF_OPEN_NAME").ToString)).ToString
                                WebBrowser1.Document.All("search_" + sID + "_ctl" + sNum + "_input").SetAttribute("Value", sValue)
                                WebBrowser1.Document.All("search_" + sID + "_ctl" + sNum + "_showinput").SetAttribute("Value", sName1)
                            End If

                        End If
                    End If
                Case "formula"
                    ' Only the first formula request is kept while none is pending. Tag stores
                    ' "field|row number" for Timer1_Tick, and later requests return at once until
                    ' showcountFormula clears mBooCount.
                    If mBooCount = False Then
                        mBooCount = True
                        Timer1.Tag = sName + "|" + sNum
                        Timer1.Enabled = True
                    Else
                        Return sResult
                    End If
            End Select
        End If


        Return sResult
    End Function

    ''' <summary>
    ''' Maps a column name to its caption by finding the row with BF_NAME equal to it and reading
    ''' BF_LANG_GB. If no row matches, the indexing throws, the error is shown and the name is
    ''' returned unchanged.
    ''' </summary>
    Private Function getLangName(dt As DataTable, sFiled As String) As String
        Dim sResult As String = sFiled
        Try
            sResult = dt.Select("BF_NAME='" + sFiled + "'")(0)("BF_LANG_GB").ToString
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

        Return sResult
    End Function

    ''' <summary>
    ''' 显示计算结果
    ''' </summary>
    ''' <param name="sR"></param>
    Public Sub showcountFormula(sR As String)
        ' Takes countFormula's output: entries separated by G_SPLIT_CHAR, each "path|value|row". A
        ' value without ";" goes to the page's SetXmlValue at that path. A value of the form
        ' "value;name;field" comes from a lookup formula and fills that field's picker inputs in
        ' the given row. Example: "D01;Sales;DEPT" with row "2" sets search_DEPT_ctl2_input to D01
        ' and search_DEPT_ctl2_showinput to Sales.
        Try
            If sR <> "" Then
                Dim sList() As String = sR.Split(G_SPLIT_CHAR.ToCharArray)
                For Each sR1 As String In sList
                    If sR1 <> "" Then
                        Dim sList1() As String = sR1.Split("|".ToCharArray)
                        '当不是选择数据计算的时候
                        If sList1(1).IndexOf(";") = -1 Then
                            WebBrowser1.Document.InvokeScript("SetXmlValue", {"", sList1(0), sList1(1)})
                        Else
                            Dim sList_S() As String = sList1(1).Split(";".ToCharArray)

                            Dim sFieldS As String = "search_" + sList_S(2) + "_ctl" + sList1(2) + "_input"
                            Dim sFieldS1 As String = "search_" + sList_S(2) + "_ctl" + sList1(2) + "_showinput"
                            WebBrowser1.Document.All(sFieldS).SetAttribute("Value", sList_S(0))
                            WebBrowser1.Document.All(sFieldS1).SetAttribute("Value", sList_S(1))
                        End If

                    End If
                Next
                ' The page reloads its XML once, after the whole batch has been applied.
                WebBrowser1.Document.InvokeScript("reLoadXml")
            End If

        Catch ex As Exception

        End Try
        ' The flag is cleared outside the Try, so a failed update still lets later formula
        ' requests through.
        mBooCount = False
    End Sub


    ''' <summary>
    ''' 计算公式，层次分明
    ''' </summary>
    ''' <param name="sXml"></param>
    ''' <param name="sFiled"></param>
    ''' <param name="sNum"></param>
    ''' <returns></returns>
    Public Function countFormula(sXml As String, sFiled As String, sNum As String) As String
        ' Field rules with FF_LINK_FIELD form a chain: changing one field computes its linked
        ' field, which can have a link of its own, and so on. Each step appends "path|value|row"
        ' entries separated by G_SPLIT_CHAR; the page XML arrives URL-encoded.
        Dim sResult As String = ""
        Try
            If mData_01.Tables(2).Select("FF_FIELD='" + sFiled + "' and FF_LINK_FIELD<>''").Length > 0 Then
                Dim s11 As String = HttpUtility.UrlDecode(sXml)
                Dim xmlSource As XmlDocument = New XmlDocument
                xmlSource.XmlResolver = Nothing
                xmlSource.LoadXml(s11)

                ' Each pass takes the first link rule of the current field, and a positive
                ' FF_LINK_TYPE moves the current field to the linked one, so the chain ends at a
                ' field without a link rule. Example: QTY links to AMOUNT and AMOUNT links to
                ' TOTAL, which has none; two passes produce entries for AMOUNT and then TOTAL.
                While mData_01.Tables(2).Select("FF_FIELD='" + sFiled + "' and FF_LINK_FIELD<>''").Length > 0
                    Dim row01 As DataRow = mData_01.Tables(2).Select("FF_FIELD='" + sFiled + "' and FF_LINK_FIELD<>''")(0)
                    If CInt(row01("FF_LINK_TYPE").ToString) > 0 Then
                        Dim sFiledC As String = row01("FF_LINK_FIELD").ToString
                        sFiled = sFiledC
                        Dim sResultAcount As String = ""
                        ' Type 1 substitutes values with their descriptions and appends the target
                        ' field, giving the "value;name;field" form that showcountFormula fills
                        ' into pickers. Type 2 substitutes values and evaluates the text with
                        ' CalcByJs. Type 3 substitutes SQL-escaped values, runs the statement and
                        ' takes the first column of the first row. Example for type 2:
                        ' "$current()/QTY$*$current()/PRICE$" in row "2" with QTY 3 and PRICE 10.5
                        ' becomes "3*10.50" before evaluation.
                        Select Case row01("FF_LINK_TYPE").ToString
                            Case "1"
                                sResultAcount = getQueryDetail(s11, row01("FF_LINK_FORMULA").ToString, xmlSource, sNum, True)
                                sResultAcount = sResultAcount + ";" + sFiledC
                            Case "2"
                                sResultAcount = getQueryDetail(s11, row01("FF_LINK_FORMULA").ToString, xmlSource, sNum)
                                sResultAcount = CalcByJs(sResultAcount)
                            Case "3"
                                sResultAcount = getQueryDetail(s11, row01("FF_LINK_FORMULA").ToString, xmlSource, sNum, False, True)
                                Try
                                    Dim myDs = DBBase.AppDB.getDataSet(sysParams, sResultAcount, Nothing)
                                    If myDs.Tables.Count > 0 Then
                                        If myDs.Tables(0).Rows.Count > 0 Then
                                            sResultAcount = myDs.Tables(0).Rows(0)(0).ToString
                                        End If
                                    End If
                                Catch ex As Exception
                                    ShowError(ex, sResultAcount, Me, False)
                                End Try

                        End Select

                        ' The path addresses the target in the given row, with the table found by
                        ' getUpNodeValue, e.g. "SaveTable/TDETAIL[@num='2']/AMOUNT".
                        Dim sNodePath As String = getUpNodeValue(xmlSource, sFiledC)

                        Dim sFiledCR = "SaveTable/" + sNodePath + "[@num='" + sNum + "']/" + sFiledC
                        ' When a sum field is configured, the same formula is evaluated again with
                        ' each placeholder replaced by its total over all rows. The sum field gets
                        ' an entry with no row predicate, e.g. "SaveTable/TBILL/TOTAL".
                        If row01("FF_LINK_FIELD_SUM").ToString.Trim <> "" Then
                            Dim sResultAcount1 As String = getQuerySum(s11, row01("FF_LINK_FORMULA").ToString, xmlSource, sNum)
                            sResultAcount1 = CalcByJs(sResultAcount1)
                            Dim sTable1 As String = getUpNodeValue(xmlSource, row01("FF_LINK_FIELD_SUM").ToString.Trim)
                            sResult = sResult + "SaveTable/" + sTable1 + "/" + row01("FF_LINK_FIELD_SUM").ToString.Trim + "|" + sResultAcount1 + "|" + sNum + G_SPLIT_CHAR
                        End If
                        ' Computed values are not written back into xmlSource, so later links in
                        ' the chain read the values the page had when it was serialized.
                        sResult = sResult + sFiledCR + "|" + sResultAcount + "|" + sNum + G_SPLIT_CHAR
                    End If

                End While
            End If

        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try


        Return sResult
    End Function

    ''' <summary>
    ''' Returns the name of the first table node under SaveTable that has a child named sNode, e.g.
    ''' "TDETAIL" for AMOUNT. Returns "" when no table has one or SaveTable is missing.
    ''' </summary>
    Private Function getUpNodeValue(xd As XmlDocument, sNode As String) As String
        Dim sValue As String = ""
        Try
            Dim xn As XmlNode = xd.SelectSingleNode("//XmlData/SaveTable")
            If xn.LocalName = "SaveTable" Then
                For Each xn1 As XmlNode In xn.ChildNodes
                    Try
                        For Each xn2 As XmlNode In xn1.ChildNodes
                            If xn2.LocalName = sNode Then
                                sValue = xn1.LocalName
                                Return sValue
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                Next
            End If
        Catch ex As Exception

        End Try
        Return sValue
    End Function
    ''' <summary>
    ''' 获取当前节点所有子节点
    ''' </summary>
    ''' <param name="sXml"></param>
    ''' <param name="sQuery"></param>
    ''' <param name="xd"></param>
    ''' <returns></returns>
    Private Function getQueryDetail(sXml As String, sQuery As String, Optional ByRef xd As XmlDocument = Nothing, Optional sNum As String = "", Optional booDesc As Boolean = False, Optional booSql As Boolean = False) As String
        ' Replaces every $name$ or $current()/name$ placeholder in sQuery with that field's value
        ' from the row whose num equals sNum. Both forms read the same row, because the prefix is
        ' only stripped. Replace swaps every occurrence of a token at once, so a placeholder used
        ' twice costs one pass.
        Dim sResult As String = ""
        Try

            Dim mI = 0
            While sQuery.IndexOf("$") > -1
                Dim sContents As String = getMidStringTrue(sQuery, "$", "$", False)
                If sContents <> "" Then
                    If sContents.IndexOf("current()/") > -1 Then
                        sContents = sContents.Replace("current()/", "")
                        Dim sR1 As String = getXmlNodeValue(xd, sContents, sNum, booDesc)
                        ' Numeric values that contain a decimal point are normalized to two
                        ' decimals: "3.456" becomes "3.46", while "7" stays unchanged.
                        If sR1.IndexOf(".") > -1 Then
                            If IsNumeric(sR1) Then
                                sR1 = Format(CDbl(sR1), "0.00").ToString
                            End If
                        End If
                        ' For SQL formulas single quotes are doubled, so a value such as O'Neil
                        ' stays inside its string literal.
                        If booSql Then sR1 = Replace(sR1, "'", "''")
                        sQuery = sQuery.Replace("$current()/" + sContents + "$", sR1)
                    Else
                        Dim sR1 As String = getXmlNodeValue(xd, sContents, sNum, booDesc)
                        If sR1.IndexOf(".") > -1 Then
                            If IsNumeric(sR1) Then
                                sR1 = Format(CDbl(sR1), "0.00").ToString
                            End If
                        End If
                        If booSql Then sR1 = Replace(sR1, "'", "''")
                        sQuery = sQuery.Replace("$" + sContents + "$", sR1)
                    End If
                Else
                    ' An empty token between two "$" is removed.
                    sQuery = sQuery.Replace("$" + sContents + "$", "")
                End If

                ' The loop stops after 21 passes even if "$" remains, so text that never stops
                ' containing "$" cannot loop forever; tokens left over stay in the result.
                mI += 1
                If mI > 20 Then
                    Exit While
                End If
            End While
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        sResult = sQuery
        Return sResult
    End Function

    ''' <summary>
    ''' 计算sum函数
    ''' </summary>
    ''' <param name="sXml"></param>
    ''' <param name="sQuery"></param>
    ''' <param name="xd"></param>
    ''' <returns></returns>
    Private Function getQuerySum(sXml As String, sQuery As String, Optional ByRef xd As XmlDocument = Nothing, Optional sNum As String = "") As String
        ' Same substitution as getQueryDetail, except that each placeholder becomes the total of
        ' that field over every row, via getXmlNodeValueSum. Example: AMOUNT of 10 and 20.5 gives
        ' 30.5, formatted "30.50", whereas a whole total of 30 has no "." and stays "30". Quotes
        ' are not escaped, since the result only goes to CalcByJs.
        Dim sResult As String = ""
        Try

            Dim mI = 0
            While sQuery.IndexOf("$") > -1
                Dim sContents As String = getMidStringTrue(sQuery, "$", "$", False)
                If sContents <> "" Then
                    If sContents.IndexOf("current()/") > -1 Then
                        sContents = sContents.Replace("current()/", "")
                        Dim sR1 As String = getXmlNodeValueSum(xd, sContents, sNum).ToString
                        If sR1.IndexOf(".") > -1 Then
                            If IsNumeric(sR1) Then
                                sR1 = Format(CDbl(sR1), "0.00").ToString
                            End If
                        End If
                        sQuery = sQuery.Replace("$current()/" + sContents + "$", sR1)
                    Else
                        Dim sR1 As String = getXmlNodeValueSum(xd, sContents, sNum).ToString
                        If sR1.IndexOf(".") > -1 Then
                            If IsNumeric(sR1) Then
                                sR1 = Format(CDbl(sR1), "0.00").ToString
                            End If
                        End If
                        sQuery = sQuery.Replace("$" + sContents + "$", sR1)
                    End If
                Else
                    sQuery = sQuery.Replace("$" + sContents + "$", "")
                End If

                mI += 1
                If mI > 20 Then
                    Exit While
                End If
            End While
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        sResult = sQuery
        Return sResult
    End Function
    ''' <summary>
    ''' 获取Xml节点Sum字段相加
    ''' </summary>
    ''' <param name="xd"></param>
    ''' <param name="sNode"></param>
    ''' <returns></returns>
    Private Function getXmlNodeValueSum(xd As XmlDocument, sNode As String, sNum As String) As Double
        ' Adds the numeric text of every node named sNode in every table under SaveTable, across
        ' all rows. Empty or non-numeric values are skipped, so a field with no numbers sums to 0.
        Dim sR As Double = 0
        Try
            Dim xn As XmlNode = xd.SelectSingleNode("//XmlData/SaveTable")
            If xn.LocalName = "SaveTable" Then
                For Each xn1 As XmlNode In xn.ChildNodes
                    Try
                        For Each xn2 As XmlNode In xn1.ChildNodes
                            If xn2.LocalName = sNode Then
                                If IsNumeric(xn2.InnerText) Then
                                    sR += CDbl(xn2.InnerText)
                                End If
                            End If
                        Next
                    Catch ex As Exception

                    End Try
                Next
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        Return sR
    End Function

    Private Function getXmlNodeValue(xd As XmlDocument, sNode As String, sNum As String, Optional booDesc As Boolean = False) As String
        ' With sNum empty it returns the first matching field in any table. Otherwise only table
        ' nodes whose num attribute equals sNum are searched, and table nodes without num never
        ' match. booDesc returns "text;desc", with desc empty when the attribute is missing, e.g.
        ' "D01;Sales". A field that is not found gives "".
        Dim sValue As String = ""
        Try
            Dim xn As XmlNode = xd.SelectSingleNode("//XmlData/SaveTable")
            If xn.LocalName = "SaveTable" Then
                For Each xn1 As XmlNode In xn.ChildNodes
                    Try
                        If sNum = "" Then
                            For Each xn2 As XmlNode In xn1.ChildNodes
                                If xn2.LocalName = sNode Then
                                    sValue = xn2.InnerText
                                    Return sValue
                                End If
                            Next
                        Else
                            Dim sNumValue As String = ""
                            If xn1.Attributes("num") IsNot Nothing Then
                                sNumValue = xn1.Attributes("num").Value
                            End If
                            If sNumValue = sNum Then
                                For Each xn2 As XmlNode In xn1.ChildNodes
                                    If xn2.LocalName = sNode Then
                                        If booDesc Then
                                            Dim sDesc As String = ""
                                            If xn2.Attributes("desc") IsNot Nothing Then
                                                sDesc = xn2.Attributes("desc").Value
                                            End If
                                            sValue = xn2.InnerText + ";" + sDesc
                                        Else
                                            sValue = xn2.InnerText
                                        End If

                                        Return sValue
                                    End If
                                Next
                            End If
                        End If

                    Catch ex As Exception

                    End Try
                Next
            End If
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        Return sValue
    End Function

    Private Function getXmlNodeAtt(xd As XmlDocument, sPath As String, sNode As String, sAtt As String, Optional ByRef sValue As String = "") As String
        ' Searches the children of XmlData/sPath for the first grandchild named sNode and returns
        ' its attribute sAtt, or "" if that attribute is missing. The search stops at that first
        ' node either way. sValue is overwritten with the node's text only when the caller passed
        ' a non-empty value and the attribute exists.
        Dim sR As String = ""
        Try
            Dim xn As XmlNode = xd.SelectSingleNode("//XmlData/" + sPath)
            For Each xn1 As XmlNode In xn.ChildNodes

                For Each xn2 As XmlNode In xn1.ChildNodes
                    If xn2.LocalName = sNode Then
                        If xn2.Attributes(sAtt) IsNot Nothing Then
                            sR = xn2.Attributes(sAtt).Value
                            If sValue <> "" Then
                                sValue = xn2.InnerText
                            End If
                        End If
                        Return sR
                    End If
                Next
            Next
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
        Return sR
    End Function

    Private Sub BarButtonItemSubmit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSubmit.ItemClick

        ' Focusing another page element and pumping messages lets the page handle events for the
        ' field being edited before its data is read. Failures here, such as a missing BILL_USER
        ' element, are ignored.
        Try
            WebBrowser1.Document.GetElementById("BILL_USER").Focus()
            Application.DoEvents()

        Catch ex As Exception

        End Try

        Try

            mStartTime = Now

            Dim ts As String = (Now - mStartTime).TotalSeconds.ToString + "秒，"

            progressPanelMain.Description = ts + "检验通过,正在提交和处理单据表头数据..."
            progressPanelMain.Visible = True
            Application.DoEvents()

            ' The page returns its data URL-encoded. The decoded XML is kept in mXml and sent as a
            ' frmForm_SubmitData background request.
            Dim sR As String = WebBrowser1.Document.InvokeScript("SaveXmlData").ToString
            Dim sXml As String = HttpUtility.UrlDecode(sR)
            mXml = sXml
            Dim db As New DatabaseBackDo
            db.mSql = sXml
            db.mForm = Me
            db.mType = "frmForm_SubmitData"
            db.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try


    End Sub

    Public Function DataSubmit(sXml As String, ByRef sResult As String) As DataSet
        ' Creates the bill record first through addNewBill with the reserved id and the workflow
        ' id; the id it returns becomes mBIll_ID and is written into bill-id columns. Each
        ' distinct table under SaveTable that exists in the database gets one batch insert, with
        ' one row per node of that name. mDs is never assigned, so the method returns Nothing; the
        ' outcome goes out through sResult as "table log|row counts|errors".
        Dim mDs As DataSet = Nothing
        Dim sMsg1 As String = ""
        Dim sMsg2 As String = ""
        Dim sMsg3 As String = ""
        Dim xd As New XmlDocument
        Try
            Dim sBillID As String = addNewBill(mUIID, mBIll_ID_IniNew, mWFID, "")
            mBIll_ID = sBillID
            xd.XmlResolver = Nothing
            xd.LoadXml(sXml)

            Dim xn As XmlNode = xd.SelectSingleNode("//XmlData/SaveTable")
            Dim sMyTable As String = ""

            For Each xn1 As XmlNode In xn.ChildNodes
                ' Table names are uppercased, names containing "#" are skipped, and a table is
                ' written only when the sysobjects count is exactly "1".
                Dim sTable As String = xn1.LocalName.Trim.ToUpper

                If sTable.IndexOf("#") = -1 Then
                    Dim sSql As String = "select count(*) from sysobjects where id = object_id('" + sTable + "')"
                    Dim myDs = DBBase.AppDB.getDataSet(sysParams, sSql, Nothing)
                    If myDs.Tables(0).Rows(0)(0).ToString = "1" Then
                        ' sMyTable lists "NAME;" so each table is handled once, since the inner
                        ' loop already collects every node of that name. Example: three TDETAIL
                        ' nodes are all inserted on the first visit, and the later two visits are
                        ' skipped.
                        If sMyTable.IndexOf(sTable + ";") = -1 Then
                            sMyTable = sMyTable + sTable + ";"
                            Try
                                Dim dsST As DataSet = DBBase.AppDB.GetStruct(sysParams, sTable, "", Nothing)
                                ' iSeq runs per table across all rows and all _SEQ columns: three
                                ' rows with one DETAIL_SEQ each get 1, 2 and 3, whatever the XML
                                ' held.
                                Dim iSeq As Integer = 1
                                For Each xn2 As XmlNode In xn.ChildNodes
                                    If xn2.LocalName.Trim.ToUpper = sTable Then
                                        sMsg1 = sMsg1 + sTable + ";"
                                        Dim dr As DataRow = dsST.Tables(0).NewRow
                                        For Each xn3 As XmlNode In xn2.ChildNodes
                                            Dim bo As Boolean = False
                                            ' Elements without a matching column, compared in
                                            ' upper case, are dropped.
                                            If dsST.Tables(0).Columns.Contains(xn3.Name.ToUpper) = True Then
                                                ' A column named BILL_ID, or one containing
                                                ' _BILL_ID, gets the new bill id whatever the XML
                                                ' says. Each assignment is logged as
                                                ' "TABLE;COLUMN;bill_id;ID" after the row's table
                                                ' name, and showSubmit parses this log to undo the
                                                ' insert.
                                                If xn3.Name.ToUpper = "BILL_ID" Or xn3.Name.ToUpper.IndexOf("_BILL_ID") > -1 Then
                                                    dr(xn3.Name) = sBillID
                                                    sMsg1 = sMsg1 + sTable + ";" + xn3.Name.ToUpper + ";bill_id;" + sBillID + vbCrLf
                                                ElseIf xn3.Name.ToUpper.IndexOf("_SEQ") > -1 Then
                                                    dr(xn3.Name) = iSeq.ToString
                                                    sMsg1 = sMsg1 + sTable + ";" + xn3.Name.ToUpper + ";seq;" + iSeq.ToString + vbCrLf
                                                    iSeq += 1
                                                Else
                                                    Try
                                                        ' A value that cannot be stored is recorded in sMsg3
                                                        ' and its column is left unset, but the row is still
                                                        ' added.
                                                        dr(xn3.Name) = xn3.InnerText
                                                    Catch ex As Exception
                                                        sMsg3 = sMsg3 + "表: " + sTable + " 错误: " + ex.Message + vbCrLf
                                                    End Try

                                                End If

                                            End If

                                        Next
                                        dsST.Tables(0).Rows.Add(dr)
                                    End If
                                Next
                                sMsg2 = sMsg2 + "表: " + sTable + " 写入: " + dsST.Tables(0).Rows.Count.ToString + vbCrLf
                                If dsST.Tables(0).Rows.Count > 0 Then
                                    ' Nothing is inserted for a table that collected no rows.
                                    DBBase.AppDB.AddNew(sysParams, dsST, G_WS)
                                End If
                            Catch ex As Exception
                                sMsg3 = sMsg3 + "表: " + sTable + " 错误: " + ex.Message + vbCrLf
                                ShowError(ex, "", Me, False)
                            End Try
                        End If

                    End If

                End If

            Next
            sResult = sMsg1 + "|" + sMsg2 + "|" + sMsg3

        Catch ex As Exception
            ShowError(ex, "", Me, False)
        Finally
            xd = Nothing
        End Try


        Return mDs
    End Function

    Public Sub showSubmit(ds As DataSet, sR As String)
        ' Shows the submit summary. Confirming closes the form; otherwise the inserted rows are
        ' deleted again, using the bill-id entries of the table log.
        Try
            Dim mFrm As New frmSubmit
            mFrm.mfrmForm = Me
            Dim sResultList() As String = sR.Split("|".ToCharArray)
            mFrm.MemoEdit1.Text = "数据表：" + vbCrLf + sResultList(0) + vbCrLf + "数据写入：" + vbCrLf + sResultList(1) + vbCrLf + "错误信息：" + vbCrLf + sResultList(2)
            mFrm.ShowDialog()

            If mFrm.mBooOK = False Then
                Dim sCmd As String = ""
                Dim sTable As String = ""
                Dim sMsg1() As String = sResultList(0).Split(vbCrLf)
                For Each sM As String In sMsg1
                    If sM <> "" Then
                        Dim sMs() As String = sM.Split(";".ToCharArray)
                        If sMs.Length > 4 And sTable.IndexOf(sMs(0)) = -1 Then
                            ' A log line such as "TDETAIL;TDETAIL;DETAIL_BILL_ID;bill_id;G" gives
                            ' "delete from TDETAIL where DETAIL_BILL_ID='G'". Lines with five
                            ' parts or fewer, such as bare table names, are skipped, and only the
                            ' first qualifying line per table is used because all its rows share
                            ' the bill id.
                            sCmd = sCmd + "delete from " + sMs(0) + " where " + sMs(2) + "='" + Replace(sMs(4), "'", "''") + "'|"
                            sTable = sTable + sMs(0) + "|"
                        End If
                    End If
                Next
                Dim db As New DatabaseBackDo
                db.mType = "mul_sql_noreturn"
                db.mForm = Me
                db.mSql = sCmd
                db.mTable = sTable
                db.startRunBGSearch()
                ' After the rollback request the form stays open.
                progressPanelMain.Visible = False
                Application.DoEvents()
            Else

                Me.Close()

            End If

        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try


    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer fires once and is disabled first. The page is serialized when it fires, not
        ' when the request was made, so edits made in between are included. The field and row
        ' number stored in Tag become mKey and mKeyValue of a frmForm_countFormula request.
        Timer1.Enabled = False
        Dim sR As String = WebBrowser1.Document.InvokeScript("SaveXmlData").ToString
        Dim sList() As String = Timer1.Tag.ToString.Split("|".ToCharArray)
        Dim db As New DatabaseBackDo
        db.mType = "frmForm_countFormula"
        db.mForm = Me
        db.mSql = sR
        db.mKey = sList(0)
        db.mKeyValue = sList(1)
        db.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' 处理打印内容，把输入框替换成span
    ''' </summary>
    ''' <param name="XslContent"></param>
    ''' <returns></returns>
    Public Function GetXslPrintContent(XslContent As String) As String
        ' Turns the editable XSL into a read-only layout: each input-style control is replaced by
        ' its value expression, the inner content of its xsl:attribute name="value" (for example
        ' an xsl:value-of), so the rendered page shows text. sResult holds the unmodified XSL as
        ' soon as it has loaded, so a failure in a later step returns the original, and a failure
        ' to load returns "".
        Dim sResult As String = ""
        Try


            Dim xmlDocument As New XmlDocument()
            xmlDocument.PreserveWhitespace = True
            xmlDocument.XmlResolver = Nothing
            xmlDocument.LoadXml(XslContent)
            ' The xsl prefix is registered so that the paths can reach xsl:attribute elements.
            Dim nsmgr As New XmlNamespaceManager(xmlDocument.NameTable)
            nsmgr.AddNamespace("xsl", "http://www.w3.org/1999/XSL/Transform")

            sResult = xmlDocument.InnerXml
            Dim nlist As XmlNodeList

            '单一选择框
            nlist = xmlDocument.SelectNodes("//*[@class='UCComboBox']")
            ' Combo boxes keep their value inside a nested TABLE/TBODY/TR/TD/INPUT. A combo box
            ' with such a value loses its element children, gets the value expression as its
            ' content and the class span_txt; one without it is left as is.
            For Each node As XmlNode In nlist
                Dim InputValue As XmlNode = node.SelectSingleNode("TABLE/TBODY/TR/TD/INPUT/xsl:attribute[@name='value']", nsmgr)
                If InputValue IsNot Nothing Then
                    Dim sValue As String = InputValue.InnerXml
                    If node.Attributes("class") IsNot Nothing Then
                        node.Attributes("class").Value = "span_txt"
                    End If


                    For Each temp In node.SelectNodes("*")
                        node.RemoveChild(temp)
                    Next
                    node.InnerXml = sValue
                End If

            Next


            '选择日期控件
            nlist = xmlDocument.SelectNodes("//*[@ControlType='UCDatePicker']")
            ' Date pickers read the value from a lowercase input child. If one lacks it, the
            ' conversion stops and the original XSL is returned.
            For Each node As XmlNode In nlist
                Dim mCount As Integer = node.ChildNodes.Count
                Dim InputValue As XmlNode = node.SelectSingleNode("input").SelectSingleNode("xsl:attribute[@name='value']", nsmgr)
                Dim sValue As String = InputValue.InnerXml
                If node.Attributes("class") IsNot Nothing Then
                    node.Attributes("class").Value = "span_txt"
                End If
                For Each temp In node.SelectNodes("*")
                    node.RemoveChild(temp)
                Next

                node.InnerXml = sValue
            Next

            'search选择控件
            nlist = xmlDocument.SelectNodes("//*[@class='UCSearchButton']")
            ' Search buttons are converted the same way from an uppercase INPUT child, with the
            ' same fallback when it is missing.
            For Each node As XmlNode In nlist
                Dim InputValue As XmlNode = node.SelectSingleNode("INPUT").SelectSingleNode("xsl:attribute[@name='value']", nsmgr)
                Dim sValue As String = InputValue.InnerXml
                If node.Attributes("class") IsNot Nothing Then
                    node.Attributes("class").Value = "span_txt"
                End If
                For Each temp In node.SelectNodes("*")
                    node.RemoveChild(temp)
                Next
                node.InnerXml = sValue
            Next


            '普通文本框
            nlist = xmlDocument.SelectNodes("//INPUT")
            ' XPath names are case-sensitive, so uppercase INPUT and lowercase input are handled
            ' in separate passes. Text inputs become new span elements holding the value
            ' expression, and hidden and button inputs are removed.
            For Each node As XmlNode In nlist
                If node.Attributes("type") IsNot Nothing AndAlso node.Attributes("type").Value.Trim.ToLower = "text" Then
                    Dim InputValue As XmlNode = node.SelectSingleNode("xsl:attribute[@name='value']", nsmgr)
                    If InputValue IsNot Nothing Then
                        Dim sValue As String = InputValue.InnerXml
                        node.RemoveAll()
                        Dim sBlind As XmlNode = xmlDocument.CreateElement("span")
                        sBlind.InnerXml = sValue
                        node.ParentNode.ReplaceChild(sBlind, node)
                        If sBlind.Attributes("class") IsNot Nothing Then
                            sBlind.Attributes("class").Value = "span_txt"
                        End If

                    End If
                End If
                If node.Attributes("type") IsNot Nothing AndAlso (node.Attributes("type").Value.Trim.ToLower = "hidden" OrElse node.Attributes("type").Value.Trim.ToLower = "button") Then
                    node.ParentNode.RemoveChild(node)
                End If
            Next

            '普通文本框
            nlist = xmlDocument.SelectNodes("//input")
            For Each node As XmlNode In nlist
                If node.Attributes("type") IsNot Nothing AndAlso node.Attributes("type").Value.Trim.ToLower = "text" Then
                    ' The lowercase pass keeps text inputs whose markup mentions
                    ' BILLC_DETAIL_ID_U_1, or whose value comes from //SaveTable/TBILL/BILL_SITE,
                    ' as editable inputs.
                    If node.InnerXml.IndexOf("BILLC_DETAIL_ID_U_1") = -1 Then
                        Dim InputValue As XmlNode = node.SelectSingleNode("xsl:attribute[@name='value']", nsmgr)
                        If InputValue IsNot Nothing Then
                            Try
                                If InputValue.InnerXml.IndexOf("//SaveTable/TBILL/BILL_SITE") = -1 Then
                                    Dim sValue As String = InputValue.InnerXml
                                    node.RemoveAll()
                                    Dim sBlind As XmlNode = xmlDocument.CreateElement("span")
                                    sBlind.InnerXml = sValue
                                    node.ParentNode.ReplaceChild(sBlind, node)
                                End If
                            Catch ex As Exception

                            End Try

                        End If
                    Else
                        Dim sValue As String = ""
                    End If

                End If
                If node.Attributes("type") IsNot Nothing AndAlso (node.Attributes("type").Value.Trim.ToLower = "hidden" OrElse node.Attributes("type").Value.Trim.ToLower = "button") Then
                    node.ParentNode.RemoveChild(node)
                End If
            Next

            '------------------------------------处理不打印区域----------------------------------------
            nlist = xmlDocument.SelectNodes("//*[@class='noprint']")
            ' noprint elements are removed. When one sits in a colgroup, the column two siblings
            ' earlier is widened by 15px, e.g. "120px" becomes "135px"; with whitespace preserved,
            ' the immediate previous sibling can be a whitespace node.
            For Each node As XmlNode In nlist
                If node.ParentNode.LocalName.ToLower = "colgroup" Then
                    If node.PreviousSibling.PreviousSibling.Attributes("width") IsNot Nothing Then
                        Dim sLength As String = node.PreviousSibling.PreviousSibling.Attributes("width").Value.Replace("px", "")
                        Dim iWidth As Integer = 0
                        iWidth = Convert.ToInt32(sLength.ToString()) + 15

                        node.PreviousSibling.PreviousSibling.Attributes("width").Value = iWidth.ToString() + "px"
                    End If
                End If

                node.ParentNode.RemoveChild(node)
            Next
            '------------------------------------处理不打印区域------------------------------------------

            nlist = xmlDocument.SelectNodes("//font")
            For Each node As XmlNode In nlist
                ' Red "*" markers are removed from the printable layout.
                If node.InnerText = "*" AndAlso node.Attributes("color") IsNot Nothing AndAlso node.Attributes("color").Value.Trim.ToLower = "red" Then
                    node.ParentNode.RemoveChild(node)
                End If
            Next


            nlist = xmlDocument.SelectNodes("//button")
            ' Buttons are kept only when their markup contains one of the listed identifiers; all
            ' others are removed.
            For Each node As XmlNode In nlist
                If node.OuterXml.IndexOf("search_bill_add_data") > -1 _
                    Or node.OuterXml.IndexOf("search_bill_union") > -1 _
                    Or node.OuterXml.IndexOf("search_bill_report") > -1 _
                    Or node.OuterXml.IndexOf("BILLC_DETAIL_ID") > -1 _
                    Or node.OuterXml.IndexOf("BILLC_IMAGES") > -1 Then
                    Dim sValue As Integer = 0
                Else
                    node.ParentNode.RemoveChild(node)
                End If
            Next
            ' Editable regions become non-editable and their blur handlers are cleared.
            nlist = xmlDocument.SelectNodes("//*[@contentEditable='true']")
            For Each node As XmlNode In nlist
                node.Attributes("contentEditable").Value = "false"
                If node.Attributes("onblur") IsNot Nothing Then
                    node.Attributes("onblur").Value = ""
                End If

            Next

            '源码处理
            nlist = xmlDocument.SelectNodes("//*[@name='contentEditable']")
            ' Elements named contentEditable are renamed to contentEditable_1.
            For Each node As XmlNode In nlist
                node.Attributes("name").Value = "contentEditable_1"
            Next


            ' The replacement works on the final text, so every occurrence of span_txt becomes
            ' span_txt1, including the class values set above.
            sResult = xmlDocument.InnerXml.Replace("span_txt", "span_txt1")

        Catch ex As Exception
            ShowError(ex, "GetXslPrintContent", Me, False)
        End Try
        Return sResult
    End Function

    ''' <summary>
    ''' Opens the workflow task menu at the mouse position.
    ''' </summary>
    Private Sub BarButtonItemTask_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTask.ItemClick
        RadialMenu1.ShowPopup(Cursor.Position)
    End Sub

    ''' <summary>
    ''' 工作流同意
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarButtonItem12_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick

        ' After confirmation, the task mTU_ID is sent as an agree request; the menu is set not to
        ' close on outside clicks first.
        If MessageBox.Show("你确定要对当前单据做 同意 处理吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        RadialMenu1.CloseOnOuterMouseClick = False
        Dim db As New DatabaseBackDo
        db.mType = "taskdowith_frmForm_Agree"
        db.mKey = mTU_ID
        db.mKeyValue = ""
        db.mForm = Me
        db.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' 工作流不同意
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        ' Same as the agree action, but sends a disagree request for mTU_ID.
        If MessageBox.Show("你确定要对当前单据做 不同意 处理吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        RadialMenu1.CloseOnOuterMouseClick = False
        Dim db As New DatabaseBackDo
        db.mType = "taskdowith_frmForm_NoAgree"
        db.mKey = mTU_ID
        db.mKeyValue = ""
        db.mForm = Me
        db.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' 工作流加签
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick

        ' Opens a multi-select user picker for choosing extra signers.
        Dim mDlg_Data As New frmMainData
        mDlg_Data.Text = "选取数据"
        mDlg_Data.mUIID = "986aa5b68bbb4fdab61617cf7dcd4a51"
        mDlg_Data.mOpenType = "new_value"
        mDlg_Data.mMul = True
        mDlg_Data.Width = 884
        mDlg_Data.Height = 462
        mDlg_Data.MaximizeBox = True
        mDlg_Data.FormBorderStyle = FormBorderStyle.SizableToolWindow
        mDlg_Data.ShowInTaskbar = False
        mDlg_Data.mBooDialog = True
        mDlg_Data.ShowDialog()
        If mDlg_Data.mBooOK Then
            ' Names and ids are collected from the selected rows, and each list is de-duplicated
            ' separately. The names appear only in the confirmation; the ids go in mList with the
            ' task id.
            Dim mKList As List(Of Integer) = mDlg_Data.dataview1.GetSelectedRows().ToList
            Dim mU As List(Of String) = (From x As Integer In mKList _
                       Select s = mDlg_Data.dataview1.GetRowCellValue(x, "用户姓名").ToString).Distinct.ToList

            Dim mU_ID As List(Of String) = (From x As Integer In mKList _
                        Select s = mDlg_Data.dataview1.GetRowCellValue(x, "USER_ID").ToString).Distinct.ToList

            ' With no rows selected, the user is asked to pick users first and nothing is sent.
            If mU.LongCount > 0 Then
                Dim sU As String = ""
                For Each sU1 As String In mU
                    sU += sU1 + ";"
                Next

                If MessageBox.Show("你确定要加签给这些用户 " + sU + " 吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

                Dim db As New DatabaseBackDo
                db.mType = "taskdowith_frmForm_AddSign"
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
