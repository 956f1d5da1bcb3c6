' Lists the reminders attached to the document open in the owning frmDoc and addressed to the
' current user, and lets the user add, open or preview them. getData_01 hands a query to a
' DatabaseBackDo with mDocRemind as its mObject, and showData_01 binds the returned DataSet. That
' DataSet is also kept in gridControl1.Tag so the click handlers can find rows by NR_ID. mfrmDoc
' and mDocRemind must be set before any handler runs.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraScheduler
Imports DREngine

Public Class DocRemind

    Public mfrmDoc As frmDoc = Nothing
    ''' <summary>
    ''' getData_01 passes this field rather than Me to the background search, so it must point at
    ''' the live instance.
    ''' </summary>
    Public mDocRemind As DocRemind = Nothing

  
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim oFrmRemind As frmRemind = New frmRemind
        oFrmRemind.TextEdit1.Text = "关于 " + mfrmDoc.TextEditName.Text + " 的提醒"
        oFrmRemind.CheckEdit1.Tag = mfrmDoc.mRemoteFile
        oFrmRemind.mfrmDoc = mfrmDoc
        oFrmRemind.ShowDialog()
        ' The list is reloaded only when frmRemind sets mBooOK.
        If oFrmRemind.mBooOK Then
            getData_01()
        End If

    End Sub

    Public Sub getData_01()
        Dim sql As String = ""
        ' Single quotes are doubled so the values stay inside their literals, e.g. O'Neil becomes
        ' O''Neil.
        sql = "select NR_ID,NR_NAME,NR_DATE,NR_CONTENT,NR_TO,NR_TO,NR_STATUS,NR_REPEAT,NR_TYPE,USER_NAME_TO,USER_NAME_FROM from VNB_REMIND where NR_CTID='" + Replace(mfrmDoc.mCT_ID, "'", "''") + "' and NR_TO='" + Replace(sysParams(1), "'", "''") + "' order by NR_UPDATE"

        Dim oData As New DatabaseBackDo
        oData.mType = "single_sql_DocRemind_01"
        oData.mObject = Me.mDocRemind
        oData.mSql = sql
        oData.startRunBGSearch()

    End Sub
    Public Sub showData_01(ds As DataSet)
        Try
            ' The whole DataSet is kept so the double-click handler can look up the full row.
            gridControl1.Tag = ds
            gridControl1.DataSource = ds.Tables(0)
        Catch ex As Exception
            ShowError(ex, "DocSafe showData_01", Nothing, False)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim oaliapi As New AliApi02
        Dim ret As String = oaliapi.getContract("")
        MsgBox(ret)
    End Sub

    Private Sub tileView1_ItemDoubleClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tileView1.ItemDoubleClick
        Try
            Dim id As String = ""
            id = tileView1.GetRowCellValue(tileView1.FocusedRowHandle, "NR_ID").ToString
            ' Select returns an array of matches, and (0) takes the first row whose NR_ID matches
            ' the focused tile.
            Dim dr As DataRow = CType(gridControl1.Tag, DataSet).Tables(0).Select("NR_ID='" + id + "'")(0)
            Dim oFrmRemind As New frmRemind
            oFrmRemind.Text = "查看提醒"
            oFrmRemind.TextEdit1.Text = dr("NR_NAME").ToString
            oFrmRemind.MemoEdit1.Text = dr("NR_CONTENT").ToString
            oFrmRemind.DateEdit1.Text = dr("NR_DATE").ToString
            ' NR_REPEAT and NR_TYPE hold combo indexes, so a stored 2 selects the third entry.
            oFrmRemind.ComboBoxEdit2.SelectedIndex = CInt(dr("NR_REPEAT").ToString)
            oFrmRemind.ComboBoxEdit1.SelectedIndex = CInt(dr("NR_TYPE").ToString)
            oFrmRemind.SimpleButton1.Text = "修改"
            ' The button reads "modify" and its Tag carries the reminder's NR_ID.
            oFrmRemind.SimpleButton1.Tag = dr("NR_ID").ToString
            oFrmRemind.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub tileView1_ItemClick(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles tileView1.ItemClick
        Try
            Dim id As String = ""
            id = tileView1.GetRowCellValue(tileView1.FocusedRowHandle, "NR_ID").ToString
            ' Setting an empty Tag lets the ToString comparison below run on the first click.
            If Me.mfrmDoc.MailContent1.Tag Is Nothing Then
                Me.mfrmDoc.MailContent1.Tag = ""
            End If
            ' MailContent1 reloads only for a different reminder: a Tag of "" against id "15"
            ' loads it, while clicking "15" again just shows the panel.
            If Me.mfrmDoc.MailContent1.Tag.ToString <> id Then
                If Me.mfrmDoc.MailContent1.Visible = False Then
                    Me.mfrmDoc.MailContent1.Visible = True
                End If
                Me.mfrmDoc.MailContent1.Tag = id
                Me.mfrmDoc.MailContent1.getData_02(id)
            Else
                If Me.mfrmDoc.MailContent1.Visible = False Then
                    Me.mfrmDoc.MailContent1.Visible = True
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
