' Builds a SQL Server table from field names picked in the spreadsheet of the main design form.
' The table name comes from TextEdit1, and field names come from TextEdit3 as a
' semicolon-separated list. Each listed name becomes a row in a DataTable kept in DataGrid1.Tag,
' with the type from ComboBoxEdit1 and the length from TextEdit4. Pressing SimpleButton3 first
' checks INFORMATION_SCHEMA for an existing "T_EX_" table, then runs one CREATE TABLE statement
' with bracket-quoted names. mfrmMainExcelDesign must be assigned before the cell-picking buttons
' are used.
Imports DBBase
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Public Class CreateTable
    ''' <summary>
    ''' The host form whose active worksheet selection the two button handlers read; while it is
    ''' Nothing, they throw and ShowError reports it.
    ''' </summary>
    Public mfrmMainExcelDesign As GALRETIX.frmMainExcelDesign = Nothing

    Private Sub TextEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextEdit3.ButtonClick
        Try
            Me.TextEdit3.Text = ""
            Dim cell As DevExpress.Spreadsheet.Cell
            ' Each non-blank selected cell is cleaned of asterisks and ASCII and full-width
            ' colons, then appended with a ";" separator; for example, cells "Name:" and "*Qty"
            ' give "Name;Qty;".
            For Each cell In mfrmMainExcelDesign.SpreadsheetControl1.ActiveWorksheet.Selection
                If cell.Value IsNot Nothing Then
                    If cell.Value.ToString.Trim <> "" Then
                        Me.TextEdit3.Text += cell.Value.ToString.Replace("*", "").Replace(":", "").Replace("：", "").Trim & ";"
                    End If
                End If
            Next
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' 创建表
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton3.Click
        Try
            ' Both the key column name and the table name are required, and a failed check exits
            ' before any SQL is run.
            If ValidationData.ValidateEmpty(Me.DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, Me.TextEdit2, Me.TextEdit2.Text, True) = False Then Exit Sub
            If ValidationData.ValidateEmpty(Me.DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, Me.TextEdit1, Me.TextEdit1.Text, True) = False Then Exit Sub
            ' Single quotes are doubled so the name stays inside the string literal, and the same
            ' "T_EX_" prefix is applied here and in the CREATE statement.
            Dim strSql As String = "SELECT TABLE_NAME,TABLE_TYPE FROM INFORMATION_SCHEMA.TABLES where TABLE_NAME='" & "T_EX_" & Me.TextEdit1.Text.Trim.Replace("'", "''") & "'"
            Dim myDS As DataSet = AppDB.getDataSet(sysParams, strSql, Nothing)
            If myDS.Tables(0).Rows.Count > 0 Then
                MsgBox(Me.TextEdit1.Text.Trim & " 该表已经存在，请更换表名后再试！", MsgBoxStyle.Information, "系统提示")
                Me.TextEdit1.Focus()
                Exit Sub
            End If

            Dim strSql2 As String = ""
            ' The key column from TextEdit2 and the bill ID column from TextEdit5 always come
            ' first, both varchar(50).
            strSql2 = QuoteName(Me.TextEdit2.Text.Trim) & " varchar(50) primary key ,"
            strSql2 += QuoteName(Me.TextEdit5.Text.Trim) & " varchar(50) default('') not null,"
            ' Each grid row adds one column chosen by its 字段类型 text, and a row with any other type
            ' text adds none.
            For i As Integer = 0 To Me.dataview1.RowCount - 1
                Dim strValue As String = (Me.dataview1.GetRowCellValue(i, "字段类型")).ToString
                Select Case strValue
                    Case "字符串"
                        strSql2 += QuoteName((Me.dataview1.GetRowCellValue(i, "字段名")).ToString) & " varchar(50) default('') not null,"
                    Case "整数"
                        strSql2 += QuoteName((Me.dataview1.GetRowCellValue(i, "字段名")).ToString) & " smallint default(0) not null,"
                    Case "小数"
                        strSql2 += QuoteName((Me.dataview1.GetRowCellValue(i, "字段名")).ToString) & " numeric(18,2) default(0.00) not null,"
                    Case "日期"
                        strSql2 += QuoteName((Me.dataview1.GetRowCellValue(i, "字段名")).ToString) & " datetime default(getdate()) not null,"
                End Select
            Next
            clearLastDouHao(strSql2)
            ' For example, table name "Order" with key "Ord_ID" gives: create table [T_EX_Order]
            ' ([Ord_ID] varchar(50) primary key ,...).
            strSql2 = "create table " & QuoteName("T_EX_" & Me.TextEdit1.Text.Trim) & " (" & strSql2 & ")"
            ' The DDL runs through getDataSet, and any database error, such as a duplicate column
            ' name, goes to ShowError.
            AppDB.getDataSet(sysParams, strSql2, Nothing)
            MsgBox("创建完成！", MsgBoxStyle.Information, "系统提示")
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps a name in brackets and doubles any closing bracket, so "a]b" becomes "[a]]b]".
    ''' </summary>
    Private Shared Function QuoteName(ByVal name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Double-clicking a row cell opens frmInput prefilled with the focused value, and the cell is
    ''' updated only when the dialog sets booOK.
    ''' </summary>
    Private Sub dataview1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles dataview1.DoubleClick
        Try
            Dim currentView As GridView = CType(sender, GridView)
            Dim pt As Point = currentView.GridControl.PointToClient(Control.MousePosition)
            Dim info As GridHitInfo = currentView.CalcHitInfo(pt)
            If info.InRow OrElse info.InRowCell Then
                Dim colInfo As String
                If info.Column Is Nothing Then
                    colInfo = "N/A"
                Else
                    colInfo = info.Column.GetCaption
                    Dim vFrmInput As New frmInput(Me.dataview1.GetFocusedRowCellValue(colInfo).ToString, "请输入" & colInfo & "：", False, False)
                    vFrmInput.ShowDialog()
                    If vFrmInput.booOK Then Me.dataview1.SetFocusedRowCellValue(colInfo, vFrmInput.mValue)
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton2.Click
        Try
            If ValidationData.ValidateEmpty(Me.DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, Me.TextEdit3, Me.TextEdit3.Text, True) = False Then Exit Sub
            ' Blank items, such as the one left after a trailing ";", are skipped.
            Dim strzf() As String = Me.TextEdit3.Text.Trim.Split(";".ToCharArray)
            For Each item In strzf
                If item.Trim <> "" Then
                    Dim strkey() As String = {"字段名", "字段类型", "字段长度"}
                    Dim strvalue() As String = {item, Me.ComboBoxEdit1.Text, Me.TextEdit4.Text.Trim}
                    ' The table in Tag is passed in and the result stored back, then rebound so
                    ' the grid shows the new row.
                    Me.DataGrid1.Tag = DataTableDowith.getTableSingle(Me.DataGrid1.Tag, strkey, strvalue)
                    Me.DataGrid1.DataSource = Me.DataGrid1.Tag
                End If
            Next
            Me.TextEdit3.Text = ""
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Dim dt As DataTable = Me.DataGrid1.Tag
            ' Finds rows whose 字段名 matches the focused row, with quotes doubled for the filter
            ' expression, and removes only the first match.
            dt.Rows.Remove(dt.Select("字段名='" & (Me.dataview1.GetFocusedRowCellValue("字段名")).ToString.Replace("'", "''") & "'")(0))
            Me.DataGrid1.Tag = dt
            Me.DataGrid1.DataSource = dt
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextEdit1.ButtonClick
        Try
            Dim cell As DevExpress.Spreadsheet.Cell
            For Each cell In mfrmMainExcelDesign.SpreadsheetControl1.ActiveWorksheet.Selection
                If cell.Value IsNot Nothing Then
                    If cell.Value.ToString.Trim <> "" Then
                        ' Only the first non-blank selected cell is used, cleaned the same way as
                        ' the field list.
                        Me.TextEdit1.Text = cell.Value.ToString.Replace("*", "").Replace(":", "").Replace("：", "").Trim
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub TextEdit1_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles TextEdit1.EditValueChanged
        Try
            ' Key column names derive from the first three characters of the table name, so
            ' "Order" gives "Ord_ID" and "Ord_BILL_ID", and a shorter name is used whole.
            Me.TextEdit2.Text = Strings.Left(Me.TextEdit1.Text.Trim, 3) & "_ID"
            Me.TextEdit5.Text = Strings.Left(Me.TextEdit1.Text.Trim, 3) & "_BILL_ID"
        Catch ex As Exception
        End Try
    End Sub

End Class
