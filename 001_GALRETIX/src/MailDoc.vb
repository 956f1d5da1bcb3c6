' Shows the mail records linked to the current document in a tile grid and starts new mail about
' that document. getData_01 queues a background query for the records whose sDocID equals the
' owning form's mCT_ID. show_Data_01 takes the resulting DataSet, keeps the full copy and displays
' it through the row filter in mQuery. The filter check items rebuild mQuery in getQuery and
' re-filter the kept data without querying again. While the list has rows, each display arms
' Timer1, and its tick queries again.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.Utils
Imports DevExpress.Data

Public Class MailDoc
    ''' <summary>
    ''' The owning document form. It supplies the document ID, name and stored file path, the signer
    ''' data and the MailContent1 reading pane.
    ''' </summary>
    Public mfrmDoc As frmDoc = Nothing
    ''' <summary>
    ''' Passed as mObject to the background search, so it must be set before getData_01 runs.
    ''' </summary>
    Public mMailDoc As MailDoc = Nothing
    ''' <summary>
    ''' Row filter expression for DataTable.Select, built by getQuery; an empty string means every
    ''' row is shown.
    ''' </summary>
    Private mQuery As String = ""
    Sub getData_01()
        Dim SSQL As String = ""
        Dim sWhere As String = ""
        Dim SSQL2 As String = ""
        ' Single quotes in the ID are doubled so the value stays inside the SQL literal; the
        ' newest update comes first.
        SSQL = "SELECT sType, sFlag, sID, sFrom, sSubject, sDate, sUpdateDate, sAtt, sDocID FROM VNB_MAIL_RS where sDocID='" & Replace(CStr(mfrmDoc.mCT_ID), "'", "''") & "' order by sUpdateDate desc"
        sWhere = ""
        Dim m As New DatabaseBackDo
        m.mType = "mul_sql_MailDoc_01"
        m.mObject = mMailDoc
        ' The where slot of the pipe-separated request is left empty.
        m.mSql = SSQL & "|" & sWhere & "|"
        m.mTable = "0|1|"
        m.startRunBGSearch()
    End Sub
    Sub show_Data_01(ByVal ds As DataSet)
        Try
            ' The grid Tag keeps the unfiltered DataSet so that getQuery can re-filter it locally.
            gridControl1.Tag = ds
            If mQuery = "" Then
                gridControl1.DataSource = ds.Tables(0)
            Else
                Dim rows As DataRow() = ds.Tables(0).Select(mQuery)
                Dim datatable As DataTable
                ' CopyToDataTable throws when it gets no rows, so an empty result uses Clone
                ' instead: an empty table with the same columns.
                If rows.Length > 0 Then
                    datatable = rows.CopyToDataTable()
                Else
                    datatable = ds.Tables(0).Clone()
                End If
                gridControl1.DataSource = datatable
            End If
            BarCheckItem3.Tag = ""
            ' Arms the next refresh only when there is data; Timer1_Tick disarms it again before
            ' querying.
            If ds.Tables(0).Rows.Count > 0 Then
                Timer1.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            ' Without a mail setting for this user, the configuration dialog opens instead and no
            ' mail is composed.
            If getConfigValue("mail", "ali", sysParams(1)) = "" Then
                Dim frm As New frmMailConfig
                frm.ShowDialog()
                Exit Sub
            End If

            Dim mfrmMailNew As New frmMailNew
            mfrmMailNew.Text = "发送邮件"
            mfrmMailNew.mfrmDoc = mfrmDoc
            mfrmMailNew.BarCheckItem1.Checked = True
            mfrmMailNew.mSignType = 0
            Dim mStr As String = mfrmDoc.TextEditName.Text.Trim()
            ' The subject uses the name up to the first dot; "Plan.v2.docx" gives "关于 Plan 的邮件".
            If mStr.IndexOf(".") > -1 Then mStr = Strings.Left(mStr, mStr.IndexOf("."))
            mfrmMailNew.edtSubject.Text = "关于 " & mStr & " 的邮件"
            Dim mPath As String = G_PathUserDocument & "Temp\" & GetNewGUID() & "\"
            If IO.Directory.Exists(mPath) = False Then IO.Directory.CreateDirectory(mPath)
            Dim mFileName As String = mfrmDoc.TextEditName.Text.Trim()
            If mFileName.IndexOf(".") > -1 Then mFileName = Strings.Left(mFileName, mFileName.IndexOf("."))
            ' Slashes, dots, question marks and spaces are removed; the extension comes from the
            ' stored file path. "My Plan.docx" becomes "MyPlan.docx" inside a new GUID folder, so
            ' separate sends never share a copy.
            mFileName = mFileName.Replace("/", "").Replace("\", "").Replace(".", "").Replace("?", "").Replace(" ", "")
            Dim mFilePath As String = mPath & mFileName & IO.Path.GetExtension(mfrmDoc.DocEdit1.SnapControl1.Tag.ToString)
            IO.File.Copy(mfrmDoc.DocEdit1.SnapControl1.Tag.ToString, mFilePath, True)

            mfrmMailNew.MailAtt1.Tag = mFilePath
            mfrmMailNew.MailAtt1.addFile(mFilePath & ";")
            mfrmMailNew.MailAtt1.LabelControl1.Visible = False
            If Not (mfrmDoc.DocBasic1.DocSigned1.mDsSign Is Nothing) Then
                Dim iRow As Integer = 0
                mfrmMailNew.edtTo.Properties.BeginUpdate()
                Dim mMail As String = ""
                ' Each signer becomes a token whose value is "mobile|email". A signer is skipped
                ' if the existing recipients already contain that value followed by ";". Errors on
                ' a row are swallowed so the remaining signers are still added.
                For Each mdr As DataRow In mfrmDoc.DocBasic1.DocSigned1.mDsSign.Tables(0).Rows
                    Try
                        Dim mFlag As String = mdr.Item("SC_MOBILE").ToString & "|" & mdr.Item("SC_EMAIL").ToString
                        If mfrmMailNew.edtTo.EditValue.ToString.Contains(mFlag & ";") = False Then
                            mfrmMailNew.edtTo.Properties.Tokens.AddToken(mdr.Item("SC_SIGN_NAME").ToString, mFlag)
                            mMail += mFlag & ";"
                        End If
                    Catch ex As Exception
                    End Try
                    iRow = iRow + 1
                Next
                mfrmMailNew.edtTo.Properties.EndUpdate()
                ' Existing recipients stay in front, and the new values are appended as a
                ' semicolon-terminated list.
                mMail = mfrmMailNew.edtTo.EditValue.ToString & mMail
                mfrmMailNew.edtTo.EditValue = mMail
                ' iRow counts every signer row, including the skipped ones.
                If iRow > 0 Then
                    mfrmMailNew.LabelControl2.Visible = False
                End If
            End If
            mfrmMailNew.mDocID = mfrmDoc.mCT_ID
            mfrmMailNew.mType = "C"

            mfrmMailNew.edtSubject.Focus()

            ' Both options are forced off and locked when mailing a document.
            mfrmMailNew.CheckEdit3.Checked = False
            mfrmMailNew.CheckEdit3.Enabled = False
            mfrmMailNew.CheckEdit1.Checked = False
            mfrmMailNew.CheckEdit1.Enabled = False
            mfrmMailNew.Timer1.Enabled = True
            mfrmMailNew.ShowDialog()
            ' The list reloads only when the dialog reports success.
            If mfrmMailNew.mBooOK Then getData_01()
        Catch ex As Exception
            ShowError(ex, "BarButtonItem1_ItemClick", Nothing, False)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        getData_01()
    End Sub

    Private Sub tileView1_ItemCustomize(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tileView1.ItemCustomize
        ' Element indices 8, 9 and 6 refer to fixed slots in the tile template. A received mail
        ' with sFlag "2" also gets the confirmed icon and the text "已确认".
        Dim mType As String = tileView1.GetRowCellValue(e.RowHandle, "sType").ToString
        Select Case mType
            Case "已接收"
                e.Item.Elements(8).Image = imageList3.Images(0)
                If tileView1.GetRowCellValue(e.RowHandle, "sFlag").ToString = "2" Then
                    e.Item.Elements(9).Image = imageList3.Images(3)
                    e.Item.Elements(6).Text = "已确认"
                End If
            Case "已发送"
                e.Item.Elements(8).Image = imageList3.Images(1)
            Case Else
        End Select
    End Sub

    Private Sub tileView1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tileView1.ItemClick
        Try
            ' Reads the focused row, not the event's item. The pane's Tag holds the last loaded
            ' ID, so clicking the same mail again only re-shows the pane.
            Dim mID As String = tileView1.GetRowCellValue(tileView1.FocusedRowHandle, "sID").ToString
            ' Starts the Tag as "" so the ToString comparison below works on the first click.
            If mfrmDoc.MailContent1.Tag Is Nothing Then mfrmDoc.MailContent1.Tag = ""
            If mfrmDoc.MailContent1.Tag.ToString <> mID Then
                If mfrmDoc.MailContent1.Visible = False Then mfrmDoc.MailContent1.Visible = True
                mfrmDoc.MailContent1.Tag = mID
                Me.mfrmDoc.MailContent1.getData_01(tileView1.GetRowCellValue(tileView1.FocusedRowHandle, "sType").ToString, mID)
            Else
                If mfrmDoc.MailContent1.Visible = False Then mfrmDoc.MailContent1.Visible = True
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Dim frm As New frmMailConfig
        frm.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first stops further ticks while the query runs; show_Data_01 re-arms the timer
        ' when rows come back.
        Timer1.Enabled = False
        getData_01()
    End Sub

    Private Sub BarCheckItem3_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem5.CheckedChanged, BarCheckItem6.CheckedChanged, BarCheckItem4.CheckedChanged, BarCheckItem3.CheckedChanged
        ' Returns if BarCheckItem3 has not been created yet.
        If BarCheckItem3 Is Nothing Then Exit Sub
        getQuery()
    End Sub
    ''' <summary>
    ''' Joins the checked options with "or": items 3 and 5 give "sType='已接收' or sFlag='2'". Item 6
    ''' replaces everything with "1=1". No check gives "", which shows all rows.
    ''' </summary>
    Private Sub getQuery()
        Try
            Dim SSQL As String = ""
            If BarCheckItem3.Checked = True Then
                SSQL = SSQL & "sType='已接收'"
            End If
            If BarCheckItem4.Checked = True Then
                If SSQL = "" Then
                    SSQL = SSQL & "sType='已发送'"
                Else
                    SSQL = SSQL & " or sType='已发送'"
                End If
            End If
            If BarCheckItem5.Checked = True Then
                If SSQL = "" Then
                    SSQL = SSQL & "sFlag='2'"
                Else
                    SSQL = SSQL & " or sFlag='2'"
                End If
            End If
            If BarCheckItem6.Checked = True Then
                SSQL = "1=1"
            End If
            mQuery = SSQL
            ' Re-filters the DataSet kept in the grid Tag instead of querying again.
            show_Data_01(gridControl1.Tag)
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub BarButtonItem12_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        ' Opens the general mail list through the main form.
        G_Main.addNewfrmMainMail("邮件列表", "new", False, "")
    End Sub
End Class
