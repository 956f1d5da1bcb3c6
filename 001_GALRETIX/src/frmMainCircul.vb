Imports DevExpress.XtraEditors
''' <summary>
''' Targets of a data page ("目标" on frmMainData): for every TNB_CIRCUL row of page mUIID the
''' current value and the target value are worked out over the page's rows (汇总数据 sum, 出现次数
''' count, 显示文本 first value, each with its filter) and shown as a bar of the share reached.
''' ConfigCircul1 edits the rows; its "测试" reloads them through getData.
''' </summary>
Public Class frmMainCircul
    Public mUIID As String = ""
    Public mfrmMainData As frmMainData = Nothing
    Dim mDsRows As DataSet = Nothing

    Private Sub frmMainCircul_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ConfigCircul1.mUIID = mUIID
            ConfigCircul1.mfrmMainCircul = Me
            ConfigCircul1.Visible = G_ADMIN
            SplitterControl1.Visible = G_ADMIN
            ' The rows shown on the data page, as frmMainChartMul takes them.
            Dim dt As DataTable
            If mfrmMainData.mDtTree IsNot Nothing Then
                dt = mfrmMainData.mDtTree
            Else
                dt = CType(mfrmMainData.GridControl1.Tag, DataSet).Tables(0)
            End If
            mDsRows = New DataSet
            mDsRows.Tables.Add(dt.Copy)
            ConfigCircul1.ButtonEdit1.Properties.Items.Add("")
            ConfigCircul1.ButtonEdit2.Properties.Items.Add("")
            For Each dc As DataColumn In dt.Columns
                ConfigCircul1.ButtonEdit1.Properties.Items.Add(dc.ColumnName)
                ConfigCircul1.ButtonEdit2.Properties.Items.Add(dc.ColumnName)
            Next
        Catch ex As Exception
            ShowError(ex, "frmMainCircul", Me, False)
        End Try
        getData()
    End Sub

    Public Sub getData()
        Dim dbd As New DatabaseBackDo
        dbd.mType = "single_sql_frmMainCircul_01"
        dbd.mForm = Me
        dbd.mSql = "SELECT CC_TITLE as 标题,CC_STYLE as 样式,CC_INDEX as 序号,CC_NOW_NAME as 当前值名称,CC_NOW_FIELD as 当前值字段,CC_NOW_DATA as 当前值数据方式,CC_NOW_SELECT as 当前值筛选," &
            "CC_OBJECT_NAME as 目标值名称,CC_OBJECT_FIELD as 目标值字段,CC_OBJECT_DATA as 目标值数据方式,CC_OBJECT_SELECT as 目标值筛选 FROM TNB_CIRCUL where CC_UIID='" & Replace(mUIID, "'", "''") & "' order by CC_INDEX"
        dbd.startRunBGSearch()
    End Sub

    Public Sub showData_01(ByVal ds As DataSet)
        Try
            ConfigCircul1.DataGrid1.Tag = ds.Tables(0)
            ConfigCircul1.DataGrid1.DataSource = ds.Tables(0)
            For Each c As Control In FlowLayoutPanel1.Controls
                c.Dispose()
            Next
            FlowLayoutPanel1.Controls.Clear()
            If mDsRows Is Nothing Then Exit Sub
            For Each r As DataRow In ds.Tables(0).Rows
                Dim sNow As String = getSumResultNew(mDsRows, 0, r("当前值数据方式").ToString, r("当前值筛选").ToString, r("当前值字段").ToString)
                Dim sObject As String = getSumResultNew(mDsRows, 0, r("目标值数据方式").ToString, r("目标值筛选").ToString, r("目标值字段").ToString)
                Dim nRate As Integer = 0
                If IsNumeric(sNow) AndAlso IsNumeric(sObject) AndAlso CDbl(sObject) > 0 Then
                    nRate = CInt(CDbl(sNow) / CDbl(sObject) * 100)
                End If
                Dim p As New PanelControl
                p.Size = New Size(300, 110)
                Dim lTitle As New LabelControl
                lTitle.Text = r("标题").ToString & " (" & nRate.ToString & "%)"
                lTitle.Location = New Point(10, 10)
                Dim bar As New ProgressBarControl
                bar.Location = New Point(10, 40)
                bar.Size = New Size(280, 24)
                bar.Properties.Maximum = 100
                bar.Properties.ShowTitle = True
                bar.EditValue = Math.Min(100, Math.Max(0, nRate))
                Dim lValue As New LabelControl
                lValue.Text = r("当前值名称").ToString & "：" & sNow & "    " & r("目标值名称").ToString & "：" & sObject
                lValue.Location = New Point(10, 76)
                p.Controls.Add(lTitle)
                p.Controls.Add(bar)
                p.Controls.Add(lValue)
                FlowLayoutPanel1.Controls.Add(p)
            Next
        Catch ex As Exception
            ShowError(ex, "frmMainCircul", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Value of one side over the rows that sQuery selects: "0" 汇总数据 (sum of sField),
    ''' "1" 出现次数 (row count), "2" 显示文本 (sField of the first row).
    ''' </summary>
    Private Function getSumResultNew(ByVal ds As DataSet, ByVal iTable As Integer, ByVal iType As String, ByVal sQuery As String, ByVal sField As String) As String
        Dim dCount As Double = 0
        Try
            Dim rows() As DataRow = ds.Tables(iTable).Select(sQuery)
            Select Case iType
                Case "1"
                    dCount = rows.Length
                Case "2"
                    If rows.Length > 0 Then Return rows(0)(sField).ToString
                    Return ""
                Case Else
                    For Each row As DataRow In rows
                        If IsNumeric(row(sField).ToString) Then dCount += CDbl(row(sField).ToString)
                    Next
            End Select
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        Return dCount.ToString
    End Function
End Class
