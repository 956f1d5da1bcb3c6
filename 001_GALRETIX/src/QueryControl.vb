' Builds a query panel from configuration rows and turns what the user enters into a SQL filter
' for the main data form. getData sends a TNB_QUERY lookup for mUIID to a background worker.
' getQueryConntrols takes the resulting DataSet and adds one layout item and editor per row,
' placed in rows of four. Each layout item keeps its configuration DataRow in Tag, and its
' editor's name ends in the same index. getQuerySql matches each filled editor back to that row by
' the index and emits one " and ..." clause per editor. SimpleButton1_Click passes the clauses to
' mfrmMainData.showData_01, and SimpleButton2_Click_1 empties the editors.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraLayout
Imports DevExpress.Utils

Imports System.Data.OleDb

''' <summary>
''' UserControl whose editors are created at run time from TNB_QUERY rows, so the designer holds
''' only the group and the two buttons.
''' </summary>
Public Class QueryControl
    ''' <summary>
    ''' Main data form that runs the search. It must be set before SimpleButton1 is clicked, because
    ''' its showData_01 and mDsData_01 are used directly.
    ''' </summary>
    Public mfrmMainData As [frmMainData] = Nothing
    ''' <summary>
    ''' Key used to select this panel's configuration rows in TNB_QUERY. It is quoted into the SQL
    ''' in getData.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Reference handed to the background job as its mObject. It must be set before getData is
    ''' called.
    ''' </summary>
    Public mQueryControl As QueryControl = Nothing

    ''' <summary>
    ''' Starts loading this panel's configuration. The method returns as soon as the background
    ''' search has started, not when the data is ready.
    ''' </summary>
    Public Sub getData()
        Dim sql As String = ""

        ' Single quotes in mUIID are doubled so the value stays one SQL literal. Rows come back
        ' ordered by BQ_INDEX, and that order sets the on-screen order and the control indexes.
        sql = "select * from TNB_QUERY where BQ_UIID='" & Replace(mUIID, "'", "''") & "' order by BQ_INDEX"

        Dim DatabaseBackDo As New DatabaseBackDo
        ' The type string tags the job so the background runner can tell this lookup apart from
        ' other jobs it handles.
        DatabaseBackDo.mType = "single_sql_QueryControl_01"
        DatabaseBackDo.mObject = mQueryControl
        DatabaseBackDo.mSql = sql
        DatabaseBackDo.startRunBGSearch()

    End Sub
    ''' <summary>
    ''' Rebuilds the editors from a TNB_QUERY result. Each row becomes a layout item named XX_T_n
    ''' and an editor named XX_C_n, where XX is TB, OW, DT or CB and n is the row's position in the
    ''' table. All other methods in this class find a row's configuration by that n.
    ''' </summary>
    Public Sub getQueryConntrols(ds As DataSet)

        ' Position of the current row in the table. It grows for every row, including rows with an
        ' unknown control type, so the n in each name always equals the row position.
        Dim iCount As Integer = 0
        Dim sql As String = ""
        ' Counts completed rows of four editors.
        Dim istep As Integer = 0

        ' Existing items are removed first, so a second call replaces the panel instead of adding
        ' to it. A null DataSet therefore leaves the panel empty.
        LayoutControlGroup.Clear()

        If ds IsNot Nothing Then
            ' When no query is configured for this UIID, the user gets a notice and the panel
            ' stays empty.
            If ds.Tables(0).Rows.Count = 0 Then
                MsgBox("没有配置查询！", MsgBoxStyle.Information, "系统提示")
                Exit Sub
            End If
            Dim dr As DataRow
            dr = ds.Tables(0).Rows(0)

            ' First and second items of the current visual row. Later items in that row are moved
            ' relative to them.
            Dim tmpLCI1 As DevExpress.XtraLayout.LayoutControlItem = Nothing
            Dim tmpLCI2 As DevExpress.XtraLayout.LayoutControlItem = Nothing
            ' Slot (1 to 4) that the next editor takes in its visual row. Only recognised control
            ' types advance it, so an unknown type leaves no gap in the layout.
            Dim itemp As Integer = 1
            For Each dr In ds.Tables(0).Rows

                ' Each of the four branches below repeats the same placement logic and differs
                ' only in the editor it creates and the name prefix it uses.
                Select Case dr("BQ_CONTROL_TYPE").ToString
                    Case "TextBox"
                        Dim tmpLCI As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                        tmpLCI.Text = dr("BQ_LANG_GB").ToString
                        ' The configuration row is kept on the layout item. getQuerySql and
                        ' Button_Click read BQ_FIELD, BQ_COMPARE and the BQ_OPEN_* settings back
                        ' from this Tag.
                        tmpLCI.Tag = dr
                        tmpLCI.Name = "TB_T_" & iCount.ToString
                        Dim tmpTextEdit As New DevExpress.XtraEditors.TextEdit
                        tmpTextEdit.Name = "TB_C_" & iCount.ToString
                        tmpLCI.Control = tmpTextEdit
                        ' Slot 1 starts a new row. Slot 2 goes right of slot 1, slot 3 is inserted
                        ' right of slot 1, and slot 4 goes right of slot 2. After slot 4 the
                        ' counter is set to 0 and then incremented, so the fifth editor starts the
                        ' next row in slot 1.
                        Select Case itemp
                            Case 1
                                tmpLCI1 = tmpLCI
                            Case 2
                                tmpLCI.Move(tmpLCI1, DevExpress.XtraLayout.Utils.InsertType.Right)
                                tmpLCI2 = tmpLCI
                            Case 3
                                tmpLCI.Move(tmpLCI1, DevExpress.XtraLayout.Utils.InsertType.Right)
                            Case 4
                                tmpLCI.Move(tmpLCI2, DevExpress.XtraLayout.Utils.InsertType.Right)
                                tmpLCI1 = Nothing
                                tmpLCI2 = Nothing
                                ' Reset to 0 rather than 1 because the shared increment after this
                                ' Select raises it to 1.
                                itemp = 0
                                istep = istep + 1
                        End Select
                        itemp = itemp + 1
                    Case "OpenWindow"
                        Dim tmpLCI As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                        tmpLCI.Text = dr("BQ_LANG_GB").ToString
                        tmpLCI.Tag = dr
                        tmpLCI.Name = "OW_T_" & iCount.ToString
                        Dim tmpButtonEdit As New DevExpress.XtraEditors.ButtonEdit
                        ' The text part is hidden, so a value can only be chosen through the
                        ' button's picker dialog. The button edit's Tag holds the chosen key and
                        ' its Text holds the display value.
                        tmpButtonEdit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
                        tmpButtonEdit.Name = "OW_C_" & iCount.ToString
                        ' Every button click goes to Button_Click, which finds this row's
                        ' configuration from the index in the editor's name.
                        AddHandler tmpButtonEdit.ButtonClick, AddressOf Button_Click
                        tmpLCI.Control = tmpButtonEdit
                        Select Case itemp
                            Case 1
                                tmpLCI1 = tmpLCI
                            Case 2
                                tmpLCI.Move(tmpLCI1, DevExpress.XtraLayout.Utils.InsertType.Right)
                                tmpLCI2 = tmpLCI
                            Case 3
                                tmpLCI.Move(tmpLCI1, DevExpress.XtraLayout.Utils.InsertType.Right)
                            Case 4
                                tmpLCI.Move(tmpLCI2, DevExpress.XtraLayout.Utils.InsertType.Right)
                                tmpLCI1 = Nothing
                                tmpLCI2 = Nothing
                                itemp = 0
                                istep = istep + 1
                        End Select
                        itemp = itemp + 1
                    Case "DateTime"
                        Dim tmpLCI As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                        tmpLCI.Text = dr("BQ_LANG_GB").ToString
                        tmpLCI.Tag = dr
                        tmpLCI.Name = "DT_T_" & iCount.ToString
                        Dim tmpDateEdit As New DevExpress.XtraEditors.DateEdit
                        tmpDateEdit.Name = "DT_C_" & iCount.ToString
                        ' The date editor starts blank. getQuerySql skips controls with empty
                        ' Text, so an unused date adds no condition.
                        tmpDateEdit.Text = ""
                        tmpLCI.Control = tmpDateEdit
                        Select Case itemp
                            Case 1
                                tmpLCI1 = tmpLCI
                            Case 2
                                tmpLCI.Move(tmpLCI1, DevExpress.XtraLayout.Utils.InsertType.Right)
                                tmpLCI2 = tmpLCI
                            Case 3
                                tmpLCI.Move(tmpLCI1, DevExpress.XtraLayout.Utils.InsertType.Right)
                            Case 4
                                tmpLCI.Move(tmpLCI2, DevExpress.XtraLayout.Utils.InsertType.Right)
                                tmpLCI1 = Nothing
                                tmpLCI2 = Nothing
                                itemp = 0
                                istep = istep + 1
                        End Select
                        itemp = itemp + 1
                    Case "CheckBox"
                        Dim tmpLCI As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                        ' The caption is shown by the check box itself, so the layout label gets
                        ' only a space.
                        tmpLCI.Text = " "
                        tmpLCI.Tag = dr
                        tmpLCI.Name = "CB_T_" & iCount.ToString
                        Dim tmpCheckEditTmp As New DevExpress.XtraEditors.CheckEdit
                        tmpCheckEditTmp.Name = "CB_C_" & iCount.ToString
                        ' Starts checked. getQuerySql tests the check box's Text, which is its
                        ' caption, not its state, so a check box with a caption always adds a
                        ' condition: Y when checked, N when not.
                        tmpCheckEditTmp.Checked = True
                        tmpCheckEditTmp.Text = dr("BQ_LANG_GB").ToString
                        tmpLCI.Control = tmpCheckEditTmp
                        Select Case itemp
                            Case 1
                                tmpLCI1 = tmpLCI
                            Case 2
                                tmpLCI.Move(tmpLCI1, DevExpress.XtraLayout.Utils.InsertType.Right)
                                tmpLCI2 = tmpLCI
                            Case 3
                                tmpLCI.Move(tmpLCI1, DevExpress.XtraLayout.Utils.InsertType.Right)
                            Case 4
                                tmpLCI.Move(tmpLCI2, DevExpress.XtraLayout.Utils.InsertType.Right)
                                tmpLCI1 = Nothing
                                tmpLCI2 = Nothing
                                itemp = 0
                                istep = istep + 1
                        End Select
                        itemp = itemp + 1
                End Select
                ' Advanced outside the Select so the index keeps matching the row position even
                ' for skipped types.
                iCount = iCount + 1
            Next

        Else

        End If

    End Sub
    ''' <summary>
    ''' Opens the picker dialog for an OpenWindow editor and stores the chosen key in the editor's
    ''' Tag and the display value in its Text.
    ''' </summary>
    Private Sub Button_Click(ByVal [sender] As [Object], ByVal e As EventArgs)
        Try
            Dim [edit] As ButtonEdit = TryCast([sender], ButtonEdit)
            ' The index is the third part of the editor name. For example, "OW_C_5" splits into
            ' "OW", "C" and "5", so the configuration is looked up on layout item "OW_T_5".
            Dim sName As String = [edit].Name.Split("_".ToCharArray)(2)
            Dim dr As DataRow = Nothing
            ' The search walks nested groups and stops at the first layout item with the matching
            ' name. Its Tag is the configuration DataRow.
            For Each LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                For Each LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem In LayoutControlGroup1.Items
                    If LayoutControlItem1.Name = "OW_T_" & sName Then
                        dr = LayoutControlItem1.Tag
                        Exit For
                    End If
                Next
                If dr IsNot Nothing Then Exit For
            Next
            ' A new main data form serves as the picker. BQ_OPEN_UIID chooses which screen it
            ' loads, and the "new_value" open type is passed to it.
            Dim frm As New GALRETIX.frmMainData
            frm.Text = "选取数据"
            frm.mUIID = dr("BQ_OPEN_UIID").ToString
            frm.mOpenType = "new_value"
            ' BQ_OPEN_SIZE is "width,height". For example, "800,600" gives a width of 800 and a
            ' height of 600. A value without a comma keeps the form's default size.
            If dr("BQ_OPEN_SIZE").ToString.IndexOf(",") > -1 Then
                frm.Width = dr("BQ_OPEN_SIZE").ToString.Split(",".ToCharArray)(0)
                frm.Height = dr("BQ_OPEN_SIZE").ToString.Split(",".ToCharArray)(1)
            End If
            frm.mBooDialog = True
            frm.ShowDialog()
            ' Values are taken only when the picker reports OK. Cancelling leaves the editor's Tag
            ' and Text unchanged.
            If frm.mBooOK Then
                ' The picker shows either a grid or a tree, and the focused record is read from
                ' whichever one is active.
                If frm.mBooTree = False Then
                    ' BQ_OPEN_FIELD_VALUE and BQ_OPEN_FIELD_NAME are field names. getLangName
                    ' turns them into the column names used by the picker's grid, looked up
                    ' through the picker's second data table.
                    [edit].Tag = frm.dataview1.GetFocusedRowCellValue(getLangName(frm.mDsData_01.Tables(1), dr("BQ_OPEN_FIELD_VALUE").ToString)).ToString
                    [edit].Text = frm.dataview1.GetFocusedRowCellValue(getLangName(frm.mDsData_01.Tables(1), dr("BQ_OPEN_FIELD_NAME").ToString)).ToString
                Else
                    ' For a tree, GetValue gives the raw key for Tag and GetDisplayText gives the
                    ' shown text for Text.
                    [edit].Tag = frm.TreeList1.FocusedNode.GetValue(getLangName(frm.mDsData_01.Tables(1), dr("BQ_OPEN_FIELD_VALUE").ToString)).ToString
                    [edit].Text = frm.TreeList1.FocusedNode.GetDisplayText(getLangName(frm.mDsData_01.Tables(1), dr("BQ_OPEN_FIELD_NAME").ToString))
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Pressing Enter (character 13) runs the same search as the search button.
    ''' </summary>
    Private Sub Enter_Click(ByVal sender As Object, ByVal e As Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = ChrW(13) Then
                SimpleButton1_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Tree-only picker handler. It opens the picker with settings read from dr and copies the
    ''' focused node's value into Tag and its display text into Text.
    ''' </summary>
    Private Sub Text_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim [edit] As TextEdit = TryCast(sender, TextEdit)
            ' The editor name with "UIOW" removed is kept in sName.
            Dim sName As String = [edit].Name.Replace("UIOW", "")
            Dim dr As DataRow = Nothing
            Dim frm As New GALRETIX.frmMainData
            frm.Text = "选取数据"
            frm.mUIID = dr("BQ_OPEN_UIID").ToString
            frm.mOpenType = "new_value"
            If dr("BQ_OPEN_SIZE").ToString.IndexOf(",") > -1 Then
                frm.Width = dr("BQ_OPEN_SIZE").ToString.Split(",".ToCharArray)(0)
                frm.Height = dr("BQ_OPEN_SIZE").ToString.Split(",".ToCharArray)(1)
            End If
            frm.mBooDialog = True
            frm.ShowDialog()
            If frm.mBooOK Then
                [edit].Tag = frm.TreeList1.FocusedNode.GetValue(getLangName(frm.mDsData_01.Tables(1), dr("BQ_OPEN_FIELD_VALUE").ToString)).ToString
                [edit].Text = frm.TreeList1.FocusedNode.GetDisplayText(getLangName(frm.mDsData_01.Tables(1), dr("BQ_OPEN_FIELD_NAME").ToString))
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Maps a field name to the grid or tree column name, using the metadata table whose rows pair
    ''' BF_NAME with BF_LANG_GB.
    ''' </summary>
    Private Function getLangName(ByVal dt As DataTable, ByVal sFiled As String) As String
        Dim sTmp As String = ""
        Try
            ' Only the first matching row is used. If no row matches, indexing [0] throws, the
            ' error is shown, and "" is returned.
            sTmp = dt.Select("BF_NAME='" & sFiled & "'")(0).Item("BF_LANG_GB").ToString
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
        Return sTmp
    End Function
    ''' <summary>
    ''' Formats a typed value for a numeric comparison. Text that parses as a decimal under the
    ''' invariant culture is emitted bare. For example, "12" gives "12" and "1e3" gives "1000".
    ''' Anything else is wrapped in quotes, so "abc" gives " 'abc' ".
    ''' </summary>
    Private Function getNumberSql(ByVal sValue As String) As String
        Dim dValue As Decimal
        ' The invariant culture makes "." the decimal separator whatever the machine's regional
        ' settings, and it keeps the output free of group separators that would break the SQL.
        If Decimal.TryParse(sValue, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, dValue) Then
            Return dValue.ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        Return " '" + sValue + "' "
    End Function
    ''' <summary>
    ''' Creates a right-aligned, fixed-size label named "UILB" plus i, attaches dr as its Tag, and
    ''' adds it to the given TableLayoutPanel. When booBold is "N" (in any case), an asterisk is
    ''' appended to the text.
    ''' </summary>
    Private Function make_Label(ByVal i As Integer, ByVal Name As String, ByVal dr As DataRow, ByVal Type As String, ByVal TP As System.Windows.Forms.TableLayoutPanel, Optional ByVal booBold As String = "Y", Optional ByVal strColor As String = "") As DevExpress.XtraEditors.LabelControl
        Dim LabelTmp As DevExpress.XtraEditors.LabelControl = New DevExpress.XtraEditors.LabelControl
        LabelTmp.Name = "UILB" & i.ToString
        LabelTmp.Tag = dr
        If booBold.ToUpper = "N" Then
            LabelTmp.Text = (Name + "*")
        Else
            LabelTmp.Text = (Name)
        End If
        LabelTmp.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelTmp.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        TP.Controls.Add(LabelTmp)
        Return LabelTmp
    End Function
    ''' <summary>
    ''' Builds the WHERE fragment from the editors. Each filled editor adds one clause, and each
    ''' clause starts with " and ". Column, operator and value form come from its configuration row.
    ''' An empty result means nothing was entered.
    ''' </summary>
    Private Function getQuerySql() As String
        Dim strSql As String = ""
        Try
            ' Controls whose Text is empty are skipped, so blank text boxes, blank dates and
            ' unpicked OpenWindow editors add nothing.
            For Each c As Control In LayoutControlGroup.Controls
                If c.Name <> "" And c.Text <> "" Then
                    ' The prefix (TB, OW, CB or DT) chooses how the value is read, and the third
                    ' part is the row index used to find the configuration.
                    Dim TypeTmp As String() = c.Name.Split("_".ToCharArray)
                    Select Case TypeTmp(0)
                        Case "TB"
                            Dim bOK As Boolean = False
                            For Each LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem In LayoutControlGroup1.Items
                                    If LayoutControlItem1.Name = "TB_T_" & TypeTmp(2) Then
                                        Dim dr As DataRow = LayoutControlItem1.Tag
                                        ' A text box uses its trimmed text, with single quotes
                                        ' doubled so it stays inside the literal.
                                        Dim sValue As String = Replace(c.Text.Trim, "'", "''")
                                        If dr IsNot Nothing Then
                                            ' BQ_FIELD_TYPE chooses how the value is quoted and
                                            ' BQ_COMPARE is inserted as written, so the
                                            ' configuration must hold a valid column name and SQL
                                            ' operator.
                                            Select Case dr("BQ_FIELD_TYPE").ToString
                                                Case "String"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like"
                                                            ' For example, field NAME, operator "like" and text
                                                            ' O'Neil give " and (NAME like '%O''Neil%') ", which
                                                            ' matches the text anywhere in the value.
                                                            strSql += " and (" + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%') "
                                                        Case "not like"
                                                            ' The "is null" alternative keeps rows whose column
                                                            ' is NULL, since NOT LIKE on NULL is not true in SQL
                                                            ' and would drop those rows.
                                                            strSql += " and (" + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' or " + dr("BQ_FIELD").ToString + " is null ) "
                                                        Case "in", "not in"
                                                            ' The whole entered text becomes a single quoted
                                                            ' literal inside the parentheses. A comma in the
                                                            ' text stays part of that one value.
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                                ' For numeric columns an ordinary comparison goes
                                                ' through getNumberSql. For example, field QTY,
                                                ' operator ">=" and text "12" give " and QTY >=12".
                                                Case "Int32", "Int16", "Decimal"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + getNumberSql(sValue)
                                                    End Select
                                                ' Date and other column types are compared as quoted
                                                ' text, so the database has to accept the string
                                                ' form the user typed.
                                                Case "DateTime"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                                Case Else
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                            End Select
                                        End If
                                        ' Once the matching layout item is found, both loops stop,
                                        ' so each editor adds at most one clause.
                                        bOK = True
                                        Exit For
                                    End If
                                Next
                                If bOK Then
                                    Exit For
                                End If
                            Next
                        Case "OW"
                            Dim bOK As Boolean = False
                            For Each LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem In LayoutControlGroup1.Items
                                    If LayoutControlItem1.Name = "OW_T_" & TypeTmp(2) Then
                                        Dim dr As DataRow = LayoutControlItem1.Tag
                                        ' An OpenWindow editor filters on the key stored in Tag by
                                        ' Button_Click, not on the displayed text.
                                        Dim sValue As String = Replace(c.Tag.ToString, "'", "''")
                                        If dr IsNot Nothing Then
                                            Select Case dr("BQ_FIELD_TYPE").ToString
                                                Case "String"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like"
                                                            strSql += " and (" + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%') "
                                                        Case "not like"
                                                            strSql += " and (" + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' or " + dr("BQ_FIELD").ToString + " is null ) "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                                Case "Int32", "Int16", "Decimal"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + getNumberSql(sValue)
                                                    End Select
                                                Case "DateTime"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                                Case Else
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                            End Select
                                        End If
                                        bOK = True
                                        Exit For
                                    End If
                                Next
                                If bOK Then
                                    Exit For
                                End If
                            Next
                        ' A check box becomes Y or N from its checked state and is compared under
                        ' the same rules as text.
                        Case "CB"
                            Dim bOK As Boolean = False
                            For Each LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem In LayoutControlGroup1.Items
                                    If LayoutControlItem1.Name = "CB_T_" & TypeTmp(2) Then
                                        Dim dr As DataRow = LayoutControlItem1.Tag
                                        ' The control is used directly as a CheckEdit because its
                                        ' CB prefix was given only to check edits.
                                        Dim checkEdit1 As DevExpress.XtraEditors.CheckEdit = c
                                        Dim sValue As String = ""
                                        If checkEdit1.Checked = True Then
                                            sValue = "Y"
                                        Else
                                            sValue = "N"
                                        End If
                                        If dr IsNot Nothing Then
                                            Select Case dr("BQ_FIELD_TYPE").ToString
                                                Case "String"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like"
                                                            strSql += " and (" + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%') "
                                                        Case "not like"
                                                            strSql += " and (" + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' or " + dr("BQ_FIELD").ToString + " is null ) "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                                Case "Int32", "Int16", "Decimal"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + sValue
                                                    End Select
                                                Case "DateTime"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                                Case Else
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                            End Select
                                        End If
                                        bOK = True
                                        Exit For
                                    End If
                                Next
                                If bOK Then
                                    Exit For
                                End If
                            Next
                        ' A date editor is filtered on its displayed text, trimmed and with quotes
                        ' doubled.
                        Case "DT"
                            Dim bOK As Boolean = False

                            For Each LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem In LayoutControlGroup1.Items
                                    If LayoutControlItem1.Name = "DT_T_" & TypeTmp(2) Then
                                        Dim dr As DataRow = LayoutControlItem1.Tag
                                        Dim dateEdit1 As DevExpress.XtraEditors.DateEdit = c
                                        Dim sValue As String = Replace(dateEdit1.Text.Trim, "'", "''")
                                        If dr IsNot Nothing Then
                                            Select Case dr("BQ_FIELD_TYPE").ToString
                                                Case "String"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like"
                                                            strSql += " and (" + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%') "
                                                        Case "not like"
                                                            strSql += " and (" + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' or " + dr("BQ_FIELD").ToString + " is null ) "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                                Case "Int32", "Int16", "Decimal"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + getNumberSql(sValue)
                                                    End Select
                                                Case "DateTime"
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                                Case Else
                                                    Select Case dr("BQ_COMPARE").ToString
                                                        Case "like", "not like"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '%" + sValue + "%' "
                                                        Case "in", "not in"
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " ('" + sValue + "') "
                                                        Case Else
                                                            strSql += " and " + dr("BQ_FIELD").ToString + " " + dr("BQ_COMPARE").ToString + " '" + sValue + "' "
                                                    End Select
                                            End Select
                                        End If
                                        bOK = True
                                        Exit For
                                    End If
                                Next
                                If bOK Then
                                    Exit For
                                End If
                            Next
                    End Select
                End If
            Next
        Catch ex As Exception

        End Try
        ' Only outer spaces are trimmed, so a non-empty result still begins with "and". If an
        ' exception occurs, the clauses built before it are returned.
        Return strSql.Trim
    End Function
    ''' <summary>
    ''' Runs the search on the main data form, but only when at least one condition was built. The
    ''' form's current DataSet is passed along with the clauses.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim sSql As String = getQuerySql()
            If sSql <> "" Then
                mfrmMainData.showData_01(mfrmMainData.mDsData_01, sSql, "", False)
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub

    ''' <summary>
    ''' Empties every named editor: it clears the picked keys in Tag and the Text. Check boxes keep
    ''' their checked state, but their captions are cleared, so they add no condition until the
    ''' panel is rebuilt.
    ''' </summary>
    Private Sub SimpleButton2_Click_1(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try
            For Each c As Control In LayoutControlGroup.Controls
                If c.Name <> "" Then
                    c.Tag = ""
                    c.Text = ""
                End If
            Next
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
End Class
