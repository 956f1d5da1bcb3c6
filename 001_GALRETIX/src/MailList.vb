' Lists the current user's received mail as tiles and opens a clicked message according to its
' read flag. getData_01 queues a background query through DatabaseBackDo, tagged
' "mul_sql_MailList_01" and carrying mMailList. show_Data_01 binds the first table of a DataSet to
' the grid. The sFlag column drives both tile styling and click handling. mMailContent and
' mfrmMainMail are set from outside and must be assigned before tiles are clicked.
Imports System.Windows.Forms
Imports DREngine.BaseFactory
Public Class MailList
    Public mMailList As MailList = Nothing
    Public mMailContent As MailContent = Nothing
    Public mfrmMainMail As frmMainMail = Nothing

    Public Sub getData_01()

        Dim mSql As String = ""
        Dim mSearch As String = ""
        Dim mTable As String = ""

        ' Single quotes in the user id are doubled to keep the literal valid, and the newest
        ' MR_UPDATE comes first. The aliases are the column names the tile view reads.
        mSql = "SELECT MR_FLAG as sFlag,MR_ID as sID,MR_FROM_NAME as sFrom,MR_SUBJECT as sSubject,MR_DATE as sDate,MR_ATT as sAtt FROM TNB_MAIL_R where MR_USER_ID='" & Replace(sysParams(1), "'", "''") & "' order by MR_UPDATE desc"
        mSearch = ""

        Dim tDo As New DatabaseBackDo
        tDo.mType = "mul_sql_MailList_01"
        tDo.mObject = mMailList

        ' Each part is followed by a pipe, so this sends one query with an empty search string.
        tDo.mSql = mSql & "|" & mSearch & "|"
        tDo.mTable = "0|1|"
        tDo.startRunBGSearch()
    End Sub

    Public Sub show_Data_01(ds As DataSet)
        ' Any failure is swallowed: a null DataSet or one with no tables leaves the grid
        ' unchanged.
        Try
            gridControl1.DataSource = ds.Tables(0)
        Catch ex As Exception
        End Try
    End Sub



    Private Sub tileView1_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tileView1.ItemClick
        Dim MSGID As String = tileView1.GetRowCellValue(tileView1.FocusedRowHandle, "sID").ToString

        ' The placeholder appears only when the content box is empty, and DoEvents repaints it
        ' before loading starts.
        If (mMailContent.recMessage.Text = "") Then
            mMailContent.recMessage.Text = "正在读取邮件内容，请稍等 ..."
            Application.DoEvents()
        End If

        ' For flag "0", the receive panel fetches the content and is handed the tile. If
        ' mfrmMainMail is Nothing, the click does nothing, not even the flag update.
        If tileView1.GetRowCellValue(tileView1.FocusedRowHandle, "sFlag").ToString = "0" Then

            If (Not mfrmMainMail Is Nothing) Then
                mfrmMainMail.MialRecevie1.Visible = True
                mfrmMainMail.MialRecevie1.mfrmMainMail = mfrmMainMail
                mfrmMainMail.MialRecevie1.mMialRecevie = mfrmMainMail.MialRecevie1
                mfrmMainMail.MialRecevie1.mTileViewItem = e.Item
                mfrmMainMail.MialRecevie1.startMailsContent(MSGID)

                ' The database row is marked 2, but the grid cell keeps "0" here.
                Dim msql2 As String = "update TNB_MAIL_R set MR_FLAG=2 where MR_ID='" & Replace(MSGID, "'", "''") & "'"

                Dim tDo2 As New DatabaseBackDo
                tDo2.mType = "single_sql_noreturn"
                tDo2.mObject = mMailContent
                tDo2.mSql = msql2
                tDo2.startRunBGSearch()
            End If

        ElseIf tileView1.GetRowCellValue(tileView1.FocusedRowHandle, "sFlag").ToString = "1" Then


            ' For flag "1", the title is un-bolded and the cell is set to "2", so later
            ' customizing styles the tile as read. The content then loads locally and MR_FLAG=2 is
            ' saved in the background.
            Dim header As Font = New System.Drawing.Font(e.Item.Elements(0).Appearance.Normal.Font, FontStyle.Regular)

            e.Item.Elements(0).Appearance.Normal.Font = header
            tileView1.SetRowCellValue(e.Item.RowHandle, "sFlag", "2")
            mMailContent.mMailContent = mMailContent
            mMailContent.getMailContent(MSGID)


            Dim msql2 As String = "update TNB_MAIL_R set MR_FLAG=2 where MR_ID='" & Replace(MSGID, "'", "''") & "'"

            Dim tDo2 As New DatabaseBackDo
            tDo2.mType = "single_sql_noreturn"
            tDo2.mObject = mMailContent
            tDo2.mSql = msql2
            tDo2.startRunBGSearch()

        Else

            ' Any other flag only reloads the content and leaves the database untouched.
            mMailContent.mMailContent = mMailContent
            mMailContent.getMailContent(MSGID)


        End If

    End Sub

    Private Sub tileView1_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs) Handles tileView1.ItemCustomize


        ' Flags "0" and "1" bold the title, and "2" grays the second element. The element indices
        ' follow the tile template's order.
        Select Case tileView1.GetRowCellValue(e.RowHandle, "sFlag").ToString
            Case "0"

                Dim header As Font = New System.Drawing.Font(e.Item.Elements(0).Appearance.Normal.Font, FontStyle.Bold)
                e.Item.Elements(0).Appearance.Normal.Font = header


            Case "1"
                Dim header As Font = New System.Drawing.Font(e.Item.Elements(0).Appearance.Normal.Font, FontStyle.Bold)
                e.Item.Elements(0).Appearance.Normal.Font = header
                e.Item.Elements(1).Appearance.Normal.ForeColor = Color.Black

            Case "2"
                e.Item.Elements(0).Appearance.Normal.ForeColor = Color.Black
                e.Item.Elements(1).Appearance.Normal.ForeColor = Color.Gray
        End Select

        ' A non-zero sAtt colors element 5 green.
        If tileView1.GetRowCellValue(e.RowHandle, "sAtt").ToString <> "0" Then

            e.Item.Elements(5).Appearance.Normal.ForeColor = Color.ForestGreen

        End If

    End Sub


    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        mfrmMainMail.MialRecevie1.Visible = True
        ' DoEvents lets the panel appear before startMails runs.
        Application.DoEvents()
        mfrmMainMail.MialRecevie1.mfrmMainMail = mfrmMainMail
        mfrmMainMail.MialRecevie1.mMialRecevie = mfrmMainMail.MialRecevie1
        mfrmMainMail.MialRecevie1.startMails()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim mfrmMailNew As New frmMailNew
        ' Opens the new-mail form modally, so this handler blocks until it closes.
        mfrmMailNew.ShowDialog()
    End Sub
End Class
