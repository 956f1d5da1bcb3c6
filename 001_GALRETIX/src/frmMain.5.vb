' Polls the reminder view for the current user's due, unflagged reminders and shows each one as a
' desktop alert. getData_Remind hands its query to a background DatabaseBackDo tagged
' "single_sql_Remind". showData_Remind takes the resulting DataSet, raises one alert per row and
' then re-enables TimerAlert. Each tick turns the timer off before querying again, so polling
' resumes only after a result set has been shown. Clicking an alert opens frmRemind, filled from
' that alert's row.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraRichEdit
Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows 窗体设计器所必需的

    Public Sub getData_Remind()
        Dim sql As String
        sql = ""
        ' Selects rows whose NR_DATE has passed and NR_FLAG is 0, limited to the creator in
        ' sysParams(1); single quotes are doubled so the value stays inside the SQL literal.
        sql = "SELECT NR_SMS_DATE,NR_MAIL_DATE,NR_ID, NR_CTID, NR_NAME, NR_DATE, NR_TO, NR_MAIL, NR_MOBILE," & _
        "NR_REPEAT, NR_TYPE, NR_FLAG, NR_TIPS_TYPE, NR_STATUS, NR_RESULT,NR_DOWITH, NR_CONTENT " & _
        "FROM VNB_REMIND " & _
        "where NR_DATE < getdate() and NR_FLAG=0 and NR_CREATER='" & Replace(sysParams(1), "'", "''") & "'"


        Dim b As New DatabaseBackDo
        b.mType = "single_sql_Remind"
        b.mForm = Me
        b.mSql = sql
        b.startRunBGSearch()
    End Sub
    Public Sub showData_Remind(ds As DataSet)
        Try
            Dim dr As DataRow
            For Each dr In ds.Tables(0).Rows
                ' The DataRow is stored as the alert's tag, and AlertClick reads the row back from
                ' it.
                Me.AlertControl1.Show(Me, dr.Item("NR_NAME").ToString, dr.Item("NR_CONTENT").ToString, "", Nothing, dr, True)
                Select Case dr.Item("NR_TIPS_TYPE").ToString
                    Case "0"
                    Case "1"
                    Case "2"
                End Select
                ' Pumps window messages 25000 times before the next row, which spaces out the
                ' alerts.
                Dim k As Integer = 0
                While k < 25000
                    Application.DoEvents() : k += 1
                End While
            Next

            Me.TimerAlert.Enabled = True

            Exit Sub
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub TimerAlert_Tick(sender As Object, e As EventArgs) Handles TimerAlert.Tick
        Me.TimerAlert.Enabled = False
        getData_Remind()
    End Sub
    Private Sub AlertControl1_AlertClick(sender As Object, e As DevExpress.XtraBars.Alerter.AlertClickEventArgs) Handles AlertControl1.AlertClick
        Try
            Dim dr As DataRow = CType(e.Info.Tag, DataRow)
            Dim f As New frmRemind
            f.Text = "查看提醒"
            f.TextEdit1.Text = dr.Item("NR_NAME").ToString
            f.MemoEdit1.Text = dr.Item("NR_CONTENT").ToString
            f.DateEdit1.Text = dr.Item("NR_DATE").ToString
            ' The stored NR_REPEAT and NR_TYPE values are used directly as combo-box indexes.
            f.ComboBoxEdit2.SelectedIndex = CInt(dr.Item("NR_REPEAT").ToString)
            f.ComboBoxEdit1.SelectedIndex = CInt(dr.Item("NR_TYPE").ToString)
            f.SimpleButton1.Text = "已查看"
            ' The button's tag carries the reminder's NR_ID.
            f.SimpleButton1.Tag = dr.Item("NR_ID").ToString
            f.ShowDialog()
            Exit Sub
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
