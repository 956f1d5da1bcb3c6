' Provides a designer window for one page, keyed by mUIID, where the page's data-source SQL, form
' XML/XSL, scripts, roles and per-field settings are edited and previewed. On load it wires the
' child editor controls, makes sure a per-user Temp\View folder exists, and starts one background
' query for three tables. show_Data_00 takes that three-table DataSet, fills the editors and
' renders a preview: a template HTML file with the XML and XSL substituted, shown in the embedded
' browser. Clicking an element in the preview selects a field. Its stored TNB_FORM_FIELD row is
' fetched in the background and handled by showData02, and SimpleButton2 replaces that row with
' the editor values.
Option Strict Off
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
''' <summary>
''' ComVisible is required because the form is assigned as the browser's ObjectForScripting, which
''' WinForms only accepts for COM-visible classes.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> Public Class frmFormDesign
    ''' <summary>
    ''' Page key used in every query of this form and handed to the child controls on load.
    ''' </summary>
    Public mUIID As String = ""
    Public mWFID As String = ""
    ''' <summary>
    ''' Field name derived from the last clicked preview element that had an id; elements without an
    ''' id leave it unchanged.
    ''' </summary>
    Private m_Field As String = ""
    ''' <summary>
    ''' Field whose settings were last requested, so that repeated clicks on the same element do not
    ''' start another query.
    ''' </summary>
    Private m_FieldTrue As String = ""

    ''' <summary>
    ''' Keeps the last DataSet passed to show_Data_00.
    ''' </summary>
    Private mData_01 As DataSet = Nothing
    Public mfrmForm As frmForm = Nothing
    ''' <summary>
    ''' Child controls get their back-references and keys before getData_00 runs, so they are ready
    ''' when its results arrive.
    ''' </summary>
    Private Sub frmFormDesign_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Lets script in the preview page reach this form's public members through
        ' window.external.
        WebBrowserExt1.ObjectForScripting = Me

        DataSource1.mUIID = mUIID
        DataSource1.mDataSource = DataSource1

        XmlEditXml.mfrmFormDesign = Me
        XmlEditXml.mType = "xml"
        XmlEditXsl.mfrmFormDesign = Me
        XmlEditXsl.mType = "xsl"
        FormDos1.mfrmFormDesign = Me
        ConfigRole1.mUIID = mUIID
        ConfigRole1.mConfigRole = ConfigRole1

        ConfigTools1.mUIID = mUIID
        ConfigTools1.mConfigTools = ConfigTools1
        ConfigTools1.getData_00()


        ' The template folder is copied only when Temp\View is missing, so later changes to the
        ' application's View folder do not reach a user whose folder already exists; AllDialogs
        ' shows the copy progress and any conflict prompts.
        If System.IO.Directory.Exists(modBas.G_PathUserDocument & "Temp\View") = False Then
            System.IO.Directory.CreateDirectory(modBas.G_PathUserDocument & "Temp\View")
            FileIO.FileSystem.CopyDirectory(System.AppDomain.CurrentDomain.BaseDirectory & "View\", modBas.G_PathUserDocument & "Temp\View\", FileIO.UIOption.AllDialogs)
        End If
        getData_00()

    End Sub

    ''' <summary>
    ''' Script entry point reachable through ObjectForScripting; whatever the arguments, it returns
    ''' an empty string.
    ''' </summary>
    Public Function JavascriptCall(ByVal sType As String, ByVal sName As String, ByVal sID As String, ByVal sNum As String) As String
        Dim sResult As String = ""
        Return sResult
    End Function

    ''' <summary>
    ''' Every navigation produces a new document, so click handlers are attached again after each
    ''' load to all input, span and colgroup elements.
    ''' </summary>
    Private Sub WebBrowserExt1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowserExt1.DocumentCompleted
        Try
            For Each webinput As HtmlElement In WebBrowserExt1.Document.GetElementsByTagName("input")

                AddHandler webinput.Click, AddressOf FormSubmitHabdler
            Next
            For Each webinput As HtmlElement In WebBrowserExt1.Document.GetElementsByTagName("span")

                AddHandler webinput.Click, AddressOf FormSubmitHabdler
            Next
            For Each webinput As HtmlElement In WebBrowserExt1.Document.GetElementsByTagName("colgroup")

                AddHandler webinput.Click, AddressOf FormSubmitHabdler
            Next
        Catch ex As Exception
            ShowError(ex, "WebBrowser1_GotFocus", Me)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the clicked element's id into a field name by deleting known decorations anywhere in
    ''' the id, since Replace removes every occurrence, so an id like "A_1B" becomes "AB".
    ''' </summary>
    Private Sub FormSubmitHabdler(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim input As HtmlElement = DirectCast(sender, HtmlElement)
            Dim sField As String = ""
            If IsNothing(input.Id) = False Then
                sField = input.Id.Replace("_showinput", "")
                sField = sField.Replace("_ctl", "")
                sField = sField.Replace("_1", "")
                sField = sField.Replace("search_", "")
                sField = sField.Replace("combox_", "")
            End If
            Dim sValue As String = ""
            ' sValue strips "_ctl1" before "_ctl", unlike sField: for "combox_DEPT_ctl1", sField
            ' becomes "DEPT1" while sValue becomes "DEPT"; for "search_AMOUNT_showinput" both
            ' become "AMOUNT".
            If IsNothing(input.Id) = False Then
                sValue = input.Id.Replace("_showinput", "")
                sValue = sValue.Replace("_ctl1", "")
                sValue = sValue.Replace("_ctl", "")
                sValue = sValue.Replace("_1", "")
                sValue = sValue.Replace("search_", "")
                sValue = sValue.Replace("combox_", "")
            End If
            If sField.Trim <> "" Then
                m_Field = sField
            End If
            ' sField drives change detection, while sValue is what gets shown and queried.
            If m_Field <> "" Then
                If m_Field <> m_FieldTrue Then
                    m_FieldTrue = m_Field
                    TextEdit6.Text = sValue
                    TextEdit6.Tag = input.TagName
                    ' An empty type asks only whether a stored row exists; showData02 then marks
                    ' TextEdit6 yellow or white without loading the editors.
                    getData01(sValue, "")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Renders the preview by filling Model.html's placeholders with the HTML-encoded editor texts
    ''' and writing the result under a new GUID name, so each click leaves a new file in Temp\View.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Dim sFilePath As String = modBas.G_PathUserDocument & "Temp\View\" & modFunction.GetNewGUID() & ".html"
            ' The template is read with the system default encoding but written back as UTF-8.
            Dim content As String = My.Computer.FileSystem.ReadAllText(modBas.G_PathUserDocument & "Temp\View\js\Model.html", System.Text.Encoding.Default)
            Dim xml As String = XmlEditXml.richEditControlXml.Text

            Dim xsl As String = XmlEditXsl.richEditControlXml.Text
            content = content.Replace("$TempLate_Xml$", System.Web.HttpUtility.HtmlEncode(xml))
            content = content.Replace("$Display_Xsl$", System.Web.HttpUtility.HtmlEncode(xsl))
            Dim saveData As String = ""
            saveData = xml

            ' The save-data placeholder receives the same XML text as the template placeholder.
            content = content.Replace("$SaveData_Xml$", System.Web.HttpUtility.HtmlEncode(saveData))

            My.Computer.FileSystem.WriteAllText(sFilePath, content, False, System.Text.Encoding.UTF8)
            ' Navigating raises DocumentCompleted, which hooks the click handlers that drive field
            ' selection.
            WebBrowserExt1.Navigate(sFilePath)

            Me.XtraTabControl1.SelectedTabPageIndex = 0

        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub

    ''' <summary>
    ''' TextEdit6 stays disabled until showData02 finishes the "show" request, so the field name
    ''' cannot change while the lookup runs.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.TextEdit6.Enabled = False
        getData01(TextEdit6.Text, "show")
    End Sub


    ''' <summary>
    ''' Sends three statements joined by "|", with table numbers in the same order, as one
    ''' background request; show_Data_00 reads the tables by these positions.
    ''' </summary>
    Public Sub getData_00()
        Dim sBS_SQL As String = "SELECT BS_SQL,BS_EXPAND,BS_TREE,BS_TREE_FIELD,BS_TREE_PARENT,BS_OTHER FROM TNB_SQL where BS_UID='" & mUIID & "'"
        Dim sFD_XML As String = "SELECT FD_ID, FD_UIID, FD_XML, FD_XSL, FD_PRINT1, FD_PRINT2, FD_JS, FD_CSS,FD_DO_01,FD_DO_02,FD_DO_03, FD_UDPATE, FD_CREATER FROM TNB_FORM_DESIGN where FD_UIID='" & mUIID & "'"
        ' The aliases become the column captions of the role grid in ConfigRole1.
        Dim sUR_ROLE As String = "SELECT UR_ROLE_NAME as 角色名称,UR_INDEX as 序号,UR_ROLE_ID as 角色ID,UR_START as 直接启动,UR_APPLY_NAME as 应用名称,UR_APPLY as 我的应用,UR_ICON as 图标,UR_ADD as 新增,UR_DEL as 删除,UR_MODIFY as 修改,UR_SAVE as 导出,UR_CHART as 图表,UR_BUTTON1 as 按钮1,UR_BUTTON2 as 按钮2,UR_BUTTON3 as 按钮3,UR_OBJECT_DEPT as 部门对象,UR_OBJECT_PRJ as 项目对象,UR_OBJECT_FEE as 科目对象,UR_NEW_BILL as 新建单据,UR_OBJECT_MODEL as 模板,UR_OBJECT_SITE as 公司,UR_CONFIG as 配置,UR_SQL as Sql from TNB_UI_ROLE where UR_UIID='" & mUIID & "'"
        Dim x As New DatabaseBackDo
        x.mType = "mul_sql_frmFormDesign_00"
        x.mForm = Me
        x.mSql = sBS_SQL & "|" & sFD_XML & "|" & sUR_ROLE & "|"
        x.mTable = "0|1|2|"
        x.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Table 0 is the data-source SQL, table 1 the form design row and table 2 the role rows. Each
    ''' part is skipped when empty, and an error in any part also skips the template loading and
    ''' preview that follow.
    ''' </summary>
    Public Sub show_Data_00(ByVal ds As DataSet)
        mData_01 = ds
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                DataSource1.richEditControlSql.Text = ds.Tables(0).Rows(0).Item("BS_SQL").ToString
                ' The lookup of named data sources is rebuilt from the SQL text just loaded.
                iniSourceData()
            End If

            If ds.Tables(1).Rows.Count > 0 Then

                Dim dataRow As DataRow
                dataRow = ds.Tables(1).Rows(0)

                XmlEditXml.richEditControlXml.Text = dataRow.Item("FD_XML").ToString
                XmlEditXsl.richEditControlXml.Text = dataRow.Item("FD_XSL").ToString
                FormDos1.MemoEdit1.Text = dataRow.Item("FD_DO_01").ToString
                FormDos1.MemoEdit2.Text = dataRow.Item("FD_DO_02").ToString
                FormDos1.MemoEdit3.Text = dataRow.Item("FD_DO_03").ToString
            End If

            If ds.Tables(2).Rows.Count > 0 Then

                Dim dt As DataTable
                dt = ds.Tables(2)
                ' The grid keeps the same table in its Tag as well as its DataSource.
                ConfigRole1.DataGrid1.Tag = dt
                ConfigRole1.DataGrid1.DataSource = dt
            End If

            ' Script and style templates come from G_StartPath, not from the per-user Temp\View
            ' copy.
            RichEditControlJs.Text = My.Computer.FileSystem.ReadAllText(modBas.G_StartPath & "View\js\template.js", System.Text.Encoding.Default)
            RichEditControlCss.Text = My.Computer.FileSystem.ReadAllText(modBas.G_StartPath & "View\js\cssCnTemplate.css", System.Text.Encoding.Default)

            ' Called with Nothing because the handler never reads its arguments; this renders the
            ' preview as soon as the design is loaded.
            BarButtonItem4_ItemClick(Nothing, Nothing)

        Catch ex As Exception
            ShowError(ex, "", Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the data-source lookup from the SQL text, where entries are separated by "|" and each
    ''' is split on ":" into a prefix, a name and the SQL. For "1:Orders:select a from
    ''' t|2:Dept:select b from d" the rows are ("",""), ("ORDERS","SELECT A FROM T") and
    ''' ("DEPT","SELECT B FROM D").
    ''' </summary>
    Public Sub iniSourceData()
        Try

            Dim dtSource As New DataTable
            dtSource.Columns.Add(New DataColumn("Name"))
            dtSource.Columns.Add(New DataColumn("Sql"))

            Dim drSource As DataRow
            ' The blank first row means "no source" at index 0. Because SimpleButton2 stores the
            ' lookup's ItemIndex, a saved FF_DF_SOURCE is a position in this list, and reordering
            ' the entries changes what saved fields point to.
            drSource = dtSource.NewRow
            drSource.Item("Name") = ""
            drSource.Item("Sql") = ""
            dtSource.Rows.Add(drSource)

            ' Full-width colons are normalized and written back into the editor, so either colon
            ' form works as a separator.
            DataSource1.richEditControlSql.Text = DataSource1.richEditControlSql.Text.Replace("：", ":")
            Dim sSql As String = DataSource1.richEditControlSql.Text.ToUpper

            For Each str As String In sSql.ToUpper.Split("|".ToCharArray)

                If str.IndexOf(":") > -1 Then
                    ' Only the text between the second and third colon is kept as SQL. An entry
                    ' with a single colon throws on sArr(2), which is reported, and the lookup is
                    ' then left unbound.
                    Dim sArr() As String = str.Split(":".ToCharArray)

                    drSource = dtSource.NewRow
                    drSource.Item("Name") = sArr(1)
                    drSource.Item("Sql") = sArr(2)
                    dtSource.Rows.Add(drSource)
                End If

            Next
            LookUpEdit1.Properties.DisplayMember = "Name"
            LookUpEdit1.Properties.ValueMember = "Sql"
            LookUpEdit1.Properties.DataSource = dtSource
            LookUpEdit1.ItemIndex = 0
        Catch ex As Exception
            ShowError(ex, "", Me)
        End Try
    End Sub

    Private Sub TextEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit3.EditValueChanged

    End Sub

    ''' <summary>
    ''' Saves the field settings as a replacement: any existing row for this page and field is
    ''' deleted, then a new row built from the table's schema is inserted. Delete and insert are
    ''' separate calls, so if AddNew fails the old row is already gone.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try

            If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit2, TextEdit2.Text, True) = False Then Exit Sub

            Dim sSql As String = "delete from TNB_FORM_FIELD where FF_UIID='" & mUIID & "' and FF_FIELD='" & TextEdit2.Text.Trim.Replace("'", "''") & "'"
            DBBase.AppDB.getDataSet(modBas.sysParams, sSql)

            Dim dsStr As DataSet = DBBase.AppDB.GetStruct(modBas.sysParams, "TNB_FORM_FIELD")
            Dim dtStr As DataTable = dsStr.Tables(0)
            Dim rowNew As DataRow
            rowNew = dtStr.NewRow
            rowNew("FF_ID") = GetNewGUID()
            rowNew("FF_UIID") = mUIID
            rowNew("FF_FIELD") = TextEdit2.Text.Trim
            rowNew("FF_PANEL") = TextEdit1.Text.Trim
            rowNew("FF_FIELD_TYPE") = TextEdit3.Text.Trim
            ' Combo and lookup positions are stored as index text; showData02 assigns these
            ' strings back to SelectedIndex and ItemIndex.
            rowNew("FF_DEFAULT") = ComboBoxEdit1.SelectedIndex.ToString
            rowNew("FF_DF_SOURCE") = LookUpEdit1.ItemIndex.ToString
            rowNew("FF_DF_VALUE") = ButtonEdit2.Text
            rowNew("FF_DF_NAME") = ButtonEdit3.Text
            ' A Tag of Nothing is replaced with "" so the ToString below does not throw when no
            ' target page was picked.
            If ButtonEdit1.Tag Is Nothing Then ButtonEdit1.Tag = ""
            rowNew("FF_OPEN_UIID") = ButtonEdit1.Tag.ToString
            rowNew("FF_OPEN_UINAME") = ButtonEdit1.Text
            rowNew("FF_OPEN_VALUE") = ButtonEdit4.Text
            rowNew("FF_OPEN_NAME") = ButtonEdit5.Text
            rowNew("FF_OPEN_OTHER") = TextEdit5.Text.Trim
            rowNew("FF_OPEN_SELECT") = TextEdit4.Text
            rowNew("FF_OPEN_LEAF") = getBooleanToYN(CheckEdit1.Checked)

            rowNew("FF_LINK_FIELD") = ButtonEdit6.Text.Trim
            rowNew("FF_LINK_FORMULA") = MemoEdit1.Text
            rowNew("FF_LINK_FIELD_SUM") = TextEdit7.Text.Trim
            rowNew("FF_LINK_TYPE") = ComboBoxEdit2.SelectedIndex.ToString
            dtStr.Rows.Add(rowNew)
            DBBase.AppDB.AddNew(modBas.sysParams, dsStr)

            ' After saving, the editors are cleared; ComboBoxEdit2 returns to its first item
            ' rather than to no selection.
            TextEdit2.Text = ""
            TextEdit1.Text = ""
            TextEdit3.Text = ""
            ComboBoxEdit1.SelectedIndex = -1
            LookUpEdit1.ItemIndex = -1
            ButtonEdit2.Text = ""
            ButtonEdit3.Text = ""
            ButtonEdit1.Text = ""
            ButtonEdit1.Tag = ""
            ButtonEdit4.Text = ""
            ButtonEdit5.Text = ""
            ButtonEdit5.Text = ""
            TextEdit5.Text = ""
            TextEdit4.Text = ""
            ButtonEdit6.Text = ""
            MemoEdit1.Text = ""
            TextEdit7.Text = ""
            ComboBoxEdit2.SelectedIndex = 0
        Catch ex As Exception
            ShowError(ex, "frmFormDesign SimpleButton1_Click", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' sType travels as the request key: "" is the existence check from a preview click, and "show"
    ''' loads the row into the editors. Quotes in the field name are doubled for the SQL literal.
    ''' </summary>
    Private Sub getData01(ByVal sFF_FIELD As String, ByVal sType As String)
        Dim sSql As String = ""
        sSql = "select * from TNB_FORM_FIELD where FF_UIID='" & mUIID & "' and FF_FIELD='" & sFF_FIELD.Replace("'", "''") & "'"
        Dim x As New DatabaseBackDo
        x.mType = "single_sql_frmFormDesign_02"
        x.mForm = Me
        x.mKey = sType
        x.mSql = sSql
        x.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Handles the result of getData01's query, with sType telling which request produced it.
    ''' </summary>
    Public Sub showData02(ByVal sType As String, ByVal ds As DataSet)
        Try
            If sType = "" Then
                If ds.Tables(0).Rows.Count > 0 Then
                    Me.TextEdit6.BackColor = Drawing.Color.Yellow
                Else
                    Me.TextEdit6.BackColor = Drawing.Color.White
                End If
                ' The check-only branch returns here and never re-enables TextEdit6; only
                ' SimpleButton1_Click disables it, and that handler always asks for "show".
                Exit Sub
            Else
                If ds.Tables(0).Rows.Count > 0 Then
                    Dim dataRow As DataRow
                    dataRow = ds.Tables(0).Rows(0)

                    TextEdit2.Text = dataRow.Item("FF_FIELD").ToString()
                    TextEdit1.Text = dataRow.Item("FF_PANEL").ToString()
                    TextEdit3.Text = dataRow.Item("FF_FIELD_TYPE").ToString()
                    ' With Option Strict Off the stored text converts to an index at run time;
                    ' non-numeric text throws and is reported, leaving the remaining editors
                    ' unchanged.
                    ComboBoxEdit1.SelectedIndex = dataRow.Item("FF_DEFAULT").ToString()
                    LookUpEdit1.ItemIndex = dataRow.Item("FF_DF_SOURCE").ToString
                    ButtonEdit2.Text = dataRow.Item("FF_DF_VALUE").ToString()
                    ButtonEdit3.Text = dataRow.Item("FF_DF_NAME").ToString()
                    ButtonEdit1.Tag = dataRow.Item("FF_OPEN_UIID").ToString()
                    ButtonEdit1.Text = dataRow.Item("FF_OPEN_UINAME").ToString()
                    ButtonEdit4.Text = dataRow.Item("FF_OPEN_VALUE").ToString()
                    ButtonEdit5.Text = dataRow.Item("FF_OPEN_NAME").ToString()
                    TextEdit5.Text = dataRow.Item("FF_OPEN_OTHER").ToString()
                    TextEdit4.Text = dataRow.Item("FF_OPEN_SELECT").ToString()
                    CheckEdit1.Checked = getBooleanFromYN(dataRow.Item("FF_OPEN_LEAF").ToString())

                    ButtonEdit6.Text = dataRow.Item("FF_LINK_FIELD").ToString()
                    MemoEdit1.Text = dataRow.Item("FF_LINK_FORMULA").ToString
                    TextEdit7.Text = dataRow.Item("FF_LINK_FIELD_SUM").ToString
                    ComboBoxEdit2.SelectedIndex = dataRow.Item("FF_LINK_TYPE").ToString
                Else
                    TextEdit2.Text = ""
                    TextEdit1.Text = ""
                    TextEdit3.Text = ""
                    ComboBoxEdit1.SelectedIndex = -1
                    LookUpEdit1.ItemIndex = -1
                    ButtonEdit2.Text = ""
                    ButtonEdit3.Text = ""
                    ButtonEdit1.Tag = ""
                    ButtonEdit1.Text = ""
                    ButtonEdit4.Text = ""
                    ButtonEdit5.Text = ""
                    ButtonEdit5.Text = ""
                    TextEdit5.Text = ""
                    TextEdit4.Text = ""
                    ButtonEdit6.Text = ""
                    MemoEdit1.Text = ""
                    TextEdit7.Text = ""
                    ComboBoxEdit2.SelectedIndex = 0
                    CheckEdit1.Checked = False
                End If
            End If


        Catch ex As Exception
            ShowError(ex, "frmFormDesign getFieldValue", Nothing)
        End Try
        ' Runs after both the filled and the cleared case, and after a reported error.
        Me.TextEdit6.Enabled = True
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged

    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Lets the user pick a value column from the selected data source's SQL. A null EditValue
    ''' throws and is reported.
    ''' </summary>
    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Try
            If LookUpEdit1.EditValue.ToString() = "" Then
                Exit Sub
            End If
            ' Lowercasing first makes the "exec " and "where " checks case-insensitive.
            Dim sSql As String = LookUpEdit1.EditValue.ToString.ToLower
            If sSql.Trim = "" Then
                MsgBox("请先增加数据源！", vbInformation, "系统提示")
                Exit Sub
            End If
            ' Non-procedure SQL is cut at its first "where " and given " where 1<>1" so only the
            ' column list comes back. For example "select a,b from t where x=1" becomes "select
            ' a,b from t  where 1<>1"; SQL containing "exec " is passed on unchanged.
            If sSql.IndexOf("exec ") = -1 Then
                If sSql.IndexOf("where ") > -1 Then
                    sSql = (Microsoft.VisualBasic.Left(sSql, sSql.IndexOf("where ")) + " where 1<>1")
                Else
                    sSql = (sSql + " where 1<>1")
                End If
            End If


            ' The year placeholder is replaced after lowercasing, so it matches in any case.
            sSql = sSql.Replace("$g_year", Format(Now, "yyyy"))
            sSql = sSql.ToUpper

            Dim dlg As New frmDataGridDialog
            dlg.mType = ""
            dlg.mQuery = ""
            dlg.Text = "当前数据源字段"
            dlg.Bar3.Visible = False
            dlg.mType = "frmManage"
            dlg.getData(sSql)
            dlg.ShowDialog()

            ' The chosen column name is read from the focused row of the dialog's grid.
            If dlg.mOK = True Then
                ButtonEdit2.Text = dlg.dataview1.GetFocusedRowCellValue("字段名").ToString()
            End If


        Catch ex As Exception
            ShowError(ex, "", Nothing)
        End Try
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit3.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same column picker as ButtonEdit2_ButtonClick, writing the chosen column into ButtonEdit3
    ''' instead.
    ''' </summary>
    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
        Try
            If LookUpEdit1.EditValue.ToString() = "" Then
                Exit Sub
            End If
            Dim sSql As String = LookUpEdit1.EditValue.ToString.ToLower
            If sSql.Trim = "" Then
                MsgBox("请先增加数据源！", vbInformation, "系统提示")
                Exit Sub
            End If
            If sSql.IndexOf("exec ") = -1 Then
                If sSql.IndexOf("where ") > -1 Then
                    sSql = (Microsoft.VisualBasic.Left(sSql, sSql.IndexOf("where ")) + " where 1<>1")
                Else
                    sSql = (sSql + " where 1<>1")
                End If
            End If

            sSql = sSql.Replace("$g_year", Format(Now, "yyyy"))
            sSql = sSql.ToUpper

            Dim dlg As New frmDataGridDialog
            dlg.mType = ""
            dlg.mQuery = ""
            dlg.Text = "当前数据源字段"
            dlg.Bar3.Visible = False
            dlg.mType = "frmManage"
            dlg.getData(sSql)
            dlg.ShowDialog()

            If dlg.mOK = True Then
                ButtonEdit3.Text = dlg.dataview1.GetFocusedRowCellValue("字段名").ToString()
            End If


        Catch ex As Exception
            ShowError(ex, "", Nothing)
        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Opens the page list with a fixed page id as a dialog. On OK, the chosen page's id goes into
    ''' the Tag and its name into the Text.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick

        Try
            Dim dlg As New frmMainData()
            dlg.Text = "页面管理"
            dlg.mUIID = "af9717a4d4a24039b864fcf503247274"
            dlg.mOpenType = "new_value"
            dlg.Width = 960
            dlg.Height = 580
            dlg.mBooDialog = True
            dlg.ShowDialog()
            If dlg.mBooOK = True Then
                ButtonEdit1.Tag = dlg.TreeList1.FocusedNode.GetValue("UI_ID").ToString()
                ButtonEdit1.Text = dlg.TreeList1.FocusedNode.GetDisplayText("页面名称")
                ' ButtonEdit4 and ButtonEdit5 read the target page's SQL DataSet from this Tag.
                ' Clearing it makes them refuse until a result for the newly chosen page is placed
                ' there.
                LayoutControlItem10.Tag = Nothing

                Dim sSql As String = ""
                sSql = "select BS_SQL from TNB_SQL where BS_UID='" & dlg.TreeList1.FocusedNode.GetValue("UI_ID").ToString() & "'"
                Dim x As New DatabaseBackDo
                x.mType = "single_sql_frmFormDesign_01"
                x.mForm = Me
                x.mSql = sSql
                x.startRunBGSearch()
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Picks a column from the target page's SQL. When that SQL holds several "|" entries, only the
    ''' SQL part of the first entry is used, as in iniSourceData. An empty result table throws on
    ''' Rows(0) and is reported.
    ''' </summary>
    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        Try
            If LayoutControlItem10.Tag Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", vbInformation, "系统提示")
                Exit Sub
            End If
            Dim ds As DataSet = LayoutControlItem10.Tag

            Dim row As DataRow = ds.Tables(0).Rows(0)
            Dim sSql As String = row.Item("BS_SQL").ToString
            If sSql.IndexOf("|") > -1 Then
                sSql = sSql.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
            Else
                sSql = sSql.ToUpper
            End If
            Dim sField As String = DataTableDowith.getSqlTableFields(sSql, "请选择", Me, "sql", "字段名", "字段类别")
            ' A selection comes back as text before the first "|"; a result without "|" means
            ' nothing was chosen, and the field stays as it was.
            If sField.IndexOf("|") > -1 Then
                ButtonEdit4.Text = sField.Split("|".ToCharArray)(0)
            End If
        Catch ex As Exception
            ShowError(ex, "ButtonEdit4_Click", Nothing)
        End Try
    End Sub

    Private Sub ButtonEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit5.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same picker as ButtonEdit4_ButtonClick, writing into ButtonEdit5.
    ''' </summary>
    Private Sub ButtonEdit5_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit5.ButtonClick
        Try
            If LayoutControlItem10.Tag Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", vbInformation, "系统提示")
                Exit Sub
            End If
            Dim ds As DataSet = LayoutControlItem10.Tag

            Dim row As DataRow = ds.Tables(0).Rows(0)
            Dim sSql As String = row.Item("BS_SQL").ToString
            If sSql.IndexOf("|") > -1 Then
                sSql = sSql.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
            Else
                sSql = sSql.ToUpper
            End If
            Dim sField As String = DataTableDowith.getSqlTableFields(sSql, "请选择", Me, "sql", "字段名", "字段类别")
            If sField.IndexOf("|") > -1 Then
                ButtonEdit5.Text = sField.Split("|".ToCharArray)(0)
            End If
        Catch ex As Exception
            ShowError(ex, "ButtonEdit5_Click", Nothing)
        End Try
    End Sub

    Private Sub ButtonEdit6_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit6.EditValueChanged

    End Sub

    ''' <summary>
    ''' The button copies the field currently selected in the preview; a double-click clears it.
    ''' </summary>
    Private Sub ButtonEdit6_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit6.ButtonClick
        ButtonEdit6.Text = TextEdit6.Text
    End Sub

    Private Sub ButtonEdit6_DoubleClick(sender As Object, e As EventArgs) Handles ButtonEdit6.DoubleClick
        ButtonEdit6.Text = ""
    End Sub

    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Copies the preview's selected field name into the field box that SimpleButton2 saves under.
    ''' </summary>
    Private Sub TextEdit2_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TextEdit2.ButtonClick
        TextEdit2.Text = TextEdit6.Text
    End Sub

    Private Sub XtraTabControl1_Click(sender As Object, e As EventArgs) Handles XtraTabControl1.Click

    End Sub

    ''' <summary>
    ''' The workflow page is wired and reloaded each time tab index 9 is selected, not once at load;
    ''' errors here are swallowed.
    ''' </summary>
    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try

            Dim nIndex As Integer = XtraTabControl1.SelectedTabPageIndex

            Select Case nIndex
                Case 9    '流程设计
                    WorkFlowManage1.mWorkFlowManage = WorkFlowManage1
                    WorkFlowManage1.mfrmFormDesign = Me
                    WorkFlowManage1.getData_01()
            End Select

        Catch ex As Exception

        End Try

    End Sub
End Class
