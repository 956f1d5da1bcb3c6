' Loads messages meant for the current user or for all users, then shows them as pinned entries in
' a recent-items panel. getData_01 sends the query to DatabaseBackDo with a type key and this
' form, and showData_01 builds one entry per row of the first table of a DataSet. Hyperlink items
' open a web page or a message-entry dialog.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class frmStart

   
    Private Sub frmStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.RecentItemControl1.Title = " "
        getData_01()
    End Sub
    Private Sub RecentHyperlinkItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.RecentItemEventArgs) Handles RecentHyperlinkItem1.ItemClick
        G_Main.addNewfrmWeb(RecentHyperlinkItem1.Caption, "http://www.manual.example", False)
    End Sub
    Private Sub RecentHyperlinkItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.RecentItemEventArgs)
        Dim p As New UiMail
        ' UiMail loads its own data before it is placed in the OK/Cancel dialog.
        p.getData_01()
        Dim dr As DialogResult = DevExpress.XtraEditors.XtraDialog.Show(p, "公告管理", System.Windows.Forms.MessageBoxButtons.OKCancel)
    End Sub
    Sub getData_01()
        ' Single quotes in sysParams(1) are doubled so the value stays inside the SQL literal, and
        ' rows with an empty MU_USER_ID match every user.
        Dim somSql As String = "select * from VNB_MSG where MM_ID in (select MU_MM_ID from TNB_MSG_USERS where (MU_USER_ID='" & Replace(sysParams(1), "'", "''") & "' or MU_USER_ID='')) order by MM_CDATE desc"
        Dim somSql1 As String = ""

        Dim db As New DatabaseBackDo
        db.mType = "mul_sql_frmStart_01"
        db.mForm = Me
        ' The query and the table slot "0" both end with a pipe, in a delimited form.
        db.mSql = somSql & "|"
        db.mTable = "0|"
        db.startRunBGSearch()
    End Sub
    Function showData_01(ByVal ds As DataSet) As DataTable
        Dim table As DataTable
        Try
            If ds.Tables(0).Rows.Count > 0 Then

                For Each row As DataRow In ds.Tables(0).Rows
                    Dim pin As New DevExpress.XtraBars.Ribbon.RecentPinItem
                    pin.Name = "rp"
                    pin.SuperTip = Nothing
                    ' An MM_ATT of "2" gets the glyph at image index 1, and "0" gets none.
                    If CInt(row("MM_ATT").ToString) > 0 Then
                        pin.Glyph = ImageCollection1.Images(1)
                    End If
                    ' Both dates are formatted as yyyy-MM-dd, so only today's messages turn
                    ' orange-red, whatever their time.
                    If (Format(CDate(row("MM_CDATE").ToString), "yyyy-MM-dd") = Format(Now, "yyyy-MM-dd")) Then
                        pin.Appearances.DescriptionNormal.ForeColor = Color.OrangeRed
                    End If
                    Dim dd As String = row("MM_CDATE").ToString
                    pin.Caption = CStr(row("MM_SUBJECT").ToString)
                    pin.Description = dd
                    AddHandler pin.ItemClick, AddressOf RecentLabelItem_ItemClick

                    RecentStackPanel3.Items.Add(pin)
                Next
            End If
        Catch ex As Exception
            ' If any row fails to convert, no later rows are added.
            ShowError(ex, "mul_sql_Start1_01", Nothing, False)
        End Try
        Return table
    End Function
    Private Sub RecentLabelItem_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.RecentItemEventArgs)

    End Sub


    Private Sub RecentHyperlinkItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.RecentItemEventArgs) Handles RecentHyperlinkItem2.ItemClick
        Dim sdf As New frmAddMsg
        sdf.ShowDialog()
    End Sub
End Class
