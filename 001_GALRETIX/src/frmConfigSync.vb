' Copies one page's configuration rows from a source database, reached through a sync web service,
' into the current page of the target database. The user types a service address in TextEdit1 and
' presses its button. The site list that comes back is kept in ComboBoxSite.Tag and bound to
' ComboBoxSite, and choosing a site rebuilds the source connection string in sysParams1.
' SimpleButton2 then searches source pages by name into LookUpEdit1, and SimpleButton1 copies
' sixteen configuration tables for the chosen page, reading with sysParams1 and writing with
' sysParams under the page id in mUIID. The steps must run in that order, because each one relies
' on state that the step before left in sysParams1 or in the controls.
Imports DevExpress.XtraEditors.Controls

Public Class frmConfigSync
    ''' <summary>
    ''' Id of the target page that receives the copied rows. Every copied row's page-id column is
    ''' set to it, and the TNB_SQL delete targets it, so the caller must set it before SimpleButton1
    ''' is used.
    ''' </summary>
    Public mUIID As String = ""
    Public mType As String = ""
    ''' <summary>
    ''' Parameter array for the source side, passed to every read in this form. Only three slots are
    ''' changed here: index 2 takes the connection string rebuilt by ComboBoxSite_EditValueChanged,
    ''' index 7 takes a service address, and index 3 is blanked when a site is selected; the other
    ''' slots keep these initial values.
    ''' </summary>
    Public sysParams1() As String = {"S0001", "admin", "server=.;Enlist=False;uid=sa;pwd=<password>;database=开发进行", "\\192.168.1.160\", "GB", "HS_PUBLIC", "1", "http://localhost:90/", "1", "N"}

    ''' <summary>
    ''' Finds the settings record for the chosen site and turns its connection fields into
    ''' sysParams1(2). The control raises it, and TextEdit1_ButtonClick also calls it directly with
    ''' Nothing arguments once the list is bound.
    ''' </summary>
    Private Sub ComboBoxSite_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxSite.EditValueChanged
        Try
            Dim ST As String = ""
            Dim strA() As String
            ' Tag holds the decrypted list from TextEdit1_ButtonClick. Records are separated by ★
            ' and fields by |, and field 2 split on ; gives the site name at index 0 and the site
            ' code at index 2.
            Dim mSettings() As String = ComboBoxSite.Tag.ToString.Split("★".ToCharArray)
            For Each mData As String In mSettings
                If mData.Trim <> "" Then
                    Dim strB() As String = mData.Split("|".ToCharArray)
                    strA = strB(2).Split(";".ToCharArray)
                    ' Both the code and the displayed name must match. If two records share both,
                    ' Exit For makes the first one win.
                    If strA(2) = ComboBoxSite.EditValue.ToString And strA(0) = ComboBoxSite.Text Then
                        ST = mData
                        Exit For
                    End If
                End If
            Next

            ' This replaces the SyncWS address that TextEdit1_ButtonClick put in index 7, so reads
            ' after a site is selected go through the WebService setting.
            sysParams1(7) = My.Settings.WebService
            sysParams1(3) = ""

            Dim strN() As String
            ' If no record matched, ST is empty. Splitting it gives a single empty string, so
            ' strA(1) below throws, the empty Catch swallows it, and TextEdit1 is not enabled.
            strN = ST.Split("|".ToCharArray)
            strA = strN(0).Split(";".ToCharArray)

            ' Field 0 of the record holds four ;-separated parts. They are trimmed and joined
            ' again with Enlist=False after the first, so the parts "a; b ;c;d" give
            ' "a;Enlist=False;b;c;d".
            sysParams1(2) = strA(0).Trim + ";Enlist=False;" + strA(1).Trim.Trim + ";" + strA(2).Trim + ";" + strA(3).Trim

            TextEdit1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fetches the site list from the typed sync address, decrypts it and binds it to ComboBoxSite.
    ''' Blank text does nothing, and any exception is swallowed with no message, leaving the list as
    ''' it was.
    ''' </summary>
    Private Sub TextEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TextEdit1.ButtonClick
        Try
            If TextEdit1.Text.Trim <> "" Then
                ' Frm_Load reads this setting back into TextEdit1 when the form opens.
                My.Settings.SyncWS = TextEdit1.Text.Trim

                '提取系统配置参数
                G_WS = Nothing
                ' The list request goes through the address just typed.
                ' ComboBoxSite_EditValueChanged later replaces this slot.
                sysParams1(7) = My.Settings.SyncWS
                Dim findString As String = DBBase.FileServer.getDatabaseConnetString(sysParams1, Nothing)
                ' The reply is decrypted once. A reply without ★ is not treated as a site list,
                ' and nothing is bound.
                Dim mValue As String = DecryptContent(findString, "")
                If mValue.IndexOf("★") > -1 Then

                    Dim mTempContent As String = mValue

                    ' A second decryption pass is tried. Its result replaces mValue only if it
                    ' contains none of the listed error phrases; otherwise the single-pass text is
                    ' kept.
                    mTempContent = DecryptContent(mTempContent, "")

                    If mTempContent.IndexOf("不正确") > -1 Or mTempContent.ToLower.IndexOf(" not in ") > -1 Or mTempContent.ToLower().IndexOf("不正確") > -1 Then

                    Else
                        mValue = mTempContent
                    End If

                    ' Checked again because the second pass may have replaced mValue.
                    If mValue.IndexOf("★") > -1 Then

                        ' Stored in Tag so that ComboBoxSite_EditValueChanged can find the full
                        ' record for the selected site, since the bound table keeps only name and
                        ' code.
                        ComboBoxSite.Tag = mValue
                        Dim dtHB As New DataTable
                        dtHB.Columns.Add(New DataColumn("公司名称"))
                        dtHB.Columns.Add(New DataColumn("公司编码"))
                        Dim drHB As DataRow
                        Dim mSettings() As String = mValue.Split("★".ToCharArray)
                        For Each mData As String In mSettings
                            If mData.Trim <> "" Then
                                Dim md() As String = mData.Split("|".ToCharArray)
                                ' Uses the same field-2 layout as ComboBoxSite_EditValueChanged:
                                ' the name at index 0 for display, and the code at index 2 as the
                                ' combo's value.
                                Dim strA() As String = md(2).Split(";".ToCharArray)
                                drHB = dtHB.NewRow
                                drHB("公司名称") = strA(0)
                                drHB("公司编码") = strA(2)
                                dtHB.Rows.Add(drHB)
                            End If
                        Next
                        ComboBoxSite.Properties.DataSource = dtHB
                        ComboBoxSite.Properties.DisplayMember = "公司名称"
                        ComboBoxSite.Properties.ValueMember = "公司编码"
                        ' Selects the first site when none is selected. The direct call below then
                        ' builds sysParams1(2) for whatever is now selected.
                        If ComboBoxSite.ItemIndex = -1 Then ComboBoxSite.ItemIndex = 0
                        ComboBoxSite_EditValueChanged(Nothing, Nothing)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Searches source pages whose UI_NAME contains the typed text and binds them to LookUpEdit1,
    ''' with UI_ID as the value that SimpleButton1 reads. Blank text gives the pattern %%, which
    ''' lists every page with a non-null name.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            G_WS = Nothing
            ' Single quotes are doubled so the typed text stays inside the SQL string literal.
            Dim mCMD As String = "select UI_ID,UI_NAME from TNB_UI where UI_NAME like '%" & Replace(ButtonEdit1.Text.Trim, "'", "''") & "%'"
            ' Reads with sysParams1, so it goes to the source chosen through ComboBoxSite. If no
            ' site was selected, sysParams1 still holds its initial values.
            Dim DS As DataSet = DBBase.AppDB.getDataSet(sysParams1, mCMD, Nothing)
            LookUpEdit1.Properties.DataSource = DS.Tables(0)
            LookUpEdit1.Properties.DisplayMember = "UI_NAME"
            LookUpEdit1.Properties.ValueMember = "UI_ID"
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, copies every configuration row of the page chosen in LookUpEdit1 from
    ''' the source into page mUIID of the target, one table at a time. MemoEdit1 logs each table
    ''' name and row count. Each block reads with sysParams1, gets the target table structure with
    ''' sysParams, copies the rows, and writes them with AddNew. An exception stops the remaining
    ''' blocks; blocks before it have already written, and ShowError reports the error.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Answering No returns before any read or write.
        If MessageBox.Show("你确定同步选择页面到当前的页面配置吗？", "系统提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Try

            MemoEdit1.Text = ""

            Dim strCMD As String = ""
            Dim mFrom As DataSet
            Dim mTo As DataSet
            Dim delStr As String

            MemoEdit1.Text += "TNB_SQL" + vbCrLf
            G_WS = Nothing
            ' If LookUpEdit1 is empty, EditValue.ToString throws here, before the delete runs, so
            ' nothing in the target changes.
            strCMD = "select * from TNB_SQL where BS_UID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_SQL", "", Nothing)
            ' Only this table has the target page's existing rows deleted first. The fifteen
            ' blocks below only append.
            delStr = "delete from TNB_SQL where BS_UID='" + Replace(mUIID, "'", "''") + "'"
            DBBase.AppDB.getDataSet(sysParams, delStr, Nothing)
            G_WS = Nothing
            ' ItemArray copies by position, so source and target columns must be in the same
            ' order. For example, a source row with BS_UID = P and BS_ID = G becomes a target row
            ' with BS_UID = mUIID, a new BS_ID, and every other column unchanged.
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("BS_UID") = mUIID
                driNew("BS_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            ' AddNew is skipped when there is nothing to add. The count below is still logged, as
            ' 0.
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            ' Lets MemoEdit1 repaint between tables, since the whole copy runs inside this click
            ' handler.
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_FIELD" + vbCrLf
            ' Same pattern as TNB_SQL, without the delete. Each following block differs only in
            ' the table name and in the page-id and key columns it overwrites.
            strCMD = "select * from TNB_FIELD where BF_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_FIELD", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("BF_UIID") = mUIID
                driNew("BF_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_QUERY" + vbCrLf
            strCMD = "select * from TNB_QUERY where BQ_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_QUERY", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("BQ_UIID") = mUIID
                driNew("BQ_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_DEL" + vbCrLf
            strCMD = "select * from TNB_DEL where NBD_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_DEL", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("NBD_UIID") = mUIID
                driNew("NBD_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_BUTTON" + vbCrLf
            strCMD = "select * from TNB_BUTTON where EBT_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_BUTTON", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("EBT_UIID") = mUIID
                driNew("EBT_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_NEW" + vbCrLf
            strCMD = "select * from TNB_NEW where BN_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_NEW", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("BN_UIID") = mUIID
                driNew("BN_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_UI_ROLE" + vbCrLf
            strCMD = "select * from TNB_UI_ROLE where UR_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_UI_ROLE", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("UR_UIID") = mUIID
                driNew("UR_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_TREE_DATA" + vbCrLf
            strCMD = "select * from TNB_TREE_DATA where DT_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_TREE_DATA", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("DT_UIID") = mUIID
                driNew("DT_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_BARCODE" + vbCrLf
            strCMD = "select * from TNB_BARCODE where CB_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_BARCODE", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("CB_UIID") = mUIID
                driNew("CB_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_QUERY_QUICK" + vbCrLf
            strCMD = "select * from TNB_QUERY_QUICK where BQQ_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_QUERY_QUICK", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("BQQ_UIID") = mUIID
                driNew("BQQ_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_SUBLEVEL" + vbCrLf
            strCMD = "select * from TNB_SUBLEVEL where US_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_SUBLEVEL", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("US_UIID") = mUIID
                driNew("US_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_EXCEL_CHOOSE" + vbCrLf
            strCMD = "select * from TNB_EXCEL_CHOOSE where NBC_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_EXCEL_CHOOSE", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("NBC_UIID") = mUIID
                driNew("NBC_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_EXCEL_LOAD" + vbCrLf
            strCMD = "select * from TNB_EXCEL_LOAD where EL_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_EXCEL_LOAD", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("EL_UIID") = mUIID
                driNew("EL_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_EXCEL_DATA" + vbCrLf
            strCMD = "select * from TNB_EXCEL_DATA where ED_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_EXCEL_DATA", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("ED_UIID") = mUIID
                driNew("ED_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_EXCEL_LOCK" + vbCrLf
            ' This table is filtered and rewritten on EL_UIID and EL_ID, the same column names
            ' that the TNB_EXCEL_LOAD block uses.
            strCMD = "select * from TNB_EXCEL_LOCK where EL_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_EXCEL_LOCK", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("EL_UIID") = mUIID
                driNew("EL_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            G_WS = Nothing
            MemoEdit1.Text += "TNB_EXCEL_PART" + vbCrLf
            strCMD = "select * from TNB_EXCEL_PART where EP_UIID='" & Replace(LookUpEdit1.EditValue.ToString, "'", "''") & "'"
            mFrom = DBBase.AppDB.getDataSet(sysParams1, strCMD, Nothing)
            mTo = DBBase.AppDB.GetStruct(sysParams, "TNB_EXCEL_PART", "", Nothing)
            For Each Dr As DataRow In mFrom.Tables(0).Rows
                Dim driNew As DataRow = mTo.Tables(0).NewRow
                driNew.ItemArray = Dr.ItemArray
                driNew("EP_UIID") = mUIID
                driNew("EP_ID") = GetNewGUID()
                mTo.Tables(0).Rows.Add(driNew)
            Next
            If mTo.Tables(0).Rows.Count > 0 Then DBBase.AppDB.AddNew(sysParams, mTo, Nothing)
            MemoEdit1.Text += mTo.Tables(0).Rows.Count.ToString + vbCrLf
            Application.DoEvents()

            ' Logged only when all sixteen blocks finish without an exception.
            MemoEdit1.Text += "全部数据同步完成！" + vbCrLf

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the last stored sync address, so the user can press the button without typing it
    ''' again.
    ''' </summary>
    Private Sub frmConfigSync_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextEdit1.Text = My.Settings.SyncWS
    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged

    End Sub
End Class
