Imports DevExpress.XtraEditors
Imports DBBase
''' <summary>
''' Contract document tab (UI_TYPE 16, the start page's signing tasks and "新建合同"). mQuery picks a
''' saved contract from TNB_CONTRACT, mUrl a template to start a new one from; with neither the
''' template list opens first. The file in use is shown by DocEdit1, whose SnapControl1.Tag keeps
''' its local path for every file type.
''' </summary>
Public Class frmDoc
    Public mUIID As String = ""
    Public mQuery As String = ""
    Public mUrl As String = ""
    Public mCT_ID As String = ""
    Public mCT_NAME As String = ""
    Public mCT_NO As String = ""
    Public mSignType As Integer = 0
    ''' <summary>Server path (CTF_URL) of the file in use.</summary>
    Public mRemoteFile As String = ""
    Private mDsData_01 As DataSet = Nothing

    Private Sub frmDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The hosted panels reach this form and themselves only through these fields.
        DocEdit1.mfrmDoc = Me
        DocBasic1.mfrmDoc = Me
        DocBasic1.DocSigned1.mfrmDoc = Me
        DocBasic1.DocSigned1.mDocSigned = DocBasic1.DocSigned1
        CaSign1.mfrmDoc = Me
        AIContract1.mfrmDoc = Me
        DocAudit1.mfrmDoc = Me
        DocAudit1.mDocAudit = DocAudit1
        DocRemind1.mfrmDoc = Me
        DocRemind1.mDocRemind = DocRemind1
        MailDoc1.mfrmDoc = Me
        MailDoc1.mMailDoc = MailDoc1
        DocSafe1.mfrmDoc = Me
        DocSafe1.mDocSafe = DocSafe1
        SaveEvi1.mfrmDoc = Me
        SaveEvi1.mSaveEvi = SaveEvi1
        MailContent1.mMailContent = MailContent1
        DocEdit1.SnapControl1.Tag = ""
        SimpleButton1.Tag = ""
        ' The work starts from Timer1 once the tab has been shown.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Try
            If mQuery <> "" Then
                getData_01(mQuery)
            Else
                ' A new contract: the template list picks the file to start from, unless the
                ' caller already named one.
                If mUrl = "" Then
                    Dim o As New frmDocDemo
                    o.Text = "合同范本"
                    o.mBooDialog = True
                    o.ShowDialog()
                    If o.mBooOK Then mUrl = o.mUrl
                End If
                TextEditName.Properties.ReadOnly = False
                TextEditName.Text = Me.Text
                If mUrl <> "" Then
                    getDemo(mUrl)
                Else
                    ' An empty Word document, saved under this name when it is uploaded.
                    If Not IO.Directory.Exists(G_PathUserDocument & "Temp\") Then IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\")
                    showData_02(G_PathUserDocument & "Temp\" & GetNewGUID() & ".doc")
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "frmDoc Timer1_Tick", Me, False)
        End Try
    End Sub
    ''' <summary>
    ''' Table 0 is the contract, table 1 its files, the one in use (CTF_IS_USE=1) first, then the
    ''' newest.
    ''' </summary>
    Public Sub getData_01(sQuery As String)
        MarqueeProgressBarControl1.Visible = True
        Dim sSql0 As String = "SELECT CT_ID, CT_NO, CT_NAME, CT_TYPE, CT_SIGN_TYPE, CT_STATUS, CT_CUSER, CT_UPDATE FROM TNB_CONTRACT where 1=1 " & sQuery
        Dim sSql1 As String = "SELECT CTF_ID, CTF_CTID, CTF_URL, CTF_NAME, CTF_NO, CTF_IS_USE, CTF_UPDATE FROM TNB_CONTRACT_FILE where CTF_CTID in (SELECT CT_ID FROM TNB_CONTRACT where 1=1 " & sQuery & ") order by CTF_IS_USE desc, CTF_UPDATE desc"
        Dim myDatabaseBackDo As New DatabaseBackDo
        myDatabaseBackDo.mType = "mul_sql_frmDocGetData_01"
        myDatabaseBackDo.mForm = Me
        myDatabaseBackDo.mKey = sQuery
        myDatabaseBackDo.mSql = sSql0 & "|" & sSql1 & "|"
        myDatabaseBackDo.mTable = "0|1|"
        myDatabaseBackDo.startRunBGSearch()
    End Sub
    Public Sub showData_01(sKey As String, ds As DataSet)
        Try
            mDsData_01 = ds
            If ds.Tables(0).Rows.Count = 0 Then
                MarqueeProgressBarControl1.Visible = False
                XtraMessageBox.Show("没有找到这份合同！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            mCT_ID = dr("CT_ID").ToString
            mCT_NAME = dr("CT_NAME").ToString
            mCT_NO = dr("CT_NO").ToString
            If IsNumeric(dr("CT_SIGN_TYPE").ToString) Then mSignType = CInt(dr("CT_SIGN_TYPE").ToString)
            TextEditName.Text = mCT_NAME
            ' Once signing has started the document is only shown, and a signed copy is uploaded
            ' in place of the file.
            If mSignType > 0 Then
                DocBasic1.SimpleButton1.Enabled = False
                DocEdit1.BarCheckItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                DocEdit1.BarStaticItem5.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            DocBasic1.DocSigned1.getData_01()
            DocAudit1.getData_01()
            DocRemind1.getData_01()
            MailDoc1.getData_01()
            DocSafe1.getData_01()
            SaveEvi1.getData_01()
            If ds.Tables(1).Rows.Count > 0 Then
                mRemoteFile = ds.Tables(1).Rows(0)("CTF_URL").ToString
                Dim sFile As String = G_PathUserDocument & "Temp\" & mRemoteFile
                If IO.File.Exists(sFile) Then
                    showData_02(sFile)
                Else
                    ' CTF_URL holds subfolders such as SiteNo\Contract\, made under Temp first.
                    Dim sDir As String = Microsoft.VisualBasic.Left(sFile, sFile.LastIndexOf("\") + 1)
                    If Not IO.Directory.Exists(sDir) Then IO.Directory.CreateDirectory(sDir)
                    Dim myDatabaseBackDo As New DatabaseBackDo
                    myDatabaseBackDo.mType = "downloadfile_frmDoc_02"
                    myDatabaseBackDo.mForm = Me
                    myDatabaseBackDo.mSql = sFile
                    myDatabaseBackDo.mTable = mRemoteFile
                    myDatabaseBackDo.startRunBGSearch()
                End If
            Else
                MarqueeProgressBarControl1.Visible = False
            End If
        Catch ex As Exception
            MarqueeProgressBarControl1.Visible = False
            ShowError(ex, "mul_sql_frmDocGetData_01 showData_01", Me, False)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a local file: a PDF in PdfViewer1, a spreadsheet in SpreadsheetControl1, anything else
    ''' in SnapControl1. Both Tags keep the path that signing and mailing read.
    ''' </summary>
    Public Sub showData_02(sFile As String)
        Try
            DocEdit1.SnapControl1.Tag = sFile
            SimpleButton1.Tag = sFile
            Dim sType As String = IO.Path.GetExtension(sFile).ToLower
            DocEdit1.SnapControl1.Visible = False
            DocEdit1.SpreadsheetControl1.Visible = False
            DocEdit1.PdfViewer1.Visible = False
            If sType = ".pdf" Then
                DocEdit1.PdfViewer1.Visible = True
                DocEdit1.PdfViewer1.LoadDocument(sFile)
            ElseIf sType = ".xls" Or sType = ".xlsx" Then
                DocEdit1.SpreadsheetControl1.Visible = True
                If IO.File.Exists(sFile) Then DocEdit1.SpreadsheetControl1.LoadDocument(sFile)
            Else
                DocEdit1.SnapControl1.Visible = True
                If IO.File.Exists(sFile) Then DocEdit1.SnapControl1.LoadDocument(sFile)
                ' A signed contract is not edited any more; an unsigned one gets its «fields» filled
                ' from the contract row.
                DocEdit1.SnapControl1.ReadOnly = (mSignType > 0)
                If mCT_ID <> "" And mSignType = 0 Then DocEdit1.getData_01(mCT_ID)
            End If
        Catch ex As Exception
            ShowError(ex, "downloadfile_frmDoc_02 showData_02", Me, False)
        End Try
        MarqueeProgressBarControl1.Visible = False
    End Sub
    ''' <summary>
    ''' Fetches a template (TNB_CONTRACT_DEMO.CD_FILE) into Files\ unless it is there already.
    ''' </summary>
    Private Sub getDemo(sUrl As String)
        Dim sFile As String = G_PathUserDocument & "Files\" & sUrl
        If IO.File.Exists(sFile) Then
            openDemo(sFile)
        Else
            Dim sDir As String = Microsoft.VisualBasic.Left(sFile, sFile.LastIndexOf("\") + 1)
            If Not IO.Directory.Exists(sDir) Then IO.Directory.CreateDirectory(sDir)
            MarqueeProgressBarControl1.Visible = True
            Dim myDatabaseBackDo As New DatabaseBackDo
            myDatabaseBackDo.mType = "downloadfile_frmDoc_demo"
            myDatabaseBackDo.mForm = Me
            myDatabaseBackDo.mSql = sFile
            myDatabaseBackDo.mTable = sUrl
            myDatabaseBackDo.startRunBGSearch()
        End If
    End Sub
    ''' <summary>
    ''' A template is edited in a copy under Temp, so the cached template stays as it was.
    ''' </summary>
    Public Sub openDemo(sFile As String)
        Try
            If Not IO.Directory.Exists(G_PathUserDocument & "Temp\") Then IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\")
            Dim sCopy As String = G_PathUserDocument & "Temp\" & GetNewGUID() & IO.Path.GetExtension(sFile)
            IO.File.Copy(sFile, sCopy, True)
            showData_02(sCopy)
        Catch ex As Exception
            MarqueeProgressBarControl1.Visible = False
            ShowError(ex, "downloadfile_frmDoc_demo openDemo", Me, False)
        End Try
    End Sub
    ''' <summary>
    ''' 上传文档: a new contract is first named in frmNewDoc and saved from the editor; a saved
    ''' contract takes a file picked from disk, such as the copy signed on paper.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim sName As String = mCT_NAME
            Dim sType As String = ""
            Dim sNo As String = mCT_NO
            Dim sFile As String = ""
            If mCT_ID = "" Then
                Dim o As New frmNewDoc
                o.TextEdit1.Text = TextEditName.Text
                o.ShowDialog()
                If Not o.booOK Then Exit Sub
                sName = o.TextEdit1.Text.Trim
                sType = o.ButtonEdit1.Tag.ToString
                sNo = o.TextEdit2.Text.Trim
                sFile = DocEdit1.SnapControl1.Tag.ToString
                ' The editor writes the file in the format its name gives.
                If DocEdit1.SnapControl1.Visible Then
                    DocEdit1.SnapControl1.SaveDocument(sFile)
                ElseIf DocEdit1.SpreadsheetControl1.Visible Then
                    DocEdit1.SpreadsheetControl1.SaveDocument(sFile)
                End If
            Else
                sFile = openDialogFile("Word, Excel and Pdf Files(*.doc;*.docx;*.xls;*.xlsx;*.pdf;)|*.doc;*.docx;*.xls;*.xlsx;*.pdf;", False)
                If sFile = "" Then Exit Sub
            End If
            SimpleButton1.Enabled = False
            MarqueeProgressBarControl1.Visible = True
            Dim myDatabaseBackDo As New DatabaseBackDo
            myDatabaseBackDo.mType = "addNew_frmDoc_TNB_CONTRACT_FILE"
            myDatabaseBackDo.mForm = Me
            myDatabaseBackDo.mKey = sName
            myDatabaseBackDo.mKeyValue = sType
            myDatabaseBackDo.mUrl = sFile
            myDatabaseBackDo.mSql = sNo
            myDatabaseBackDo.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "frmDoc SimpleButton1_Click", Me, False)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker. Adds the TNB_CONTRACT row of a new contract, uploads the file to
    ''' SiteNo\Contract\ and records it as the file in use. Returns "" or the error message.
    ''' </summary>
    Public Function addNewTNB_CONTRACT_FILE(ByVal sName As String, ByVal sType As String, ByVal sFile As String, ByVal sNo As String) As String
        Dim sR As String = ""
        Try
            Dim sCT_ID As String = mCT_ID
            If sCT_ID = "" Then
                sCT_ID = GetNewGUID()
                Dim dsC As DataSet = AppDB.GetStruct(sysParams, "TNB_CONTRACT", "")
                Dim drC As DataRow = dsC.Tables(0).NewRow
                drC("CT_ID") = sCT_ID
                drC("CT_NAME") = sName
                drC("CT_NO") = sNo
                drC("CT_TYPE") = sType
                drC("CT_UIID") = mUIID
                drC("CT_CUSER") = sysParams(1)
                drC("CT_SIGN_TYPE") = 0
                drC("CT_ACTIVE") = "Y"
                dsC.Tables(0).Rows.Add(drC)
                AppDB.AddNew(sysParams, dsC)
            End If
            Dim sRemote As String = My.Settings.SiteNo & "\Contract\" & GetNewGUID() & IO.Path.GetExtension(sFile)
            FileServer.uploadFileFromWS(sysParams, "root", sRemote, sFile, G_WS, "")
            ' The upload comes first, so a failed upload changes no row.
            AppDB.getDataSet(sysParams, "update TNB_CONTRACT_FILE set CTF_IS_USE=0 where CTF_CTID='" & Replace(sCT_ID, "'", "''") & "' and CTF_IS_USE=1")
            Dim ds As DataSet = AppDB.GetStruct(sysParams, "TNB_CONTRACT_FILE", "")
            Dim dr As DataRow = ds.Tables(0).NewRow
            dr("CTF_ID") = GetNewGUID()
            dr("CTF_CTID") = sCT_ID
            dr("CTF_URL") = sRemote
            dr("CTF_REMARK") = "上传文档"
            dr("CTF_NAME") = sName
            dr("CTF_NO") = sNo
            dr("CTF_USER") = sysParams(1)
            dr("CTF_VERSION") = ""
            dr("CTF_IS_USE") = 1
            ds.Tables(0).Rows.Add(dr)
            AppDB.AddNew(sysParams, ds)
            ' The local copy goes where showData_01 looks for CTF_URL, so no download follows.
            Dim sLocal As String = G_PathUserDocument & "Temp\" & sRemote
            Dim sDir As String = Microsoft.VisualBasic.Left(sLocal, sLocal.LastIndexOf("\") + 1)
            If Not IO.Directory.Exists(sDir) Then IO.Directory.CreateDirectory(sDir)
            IO.File.Copy(sFile, sLocal, True)
            mCT_ID = sCT_ID
        Catch ex As Exception
            sR = ex.Message
        End Try
        Return sR
    End Function
    Public Sub saveFinish(ByVal sR As String)
        SimpleButton1.Enabled = True
        MarqueeProgressBarControl1.Visible = False
        If sR = "" Then
            XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The tab reloads the contract as saved, with its panels.
            TextEditName.Properties.ReadOnly = True
            mQuery = " AND CT_ID='" & Replace(mCT_ID, "'", "''") & "'"
            getData_01(mQuery)
        Else
            XtraMessageBox.Show("保存失败！" & vbCrLf & sR, "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' "显示智能摘要" in DocBasic: the summary panel shows the document filled from the contract row.
    ''' </summary>
    Public Sub showContract()
        AIContract1.Visible = DocBasic1.BarCheckItemShowAi.Checked
        If AIContract1.Visible AndAlso mDsData_01 IsNot Nothing AndAlso DocEdit1.SnapControl1.Visible Then
            AIContract1.showContract(DocEdit1.SnapControl1.Tag.ToString, mDsData_01.Tables(0))
        End If
    End Sub
    ''' <summary>Runs on the worker: the text that the cloud OCR reads from an image file.</summary>
    Public Function getPicsOcr(ByVal sFile As String) As String
        Dim sR As String = ""
        Dim dt As DataTable = New BDCloud().BaiduOcr(sFile)
        If dt IsNot Nothing Then
            For Each dr As DataRow In dt.Rows
                sR &= dr(0).ToString & vbCrLf
            Next
        End If
        Return sR
    End Function
    Public Sub showPicOcr(ByVal sR As String)
        If sR <> "" Then DocEdit1.SnapControl1.AppendText(sR)
        MarqueeProgressBarControl1.Visible = False
    End Sub
End Class
