' Loads, shows and saves one contract inside a tabbed form. Opened with a filter in mQuery, it
' waits for Timer1 and then runs a chain of background queries: getData_01 reads the contract row,
' showData_01 fills the fields and requests its file, plan, fact and invoice tables, showData_02
' finds the newest file and downloads it if needed, and showData_03 displays it and draws the
' chart. Opened without a filter, it prepares an empty contract for entry, and
' addNewTNB_CONTRACT_FILE later uploads the chosen file. Payment, invoice and attachment tabs load
' on first visit, and refrshChartTotal redraws only the chart.
Imports GALRETIX.modBas
Imports DBBase
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraTreeList
Public Class frmContractN
    Public mUIID As String = ""
    Public mCT_ID As String = ""
    ''' <summary>
    ''' Non-empty means an existing contract is being opened; it must start with " and ..." because
    ''' getData_01 appends it after "where 1=1".
    ''' </summary>
    Public mQuery As String = ""
    ''' <summary>
    ''' Contract row set from getData_01; showData_03 and showData_refrshChartTotal both pass it to
    ''' the chart.
    ''' </summary>
    Public mData_01 As DataSet = Nothing
    ''' <summary>
    ''' File list in table 0 and plan, fact and invoice rows in tables 1 to 3, as laid out by mTable
    ''' "0|1|2|3|".
    ''' </summary>
    Public mData_02 As DataSet = Nothing
    Public mCT_Name As String = ""
    Public mUserName As String = ""
    Public mfrmMainData As frmMainData = Nothing
    ''' <summary>
    ''' Set to "pdf" by showData_02 and read by showData_03 to choose PdfViewer1 over SnapControl1;
    ''' no shown code resets it.
    ''' </summary>
    Private mFileType As String = ""
    Private Sub frmContractN_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The child controls get a reference back to this form before any data arrives.
        ContractBase1.mfrmContractN = Me
        ContractFile1.mfrmContractN = Me
        ' Keeps the lower split panel from shrinking below the height it has when the form opens.
        SplitContainerControl1.Panel2.MinSize = SplitContainerControl1.Panel2.Height
        If mQuery <> "" Then
            ContractBase1.CtChart1.Visible = True
            ' Existing contract: the query runs on the first Timer1 tick, so the form appears
            ' before loading starts. RemoveAt(3) needs at least four tab pages.
            Timer1.Enabled = True
            XtraTabControl1.TabPages.RemoveAt(3)
        Else
            ' New contract: the document area is editable, attachments stay disabled until a
            ' contract ID exists, and the number is prefilled as "N0." plus the date as eight
            ' yyyyMMdd digits and a dash.
            ContractFile1.SnapControl1.ReadOnly = False
            ContractFile1.SimpleButton3.Text = "合同范本"
            UiFiles1.Enabled = False
            ContractBase1.TextEdit3.Text = "N0." + Format(Now(), "yyyyMMdd") + "-"
        End If
    End Sub
    Public Sub getData_01(sQuery As String)
        ' DoEvents lets the progress bar paint before the background request is queued.
        ContractFile1.MarqueeProgressBarControl1.Visible = True
        Application.DoEvents()
        Dim sSql As String
        ' "where 1=1" lets the caller's filter always begin with "and"; an empty sQuery selects
        ' every contract.
        sSql = "SELECT CT_STRING_01,USER_NAME,CT_ID,CT_NO, CT_UIID, CT_NAME, CT_TYPE, CT_OBJECT, CT_AMOUNT, CT_START_DATE, CT_END_DATE, CT_STATUS, CT_FLAG, CT_CUSER, CT_REMARK, CT_UPDATE, CT_ACTIVE,PROJECT_ID,PROJECT_CODE,PROJECT_NAME FROM  VNB_CONTRACT_BASE where 1=1 " + sQuery
        Dim myDatabaseBackDo As New DatabaseBackDo
        myDatabaseBackDo.mType = "single_sql_frmContract_01"
        myDatabaseBackDo.mForm = Me
        myDatabaseBackDo.mSql = sSql
        myDatabaseBackDo.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Only the first row is used. With no rows nothing is filled, mCT_ID stays unchanged and no
    ''' further queries run.
    ''' </summary>
    Public Sub showData_01(ds As DataSet)
        mData_01 = ds
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Dim myRow As DataRow = ds.Tables(0).Rows(0)
                mCT_ID = myRow("CT_ID").ToString
                mCT_Name = myRow("CT_NAME").ToString
                mUserName = myRow("USER_NAME").ToString
                ContractFile1.HyperlinkLabelControl1.Text = mUserName
                ContractBase1.TextEdit1.Text = mCT_Name
                ContractFile1.TextEdit1.Text = mCT_Name
                ' CT_TYPE is stored as the combo's index, so a non-numeric value throws here and
                ' goes to ShowError; the type is then locked for existing contracts.
                ContractBase1.ComboBoxEdit1.SelectedIndex = CInt(myRow("CT_TYPE").ToString)
                ContractBase1.ComboBoxEdit1.Enabled = False
                ContractBase1.ButtonEdit1.Text = myRow("USER_NAME").ToString
                ContractBase1.ButtonEdit1.Tag = myRow("CT_OBJECT").ToString
                ContractBase1.TextEdit2.Text = myRow("CT_AMOUNT").ToString
                ContractBase1.TextEdit3.Text = myRow("CT_NO").ToString
                ContractBase1.DateEdit1.Text = myRow("CT_START_DATE").ToString
                ContractBase1.MemoEdit1.Text = myRow("CT_REMARK").ToString
                ContractBase1.ButtonEdit2.Text = myRow("CT_STATUS").ToString
                ContractBase1.ButtonEdit3.Text = myRow("PROJECT_NAME").ToString
                ContractBase1.ButtonEdit3.Tag = myRow("PROJECT_ID").ToString
                ContractBase1.TextEditSTRING_01.Text = myRow("CT_STRING_01").ToString
                ' Each ID is embedded with single quotes doubled so a quote in the value cannot
                ' end the string literal. Files are sorted newest first because showData_02 uses
                ' only row 0.
                Dim sSqlCTF As String = "SELECT  CTF_ID, CTF_CTID, CTF_URL, CTF_UPDATE, CTF_REMARK, CTF_FLAG FROM  TNB_CONTRACT_FILE where CTF_CTID='" + myRow("CT_ID").ToString.Replace("'", "''") + "' order by CTF_UPDATE desc"
                Dim sSqlCTP As String = "SELECT  CTP_ID, CTP_CT_ID, CTP_TYPE, CTP_NAME, CTP_AMOUNT, CTP_DATE, CTP_USER, CTP_FLAG, CTP_UPDATE,  CTP_CUSER, CTP_REMARK FROM   TNB_CONTRACT_PLAN where CTP_CT_ID='" + myRow("CT_ID").ToString.Replace("'", "''") + "' order by CTP_UPDATE"
                Dim sSqlCTI As String = "SELECT CTF_ID, CTF_CT_ID, CTF_CTP_ID, CTF_TYPE, CTF_AMOUNT, CTF_MODE, CTF_BANK, CTF_DATE, CTF_USER,  CTF_FLAG, CTF_UPDATE, CTF_CUSER, CTF_REMARK FROM  TNB_CONTRACT_FACT where CTF_CT_ID='" + myRow("CT_ID").ToString.Replace("'", "''") + "' order by CTF_UPDATE"
                Dim sSqlCTIV As String = "SELECT  CTI_ID, CTI_CT_ID, CTI_CTF_ID, CTI_CONTENT, CTI_AMOUNT, CTI_DATE, CTI_MODE, CTI_NO, CTI_USER, CTI_UPDATE, CTI_CUSER, CTI_FLAG, CTI_REMARK FROM TNB_CONTRACT_IV where CTI_CT_ID='" + myRow("CT_ID").ToString.Replace("'", "''") + "' order by CTI_UPDATE"
                Dim myDatabaseBackDo As New DatabaseBackDo
                myDatabaseBackDo.mType = "mul_sql_frmContract_getData_02"
                myDatabaseBackDo.mForm = Me
                ' Queries are joined with "|", each followed by one, and mTable names their result
                ' tables 0 to 3 in the same order.
                myDatabaseBackDo.mSql = sSqlCTF + "|" + sSqlCTP + "|" + sSqlCTI + "|" + sSqlCTIV + "|"
                myDatabaseBackDo.mTable = "0|1|2|3|"
                myDatabaseBackDo.startRunBGSearch()
                ContractBase1.SimpleButton1.Text = "修改"
            End If
        Catch ex As Exception
            ShowError(ex, "single_sql_frmContract_01 showData_01", Me, True)
        End Try
    End Sub
    ''' <summary>
    ''' Table 0 row 0 is the most recent upload. With no file rows, neither the display nor the
    ''' chart is reached from here.
    ''' </summary>
    Public Sub showData_02(ds As DataSet)
        mData_02 = ds
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                Dim myRow As DataRow = ds.Tables(0).Rows(0)
                ContractFile1.LabelControl1.Text = "文件上传时间:  " + myRow("CTF_UPDATE").ToString + " "
                ContractFile1.SimpleButton3.Visible = True
                If Not IO.Directory.Exists(G_PathUserDocument + "Temp\") Then IO.Directory.CreateDirectory(G_PathUserDocument + "Temp\")
                ' CTF_URL holds a relative server path, e.g. "S1\Contract\42.pdf", so the local
                ' copy becomes "<user documents>Temp\S1\Contract\42.pdf" and its subfolders may
                ' not exist yet.
                Dim sFile As String = G_PathUserDocument + "Temp\" + myRow("CTF_URL").ToString
                ' The test is "contains", not "ends with", and is case-insensitive, so "X.PDF"
                ' also counts.
                If sFile.ToLower.Contains(".pdf") Then mFileType = "pdf"
                ' A file already in the local Temp tree is shown at once without downloading
                ' again.
                If IO.File.Exists(sFile) Then
                    showData_03(sFile)
                Else
                    Dim sDir As String = Microsoft.VisualBasic.Left(sFile, sFile.LastIndexOf("\") + 1)
                    If Not IO.Directory.Exists(sDir) Then IO.Directory.CreateDirectory(sDir)
                    ContractFile1.SnapControl1.Text = "正在下载合同文件..."
                    Dim myDatabaseBackDo As New DatabaseBackDo
                    myDatabaseBackDo.mType = "downloadfile_frmContract_03"
                    myDatabaseBackDo.mForm = Me
                    ' For this request mSql carries the local target path and mTable the server
                    ' path.
                    myDatabaseBackDo.mSql = sFile
                    myDatabaseBackDo.mTable = myRow("CTF_URL").ToString
                    myDatabaseBackDo.startRunBGSearch()
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "single_sql_frmContract_01 showData_03", Me, True)
        End Try
    End Sub
    ''' <summary>
    ''' Displays the downloaded or cached file and then finishes the loading sequence. The part
    ''' after the Try runs even if loading the document fails.
    ''' </summary>
    Public Sub showData_03(sFile As String)
        Try
            If sFile <> "" Then
                If mFileType = "pdf" Then
                    ContractFile1.PdfViewer1.Visible = True
                    ContractFile1.PdfViewer1.LoadDocument(sFile)
                Else
                    ContractFile1.SnapControl1.LoadDocument(sFile)
                End If
                ' The button's Tag keeps the local path; addNewTNB_CONTRACT_FILE reads it as the
                ' file to upload.
                ContractFile1.SimpleButton2.Tag = sFile
                ContractFile1.SnapControl1.ReadOnly = True
            End If
        Catch ex As Exception
            ShowError(ex, "single_sql_frmContract_01 showData_03", Me, True)
        End Try
        ContractFile1.SimpleButton1.Enabled = False
        ContractFile1.MarqueeProgressBarControl1.Visible = False
        ContractBase1.CtChart1.mCT_ID = mCT_ID
        ContractBase1.CtChart1.myCTChart = ContractBase1.CtChart1
        ContractBase1.CtChart1.mfrmContractN = Me
        ' The chart needs the contract row, so it is skipped if mData_01 was never set.
        If mData_01 IsNot Nothing Then ContractBase1.CtChart1.showData_03(mData_01, mData_02)
    End Sub
    ''' <summary>
    ''' Takes the string returned by a save such as addNewTNB_CONTRACT_FILE: empty means success and
    ''' does nothing; otherwise the save button is shown again and the message is displayed.
    ''' </summary>
    Public Sub showData(sR As String)
        If sR = "" Then
            Exit Sub
        Else
            ContractFile1.SimpleButton2.Visible = True
            XtraMessageBox.Show("保存失败！" + vbCrLf + sR, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Returns "" on success or the exception message, so any failure, including a missing Tag, is
    ''' reported through the return value instead of being thrown.
    ''' </summary>
    Public Function addNewTNB_CONTRACT_FILE() As String
        Dim sR As String = ""
        Try
            If Not IO.Directory.Exists(G_PathUserDocument + "Temp\") Then IO.Directory.CreateDirectory(G_PathUserDocument + "Temp\")
            ' The upload is made from a copy with a fresh GUID name that keeps the original
            ' extension.
            Dim sFileName As String = G_PathUserDocument + "Temp\" + GetNewGUID() + IO.Path.GetExtension(ContractFile1.SimpleButton2.Tag.ToString)
            IO.File.Copy(ContractFile1.SimpleButton2.Tag.ToString, sFileName, True)
            ' The server path depends only on site, contract ID and extension, e.g. site "S1", ID
            ' "42", ".docx" gives "S1\Contract\42.docx"; showData_02 later puts this same value
            ' under Temp. mCT_ID must already be set.
            Dim sFilePath As String = My.Settings.SiteNo + "\Contract\" + mCT_ID + IO.Path.GetExtension(ContractFile1.SimpleButton2.Tag.ToString)
            DBBase.FileServer.uploadFileFromWS(sysParams, "root", sFilePath, sFileName, G_WS, "")
            ' GetStruct supplies an empty table with the TNB_CONTRACT_FILE columns, so the new row
            ' matches the table layout for AddNew.
            Dim sds As DataSet = AppDB.GetStruct(sysParams, "TNB_CONTRACT_FILE", "")
            Dim drData As DataRow = sds.Tables(0).NewRow
            drData("CTF_ID") = GetNewGUID()
            drData("CTF_CTID") = mCT_ID
            drData("CTF_URL") = sFilePath
            drData("CTF_REMARK") = ""
            sds.Tables(0).Rows.Add(drData)
            AppDB.AddNew(sysParams, sds)
        Catch ex As Exception
            sR = ex.Message
        End Try
        Return sR
    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the query runs once rather than on every tick.
        Timer1.Enabled = False
        getData_01(mQuery)
    End Sub
    Public Sub showAttFile()
        UiFiles1.mFID = mCT_ID
        UiFiles1.mUiFiles = UiFiles1
        UiFiles1.mAllowNew = True
        UiFiles1.getData_01()
    End Sub
    ''' <summary>
    ''' The three grids show plan, fact and invoice rows, each filtered by its own contract-ID
    ''' column. Contract type index 0 selects one set of three layouts, and any other index selects
    ''' the second set.
    ''' </summary>
    Public Sub showIncomeData()
        If ContractBase1.ComboBoxEdit1.SelectedIndex = 0 Then
            ContractData1.UiData1.BorderStyle = BorderStyle.None
            ContractData1.UiData1.mUIID = "114c7cc0f61244fbb22986845ab804ef"
            ContractData1.UiData1.mQuery = " and CTP_CT_ID='" + mCT_ID.Replace("'", "''") + "'"
            ContractData1.UiData1.mfrmContractN = Me
            ContractData1.UiData1.mUiData = ContractData1.UiData1
            ContractData1.UiData1.getData_01()

            ContractData1.UiData2.BorderStyle = BorderStyle.None
            ContractData1.UiData2.mUIID = "d65a023d552a449caa933cc678c54b18"
            ContractData1.UiData2.mQuery = " and CTF_CT_ID='" + mCT_ID.Replace("'", "''") + "'"
            ContractData1.UiData2.mfrmContractN = Me
            ContractData1.UiData2.mUiData = ContractData1.UiData2
            ContractData1.UiData2.getData_01()

            ContractData1.UiData3.BorderStyle = BorderStyle.None
            ContractData1.UiData3.mUIID = "1d1004115e934ed3b547c145a02f56aa"
            ContractData1.UiData3.mQuery = " and CTI_CT_ID='" + mCT_ID.Replace("'", "''") + "'"
            ContractData1.UiData3.mfrmContractN = Me
            ContractData1.UiData3.mUiData = ContractData1.UiData3
            ContractData1.UiData3.getData_01()
        Else
            ContractData1.UiData1.BorderStyle = BorderStyle.None
            ContractData1.UiData1.mUIID = "b5c7f098c7164658b7323c7f671c117a"
            ContractData1.UiData1.mQuery = " and CTP_CT_ID='" + mCT_ID.Replace("'", "''") + "'"
            ContractData1.UiData1.mfrmContractN = Me
            ContractData1.UiData1.mUiData = ContractData1.UiData1
            ContractData1.UiData1.getData_01()

            ContractData1.UiData2.BorderStyle = BorderStyle.None
            ContractData1.UiData2.mUIID = "fb1e08e23be944bd8e4e9ef5244f218b"
            ContractData1.UiData2.mQuery = " and CTF_CT_ID='" + mCT_ID.Replace("'", "''") + "'"
            ContractData1.UiData2.mfrmContractN = Me
            ContractData1.UiData2.mUiData = ContractData1.UiData2
            ContractData1.UiData2.getData_01()

            ContractData1.UiData3.BorderStyle = BorderStyle.None
            ContractData1.UiData3.mUIID = "57eec1f12bdb47c5a1d62f713b986b19"
            ContractData1.UiData3.mQuery = " and CTI_CT_ID='" + mCT_ID.Replace("'", "''") + "'"
            ContractData1.UiData3.mfrmContractN = Me
            ContractData1.UiData3.mUiData = ContractData1.UiData3
            ContractData1.UiData3.getData_01()
        End If
    End Sub

    Private Sub XtraTabControl1_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles XtraTabControl1.SelectedPageChanged
        Try
            Select Case XtraTabControl1.SelectedTabPageIndex
                Case 1
                    ' A control's Tag works as a "loaded" flag: Nothing means the tab has not been
                    ' filled yet, so each tab's data is requested only once.
                    If ContractData1.Tag Is Nothing Then
                        ContractData1.Tag = ""
                        showIncomeData()
                    End If
                Case 2
                    ' For a contract that has not been saved yet the flag is left unset, so the
                    ' attachments load on a later visit once mCT_ID exists. Exceptions from either
                    ' tab are swallowed.
                    If UiFiles1.Tag Is Nothing And mCT_ID <> "" Then
                        UiFiles1.Tag = ""
                        showAttFile()
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub
    Public Sub refrshChartTotal()
        ' This one-value query fills table 0 so the plan, fact and invoice results land at indexes
        ' 1 to 3, the layout used by the batch in showData_01.
        Dim sSql As String = "SELECT 1+1 "
        Dim sSqlCTP As String = "SELECT  CTP_ID, CTP_CT_ID, CTP_TYPE, CTP_NAME, CTP_AMOUNT, CTP_DATE, CTP_USER, CTP_FLAG, CTP_UPDATE,  CTP_CUSER, CTP_REMARK FROM   TNB_CONTRACT_PLAN where CTP_CT_ID='" + mCT_ID.Replace("'", "''") + "' order by CTP_UPDATE"
        Dim sSqlCTI As String = "SELECT CTF_ID, CTF_CT_ID, CTF_CTP_ID, CTF_TYPE, CTF_AMOUNT, CTF_MODE, CTF_BANK, CTF_DATE, CTF_USER,  CTF_FLAG, CTF_UPDATE, CTF_CUSER, CTF_REMARK FROM  TNB_CONTRACT_FACT where CTF_CT_ID='" + mCT_ID.Replace("'", "''") + "' order by CTF_UPDATE"
        Dim sSqlCTIV As String = "SELECT  CTI_ID, CTI_CT_ID, CTI_CTF_ID, CTI_CONTENT, CTI_AMOUNT, CTI_DATE, CTI_MODE, CTI_NO, CTI_USER, CTI_UPDATE, CTI_CUSER, CTI_FLAG, CTI_REMARK FROM TNB_CONTRACT_IV where CTI_CT_ID='" + mCT_ID.Replace("'", "''") + "' order by CTI_UPDATE"
        Dim myDatabaseBackDo As New DatabaseBackDo
        myDatabaseBackDo.mType = "mul_sql_frmContract_refrshChartTotal"
        myDatabaseBackDo.mForm = Me
        myDatabaseBackDo.mSql = sSql + "|" + sSqlCTP + "|" + sSqlCTI + "|" + sSqlCTIV + "|"
        myDatabaseBackDo.mTable = "0|1|2|3|"
        myDatabaseBackDo.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Redraws the chart from the stored contract row and the fresh tables; mData_02 is left as it
    ''' was.
    ''' </summary>
    Public Sub showData_refrshChartTotal(ds As DataSet)
        ContractBase1.CtChart1.showData_03(mData_01, ds)
    End Sub
End Class
