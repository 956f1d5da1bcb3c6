' Loads contract records from VNB_CONTRACT into a card-style grid and opens a contract window when
' a card is double-clicked. On load, getData_01 builds a query and hands it, with this form and a
' type key, to a DatabaseBackDo background search. showData_01 binds a given DataTable to the grid
' and hides the progress panel. getData_02 instead queries synchronously and reshapes rows into
' display columns. The double-click handler reads the focused row's "ID" column, which
' getData_02's table provides.
Imports DBBase

Public Class frmMainView

    Public mUIID As String = ""

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    Private Sub frmMainView_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The query runs in the background, so the grid stays empty until a table is bound through
        ' showData_01.
        getData_01()
    End Sub

    Public Sub getData_01()
        Dim tmpSql As String = ""

        tmpSql = "SELECT  CT_NAME, CT_TYPE, CT_AMOUNT, CT_START_DATE, CT_STATUS, CT_FLAG, CT_REMARK, " &
              "USER_NAME, fact_sum_amount, left_amount, iv_sum_amount, left_amount_iv" &
                " FROM  VNB_CONTRACT" &
                " ORDER BY CT_START_DATE DESC"

        Dim db As New DatabaseBackDo
        ' The type key and the form reference tell the background runner which request this is and
        ' which form issued it.
        db.mType = "diy_sql_frmMainView_01"
        db.mForm = Me
        db.mSql = tmpSql

        db.startRunBGSearch()
    End Sub

    Public Function getData_02() As DataTable
        Dim dt As DataTable = Nothing
        Try
            Dim tmpSql As String = ""
            ' TOP 100 with the descending start-date order keeps the 100 most recent contracts;
            ' CT_ID is selected here, unlike getData_01, so each row can carry an ID.
            tmpSql = "SELECT top 100 CT_ID,CT_NAME, CT_TYPE, CT_AMOUNT, CT_START_DATE, CT_STATUS, CT_FLAG, CT_REMARK, " &
                     "USER_NAME, fact_sum_amount, left_amount, iv_sum_amount, left_amount_iv" &
                           " FROM  VNB_CONTRACT" &
                           " ORDER BY CT_START_DATE DESC"
            Dim ds As DataSet = AppDB.getDataSet(sysParams, tmpSql, Nothing)
            ' With no rows, or after an exception, dt stays Nothing, so callers must handle a
            ' Nothing result.
            If ds.Tables(0).Rows.Count > 0 Then
                Dim mDt As DataTable = New DataTable
                mDt.Columns.Add(New DataColumn("合同名称", Type.GetType("System.String")))
                mDt.Columns.Add(New DataColumn("客户名称", Type.GetType("System.String")))
                mDt.Columns.Add(New DataColumn("合同类型", Type.GetType("System.String")))
                mDt.Columns.Add(New DataColumn("生效日期", Type.GetType("System.String")))
                mDt.Columns.Add(New DataColumn("合同总金额", Type.GetType("System.Double")))
                mDt.Columns.Add(New DataColumn("已收付款", Type.GetType("System.Double")))
                mDt.Columns.Add(New DataColumn("发票金额", Type.GetType("System.Double")))
                mDt.Columns.Add(New DataColumn("合同状态", Type.GetType("System.String")))
                mDt.Columns.Add(New DataColumn("ID", Type.GetType("System.String")))

                For Each dr As DataRow In ds.Tables(0).Rows
                    Dim mNewRow As DataRow = mDt.NewRow
                    mNewRow("合同名称") = dr("CT_NAME").ToString
                    mNewRow("客户名称") = dr("USER_NAME").ToString
                    ' Only codes "0" and "1" get a label; any other CT_TYPE leaves that column
                    ' DBNull.
                    Select Case dr("CT_TYPE").ToString
                        Case "0"
                            mNewRow("合同类型") = "收款合同"
                        Case "1"
                            mNewRow("合同类型") = "付款合同"
                    End Select
                    ' The date goes through a string and CDate, so a null start date throws and
                    ' the whole method ends in the Catch with Nothing.
                    mNewRow("生效日期") = Format(CDate(dr("CT_START_DATE").ToString), "yyyy-MM-dd")
                    ' String values are converted into the Double columns on assignment; a null
                    ' amount cannot convert and also lands in the Catch.
                    mNewRow("合同总金额") = dr("CT_AMOUNT").ToString
                    mNewRow("已收付款") = dr("fact_sum_amount").ToString()
                    mNewRow("发票金额") = dr("iv_sum_amount").ToString
                    mNewRow("合同状态") = dr("CT_STATUS").ToString
                    mNewRow("ID") = dr("CT_ID").ToString
                    mDt.Rows.Add(mNewRow)
                Next
                dt = mDt
            End If

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

        Return dt
    End Function

    Public Sub showData_01(dt As DataTable)


        Try
            ' Binding errors are swallowed, and the progress panel is hidden either way so it
            ' never stays on screen.
            GridControl1.DataSource = dt
        Catch ex As Exception

        End Try
        progressPanelMain.Visible = False
    End Sub

    Private Sub LayoutView1_DoubleClick(sender As Object, e As EventArgs) Handles LayoutView1.DoubleClick
        Try
            Dim view As DevExpress.XtraGrid.Views.Layout.LayoutView = CType((sender), DevExpress.XtraGrid.Views.Layout.LayoutView)
            Dim pt As Point = view.GridControl.PointToClient(Control.MousePosition)
            Dim info As DevExpress.XtraGrid.Views.Layout.ViewInfo.LayoutViewHitInfo = view.CalcHitInfo(pt)
            If info.InCard Then
                Dim caption As String
                If info.Column Is Nothing Then
                    caption = "N/A"
                Else
                    caption = info.Column.GetCaption()
                    ' Single quotes in the ID are doubled before it is concatenated into the SQL
                    ' filter passed to the contract window.
                    G_Main.addNewfrmContract("查看合同", "5445043204794c3abb5156fe51e0704e", True, _
                                      " AND CT_ID='" & LayoutView1.GetFocusedRowCellValue("ID").ToString.Replace("'", "''") & "'")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
