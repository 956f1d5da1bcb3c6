' Saves the contract header for whichever host form is set. The first save inserts a TNB_CONTRACT
' row and later saves update it; the new id is then passed back to the host. An edit in any header
' field re-enables the save button, which each successful save disables again. Save expects one
' host to be set and checks mfrmContractN first; with neither set, reading mfrmContract.mCT_ID
' throws and the error goes to ShowError.
Imports DevExpress.XtraEditors
''' <summary>
''' Contract header of frmContractN (and the older frmContract): name, number, type, amount, other
''' party, date, status and remark, saved to TNB_CONTRACT by SimpleButton1 ("保存" for a new
''' contract, "修改" once it has a CT_ID). The host sets mfrmContractN or mfrmContract.
''' </summary>
Public Class ContractBase
    Public mfrmContract As frmContract = Nothing
    Public mfrmContractN As frmContractN = Nothing

    ''' <summary>The other party is a user picked in the same list as CASign's signers.</summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            ' The picker is a frmMainData page shown as a modal dialog. Id and name are read from
            ' its focused row under the column captions that getLangName returns for Tables(1) of
            ' mDsData_01.
            Dim _frmMainData As New frmMainData
            _frmMainData.Text = "选取数据"
            _frmMainData.mUIID = "0791fae82c26474085dbfe9a91c42b13"
            _frmMainData.mOpenType = "diy"
            _frmMainData.Width = 884
            _frmMainData.Height = 462
            _frmMainData.mBooDialog = True
            _frmMainData.ShowDialog()
            If _frmMainData.mBooOK Then
                ' The user id goes into Tag and the name into Text; save prefers the Tag, so a
                ' picked user is stored by id.
                ButtonEdit1.Tag = _frmMainData.dataview1.GetFocusedRowCellValue(_frmMainData.getLangName(_frmMainData.mDsData_01.Tables(1), "USER_ID")).ToString()
                ButtonEdit1.Text = _frmMainData.dataview1.GetFocusedRowCellValue(_frmMainData.getLangName(_frmMainData.mDsData_01.Tables(1), "USER_NAME")).ToString()
            End If
        Catch ex As Exception
            ShowError(ex, "ContractBase ButtonEdit1_ButtonClick", Nothing, False)
        End Try
    End Sub

    Private Sub Edit_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged, TextEdit2.EditValueChanged, TextEdit3.EditValueChanged, ButtonEdit1.EditValueChanged, ButtonEdit2.EditValueChanged, DateEdit1.EditValueChanged, MemoEdit1.EditValueChanged, TextEditSTRING_01.EditValueChanged
        ' Any edit re-arms the save button that a successful save disabled.
        SimpleButton1.Enabled = True
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' The contract name is required; when it is empty, the error provider marks TextEdit1
            ' and the save stops.
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) Then Exit Sub
            ' An empty amount is allowed and saved as 0 below. Any other text must pass IsNumeric,
            ' so 1200.5 passes while 12万 stops the save.
            If TextEdit2.Text.Trim <> "" AndAlso Not IsNumeric(TextEdit2.Text.Trim) Then
                XtraMessageBox.Show("合同金额必须是数字！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' frmContractN keeps the type in the combo box (0 收款, 1 付款), frmContract in the two
            ' check boxes, with 2 for neither.
            Dim sType As String
            If mfrmContractN IsNot Nothing Then
                ' Math.Max turns an unselected combo box (-1) into type 0.
                sType = CStr(Math.Max(ComboBoxEdit1.SelectedIndex, 0))
            ElseIf CheckEdit1.Checked Then
                sType = "0"
            ElseIf CheckEdit2.Checked Then
                sType = "1"
            Else
                sType = "2"
            End If
            Dim sObject As String = ButtonEdit1.Text.Trim
            ' Typed text is stored only when Tag holds no picked user id.
            If ButtonEdit1.Tag IsNot Nothing AndAlso ButtonEdit1.Tag.ToString <> "" Then sObject = ButtonEdit1.Tag.ToString
            Dim sAmount As String = TextEdit2.Text.Trim
            If sAmount = "" Then sAmount = "0"
            ' An empty CT_ID on the host means the contract is not saved yet, and the insert
            ' branch runs.
            Dim sCT_ID As String = If(mfrmContractN IsNot Nothing, mfrmContractN.mCT_ID, mfrmContract.mCT_ID)
            If sCT_ID = "" Then
                sCT_ID = GetNewGUID()
                Dim ds As DataSet = AppDB.GetStruct(sysParams, "TNB_CONTRACT", "")
                Dim dr As DataRow = ds.Tables(0).NewRow
                dr("CT_ID") = sCT_ID
                dr("CT_NAME") = TextEdit1.Text.Trim
                dr("CT_NO") = TextEdit3.Text.Trim
                dr("CT_TYPE") = sType
                dr("CT_OBJECT") = sObject
                dr("CT_AMOUNT") = CDec(sAmount)
                ' The start date is set only when the date text parses; otherwise the new row
                ' keeps its default for that column.
                If IsDate(DateEdit1.Text) Then dr("CT_START_DATE") = CDate(DateEdit1.Text)
                dr("CT_STATUS") = ButtonEdit2.Text.Trim
                dr("CT_STRING_01") = TextEditSTRING_01.Text.Trim
                dr("CT_REMARK") = MemoEdit1.Text.Trim
                dr("CT_CUSER") = sysParams(1)
                dr("CT_UIID") = If(mfrmContractN IsNot Nothing, mfrmContractN.mUIID, mfrmContract.mUIID)
                ' A new contract is always stored active and owned by the current user,
                ' sysParams(1).
                dr("CT_ACTIVE") = "Y"
                ds.Tables(0).Rows.Add(dr)
                AppDB.AddNew(sysParams, ds)
            Else
                ' The type of a saved contract stays as it was.
                Dim sDate As String = ""
                ' The update takes field〓value pairs. The date pair stays an empty string when the
                ' date text does not parse, and CT_UIID and CT_ACTIVE keep their stored values.
                If IsDate(DateEdit1.Text) Then sDate = "CT_START_DATE〓" & Format(CDate(DateEdit1.Text), "yyyy-MM-dd HH:mm:ss")
                AppDB.UpdateData(sysParams, "TNB_CONTRACT", "CT_ID", sCT_ID, False, New String() {"CT_NAME〓" & TextEdit1.Text.Trim, "CT_NO〓" & TextEdit3.Text.Trim, "CT_OBJECT〓" & sObject, "CT_AMOUNT〓" & sAmount, "CT_STATUS〓" & ButtonEdit2.Text.Trim, "CT_STRING_01〓" & TextEditSTRING_01.Text.Trim, "CT_REMARK〓" & MemoEdit1.Text.Trim, sDate, "CT_UPDATE〓" & Format(Now, "yyyy-MM-dd HH:mm:ss")})
            End If
            ' After either write, the button reads 修改 and stays disabled until the next field
            ' edit.
            SimpleButton1.Text = "修改"
            SimpleButton1.Enabled = False
            ' A new contract now has its id; a file waiting in the viewer is uploaded under it.
            If mfrmContractN IsNot Nothing Then
                ' booNew must be read before mCT_ID is overwritten on the next line, since
                ' afterwards it is never empty.
                Dim booNew As Boolean = (mfrmContractN.mCT_ID = "")
                mfrmContractN.mCT_ID = sCT_ID
                mfrmContractN.mCT_Name = TextEdit1.Text.Trim
                mfrmContractN.UiFiles1.Enabled = True
                ' A pending file is known by a non-Nothing Tag on the file control's upload
                ' button, whose click handler is then run directly with no sender or event args.
                If booNew AndAlso mfrmContractN.ContractFile1.SimpleButton2.Tag IsNot Nothing Then mfrmContractN.ContractFile1.SimpleButton2_Click(Nothing, Nothing)
            Else
                Dim booNew As Boolean = (mfrmContract.mCT_ID = "")
                mfrmContract.mCT_ID = sCT_ID
                mfrmContract.mCT_Name = TextEdit1.Text.Trim
                If booNew AndAlso mfrmContract.SimpleButton2.Tag IsNot Nothing Then mfrmContract.SimpleButton2_Click(Nothing, Nothing)
            End If
            XtraMessageBox.Show("保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowError(ex, "ContractBase SimpleButton1_Click", Nothing, False)
        End Try
    End Sub
End Class
