' Shows one contract, or starts a new one, together with its contract document, amount lists,
' chart and attached files. When mQuery is set, loading hands off to Timer1. Its tick runs
' getData_01 for the contract header, which showData_01 loads into ContractBase1 before it queues
' a four-query fetch of file, plan, fact and invoice rows. showData_02 uses the newest file row to
' find a cached copy of the document or download it, and showData_03 displays it. mCT_ID,
' mCT_Name, mUserName, mData_01 and mData_02 are filled along this path and later read by the tab,
' chart and report handlers; with no query the form opens empty so the user can pick a document
' and enter a new contract.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DBBase
Public Class frmContract
    ''' <summary>
    ''' mQuery is appended after "where 1=1" in getData_01, so it must be empty or begin with "and";
    ''' an empty value puts the form in new-contract mode.
    ''' </summary>
    Public mUIID As String = "", mCT_ID As String = "", mQuery As String = ""
    ''' <summary>
    ''' mData_01 holds the header set from showData_01 and mData_02 the file/plan/fact/invoice set;
    ''' both are handed to the chart in showIncomeData.
    ''' </summary>
    Public mData_01 As DataSet = Nothing, mData_02 As DataSet = Nothing
    Public mCT_Name As String = "", mUserName As String = ""
    Public mfrmMainData As frmMainData = Nothing
    ''' <summary>
    ''' "pdf" routes display to PdfViewer1, and anything else to richEditControlXml;
    ''' SimpleButton2_Click only saves rich text when this is not "pdf".
    ''' </summary>
    Private mFileType As String = ""
    Private Sub frmContract_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' ContractBase1 gets its back-reference before any data arrives, because the header fields
        ' are filled through it.
        ContractBase1.mfrmContract = Me
        If mQuery <> "" Then
            ' Loading waits for the timer tick so the form is shown before the query starts.
            Me.Timer1.Enabled = True
            Me.AmountList1.MyChart1.Visible = True
            navigationPane1.Pages.Remove(NavigationPage3)
        Else
            ' A new contract has no mCT_ID yet, so attachments and amounts stay disabled, and the
            ' number is prefilled as "N0." plus today's yyyyMMdd and a dash for the user to
            ' complete.
            UiFiles1.Enabled = False
            AmountList1.Enabled = False
            AmountList1.MyChart1.Visible = False
            ContractBase1.TextEdit3.Text = "N0." + Format(Now(), "yyyyMMdd") + "-"
        End If
    End Sub
    Public Sub getData_01(sQuery As String)
        ' DoEvents lets the progress bar paint before the background search is started.
        MarqueeProgressBarControl1.Visible = True
        Application.DoEvents()

        ' "where 1=1" lets sQuery add "and ..." clauses directly; with an empty sQuery every row
        ' comes back, but showData_01 uses only the first.
        Dim sSQL As String = "SELECT USER_NAME,CT_ID,CT_NO, CT_UIID, CT_NAME, CT_TYPE, CT_OBJECT, CT_AMOUNT, CT_START_DATE, CT_END_DATE, CT_STATUS, CT_FLAG, CT_CUSER, CT_REMARK, CT_UPDATE, CT_ACTIVE" _
                              + ",PROJECT_ID,PROJECT_CODE,PROJECT_NAME FROM  VNB_CONTRACT_BASE where 1=1 " + sQuery

        Dim DatabaseBackDo1 As DatabaseBackDo = New DatabaseBackDo
        DatabaseBackDo1.mType = "single_sql_frmContract_01"
        DatabaseBackDo1.mForm = Me
        DatabaseBackDo1.mSql = sSQL
        DatabaseBackDo1.startRunBGSearch()
    End Sub
    Public Sub showData_01(ds As DataSet)
        mData_01 = ds

        Try
            ' An empty result leaves the form as it is; when several rows match, only row 0 is
            ' used.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim dr As DataRow
                dr = ds.Tables(0).Rows(0)
                mCT_ID = dr.Item("CT_ID").ToString
                mCT_Name = dr("CT_NAME").ToString
                mUserName = dr("USER_NAME").ToString

                HyperlinkLabelControl1.Text = mUserName

                ContractBase1.TextEdit1.Text = mCT_Name
                TextEdit1.Text = mCT_Name

                ' CT_TYPE "0" checks CheckEdit1, "1" checks CheckEdit2, and "2" clears both; any
                ' other value leaves them unchanged. showIncomeData later reads CheckEdit1 to
                ' choose the receiving or paying list layouts.
                Select Case dr.Item("CT_TYPE").ToString
                    Case "0"
                        ContractBase1.CheckEdit1.Checked = True
                        ContractBase1.CheckEdit2.Checked = False
                    Case "1"
                        ContractBase1.CheckEdit1.Checked = False
                        ContractBase1.CheckEdit2.Checked = True
                    Case "2"
                        ContractBase1.CheckEdit1.Checked = False
                        ContractBase1.CheckEdit2.Checked = False
                End Select
                ' Both boxes are locked so the type of a loaded contract cannot be switched.
                ContractBase1.CheckEdit1.Enabled = False
                ContractBase1.CheckEdit2.Enabled = False

                ContractBase1.ButtonEdit1.Text = dr.Item("USER_NAME").ToString
                ' The text shows USER_NAME while Tag carries the CT_OBJECT key.
                ContractBase1.ButtonEdit1.Tag = dr.Item("CT_OBJECT").ToString
                ContractBase1.TextEdit2.Text = dr.Item("CT_AMOUNT").ToString
                ContractBase1.TextEdit3.Text = dr.Item("CT_NO").ToString
                ContractBase1.DateEdit1.Text = dr.Item("CT_START_DATE").ToString
                ContractBase1.MemoEdit1.Text = dr.Item("CT_REMARK").ToString
                ContractBase1.ButtonEdit2.Text = dr.Item("CT_STATUS").ToString


                ' All four queries are keyed by CT_ID; file rows come newest first, so row 0 in
                ' showData_02 is the latest upload.
                Dim sSQL01 As String = "SELECT  CTF_ID, CTF_CTID, CTF_URL, CTF_UPDATE, CTF_REMARK, CTF_FLAG FROM  TNB_CONTRACT_FILE where CTF_CTID='" + dr.Item("CT_ID").ToString + "' order by CTF_UPDATE desc"
                Dim sSQL02 As String = "SELECT  CTP_ID, CTP_CT_ID, CTP_TYPE, CTP_NAME, CTP_AMOUNT, CTP_DATE, CTP_USER, CTP_FLAG, CTP_UPDATE,  CTP_CUSER, CTP_REMARK FROM   TNB_CONTRACT_PLAN where CTP_CT_ID='" + dr.Item("CT_ID").ToString + "' order by CTP_UPDATE"
                Dim sSQL03 As String = "SELECT CTF_ID, CTF_CT_ID, CTF_CTP_ID, CTF_TYPE, CTF_AMOUNT, CTF_MODE, CTF_BANK, CTF_DATE, CTF_USER,  CTF_FLAG, CTF_UPDATE, CTF_CUSER, CTF_REMARK FROM  TNB_CONTRACT_FACT where CTF_CT_ID='" + dr.Item("CT_ID").ToString + "' order by CTF_UPDATE"
                Dim sSQL04 As String = "SELECT  CTI_ID, CTI_CT_ID, CTI_CTF_ID, CTI_CONTENT, CTI_AMOUNT, CTI_DATE, CTI_MODE, CTI_NO, CTI_USER, CTI_UPDATE, CTI_CUSER, CTI_FLAG, CTI_REMARK FROM TNB_CONTRACT_IV where CTI_CT_ID='" + dr.Item("CT_ID").ToString + "' order by CTI_UPDATE"
                Dim DatabaseBackDo1 As DatabaseBackDo = New DatabaseBackDo
                DatabaseBackDo1.mType = "mul_sql_frmContract_getData_02"
                DatabaseBackDo1.mForm = Me
                ' Queries and target table indexes are pipe-joined with a trailing pipe, so table
                ' 0 is the file list read by showData_02 and tables 1 to 3 are plan, fact and
                ' invoice.
                DatabaseBackDo1.mSql = sSQL01 + "|" + sSQL02 + "|" + sSQL03 + "|" + sSQL04 + "|"
                DatabaseBackDo1.mTable = "0|1|2|3|"
                DatabaseBackDo1.startRunBGSearch()

                ' The ContractBase1 button caption changes to the modify label once an existing
                ' contract is loaded.
                ContractBase1.SimpleButton1.Text = "修改"


            End If

        Catch ex As Exception
            ShowError(ex, "single_sql_frmContract_01 showData_01", Me, True)
        End Try
     
    End Sub
    Public Sub showData_02(ds As DataSet)
        mData_02 = ds

        Try
            ' Only the newest file row is shown; with no rows nothing is loaded.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim dr As DataRow
                dr = ds.Tables(0).Rows(0)
                LabelControl1.Text = "文件上传时间:  " + dr.Item("CTF_UPDATE").ToString + " "
                SimpleButton3.Visible = True
                ' Temp under G_PathUserDocument is a local cache mirroring CTF_URL, e.g. a CTF_URL
                ' of "01\Contract\abc.pdf" maps to Temp\01\Contract\abc.pdf.
                If Not IO.Directory.Exists(G_PathUserDocument + "Temp\") Then IO.Directory.CreateDirectory(G_PathUserDocument + "Temp\")

                Dim sR As String = G_PathUserDocument + "Temp\" + dr.Item("CTF_URL").ToString

                ' The PDF check is a case-insensitive ".pdf" substring match on the path;
                ' otherwise mFileType keeps its current value.
                If sR.ToLower.Contains(".pdf") Then
                    mFileType = "pdf"
                End If

                ' A cached copy is displayed at once; otherwise the file is downloaded into the
                ' cache path.
                If IO.File.Exists(sR) Then
                    showData_03(sR)
                Else
                    ' Left up to LastIndexOf("\")+1 keeps the folder with its trailing slash, e.g.
                    ' "...\Temp\01\Contract\abc.pdf" gives "...\Temp\01\Contract\", created
                    ' because the nested folders from CTF_URL may not exist yet.
                    Dim sPath As String = Microsoft.VisualBasic.Left(sR, sR.LastIndexOf("\") + 1)
                    If Not IO.Directory.Exists(sPath) Then IO.Directory.CreateDirectory(sPath)
                    richEditControlXml.Text = "正在下载合同文件..."
                    Dim DatabaseBackDo1 As DatabaseBackDo = New DatabaseBackDo
                    DatabaseBackDo1.mType = "downloadfile_frmContract_03"
                    DatabaseBackDo1.mForm = Me
                    ' For the download request mSql carries the local target path and mTable the
                    ' stored CTF_URL.
                    DatabaseBackDo1.mSql = sR
                    DatabaseBackDo1.mTable = dr.Item("CTF_URL").ToString
                    DatabaseBackDo1.startRunBGSearch()
                End If

            End If
        Catch ex As Exception
            ShowError(ex, "single_sql_frmContract_01 showData_03", Me, True)
        End Try

    End Sub
    Public Sub showData_03(sFile As String)
        Try
            ' An empty path skips loading but still runs the reset steps after the Try.
            If sFile <> "" Then
                If mFileType = "pdf" Then
                    PdfViewer1.Visible = True
                    PdfViewer1.LoadDocument(sFile)
                Else
                    richEditControlXml.LoadDocument(sFile)
                End If
            
                ' SimpleButton2.Tag keeps the shown file path so a later save can upload it again.
                SimpleButton2.Tag = sFile
                richEditControlXml.ReadOnly = True
            End If
        Catch ex As Exception
            ShowError(ex, "single_sql_frmContract_01 showData_03", Me, True)
        End Try

        ' Selecting page 1 goes through navigationPane1_SelectedPageChanged when the index
        ' changes, which loads the amount lists the first time.
        SimpleButton1.Enabled = False
        Me.MarqueeProgressBarControl1.Visible = False
        Me.navigationPane1.SelectedPageIndex = 1
    End Sub
    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim sFile As String = openDialogFile("Word and Pdf Files(*.doc;*.docx;*.pdf;)|*.doc;*.docx;*.pdf;")

            ' mFileType changes only when a file was actually chosen; an empty result from the
            ' dialog leaves everything as before.
            If sFile.ToLower.Contains(".pdf") Then
                mFileType = "pdf"
            ElseIf sFile <> "" Then
                mFileType = ""
            End If

            If sFile <> "" Then
                MarqueeProgressBarControl1.Visible = True
                richEditControlXml.Text = "正在读取文件..."
                ' Repeated DoEvents let the status text and the viewer switch paint before the
                ' blocking LoadDocument call.
                Application.DoEvents()
                Application.DoEvents()

                If mFileType = "pdf" Then
                    PdfViewer1.Visible = True
                    Application.DoEvents()
                    PdfViewer1.LoadDocument(sFile)
                Else
                    PdfViewer1.Visible = False
                    Application.DoEvents()
                    richEditControlXml.LoadDocument(sFile)
                End If

                ' The chosen path goes into SimpleButton2.Tag, which addNewTNB_CONTRACT_FILE
                ' copies and uploads.
                SimpleButton2.Tag = sFile

                MarqueeProgressBarControl1.Visible = False
                SimpleButton2.Enabled = True
                ' The ContractBase1 save button becomes usable only after a document has been
                ' picked.
                ContractBase1.SimpleButton1.Enabled = True
                TextEdit1.Text = "请录入合同基本属性..."
            End If
        Catch ex As Exception
            ShowError(ex, "single_sql_frmContract_01 SimpleButton1_Click_1", Me, True)
        End Try

    End Sub
    Public Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        ' With no file path in Tag, non-PDF editor content is first written to a new GUID-named
        ' .doc in Temp, so the upload has a file to copy.
        If SimpleButton2.Tag Is Nothing Then
            If Not IO.Directory.Exists(G_PathUserDocument + "Temp\") Then IO.Directory.CreateDirectory(G_PathUserDocument + "Temp\")
            Dim strFile As String = G_PathUserDocument + "Temp\" + GetNewGUID() + ".doc"
            If mFileType <> "pdf" Then
                richEditControlXml.SaveDocument(strFile, DevExpress.XtraRichEdit.DocumentFormat.Doc)
                SimpleButton2.Tag = strFile
            End If
       
        End If

        ' The upload runs as the "addNewTNB_CONTRACT_FILE" request; the remote name is built from
        ' mCT_ID, so a contract id has to be set by then.
        Dim DatabaseBackDo1 As DatabaseBackDo = New DatabaseBackDo
        DatabaseBackDo1.mType = "addNewTNB_CONTRACT_FILE"
        DatabaseBackDo1.mForm = Me
        DatabaseBackDo1.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' An empty sR means success and nothing is shown; otherwise SimpleButton2 is made visible
    ''' again and the error text is displayed.
    ''' </summary>
    Public Sub showData(sR As String)
        If sR = "" Then
        Else
            SimpleButton2.Visible = True
            XtraMessageBox.Show("保存失败！" + vbCrLf + sR, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub
    ''' <summary>
    ''' Returns "" on success or the exception message; any failure in the copy, upload or insert
    ''' skips the later steps and is reported through showData.
    ''' </summary>
    Public Function addNewTNB_CONTRACT_FILE() As String
        Dim sR As String = ""

        Try
            If Not IO.Directory.Exists(G_PathUserDocument + "Temp\") Then IO.Directory.CreateDirectory(G_PathUserDocument + "Temp\")
            ' Copying to a GUID name keeps the extension, e.g. "C:\x\plan.docx" becomes
            ' Temp\<guid>.docx, and leaves the picked file untouched.
            Dim strFile As String = G_PathUserDocument + "Temp\" + GetNewGUID() + IO.Path.GetExtension(SimpleButton2.Tag.ToString)
            IO.File.Copy(SimpleButton2.Tag.ToString, strFile, True)

            ' The remote name is SiteNo\Contract\ plus mCT_ID and the extension, so each upload of
            ' the same type targets the same name, while each call adds another TNB_CONTRACT_FILE
            ' row with a new CTF_ID.
            Dim sFile As String = My.Settings.SiteNo + "\Contract\" + mCT_ID + IO.Path.GetExtension(SimpleButton2.Tag.ToString)
            FileServer.uploadFileFromWS(sysParams, "root", sFile, strFile, G_WS, "")


            Dim sTableName As String = "TNB_CONTRACT_FILE"
            Dim sFields As String = ""
            ' GetStruct with an empty field list supplies a table shape for NewRow; the row is
            ' written only after the upload call returns.
            Dim dataS As DataSet = AppDB.GetStruct(sysParams, sTableName, sFields, Nothing)
            Dim dataR As DataRow = dataS.Tables(0).NewRow
            dataR("CTF_ID") = GetNewGUID()
            dataR("CTF_CTID") = mCT_ID
            dataR("CTF_URL") = sFile
            dataR("CTF_REMARK") = ""
            dataS.Tables(0).Rows.Add(dataR)

            AppDB.AddNew(sysParams, dataS, Nothing)

        Catch ex As Exception
            sR = ex.Message
        End Try

        Return sR
    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is switched off first so the header query runs once.
        Timer1.Enabled = False
        getData_01(mQuery)
    End Sub
    Public Sub showAttFile()
        ' UiFiles1 uses the contract id as the owner key for attached files, and new entries are
        ' allowed.
        UiFiles1.mFID = mCT_ID
        UiFiles1.mUiFiles = UiFiles1
        UiFiles1.mAllowNew = True
        UiFiles1.getData_01()
    End Sub
    Public Sub showIncomeData()

        ' Checked CheckEdit1 (CT_TYPE "0") selects the receiving list layouts; types "1" and "2"
        ' both use the paying layouts. Each list is filtered on its own contract column,
        ' CTP_CT_ID, CTF_CT_ID or CTI_CT_ID.
        If ContractBase1.CheckEdit1.Checked Then
            AmountList1.UiData1.mUIID = "114c7cc0f61244fbb22986845ab804ef" '合同收款计划UIID 
            AmountList1.UiData1.mQuery = " and CTP_CT_ID='" + mCT_ID + "'"
            AmountList1.UiData1.mfrmContract = Me
            AmountList1.UiData1.mUiData = AmountList1.UiData1
            AmountList1.UiData1.getData_01()

            AmountList1.UiData2.mUIID = "d65a023d552a449caa933cc678c54b18" '合同实际收款UIID
            AmountList1.UiData2.mQuery = " and CTF_CT_ID='" + mCT_ID + "'"
            AmountList1.UiData2.mfrmContract = Me
            AmountList1.UiData2.mUiData = AmountList1.UiData2
            AmountList1.UiData2.getData_01()

            AmountList1.UiData3.mUIID = "1d1004115e934ed3b547c145a02f56aa"
            AmountList1.UiData3.mQuery = " and CTI_CT_ID='" + mCT_ID + "'"
            AmountList1.UiData3.mfrmContract = Me
            AmountList1.UiData3.mUiData = AmountList1.UiData3
            AmountList1.UiData3.getData_01()
        Else
            AmountList1.UiData1.mUIID = "b5c7f098c7164658b7323c7f671c117a" '合同付款计划
            AmountList1.UiData1.mQuery = " and CTP_CT_ID='" + mCT_ID + "'"
            AmountList1.UiData1.mfrmContract = Me
            AmountList1.UiData1.mUiData = AmountList1.UiData1
            AmountList1.UiData1.getData_01()

            AmountList1.UiData2.mUIID = "fb1e08e23be944bd8e4e9ef5244f218b" '合同实际付款
            AmountList1.UiData2.mQuery = " and CTF_CT_ID='" + mCT_ID + "'"
            AmountList1.UiData2.mfrmContract = Me
            AmountList1.UiData2.mUiData = AmountList1.UiData2
            AmountList1.UiData2.getData_01()

            AmountList1.UiData3.mUIID = "57eec1f12bdb47c5a1d62f713b986b19" '合同发票支出
            AmountList1.UiData3.mQuery = " and CTI_CT_ID='" + mCT_ID + "'"
            AmountList1.UiData3.mfrmContract = Me
            AmountList1.UiData3.mUiData = AmountList1.UiData3
            AmountList1.UiData3.getData_01()
        End If

        ' The chart is drawn only when header data exists, so a new contract opens without one.
        AmountList1.MyChart1.mCT_ID = mCT_ID
        AmountList1.MyChart1.mMyChart = AmountList1.MyChart1
        AmountList1.MyChart1.mfrmContract = Me

        If mData_01 IsNot Nothing Then
            AmountList1.MyChart1.showData_03(mData_01, mData_02)
        End If

    End Sub
    Private Sub navigationPane1_SelectedPageChanged(sender As Object, e As DevExpress.XtraBars.Navigation.SelectedPageChangedEventArgs) Handles navigationPane1.SelectedPageChanged
        ' Each panel's Tag works as a loaded-once flag: Nothing until the first visit, then "".
        ' The files page also needs a contract id.
        Select Case Me.navigationPane1.SelectedPageIndex
            Case 2
                If UiFiles1.Tag Is Nothing And mCT_ID <> "" Then
                    UiFiles1.Tag = ""
                    showAttFile()

                End If

            Case 1
                If AmountList1.Tag Is Nothing Then
                    AmountList1.Tag = ""
                    showIncomeData()
                End If
               
        End Select

    End Sub
    Public Sub refrshChartTotal()
        ' A placeholder first query keeps plan, fact and invoice at tables 1 to 3, the same layout
        ' as mData_02 that the chart reads.
        Dim sSQL01 As String = "SELECT 1+1 "
        Dim sSQL02 As String = "SELECT  CTP_ID, CTP_CT_ID, CTP_TYPE, CTP_NAME, CTP_AMOUNT, CTP_DATE, CTP_USER, CTP_FLAG, CTP_UPDATE,  CTP_CUSER, CTP_REMARK FROM   TNB_CONTRACT_PLAN where CTP_CT_ID='" + mCT_ID + "' order by CTP_UPDATE"
        Dim sSQL03 As String = "SELECT CTF_ID, CTF_CT_ID, CTF_CTP_ID, CTF_TYPE, CTF_AMOUNT, CTF_MODE, CTF_BANK, CTF_DATE, CTF_USER,  CTF_FLAG, CTF_UPDATE, CTF_CUSER, CTF_REMARK FROM  TNB_CONTRACT_FACT where CTF_CT_ID='" + mCT_ID + "' order by CTF_UPDATE"
        Dim sSQL04 As String = "SELECT  CTI_ID, CTI_CT_ID, CTI_CTF_ID, CTI_CONTENT, CTI_AMOUNT, CTI_DATE, CTI_MODE, CTI_NO, CTI_USER, CTI_UPDATE, CTI_CUSER, CTI_FLAG, CTI_REMARK FROM TNB_CONTRACT_IV where CTI_CT_ID='" + mCT_ID + "' order by CTI_UPDATE"

        Dim DatabaseBackDo1 As DatabaseBackDo = New DatabaseBackDo
        DatabaseBackDo1.mType = "mul_sql_frmContract_refrshChartTotal"
        DatabaseBackDo1.mForm = Me
        DatabaseBackDo1.mSql = sSQL01 + "|" + sSQL02 + "|" + sSQL03 + "|" + sSQL04 + "|"
        DatabaseBackDo1.mTable = "0|1|2|3|"
        DatabaseBackDo1.startRunBGSearch()
    End Sub
    Public Sub showData_refrshChartTotal(ds As DataSet)
        ' The chart is redrawn with the stored header and the fresh amount tables.
        AmountList1.MyChart1.showData_03(mData_01, ds)
    End Sub

   
    Private Sub HyperlinkLabelControl1_Click(sender As Object, e As EventArgs) Handles HyperlinkLabelControl1.Click
        BarButtonItem1.Tag = "grid"
        ' The popup opens at the cursor and offers reports filtered by this contract's user name.
        Me.PopupMenu1.ShowPopup(Control.MousePosition)
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Single quotes are doubled so the name fits inside the SQL literal, e.g. a'b becomes
        ' a''b.
        G_Main.addNewfrmReportView(Me.BarButtonItem1.Caption, "edb5721d5d854e45abfe799ee358a1a1", " and USER_NAME='" + Replace(mUserName, "'", "''") + "'", True)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        G_Main.addNewfrmReportView(Me.BarButtonItem2.Caption, "e848524aab1647f59d8bc6c13968d961", " and USER_NAME='" + Replace(mUserName, "'", "''") + "'", True)

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        G_Main.addNewfrmReportView(Me.BarButtonItem3.Caption, "e483b50198754b27a4b77ec023916bd8", " and USER_NAME='" + Replace(mUserName, "'", "''") + "'", True)

    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ' Uses the same report as BarButtonItem1 but filters by contract name instead of user
        ' name.
        G_Main.addNewfrmReportView(Me.BarButtonItem4.Caption, "edb5721d5d854e45abfe799ee358a1a1", " and CT_NAME='" + Replace(mCT_Name, "'", "''") + "'", True)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        BarButtonItem1.Tag = "grid"
        ' The second popup offers the reports filtered by contract name.
        Me.PopupMenu2.ShowPopup(Control.MousePosition)
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        G_Main.addNewfrmReportView(Me.BarButtonItem5.Caption, "e848524aab1647f59d8bc6c13968d961", " and CT_NAME='" + Replace(mCT_Name, "'", "''") + "'", True)
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        G_Main.addNewfrmReportView(Me.BarButtonItem6.Caption, "e483b50198754b27a4b77ec023916bd8", " and CT_NAME='" + Replace(mCT_Name, "'", "''") + "'", True)
    End Sub

    Private Sub richEditControlXml_Click(sender As Object, e As EventArgs) Handles richEditControlXml.Click
       
    End Sub

    Private Sub navigationPane1_Click(sender As Object, e As EventArgs) Handles navigationPane1.Click

    End Sub
End Class
