' Submits an audit request for the document held by mfrmDoc by inserting a first-stage row into
' TNB_SAFE_AUDIT, then reloads that document's audit rows. getData_01 hands its query to a
' background search object instead of filling the form itself. showData_01 takes a DataSet and
' sets button captions and enabled states from the stage-1 row. mfrmDoc and mDocAudit must both be
' set before the submit button is clicked or getData_01 is called.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors

Public Class DocAudit

    ''' <summary>
    ''' Supplies mCT_ID, the document key used by both the insert and the query.
    ''' </summary>
    Public mfrmDoc As frmDoc = Nothing
    ''' <summary>
    ''' Handed to the background search as mObject.
    ''' </summary>
    Public mDocAudit As DocAudit = Nothing

    ''' <summary> 切换类型 </summary>
    Private Sub ComboBoxEdit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit2.SelectedIndexChanged
        ' Only index 1 shows LayoutControlGroup2; any other index, including -1 for no selection,
        ' hides it.
        If ComboBoxEdit2.SelectedIndex = 1 Then
            LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
    ''' <summary> 提交申请 </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim lo_DS As DataSet
            Dim lo_DR As DataRow
            lo_DS = GetStruct(sysParams, "TNB_SAFE_AUDIT", "", Nothing)

            '-------------------------------------
            lo_DR = lo_DS.Tables(0).NewRow
            lo_DR.Item("SA_ID") = GetNewGUID()
            lo_DR.Item("SA_DOC_ID") = mfrmDoc.mCT_ID
            ' Stage 1 is the request row, the only stage that showData_01 acts on.
            lo_DR.Item("SA_INDEX") = 1
            lo_DR.Item("SA_HASH") = ""
            lo_DS.Tables(0).Rows.Add(lo_DR)
            AddNew(sysParams, lo_DS, Nothing)

            '----------------------------------------------            
            getData_01()

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary> 读取数据库 </summary>
    Public Sub getData_01()
        Dim Ls_SQL As String = ""
        ' Single quotes are doubled, so an ID such as a'b stays inside the string literal.
        Ls_SQL = "select * from TNB_SAFE_AUDIT where SA_DOC_ID='" & Replace(mfrmDoc.mCT_ID, "'", "''") & "' order by SA_INDEX "

        Dim mdebp_search As New GALRETIX.DatabaseBackDo
        mdebp_search.mType = "single_sql_DocAudit_01"
        mdebp_search.mObject = mDocAudit
        mdebp_search.mSql = Ls_SQL
        mdebp_search.startRunBGSearch()
    End Sub
    ''' <summary> 读取数据库后，显示数据 </summary>
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            If ds.Tables(0).Rows.Count > 0 Then
                For Each dr As DataRow In ds.Tables(0).Rows
                    Dim st_Index As String = dr.Item("SA_INDEX").ToString
                    Select Case st_Index
                        Case "1"
                            Dim st_SA_FLAG = dr.Item("SA_FLAG").ToString
                            ' When SA_FLAG is "0", the request still awaits acceptance. Any other
                            ' value, including an empty one from a null, is shown as accepted
                            ' along with its dates.
                            If st_SA_FLAG = "0" Then
                                SimpleButton1.Text = "申请已提交，正在接单中..."
                                SimpleButton1.Enabled = False
                            Else

                                SimpleButton2.Text = "已接单 (" & dr.Item("SA_END_DATE").ToString & ")"
                                SimpleButton1.Text = "申请已提交 (" & dr.Item("SA_START_DATE").ToString & ")"
                                SimpleButton1.Enabled = False
                                SimpleButton3.Enabled = True
                            End If
                    End Select
                Next
            End If
        Catch ex As Exception
            ShowError(ex, "CompanyInfo showData_01", Nothing, False)
        End Try

    End Sub

End Class
