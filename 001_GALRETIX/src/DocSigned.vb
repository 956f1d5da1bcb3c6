Imports DevExpress.XtraEditors
''' <summary>
''' Signers of the contract in frmDoc (TNB_SAFE_CODE) and its file versions (TNB_CONTRACT_FILE).
''' "签署" opens frmRealName for this user's own open signing row, when the signing order allows.
''' </summary>
Public Class DocSigned
    Public mfrmDoc As frmDoc = Nothing
    Public mDocSigned As DocSigned = Nothing
    ''' <summary>The signer rows; MailDoc takes the mail's addressees from them.</summary>
    Public mDsSign As DataSet = Nothing
    Private mDrSign As DataRow = Nothing

    Public Sub getData_01()
        Dim sSql As String = "SELECT SC_ID, SC_SIGN_NAME, SC_MOBILE, SC_EMAIL, SC_FLAG, SC_SIGN_INDEX, SC_ORDER_TYPE, SC_SIGN_TEXT, SC_SIGN_PAGE, SC_STOP_DATE, SC_SEND_DATE, SC_OK_DATE, SC_FILE_SIGNED FROM TNB_SAFE_CODE where SC_DOC_ID='" & Replace(mfrmDoc.mCT_ID, "'", "''") & "' order by SC_SIGN_INDEX"
        Dim myDatabaseBackDo As New DatabaseBackDo
        myDatabaseBackDo.mType = "single_sql_DocSigned_01"
        myDatabaseBackDo.mObject = mDocSigned
        myDatabaseBackDo.mSql = sSql
        myDatabaseBackDo.startRunBGSearch()
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            mDsSign = ds
            GridControl1.DataSource = ds.Tables(0)
            mDrSign = Nothing
            Dim iSigned As Integer = 0
            For Each dr As DataRow In ds.Tables(0).Rows
                If dr("SC_FLAG").ToString = "2" Then iSigned += 1
                ' The first open row of this user's mobile that may be signed now is the one
                ' frmRealName signs.
                If mDrSign Is Nothing AndAlso dr("SC_FLAG").ToString = "1" AndAlso dr("SC_MOBILE").ToString = G_USER_MOBILE AndAlso canSign(ds.Tables(0), dr) Then
                    mDrSign = dr
                End If
            Next
            SimpleButton2.Enabled = (mDrSign IsNot Nothing)
            If ds.Tables(0).Rows.Count > 0 Then
                LabelControl1.Text = "已签署 " & iSigned.ToString & " / " & ds.Tables(0).Rows.Count.ToString
            Else
                LabelControl1.Text = "尚未发起签署"
            End If
        Catch ex As Exception
            ShowError(ex, "DocSigned showData_01", Nothing, False)
        End Try
        getData_02()
    End Sub
    ''' <summary>
    ''' SC_ORDER_TYPE 0 signs in any order, 1 in SC_SIGN_INDEX order (A->B->C->D), 2 lets the others
    ''' sign once the first signer (index 0) has. A passed SC_STOP_DATE closes the row.
    ''' </summary>
    Private Function canSign(ByVal dt As DataTable, ByVal dr As DataRow) As Boolean
        Dim sStop As String = dr("SC_STOP_DATE").ToString
        If sStop <> "" AndAlso IsDate(sStop) AndAlso CDate(sStop) < Now Then Return False
        Dim iIndex As Integer = CInt(dr("SC_SIGN_INDEX"))
        For Each r As DataRow In dt.Rows
            If r("SC_FLAG").ToString = "2" Then Continue For
            Dim i As Integer = CInt(r("SC_SIGN_INDEX"))
            Select Case dr("SC_ORDER_TYPE").ToString
                Case "1"
                    If i < iIndex Then Return False
                Case "2"
                    If i = 0 And iIndex <> 0 Then Return False
            End Select
        Next
        Return True
    End Function
    Public Sub getData_02()
        Dim sSql As String = "SELECT CTF_ID, CTF_NAME, CTF_NO, CTF_REMARK, CTF_USER, CTF_IS_USE, CTF_URL, CTF_UPDATE FROM TNB_CONTRACT_FILE where CTF_CTID='" & Replace(mfrmDoc.mCT_ID, "'", "''") & "' order by CTF_UPDATE desc"
        Dim myDatabaseBackDo As New DatabaseBackDo
        myDatabaseBackDo.mType = "mul_sql_DocSigned_02"
        myDatabaseBackDo.mObject = mDocSigned
        myDatabaseBackDo.mSql = sSql & "|"
        myDatabaseBackDo.mTable = "0|"
        myDatabaseBackDo.startRunBGSearch()
    End Sub
    Public Sub showData_02(ByVal ds As DataSet)
        Try
            GridControl2.DataSource = ds.Tables(0)
        Catch ex As Exception
            ShowError(ex, "DocSigned showData_02", Nothing, False)
        End Try
    End Sub
    ''' <summary>A version is fetched into Temp\ by its CTF_URL, the same place frmDoc keeps it.</summary>
    Private Sub dataview2_DoubleClick(sender As Object, e As EventArgs) Handles dataview2.DoubleClick
        Try
            If dataview2.FocusedRowHandle < 0 Then Exit Sub
            Dim sUrl As String = dataview2.GetFocusedRowCellValue("CTF_URL").ToString
            If sUrl = "" Then Exit Sub
            Dim sFile As String = G_PathUserDocument & "Temp\" & sUrl
            If IO.File.Exists(sFile) Then
                openDoc(sFile)
            Else
                Dim sDir As String = Microsoft.VisualBasic.Left(sFile, sFile.LastIndexOf("\") + 1)
                If Not IO.Directory.Exists(sDir) Then IO.Directory.CreateDirectory(sDir)
                DownLoadFile1.Visible = True
                DownLoadFile1.mPath = sFile
                DownLoadFile1.mfrmDoc = mfrmDoc
                DownLoadFile1.startDownload(sysParams(7) & sUrl.Replace("\", "/"))
            End If
        Catch ex As Exception
            ShowError(ex, "DocSigned dataview2_DoubleClick", Nothing, False)
        End Try
    End Sub
    ''' <summary>A PDF version opens in its own tab; another file replaces the shown document.</summary>
    Public Sub openDoc(ByVal sFile As String)
        If IO.Path.GetExtension(sFile).ToLower = ".pdf" Then
            G_Main.addNewfrmPdf(mfrmDoc.TextEditName.Text, sFile, True)
        Else
            mfrmDoc.showData_02(sFile)
        End If
    End Sub
    ''' <summary>签署: the signature goes where the sender placed it (SC_SIGN_TEXT on SC_SIGN_PAGE).</summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If mDrSign Is Nothing Then Exit Sub
        Dim mF As New frmRealName
        mF.mfrmDoc = mfrmDoc
        mF.mDrSign = mDrSign
        mF.mSignText = mDrSign("SC_SIGN_TEXT").ToString
        mF.mSignPage = CInt(mDrSign("SC_SIGN_PAGE"))
        mF.ShowDialog()
    End Sub
End Class
