''' <summary>
''' "安全" page of frmDoc: who holds the document's signing codes (TNB_SAFE_CODE), and under the list
''' the verified company (TNB_AUTH_COMPANY) of the chosen holder.
''' </summary>
Public Class DocSafe
    Public mfrmDoc As frmDoc = Nothing
    ''' <summary>
    ''' The host sets mDocSafe; it is the object handed to each DatabaseBackDo request made here.
    ''' </summary>
    Public mDocSafe As DocSafe = Nothing
    ''' <summary>
    ''' Holds company text per mobile number. An empty string means the lookup ran and found no
    ''' verified company, so that mobile is not queried again.
    ''' </summary>
    Private mCompany As New Dictionary(Of String, String)

    Public Sub getData_01()
        ' Holders are listed in signing order for the document id in frmDoc.mCT_ID, with quotes
        ' doubled inside the literal.
        Dim sSql As String = "SELECT SC_SIGN_NAME, SC_MOBILE, SC_EMAIL, SC_FLAG, SC_SEND_DATE, SC_OK_DATE FROM TNB_SAFE_CODE where SC_DOC_ID='" & Replace(mfrmDoc.mCT_ID, "'", "''") & "' order by SC_SIGN_INDEX"
        Dim oData As New DatabaseBackDo
        oData.mType = "single_sql_DocSafe_01"
        oData.mObject = mDocSafe
        oData.mSql = sSql
        oData.startRunBGSearch()
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            GridControl1.DataSource = ds.Tables(0)
        Catch ex As Exception
            ShowError(ex, "DocSafe showData_01", Nothing, False)
        End Try
    End Sub
    Private Sub dataview1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles dataview1.FocusedRowChanged
        If dataview1.FocusedRowHandle < 0 Then Exit Sub
        Dim sMobile As String = dataview1.GetFocusedRowCellValue("SC_MOBILE").ToString
        ' A cached mobile is shown at once; otherwise the lookup runs on the worker, keyed by the
        ' mobile.
        If mCompany.ContainsKey(sMobile) Then
            showCompanyInfo(sMobile)
        Else
            Dim oData As New DatabaseBackDo
            oData.mType = "do_getCompanyInfo"
            oData.mObject = mDocSafe
            oData.mKey = sMobile
            oData.startRunBGSearch()
        End If
    End Sub
    ''' <summary>Runs on the worker: the holder's newest company record, kept by mobile.</summary>
    Public Function getCompanyInfo(ByVal sMobile As String) As String
        Dim sR As String = ""
        Dim ds As DataSet = AppDB.getDataSet(sysParams, "SELECT top 1 AC_NAME, AC_NO, AC_ADD FROM TNB_AUTH_COMPANY where AC_USER_ID in (SELECT USER_ID FROM TNB_USER where USER_MOBIL='" & Replace(sMobile, "'", "''") & "') order by AC_UPDATE desc")
        If ds.Tables(0).Rows.Count > 0 Then
            With ds.Tables(0).Rows(0)
                sR = .Item("AC_NAME").ToString & vbCrLf & .Item("AC_NO").ToString & "  " & .Item("AC_ADD").ToString
            End With
        End If
        ' The write is locked because it runs on the worker while the UI thread reads the same
        ' dictionary.
        SyncLock mCompany
            mCompany(sMobile) = sR
        End SyncLock
        Return sR
    End Function
    Public Sub showCompanyInfo(ByVal sMobile As String)
        Dim sR As String = ""
        If mCompany.ContainsKey(sMobile) Then sR = mCompany(sMobile)
        ' An uncached mobile and a cached empty result both show 未认证企业.
        If sR = "" Then
            LabelControl1.Text = "未认证企业"
        Else
            LabelControl1.Text = sR
        End If
    End Sub
End Class
