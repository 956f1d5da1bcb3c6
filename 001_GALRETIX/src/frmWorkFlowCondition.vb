' Maintains workflow condition records: a grid lists them by name, clicking a row loads it into
' the editors, and buttons save it as new, overwrite it or delete it. Database reads and saves are
' handed to DatabaseBackDo with a type key and this form, while deletes run directly through
' AppDB. The loaded list is cached in DataGrid1.Tag, the selected record's WC_ID in TextEdit1.Tag
' and the chosen page's UI_ID in ButtonEdit1.Tag. The value and name field pickers read the chosen
' page's BS_SQL DataSet from LayoutControlItem10.Tag, so a page must be picked first.
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Views.Carousel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Dialogs
Imports DevExpress.XtraRichEdit.Commands
Imports Microsoft.JScript
Imports DevExpress.Utils
Imports DevExpress.Utils.OptionsIO
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Web.UI.WebControls
Public Class frmWorkFlowCondition
    Private Sub frmWorkFlowCondition_Load(sender As Object, e As EventArgs) Handles Me.Load
        '方法二:使用已有的
        '   也就是想要高亮在SqlServer、DataBase等各种RichEdit实例中使用完全相同的代码：   
        Me.richEditControlSql.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        ' Swapping in the custom highlight service makes the SQL editor colour its text as the
        ' user types; the simple view type is set first so the editor shows plain code lines.
        Me.richEditControlSql.ReplaceService(Of DevExpress.XtraRichEdit.Services.ISyntaxHighlightService)(New CustomSyntaxHighlightService(richEditControlSql.Document))
        getData_01()
    End Sub
    ''' <summary>
    ''' Saves the editors as a new condition. The three popup fields are only required when the data
    ''' type is index 2, the popup choice.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) Then Exit Sub
        If ComboBoxEdit2.SelectedIndex = 2 Then '弹出窗选择
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit1, ButtonEdit1.Text, True) Then Exit Sub
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit2, ButtonEdit2.Text, True) Then Exit Sub
            If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ButtonEdit3, ButtonEdit3.Text, True) Then Exit Sub
        End If
        SimpleButton2.Enabled = False

        ' getData_02 calls ButtonEdit1.Tag.ToString, which would throw on Nothing, so both Tags
        ' are turned into empty strings before the background save starts.
        If TextEdit1.Tag Is Nothing Then TextEdit1.Tag = ""
        If ButtonEdit1.Tag Is Nothing Then ButtonEdit1.Tag = ""


        Dim backDo As New DatabaseBackDo
        backDo.mType = "frmWorkFlowCondition_02"
        ' If this key reaches getData_02 as sWC_ID, an empty value takes the insert branch there
        ' and a new GUID is generated.
        backDo.mKey = ""
        backDo.mForm = Me
        backDo.startRunBGSearch()
    End Sub
    Sub getData_01()
        ' Re-enables the save button that SimpleButton2 and SimpleButton3 disable before their
        ' background runs.
        SimpleButton2.Enabled = True
        '更新数据
        Dim sSql As String
        sSql = "select * from VNB_BS_CONDITION  order by WC_NAME"
        '查询数据
        Dim backDo As New DatabaseBackDo
        backDo.mType = "single_sql_frmWorkFlowCondition_01"
        backDo.mForm = Me
        backDo.mSql = sSql
        backDo.startRunBGSearch()
    End Sub
    Sub showData_01(ByVal ds As DataSet)
        ' The table is kept in DataGrid1.Tag so row clicks and deletes can look up full records,
        ' including columns that are hidden in the grid.
        DataGrid1.Tag = ds.Tables(0)
        ' Clearing the columns first lets the grid build a fresh set from the new table instead of
        ' keeping the old layout.
        dataview1.Columns.Clear()
        DataGrid1.DataSource = ds.Tables(0)
        dataview1.BestFitColumns()
        Dim i As Integer
        For i = 0 To dataview1.Columns.Count - 1
            ' Auto-created columns take their caption from the field name, so only the WC_NAME
            ' column stays visible, relabelled; every other column is hidden.
            If dataview1.Columns(i).GetTextCaption <> "WC_NAME" Then
                dataview1.Columns(i).Visible = False
            Else
                dataview1.Columns(i).Caption = "条件名称"
            End If
        Next
    End Sub
    ''' <summary>
    ''' Writes the editor contents as one TNB_BS_CONDITION row and returns its DataSet, or Nothing
    ''' if any step throws.
    ''' </summary>
    Function getData_02(ByVal sWC_ID As String) As DataSet
        getData_02 = Nothing
        Try
            Dim ds As DataSet
            ' GetStruct is called with an empty filter to get a table with the right columns, into
            ' which a new row is built.
            ds = AppDB.GetStruct(sysParams, "TNB_BS_CONDITION", "")
            Dim dr As DataRow
            dr = ds.Tables(0).NewRow
            ' An existing id is saved by deleting its row and inserting it again, so the record
            ' keeps the same WC_ID.
            If sWC_ID <> "" Then
                Dim sSql = "delete from TNB_BS_CONDITION where WC_ID='" & sWC_ID.Replace("'", "''") & "'"
                AppDB.getDataSet(sysParams, sSql)
            Else
                sWC_ID = modFunction.GetNewGUID
            End If
            dr("WC_ID") = sWC_ID
            dr("WC_NAME") = TextEdit1.Text.Trim
            ' Both combo indexes are stored as strings such as "2"; dataview1_Click assigns them
            ' back to SelectedIndex.
            dr("WC_TYPE") = ComboBoxEdit1.SelectedIndex.ToString
            dr("WC_DATA_TYPE") = ComboBoxEdit2.SelectedIndex.ToString
            dr("WC_OP_UIID") = ButtonEdit1.Tag.ToString
            dr("WC_OP_VALUE") = ButtonEdit2.Text
            dr("WC_OP_NAME") = ButtonEdit3.Text
            dr("WC_OP_SELECT") = TextEdit4.Text
            dr("WC_SQL") = richEditControlSql.Text
            dr("WC_CUSER") = sysParams(1)
            dr("WC_ACTIVE") = modFunction.getBooleanToYN(CheckEdit1.Checked)
            ds.Tables(0).Rows.Add(dr)

            AppDB.AddNew(sysParams, ds)
            getData_02 = ds

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Function
    Private Sub dataview1_Click(sender As Object, e As EventArgs) Handles dataview1.Click
        Try
            ' The focused row's WC_ID is the key used to find the full record in the table cached
            ' by showData_01.
            Dim fID As String = dataview1.GetFocusedRowCellValue("WC_ID").ToString
            Dim tmpDataTable As DataTable = DataGrid1.Tag
            Dim fRow As DataRow = tmpDataTable.Select("WC_ID='" & fID & "'")(0)

            ' Storing the id here is what makes SimpleButton3 overwrite this record instead of
            ' creating a new one.
            TextEdit1.Tag = fID
            TextEdit1.Text = fRow("WC_NAME").ToString
            ComboBoxEdit1.SelectedIndex = fRow("WC_TYPE").ToString
            ComboBoxEdit2.SelectedIndex = fRow("WC_DATA_TYPE").ToString
            ButtonEdit1.Tag = fRow("WC_OP_UIID").ToString
            ' UI_NAME is only shown; the page id itself is kept in the Tag and is what gets saved.
            ButtonEdit1.Text = fRow("UI_NAME").ToString
            ButtonEdit2.Text = fRow("WC_OP_VALUE").ToString
            ButtonEdit3.Text = fRow("WC_OP_NAME").ToString
            TextEdit4.Text = fRow("WC_OP_SELECT").ToString
            richEditControlSql.Text = fRow("WC_SQL").ToString
            CheckEdit1.Checked = getBooleanFromYN(fRow("WC_ACTIVE").ToString)

            SimpleButton3.Enabled = True
            SimpleButton4.Enabled = True


        Catch ex As Exception
            modFunction.ShowError(ex, "frmWorkFlowCondition dataview1_Click")
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites the loaded record, passing its WC_ID from TextEdit1.Tag as the key. Unlike
    ''' SimpleButton2, only the name is checked here.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        If Not ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text, True) Then Exit Sub
        SimpleButton2.Enabled = False

        If TextEdit1.Tag Is Nothing Then TextEdit1.Tag = ""
        If ButtonEdit1.Tag Is Nothing Then ButtonEdit1.Tag = ""


        Dim backDo As New DatabaseBackDo
        backDo.mType = "frmWorkFlowCondition_02"
        backDo.mKey = TextEdit1.Tag.ToString
        backDo.mForm = Me
        backDo.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Deletes the focused condition in the database, then removes the same row from the cached
    ''' table and rebinds it, so the grid updates without a reload. Any error is swallowed silently.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            Dim fID As String = dataview1.GetFocusedRowCellValue("WC_ID").ToString
            Dim sSql = "delete from TNB_BS_CONDITION where WC_ID='" & fID.Replace("'", "''") & "'"
            AppDB.getDataSet(sysParams, sSql)
            Dim tmpDataTable As DataTable = DataGrid1.Tag
            tmpDataTable.Rows.Remove(tmpDataTable.Select("WC_ID='" & fID & "'")(0))
            DataGrid1.Tag = tmpDataTable
            DataGrid1.DataSource = tmpDataTable

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            Dim dialog1 As New frmMainData
            dialog1.Text = "页面管理"
            ' This fixed id is passed to the page dialog as its mUIID.
            dialog1.mUIID = "af9717a4d4a24039b864fcf503247274"
            dialog1.mOpenType = "new_value"
            dialog1.Width = 960
            dialog1.Height = 580
            dialog1.mBooDialog = True
            dialog1.ShowDialog()
            If dialog1.mBooOK Then
                ButtonEdit1.Tag = dialog1.TreeList1.FocusedNode.GetValue("UI_ID").ToString
                ButtonEdit1.Text = dialog1.TreeList1.FocusedNode.GetDisplayText("页面名称")

                ' Resetting this Tag makes the ButtonEdit2 and ButtonEdit3 pickers show the wait
                ' message until the new page's BS_SQL DataSet is stored there.
                LayoutControlItem10.Tag = Nothing

                Dim sSql As String = ""
                ' Quotes in the UI_ID are doubled so the value stays inside the SQL string
                ' literal.
                sSql = "select BS_SQL from TNB_SQL where BS_UID='" & dialog1.TreeList1.FocusedNode.GetValue("UI_ID").ToString.Replace("'", "''") & "'"
                '查询数据
                Dim backDo As New DatabaseBackDo
                backDo.mType = "single_sql_frmWorkFlowCondition_03"
                backDo.mForm = Me
                backDo.mSql = sSql
                backDo.startRunBGSearch()
            End If
        Catch ex As Exception
            modFunction.ShowError(ex)
        End Try
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Try
            ' The field list comes from the chosen page's BS_SQL DataSet. Until it has been
            ' loaded, the user is told to try again.
            If LayoutControlItem10.Tag Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", 64 + 0, "系统提示")
            Else
                Dim tmpDataTable As DataTable = LayoutControlItem10.Tag.Tables(0)
                Dim fRow As DataRow = tmpDataTable.Rows(0)
                Dim sSql As String = fRow("BS_SQL").ToString
                ' When BS_SQL holds "|", only the first segment is used, and within it the text
                ' after the second colon. For example "A:B:SELECT X FROM T|more" gives "SELECT X
                ' FROM T".
                If sSql.IndexOf("|") > -1 Then
                    sSql = sSql.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
                Else
                    sSql = sSql.ToUpper
                End If
                ' This calls the DataTableDowith version, not the shared function in this class.
                ' It returns "field|type", or an empty string if the dialog is cancelled.
                Dim strReturn As String = DataTableDowith.getSqlTableFields(sSql, "请选择", Me, "sql", "字段名", "字段类别")
                ' A cancelled pick returns no "|", so the current text is left unchanged.
                If strReturn.IndexOf("|") > -1 Then
                    ButtonEdit2.Text = strReturn.Split("|".ToCharArray)(0)
                End If
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "ComboBoxEdit2_Click")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the columns of a query in a picker dialog and returns "value1|value2" from the focused
    ''' row of the dialog's grid, or an empty string on cancel or error.
    ''' </summary>
    Public Shared Function getSqlTableFields(ByVal sSql As String, ByVal sTitle As String, ByVal sForm As System.Windows.Forms.Form, ByVal sType As String, ByVal sField1 As String, ByVal sField2 As String) As String
        getSqlTableFields = ""
        Try
            Dim tmpSql As String = sSql
            ' The search tokens are upper case, so callers upper-case sSql first. Any query that
            ' is not an EXEC is cut at its first WHERE and given " WHERE 1<>1", which returns no
            ' rows but keeps the columns. For example "SELECT A FROM T WHERE X=1" becomes "SELECT
            ' A FROM T  WHERE 1<>1".
            If tmpSql.IndexOf("exec ".ToUpper) = -1 Then
                If tmpSql.IndexOf("where ".ToUpper) > -1 Then
                    tmpSql = Strings.Left(tmpSql, tmpSql.IndexOf("where ".ToUpper)) & " where 1<>1".ToUpper
                Else
                    tmpSql = tmpSql & " where 1<>1".ToUpper
                End If
            End If
            ' The $G_YEAR placeholder is filled with the current four-digit year before the dialog
            ' runs the query.
            tmpSql = tmpSql.Replace("$g_year".ToUpper, Format(Now, "yyyy"))
            tmpSql = tmpSql.ToUpper
            Dim dialog1 As New frmDataGridDialog
            dialog1.mQuery = ""
            dialog1.Text = sTitle
            dialog1.Bar3.Visible = False
            dialog1.mForm = sForm
            dialog1.mType = sType
            dialog1.ShowInTaskbar = False
            dialog1.FormBorderStyle = FormBorderStyle.SizableToolWindow
            dialog1.getData(tmpSql)
            dialog1.ShowDialog()
            If dialog1.mOK Then
                ' The trailing "|" is always added on OK, so callers can tell a pick from a cancel
                ' even when the second value is empty.
                getSqlTableFields = dialog1.dataview1.GetFocusedRowCellValue(sField1).ToString & "|"
                If sField2 <> "" Then getSqlTableFields = getSqlTableFields & dialog1.dataview1.GetFocusedRowCellValue(sField2).ToString
            End If
        Catch ex As Exception
            modFunction.ShowError(ex)
        End Try
    End Function

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit3.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same flow as ButtonEdit2_ButtonClick, but the picked field name goes into ButtonEdit3.
    ''' </summary>
    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
        Try
            If LayoutControlItem10.Tag Is Nothing Then
                MsgBox("还没有获得页面数据，请稍后再试！", 64 + 0, "系统提示")
            Else
                Dim tmpDataTable As DataTable = LayoutControlItem10.Tag.Tables(0)
                Dim fRow As DataRow = tmpDataTable.Rows(0)
                Dim sSql As String = fRow("BS_SQL").ToString
                If sSql.IndexOf("|") > -1 Then
                    sSql = sSql.ToUpper.Split("|".ToCharArray)(0).Split(":".ToCharArray)(2)
                Else
                    sSql = sSql.ToUpper
                End If
                Dim strReturn As String = DataTableDowith.getSqlTableFields(sSql, "请选择", Me, "sql", "字段名", "字段类别")
                If strReturn.IndexOf("|") > -1 Then
                    ButtonEdit3.Text = strReturn.Split("|".ToCharArray)(0)
                End If
            End If
        Catch ex As Exception
            modFunction.ShowError(ex, "TextEdit9_ButtonClick")
        End Try
    End Sub

    Private Sub ComboBoxEdit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit2.SelectedIndexChanged
        Try
            With ComboBoxEdit2
                ' For any data type other than the popup choice, the page and field pickers are
                ' cleared, so the WC_OP columns are saved empty.
                Select Case .SelectedIndex
                    Case 2 '弹出窗选择
                    Case Else
                        ButtonEdit1.Tag = ""
                        ButtonEdit1.Text = ""
                        ButtonEdit2.Text = ""
                        ButtonEdit3.Text = ""
                End Select
            End With
        Catch ex As Exception

        End Try
    End Sub
End Class
