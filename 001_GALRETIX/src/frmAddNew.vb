' Builds a data-entry dialog at run time from configuration rows, then either saves a record or
' returns a filter condition. getData fetches the field definitions for mUIID, from TNB_QUERY when
' mType is "query" and from TNB_NEW otherwise. getNewConntrols turns each definition row into a
' DevExpress layout item plus an editor. The two are paired by name: a prefix (TB, CE, OW, DT,
' CB), then _T_ for the caption item or _C_ for the editor, then a shared index. The caption
' item's Tag holds the definition row. Button_Click fills picker fields from a frmMainData dialog,
' and getModifyData preloads an existing record in edit mode. SimpleButton1_Click validates the
' input, writes through DBBase.AppDB and refreshes the owner, or in query mode returns
' getQuerySql's condition.
Imports System.Linq
Imports DBBase
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout

''' <summary>
''' The public fields configure the dialog and are read from Load onward. The outcome is reported in
''' two places. mBooOK tells whether the dialog completed its work. In query mode, SimpleButton1.Tag
''' holds the condition that was built. All private state below lives for one opening of the form
''' and carries over between repeated saves in add mode.
''' </summary>
Public Class frmAddNew
    ''' <summary>
    ''' Owning data screen. In edit mode its focused grid row or tree node supplies the key of the
    ''' record to edit, and its GridControl1.Tag DataSet supplies the record's values. After a save,
    ''' the first row of its mDsData_01.Tables(0) provides the BS_NEW_SQL post-save statement. In
    ''' add mode it also receives the new keys and is told to reload.
    ''' </summary>
    Public mfrmMainData As GALRETIX.frmMainData = Nothing
    Public mfrmMainDiagram As frmMainDiagram = Nothing
    Public mfrmReportView As frmReportView = Nothing
    ''' <summary>
    ''' Key of the screen whose field definitions are loaded. getData doubles any single quotes in
    ''' it before placing it inside the SQL literal, so a value containing a quote still selects the
    ''' intended rows.
    ''' </summary>
    Public mUIID As String = ""
    ''' <summary>
    ''' Counts the saves made while this dialog is open. Add mode leaves the form open after each
    ''' save, so the status label shows the running total. For example, the third successful save
    ''' reports 3. It is incremented even in edit mode, but there the dialog closes right
    ''' afterwards.
    ''' </summary>
    Dim mIAdd As Integer = 0
    ''' <summary>
    ''' Becomes True in three cases: the query condition was built, a record was added, or an edit
    ''' was saved. Cancelling never sets it. Once one add has succeeded it stays True for the rest
    ''' of the session, even if the user then cancels.
    ''' </summary>
    Public mBooOK As Boolean = False
    ''' <summary>
    ''' Edit mode changes four things. getNewConntrols skips auto-numbering and then calls
    ''' getModifyData to load the focused record. The uniqueness check on save is skipped. The save
    ''' uses UpdateData with the key kept in SimpleButton1.Tag instead of AddNew with a fresh GUID.
    ''' </summary>
    Public mModify As Boolean = False
    ''' <summary>
    ''' "query" switches every step to the TNB_QUERY rows and their BQ_ columns, and makes the OK
    ''' button return a condition instead of saving. Any other value means add or edit against
    ''' TNB_NEW and its BN_ columns. The value must stay the same between getData and the later
    ''' steps, because each step reads the column prefix that matches it.
    ''' </summary>
    Public mType As String = ""
    ''' <summary>
    ''' When False, the Load handler does not call getData. The definitions then have to reach
    ''' getNewConntrols some other way.
    ''' </summary>
    Public mRefresh As Boolean = True
    ''' <summary>
    ''' Semicolon-separated field|value pairs, written into the new row after every editor has been
    ''' copied. They therefore override anything the user entered. Entries without a | are ignored.
    ''' For example, STATUS|A;KIND|2 sets STATUS to A and KIND to 2 on every saved row, including
    ''' rows copied for multi-select fields.
    ''' </summary>
    Public mFixValues As String = ""
    ''' <summary>
    ''' Semicolon-separated field|key|text triples that prefill TextBox and OpenWindow editors. The
    ''' third part becomes the visible text and the second becomes the Tag, which for pickers is the
    ''' value that gets saved. Every entry that contains a | must have all three parts. The first
    ''' entry for a field wins.
    ''' </summary>
    Public mDefaultValues As String = ""
    ''' <summary>
    ''' Semicolon-separated field|filter pairs. When a picker is opened, the filter paired with that
    ''' picker's field is appended unchanged to the end of the query handed to frmMainData. Only the
    ''' first matching entry is used.
    ''' </summary>
    Public mDefaultQuerys As String = ""
    ''' <summary>
    ''' Alternative owner, used by getModifyData when mfrmMainData is Nothing. Its focused row and
    ''' its GridControl1.Tag data supply the record to edit. It takes no part in the refresh after a
    ''' save.
    ''' </summary>
    Public mUiData As GALRETIX.UiData = Nothing
    ''' <summary>
    ''' Key of the record last written: the new GUID after an add, or the edited record's key after
    ''' an edit. It is substituted for the $ID$ token in picker queries and in the owner's post-save
    ''' statement.
    ''' </summary>
    Dim mNewID As String = ""
    ''' <summary>
    ''' Before each save this receives the key column name from the first definition row. In add
    ''' mode it is then handed to mfrmMainData.mColorID just before the owner reloads.
    ''' </summary>
    Dim mColorID As String = "" 'frmMainData增加的颜色ID
    ''' <summary>
    ''' Every key generated for saved rows is appended with a trailing semicolon. The whole string
    ''' goes to mfrmMainData.mColorIDs on refresh. This form does not reset it between saves, so it
    ''' grows over a session of repeated adds.
    ''' </summary>
    Dim mColorIDs As String = "" '多行新增数据的时候，一起产生的ID串

    ''' <summary>
    ''' Selects the definition rows for mUIID in display order and hands the SQL to DatabaseBackDo
    ''' to run in the background. Because of this, the form can appear before the data arrives. The
    ''' rows come from the table whose column prefix (BQ_ or BN_) matches the branch that
    ''' getNewConntrols later takes for the same mType.
    ''' </summary>
    Public Sub getData()
        Dim sSql As String = ""
        Select Case mType
            Case "query"
                ' The rows come back ordered by the index column, and that order decides the order
                ' in which controls are created and laid out on the form.
                sSql = "select * from TNB_QUERY where BQ_UIID='" & Replace(mUIID, "'", "''") & "' order by BQ_INDEX"
            Case Else
                sSql = "select * from TNB_NEW where BN_UIID='" & Replace(mUIID, "'", "''") & "' order by BN_INDEX"
        End Select
        ' The background runner is identified by this type string together with this form.
        ' DatabaseBackDo decides what happens with the result.
        Dim searchBackDo As New DatabaseBackDo
        searchBackDo.mType = "single_sql_frmMainNew_01"
        searchBackDo.mForm = Me
        searchBackDo.mSql = sSql
        searchBackDo.startRunBGSearch()

    End Sub
    ''' <summary>
    ''' Builds one layout item and one editor per definition row, placing two per line unless a row
    ''' asks for a full line. Every later method finds a field's settings the same way. It splits
    ''' the editor's name on _ to get the index, then looks up the caption item with that index. In
    ''' the add/edit branch the editor's ToolTipTitle holds the database field name, and that is the
    ''' key used for $field$ token substitution. A Nothing DataSet builds nothing. An empty one
    ''' closes the form.
    ''' </summary>
    Public Sub getNewConntrols(ds As DataSet)
        Dim Idx As Integer = 0
        Dim sFirstContorlName As String = ""
        ' The whole definition DataSet is kept on the group's Tag. Saving and getModifyData read
        ' Rows(0) from it to learn the target table and the key column, so every row is expected
        ' to describe the same table.
        LayoutControlGroup1.Tag = ds
        Dim yPos As Integer = 1
        If Not ds Is Nothing Then
            If ds.Tables(0).Rows.Count > 0 Then
                Select Case mType
                    Case "query"
                        ' item holds the first control of a line that still has room for a second
                        ' one. ItemRow counts the lines started, and that count drives the height
                        ' calculation after the loop.
                        Dim item As DevExpress.XtraLayout.LayoutControlItem = Nothing
                        Dim ItemRow As Integer = 0
                        Dim dr As DataRow = ds.Tables(0).Rows(0)
                        For Each dr In ds.Tables(0).Rows
                            ' Idx grows for every definition row, including rows whose control
                            ' type is not recognised. Names therefore stay unique even when some
                            ' numbers have no control.
                            Idx = Idx + 1
                            Select Case dr("BQ_CONTROL_TYPE").ToString()
                                Case "FixedValue"
                                    Select Case dr("BN_FIX_TYPE").ToString()
                                        Case "0", "1"
                                            Dim item1 As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                            item1.Text = dr("BN_LANG_GB").ToString() & "："
                                            item1.Tag = dr
                                            item1.Name = "TB_T_" & Idx.ToString()
                                            Dim textTemp1 As New DevExpress.XtraEditors.TextEdit
                                            textTemp1.Name = "TB_C_" & Idx.ToString()
                                            item1.Control = textTemp1
                                            ' A newly created TextEdit has empty text, so a
                                            ' smallint field starts at 0 here.
                                            If textTemp1.Text.Trim() = "" Then
                                                Select Case dr("BN_FIELD_TYPE").ToString()
                                                    Case "smallint"
                                                        textTemp1.Text = "0"
                                                End Select
                                            End If
                                            ' BN_MAX_LENGTH = Y gives the item a whole line. The
                                            ' open line is abandoned and a new one is counted, so
                                            ' the next control starts fresh below it.
                                            If dr("BN_MAX_LENGTH").ToString() = "Y" Then
                                                item1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                                item = Nothing
                                                ItemRow = ItemRow + 1
                                            Else
                                                If item Is Nothing Then
                                                    item = item1
                                                    ItemRow = ItemRow + 1
                                                Else
                                                    ' Move with InsertType.Right places this item beside
                                                    ' the open one. Clearing item closes the line, so
                                                    ' the following control starts a new one.
                                                    item1.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                                    item = Nothing
                                                End If
                                            End If

                                            ' Type 1 values are hidden from view, but the item has
                                            ' already taken part in the line pairing above.
                                            If dr("BN_FIX_TYPE").ToString() = "1" Then
                                                item1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                            End If

                                        Case "2", "3"
                                            Dim ce As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                            ce.Text = dr("BN_LANG_GB").ToString() & "："
                                            ce.Tag = dr
                                            ce.Name = "CE_T_" & Idx.ToString()
                                            Dim cell As New DevExpress.XtraEditors.ComboBoxEdit
                                            cell.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                                            cell.Name = "CE_C_" & Idx.ToString()
                                            ce.Control = cell
                                            If dr("BN_FIX_VALUE").ToString() <> "" Then
                                                ' The options are split on line feeds and blank
                                                ' entries are skipped. The first option is then
                                                ' preselected so the field starts with a value.
                                                Dim svs() As String = dr("BN_FIX_VALUE").ToString().Split(Chr(10))
                                                For Each sv As String In svs
                                                    If sv <> "" Then
                                                        cell.Properties.Items.Add(sv)
                                                    End If
                                                Next
                                                cell.SelectedIndex = 0
                                            End If
                                            If dr("BN_MAX_LENGTH").ToString() = "Y" Then
                                                ce.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                                item = Nothing
                                                ItemRow = ItemRow + 1
                                            Else
                                                If item Is Nothing Then
                                                    item = ce
                                                    ItemRow = ItemRow + 1
                                                Else
                                                    ce.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                                    item = Nothing
                                                End If
                                            End If
                                    End Select
                                ' The compare rule for query fields sits in BQ_COMPARE on the
                                ' caption item's Tag. getQuerySql reads it when OK is pressed.
                                Case "TextBox"
                                    Dim item1 As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                    item1.Text = dr("BQ_LANG_GB").ToString() & "："
                                    item1.Tag = dr
                                    item1.Name = "TB_T_" & Idx.ToString()
                                    Dim textTemp1 As New DevExpress.XtraEditors.TextEdit
                                    textTemp1.Name = "TB_C_" & Idx.ToString()
                                    item1.Control = textTemp1
                                    If textTemp1.Text.Trim() = "" Then
                                        Select Case dr("BQ_FIELD_TYPE").ToString()
                                            Case "smallint"
                                                textTemp1.Text = "0"
                                        End Select
                                    End If
                                    If item Is Nothing Then
                                        item = item1
                                        ItemRow = ItemRow + 1
                                    Else
                                        item1.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                        item = Nothing
                                    End If
                                ' Clicking anywhere on this read-only editor opens the picker. The
                                ' chosen key goes to Tag and the shown name to Text. getQuerySql
                                ' filters on the Tag.
                                Case "OpenWindow"
                                    Dim ow As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                    ow.Text = dr("BQ_LANG_GB").ToString() & "："
                                    ow.Tag = dr
                                    ow.Name = "OW_T_" & Idx.ToString()
                                    Dim textTemp2 As New DevExpress.XtraEditors.ButtonEdit
                                    textTemp2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                                    textTemp2.Name = "OW_C_" & Idx.ToString()
                                    ' Query pickers react to a click on the editor body itself and
                                    ' get no Clear button, unlike the add/edit pickers, which use
                                    ' ButtonClick.
                                    AddHandler textTemp2.Click, AddressOf Button_Click
                                    ow.Control = textTemp2
                                    If item Is Nothing Then
                                        item = ow
                                        ItemRow = ItemRow + 1
                                    Else
                                        ow.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                        item = Nothing
                                    End If
                                Case "DateTime"
                                    Dim item1 As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                    item1.Text = dr("BQ_LANG_GB").ToString() & "："
                                    item1.Tag = dr
                                    item1.Name = "DT_T_" & Idx.ToString()
                                    Dim dateTemp1 As New DevExpress.XtraEditors.DateEdit
                                    ' An empty EditValue leaves the date blank, so the field
                                    ' contributes to the query only after the user picks a date.
                                    dateTemp1.EditValue = ""
                                    dateTemp1.Name = "DT_C_" & Idx.ToString()
                                    item1.Control = dateTemp1

                                    If item Is Nothing Then
                                        item = item1
                                        ItemRow = ItemRow + 1
                                    Else
                                        item1.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                        item = Nothing
                                    End If
                                ' The check box starts checked and getQuerySql turns it into Y or
                                ' N. Its Text is the caption set here, so it passes the
                                ' non-empty-text test and adds a condition on every query.
                                Case "CheckBox"
                                    Dim lyc As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                    ' The caption item shows only a blank, and the label is placed
                                    ' on the check box itself, next to the tick.
                                    lyc.Text = " "
                                    lyc.Tag = dr
                                    lyc.Name = "CB_T_" & Idx.ToString()
                                    Dim ch1 As New DevExpress.XtraEditors.CheckEdit
                                    ch1.Name = "CB_C_" & Idx.ToString()
                                    ch1.Checked = True
                                    ch1.Text = dr("BQ_LANG_GB").ToString() & "："
                                    lyc.Control = ch1

                                    If item Is Nothing Then
                                        item = lyc
                                        ItemRow = ItemRow + 1
                                    Else
                                        lyc.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                        item = Nothing
                                    End If
                            End Select
                        Next
                        ' Each line after the first adds 1.2 times the height of TextEdit1 to the
                        ' form, with the result converted to an integer height.
                        Me.Height = Me.Height + (ItemRow - 1) * TextEdit1.Height * 1.2
                    Case Else
                        Dim item As DevExpress.XtraLayout.LayoutControlItem = Nothing
                        Dim ItemRow As Integer = 0
                        Dim dr As DataRow = ds.Tables(0).Rows(0)
                        For Each dr In ds.Tables(0).Rows
                            Idx = Idx + 1
                            Select Case dr("BN_CONTROL_TYPE").ToString()
                                ' Auto-numbered text. In add mode the next number is the current
                                ' row count of the target table plus one, formatted with the
                                ' pattern in BN_FIX_VALUE. In edit mode nothing is computed, and
                                ' getModifyData later fills in the stored value.
                                Case "AutoNoText"
                                    Dim sFixValue As String = ""
                                    Dim sNextText As String = ""
                                    If Not mModify Then
                                        ' The row count is read synchronously with
                                        ' DBBase.AppDB.getDataSet, unlike the background load of
                                        ' the definitions, so building the form waits for it.
                                        Dim sSql As String = "select count(*) from " & dr("BN_OBJECT_TABLE").ToString()
                                        Dim ds1 As DataSet = DBBase.AppDB.getDataSet(sysParams, sSql)
                                        sFixValue = dr("BN_FIX_VALUE").ToString()

                                        Dim sc As String = ""

                                        ' The text after the last $ is the number format, and the
                                        ' text before it is the prefix. For A$yyyy$0000 with 41
                                        ' rows, the format is 0000 and the editor shows A, the
                                        ' current year, then 0042. Without any $, the whole value
                                        ' is the format. An empty value yields format 0 and a bare
                                        ' number such as 42.
                                        If sFixValue.IndexOf("$") > -1 Then
                                            sc = Microsoft.VisualBasic.Right(sFixValue, sFixValue.Length - sFixValue.LastIndexOf("$") - 1)
                                        Else
                                            sc = sFixValue
                                        End If
                                        ' Every occurrence of the format text is removed from the
                                        ' pattern, leaving the prefix with its date tokens. An
                                        ' empty format is first turned into 0 and the pattern is
                                        ' left as it is.
                                        If sc = "" Then sc = "0" Else sFixValue = sFixValue.Replace(sc, "")
                                        ' The date tokens are filled from the current clock:
                                        ' $yyyy$ gives the year, $mm$ the two-digit month and $dd$
                                        ' the day. A leftover $$ also becomes the day. The order
                                        ' matters, because the longer tokens must be consumed
                                        ' before $$ is searched.
                                        sFixValue = sFixValue.Replace("$yyyy$", Format(Now, "yyyy"))
                                        sFixValue = sFixValue.Replace("$mm$", Format(Now, "MM"))
                                        sFixValue = sFixValue.Replace("$dd$", Format(Now, "dd"))
                                        sFixValue = sFixValue.Replace("$$", Format(Now, "dd"))
                                        ' The tooltip stores prefix|number|format, for example
                                        ' prefix|42|0000. After a save, the reset step reads it to
                                        ' produce the next number, 43, without querying the table
                                        ' again. The number is computed only once here, when the
                                        ' form is built.
                                        sNextText = sFixValue & "|" & (CInt(ds1.Tables(0).Rows(0)(0).ToString()) + 1).ToString() & "|" & sc

                                        ' Format applies the custom numeric format, so 0000 pads
                                        ' 42 to 0042, while a format of 0 leaves it as 42.
                                        sFixValue = sFixValue & Format(CInt(ds1.Tables(0).Rows(0)(0).ToString()) + 1, sc)
                                    End If
                                    Dim item1 As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                    ' A required field (BN_EMPTY = N) gets an asterisk after its
                                    ' caption. The emptiness check itself runs in
                                    ' SimpleButton1_Click, and only for TextBox, OpenWindow and
                                    ' DateTime fields.
                                    If dr("BN_EMPTY").ToString() = "N" Then
                                        item1.Text = dr("BN_LANG_GB").ToString() & "：" & "*"
                                    Else
                                        item1.Text = dr("BN_LANG_GB").ToString() & "："
                                    End If
                                    item1.Tag = dr
                                    item1.Name = "TB_T_" & Idx.ToString()
                                    Dim textTemp1 As New DevExpress.XtraEditors.TextEdit
                                    textTemp1.Name = "TB_C_" & Idx.ToString()
                                    textTemp1.Text = sFixValue
                                    ' Tag and ToolTipTitle both start as the field name.
                                    ' ToolTipTitle is the one that later token lookups compare
                                    ' against. Tag may be replaced, for example by a picker key.
                                    textTemp1.Tag = dr("BN_FIELD").ToString
                                    textTemp1.ToolTipTitle = dr("BN_FIELD").ToString
                                    textTemp1.ToolTip = sNextText
                                    item1.Control = textTemp1
                                    ' An empty smallint field shows 0 so that a number gets
                                    ' written. This applies when no auto number was computed, as
                                    ' in edit mode, and getModifyData then overwrites it.
                                    If textTemp1.Text.Trim() = "" Then
                                        Select Case dr("BN_FIELD_TYPE").ToString()
                                            Case "smallint"
                                                textTemp1.Text = "0"
                                        End Select
                                    End If
                                    ' A full-line control closes the open line and counts a new
                                    ' one. Otherwise the control either opens a line (counted) or
                                    ' fills the right half of the open line (not counted).
                                    If dr("BN_MAX_LENGTH").ToString() = "Y" Then
                                        item1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                        item = Nothing
                                        ItemRow = ItemRow + 1
                                    Else
                                        If item Is Nothing Then
                                            item = item1
                                            ItemRow = ItemRow + 1
                                        Else
                                            item1.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                            item = Nothing
                                        End If
                                    End If

                                Case "FixedValue"
                                    Select Case dr("BN_FIX_TYPE").ToString()
                                        Case "0", "1"
                                            Dim item1 As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                            If dr("BN_EMPTY").ToString() = "N" Then
                                                item1.Text = dr("BN_LANG_GB").ToString() & "：" & "*"
                                            Else
                                                item1.Text = dr("BN_LANG_GB").ToString() & "："
                                            End If
                                            item1.Tag = dr
                                            item1.Name = "TB_T_" & Idx.ToString()
                                            Dim textTemp1 As New DevExpress.XtraEditors.TextEdit
                                            textTemp1.Name = "TB_C_" & Idx.ToString()
                                            ' The shown value is resolved through
                                            ' modFunction.getGlobalValue. The editor is disabled
                                            ' so the user cannot change it. It is still saved,
                                            ' because the save loop reads every TB_ editor whether
                                            ' enabled or not.
                                            textTemp1.Text = modFunction.getGlobalValue(dr("BN_FIX_VALUE").ToString(), "")
                                            textTemp1.Tag = dr("BN_FIELD").ToString
                                            textTemp1.ToolTipTitle = dr("BN_FIELD").ToString
                                            textTemp1.Enabled = False
                                            item1.Control = textTemp1
                                            If textTemp1.Text.Trim() = "" Then
                                                Select Case dr("BN_FIELD_TYPE").ToString()
                                                    Case "smallint"
                                                        textTemp1.Text = "0"
                                                End Select
                                            End If
                                            If dr("BN_MAX_LENGTH").ToString() = "Y" Then
                                                item1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                                item = Nothing
                                                ItemRow = ItemRow + 1
                                            Else
                                                If item Is Nothing Then
                                                    item = item1
                                                    ItemRow = ItemRow + 1
                                                Else
                                                    item1.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                                    item = Nothing
                                                End If
                                            End If

                                            ' Type 1 hides the line but keeps the editor in
                                            ' LayoutControlGroup.Controls, so its value is still
                                            ' saved and still found by token lookups. It also
                                            ' still occupied a slot in the line pairing.
                                            If dr("BN_FIX_TYPE").ToString() = "1" Then
                                                item1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                            End If

                                        ' Types 2 and 3 offer a fixed list. On save, type 2 stores
                                        ' the chosen text and type 3 stores its zero-based
                                        ' position, and getModifyData reverses this when editing.
                                        Case "2", "3"
                                            Dim ce As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                            If dr("BN_EMPTY").ToString() = "N" Then
                                                ce.Text = dr("BN_LANG_GB").ToString() & "：" & "*"
                                            Else
                                                ce.Text = dr("BN_LANG_GB").ToString() & "："
                                            End If
                                            ce.Tag = dr
                                            ce.Name = "CE_T_" & Idx.ToString()
                                            Dim cell As New DevExpress.XtraEditors.ComboBoxEdit
                                            cell.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                                            cell.Name = "CE_C_" & Idx.ToString()
                                            cell.Tag = dr("BN_FIELD").ToString
                                            cell.ToolTipTitle = dr("BN_FIELD").ToString
                                            ce.Control = cell
                                            If dr("BN_FIX_VALUE").ToString() <> "" Then
                                                ' The options are one per line. Carriage returns are
                                                ' stripped, surrounding blanks trimmed and empty
                                                ' lines dropped. So Low, CRLF, High gives two items,
                                                ' and for a type 3 field choosing High saves 1.
                                                Dim svs() As String = dr("BN_FIX_VALUE").ToString().Split(Chr(10))
                                                For Each sv As String In svs
                                                    sv = sv.Replace(Chr(13), "").Trim()
                                                    If sv <> "" Then
                                                        cell.Properties.Items.Add(sv)
                                                    End If
                                                Next
                                                ' The first option is preselected, so the list
                                                ' starts with a value rather than an empty choice.
                                                cell.SelectedIndex = 0
                                            End If
                                            If dr("BN_MAX_LENGTH").ToString() = "Y" Then
                                                ce.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                                item = Nothing
                                                ItemRow = ItemRow + 1
                                            Else
                                                If item Is Nothing Then
                                                    item = ce
                                                    ItemRow = ItemRow + 1
                                                Else
                                                    ce.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                                    item = Nothing
                                                End If
                                            End If
                                    End Select
                                ' Plain text entry. A matching mDefaultValues entry may replace
                                ' both the visible text and the Tag, while ToolTipTitle keeps the
                                ' field name.
                                Case "TextBox"
                                    Dim item1 As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                    If dr("BN_EMPTY").ToString() = "N" Then
                                        item1.Text = dr("BN_LANG_GB").ToString() & "：" & "*"
                                    Else
                                        item1.Text = dr("BN_LANG_GB").ToString() & "："
                                    End If
                                    item1.Tag = dr
                                    item1.Name = "TB_T_" & Idx.ToString()
                                    Dim textTemp1 As New DevExpress.XtraEditors.TextEdit
                                    textTemp1.Name = "TB_C_" & Idx.ToString()
                                    textTemp1.Tag = dr("BN_FIELD").ToString
                                    textTemp1.ToolTipTitle = dr("BN_FIELD").ToString
                                    item1.Control = textTemp1
                                    If textTemp1.Text.Trim() = "" Then
                                        Select Case dr("BN_FIELD_TYPE").ToString()
                                            Case "smallint"
                                                textTemp1.Text = "0"
                                        End Select
                                    End If
                                    ' Entries are checked in order, and the first whose field part
                                    ' equals BN_FIELD is applied. Entries without a | are skipped.
                                    If mDefaultValues <> "" Then
                                        Dim svs() As String = mDefaultValues.Split(";")
                                        For Each sv As String In svs
                                            If sv.Contains("|") Then
                                                Dim csv() As String = sv.Split("|")
                                                If csv(0) = dr("BN_FIELD").ToString() Then
                                                    ' The third part is shown and the second becomes
                                                    ' Tag. For an entry field|K01|Sales, the box shows
                                                    ' Sales and its Tag holds K01.
                                                    textTemp1.Text = csv(2)
                                                    textTemp1.Tag = csv(1)
                                                    Exit For
                                                End If
                                            End If
                                        Next
                                    End If
                                    If dr("BN_MAX_LENGTH").ToString() = "Y" Then
                                        item1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                        item = Nothing
                                        ItemRow = ItemRow + 1
                                    Else
                                        If item Is Nothing Then
                                            item = item1
                                            ItemRow = ItemRow + 1
                                        Else
                                            item1.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                            item = Nothing
                                        End If
                                    End If
                                ' Picker field. The text is read-only and there is an extra Clear
                                ' button. Text holds the display name. Tag holds the stored key,
                                ' or for multi-select fields a semicolon-joined list of keys.
                                Case "OpenWindow"
                                    Dim ow As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                    If dr("BN_EMPTY").ToString() = "N" Then
                                        ow.Text = dr("BN_LANG_GB").ToString() & "：" & "*"
                                    Else
                                        ow.Text = dr("BN_LANG_GB").ToString() & "："
                                    End If
                                    ow.Tag = dr
                                    ow.Name = "OW_T_" & Idx.ToString()
                                    Dim textTemp2 As New DevExpress.XtraEditors.ButtonEdit
                                    textTemp2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
                                    textTemp2.Name = "OW_C_" & Idx.ToString()
                                    textTemp2.Tag = dr("BN_FIELD").ToString
                                    textTemp2.ToolTipTitle = dr("BN_FIELD").ToString
                                    ' The Clear button is recognised by its Kind in
                                    ' MulButton_Click. The editor's default button opens the
                                    ' picker.
                                    textTemp2.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear))
                                    AddHandler textTemp2.ButtonClick, AddressOf MulButton_Click
                                    ow.Control = textTemp2

                                    ' A default here presets the shown name and the saved key
                                    ' together, so an untouched preset picker saves the second
                                    ' part of the entry.
                                    If mDefaultValues <> "" Then
                                        Dim svs() As String = mDefaultValues.Split(";")
                                        For Each sv As String In svs
                                            If sv.Contains("|") Then
                                                Dim csv() As String = sv.Split("|")
                                                If csv(0) = dr("BN_FIELD").ToString() Then
                                                    textTemp2.Text = csv(2)
                                                    textTemp2.Tag = csv(1)
                                                    Exit For
                                                End If
                                            End If
                                        Next
                                    End If
                                    If dr("BN_MAX_LENGTH").ToString() = "Y" Then
                                        ow.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                        item = Nothing
                                        ItemRow = ItemRow + 1
                                    Else
                                        If item Is Nothing Then
                                            item = ow
                                            ItemRow = ItemRow + 1
                                        Else
                                            ow.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                            item = Nothing
                                        End If
                                    End If

                                Case "DateTime"
                                    Dim item1 As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                    If dr("BN_EMPTY").ToString() = "N" Then
                                        item1.Text = dr("BN_LANG_GB").ToString() & "：" & "*"
                                    Else
                                        item1.Text = dr("BN_LANG_GB").ToString() & "："
                                    End If
                                    item1.Tag = dr
                                    item1.Name = "DT_T_" & Idx.ToString()
                                    ' Dates are saved and compared as the editor's text, so the
                                    ' value written follows the editor's display format.
                                    Dim dateTemp1 As New DevExpress.XtraEditors.DateEdit
                                    dateTemp1.Name = "DT_C_" & Idx.ToString()
                                    ' The date starts blank, so a required date has to be picked
                                    ' before the save check passes.
                                    dateTemp1.EditValue = ""
                                    dateTemp1.Tag = dr("BN_FIELD").ToString
                                    dateTemp1.ToolTipTitle = dr("BN_FIELD").ToString
                                    item1.Control = dateTemp1
                                    If dr("BN_MAX_LENGTH").ToString() = "Y" Then
                                        item1.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                        item = Nothing
                                        ItemRow = ItemRow + 1
                                    Else
                                        If item Is Nothing Then
                                            item = item1
                                            ItemRow = ItemRow + 1
                                        Else
                                            item1.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                            item = Nothing
                                        End If
                                    End If
                                ' Check boxes start checked and are saved as Y or N through
                                ' getBooleanToYN. They get no emptiness or uniqueness check.
                                Case "CheckBox"
                                    Dim lyc As DevExpress.XtraLayout.LayoutControlItem = LayoutControlGroup.AddItem()
                                    lyc.Text = " "
                                    lyc.Tag = dr
                                    lyc.Name = "CB_T_" & Idx.ToString()
                                    Dim ch1 As New DevExpress.XtraEditors.CheckEdit
                                    ch1.Name = "CB_C_" & Idx.ToString()
                                    ch1.Checked = True
                                    ch1.Text = dr("BN_LANG_GB").ToString()
                                    ch1.ToolTipTitle = dr("BN_FIELD").ToString
                                    lyc.Control = ch1
                                    If dr("BN_MAX_LENGTH").ToString() = "Y" Then
                                        lyc.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                                        item = Nothing
                                        ItemRow = ItemRow + 1
                                    Else
                                        If item Is Nothing Then
                                            item = lyc
                                            ItemRow = ItemRow + 1
                                        Else
                                            lyc.Move(item, DevExpress.XtraLayout.Utils.InsertType.Right)
                                            item = Nothing
                                        End If
                                    End If
                            End Select
                        Next
                        ' This uses the same growth rule as the query branch. For example, 5
                        ' half-width fields give ItemRow 3, so a TextEdit1 20 pixels high adds 2 ×
                        ' 20 × 1.2 = 48 pixels. If no row had a known type, ItemRow is 0 and the
                        ' form shrinks by one line.
                        Me.Height = Me.Height + (ItemRow - 1) * TextEdit1.Height * 1.2
                        ' The record is loaded only after every editor exists, because
                        ' getModifyData finds the editors by name.
                        If mModify Then
                            getModifyData()
                        End If
                End Select
            Else
                ' With no definition rows there is nothing to show, so the dialog closes.
                Me.Close()
            End If
        Else
        End If
        ' The panel is hidden once building ends, including when ds is Nothing.
        progressPanelMain.Visible = False
    End Sub
    Private Sub Enter_Click(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

        Try
            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the buttons of add/edit picker fields. Clear empties both the name and the stored
    ''' key, so the next save writes an empty value and token lookups see an empty key. Any other
    ''' button opens the picker.
    ''' </summary>
    Private Sub MulButton_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Select Case e.Button.Kind
                Case ButtonPredefines.Clear
                    Dim btn As ButtonEdit = sender
                    btn.Tag = ""
                    btn.Text = ""
                Case Else
                    ' Button_Click never reads its event argument, so Nothing is passed.
                    Button_Click(sender, Nothing)
            End Select
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmMainData as a modal picker for the clicked field and writes the choice back: keys
    ''' go to Tag and names to Text. The two branches do the same work and differ only in reading
    ''' BQ_ or BN_ columns. The picker's query is the field's open query with $name$ tokens filled
    ''' from the other editors, followed by any mDefaultQuerys filter. Errors are shown through
    ''' ShowError and leave the field unchanged.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Select Case mType
                Case "query"
                    Dim btn As ButtonEdit = sender
                    ' A name such as OW_C_4 splits into OW, C and 4. The caption item OW_T_4
                    ' carries the definition row for this editor.
                    Dim idx As String = btn.Name.Split("_")(2)
                    Dim drNew As DataRow = Nothing
                    ' The inner Exit For leaves only the item loop, so the check after it is what
                    ' stops the group loop once the row is found.
                    For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                        For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                            If lyc.Name = "OW_T_" & idx Then
                                drNew = lyc.Tag
                                Exit For
                            End If
                        Next
                        If Not drNew Is Nothing Then Exit For
                    Next
                    ' A new frmMainData is created for each click and configured through its
                    ' public fields before ShowDialog.
                    Dim myfrmMainData1 As New frmMainData
                    myfrmMainData1.Text = "选取数据"
                    ' Multi-select comes from the field's Y/N flag. The same flag decides below
                    ' how the result is read.
                    myfrmMainData1.mMul = getBooleanFromYN(drNew("BQ_OPEN_MUL_SELECT").ToString())
                    myfrmMainData1.mUIID = drNew("BQ_OPEN_UIID").ToString()
                    Dim sFilter As String = ""
                    ' Only the first mDefaultQuerys entry for this field is used.
                    If mDefaultQuerys <> "" Then
                        Dim svs() As String = mDefaultQuerys.Split(";")
                        For Each sv As String In svs
                            If sv.Contains("|") Then
                                Dim csv() As String = sv.Split("|")
                                If csv(0) = drNew("BQ_FIELD").ToString() Then
                                    sFilter = csv(1)
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    Dim strQuery As String = drNew("BQ_OPEN_QUERY").ToString()
                    ' The query's $name$ tokens are filled with the same rules as in the add/edit
                    ' branch.
                    If drNew("BQ_OPEN_QUERY").ToString().Contains("$") Then
                        Try
                            Dim i As Integer = 0
                            ' Each pass fills one $name$ token. The loop stops after 21 passes, so
                            ' a stray $ that is never consumed cannot keep it running.
                            Do While strQuery.IndexOf("$") > -1
                                Dim c As String = getMidStringTrue(strQuery, "$", "$")
                                Dim v As String = ""
                                If c <> "" Then
                                    If c = "ID" Then
                                        v = mNewID
                                    Else
                                        For Each Item As Control In LayoutControlGroup.Controls
                                            If Not Item.Tag Is Nothing Then
                                                If Item.Name.Contains("TB_C_") Then
                                                    Dim textTemp As DevExpress.XtraEditors.TextEdit = Item
                                                    If textTemp.ToolTipTitle.ToString() = c Then
                                                        v = Item.Text
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("OW_C_") Then
                                                    Dim bt As DevExpress.XtraEditors.ButtonEdit = Item
                                                    If bt.ToolTipTitle.ToString() = c Then
                                                        v = Item.Tag.ToString()
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("DT_C_") Then
                                                    Dim dateTemp As DevExpress.XtraEditors.DateEdit = Item
                                                    If dateTemp.ToolTipTitle.ToString() = c Then
                                                        v = Item.Text
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("CB_C_") Then
                                                    Dim ck As DevExpress.XtraEditors.CheckEdit = Item
                                                    If ck.ToolTipTitle.ToString() = c Then
                                                        v = getBooleanToYN(ck.Checked)
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("CE_C_") Then
                                                    Dim ce As DevExpress.XtraEditors.ComboBoxEdit = Item
                                                    If ce.ToolTipTitle.ToString() = c Then
                                                        v = ce.SelectedIndex.ToString()
                                                        Exit For
                                                    End If
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                                strQuery = strQuery.Replace("$" & c & "$", v)
                                i = i + 1
                                If i > 20 Then Exit Do
                            Loop
                        Catch ex As Exception

                        End Try
                    End If
                    ' The filter is appended directly after the filled query with no separator, so
                    ' it needs its own leading space or keyword.
                    myfrmMainData1.mQuery = strQuery & sFilter
                    myfrmMainData1.mOpenType = "new_value"
                    ' A size such as 800,600 sets the width to 800 and the height to 600. Without
                    ' a comma, the picker keeps its own size.
                    If drNew("BQ_OPEN_SIZE").ToString().IndexOf(",") > -1 Then
                        myfrmMainData1.Width = drNew("BQ_OPEN_SIZE").ToString().Split(",")(0)
                        myfrmMainData1.Height = drNew("BQ_OPEN_SIZE").ToString().Split(",")(1)
                    End If
                    myfrmMainData1.mBooDialog = True
                    myfrmMainData1.ShowDialog()
                    ' Nothing changes unless the picker reports a confirmed choice through mBooOK.
                    If myfrmMainData1.mBooOK Then
                        If drNew("BQ_OPEN_MUL_SELECT").ToString() = "Y" Then
                            ' The selected rows come back as handles, and their cells are read
                            ' from the columns whose captions getLangName maps from the configured
                            ' field names.
                            Dim lstGetRows As List(Of Integer) = myfrmMainData1.dataview1.GetSelectedRows().ToList()
                            If lstGetRows.Count > 0 Then
                                Dim sCaption As String = getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BQ_OPEN_FIELD_VALUE").ToString()).ToString()
                                Dim sValue As String = getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BQ_OPEN_FIELD_NAME").ToString()).ToString()
                                ' Distinct is applied to each list on its own. lstTexts holds the
                                ' values from the BQ_OPEN_FIELD_VALUE column and ends up in Tag.
                                ' lstValues holds the BQ_OPEN_FIELD_NAME values and ends up in
                                ' Text.
                                Dim lstTexts As List(Of String) = lstGetRows.Select(Function(x) myfrmMainData1.dataview1.GetRowCellValue(x, sCaption).ToString()).Distinct().ToList()
                                Dim lstValues As List(Of String) = lstGetRows.Select(Function(x) myfrmMainData1.dataview1.GetRowCellValue(x, sValue).ToString()).Distinct().ToList()
                                Dim sText As String = ""
                                Dim sValue1 As String = ""
                                For Each sv As String In lstValues
                                    sText = sText & sv & ";"
                                Next
                                ' Each joined string ends with a semicolon before clearLastDouHao
                                ' is applied. Three rows named x, y and y give x;y; here, and the
                                ' tooltip then reports 2.
                                clearLastDouHao(sText)
                                For Each sv As String In lstTexts
                                    sValue1 = sValue1 & sv & ";"
                                Next
                                clearLastDouHao(sValue1)
                                btn.Tag = sValue1
                                btn.Text = sText
                                btn.ToolTip = sText & vbCrLf & " 共 " & lstValues.Count.ToString()
                            Else
                                btn.Tag = ""
                                btn.Text = ""
                            End If
                        Else
                            ' A single selection reads the focused grid row, or the focused tree
                            ' node when the picker displayed a tree.
                            If Not myfrmMainData1.mBooTree Then
                                btn.Tag = myfrmMainData1.dataview1.GetFocusedRowCellValue(getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BQ_OPEN_FIELD_VALUE").ToString())).ToString()
                                btn.Text = myfrmMainData1.dataview1.GetFocusedRowCellValue(getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BQ_OPEN_FIELD_NAME").ToString())).ToString()
                            Else
                                btn.Tag = myfrmMainData1.TreeList1.FocusedNode.GetValue(getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BQ_OPEN_FIELD_VALUE").ToString())).ToString()
                                btn.Text = myfrmMainData1.TreeList1.FocusedNode.GetDisplayText(getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BQ_OPEN_FIELD_NAME").ToString()))
                            End If
                        End If
                    End If
                ' Add/edit pickers. This is the same flow as above, but it reads the BN_ columns.
                Case Else
                    Dim btn As ButtonEdit = sender
                    Dim idx As String = btn.Name.Split("_")(2)
                    Dim drNew As DataRow = Nothing
                    For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                        For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                            If lyc.Name = "OW_T_" & idx Then
                                drNew = lyc.Tag
                                Exit For
                            End If
                        Next
                        If Not drNew Is Nothing Then Exit For
                    Next
                    Dim myfrmMainData1 As New frmMainData
                    myfrmMainData1.Text = "选取数据"
                    myfrmMainData1.mMul = getBooleanFromYN(drNew("BN_OPEN_MUL_SELECT").ToString())
                    myfrmMainData1.mUIID = drNew("BN_OPEN_UIID").ToString()
                    Dim sFilter As String = ""
                    If mDefaultQuerys <> "" Then
                        Dim svs() As String = mDefaultQuerys.Split(";")
                        For Each sv As String In svs
                            If sv.Contains("|") Then
                                Dim csv() As String = sv.Split("|")
                                If csv(0) = drNew("BN_FIELD").ToString() Then
                                    sFilter = csv(1)
                                    Exit For
                                End If
                            End If
                        Next
                    End If
                    Dim strQuery As String = drNew("BN_OPEN_QUERY").ToString()
                    ' $ID$ becomes mNewID. Any other $name$ takes the value of the editor whose
                    ' ToolTipTitle equals that name. Text and date boxes give their text, pickers
                    ' their Tag, check boxes Y or N, and lists their selected index. A name with
                    ' no match becomes empty. For example, DEPT_ID='$DEPT$' with a picker holding
                    ' key D01 becomes DEPT_ID='D01'. An exception leaves the query partly filled.
                    If drNew("BN_OPEN_QUERY").ToString().Contains("$") Then
                        Try
                            Dim i As Integer = 0
                            Do While strQuery.IndexOf("$") > -1
                                Dim c As String = getMidStringTrue(strQuery, "$", "$")
                                Dim v As String = ""
                                If c <> "" Then
                                    If c = "ID" Then
                                        v = mNewID
                                    Else
                                        For Each Item As Control In LayoutControlGroup.Controls
                                            ' Editors that have no Tag are skipped by this search.
                                            If Not Item.Tag Is Nothing Then
                                                If Item.Name.Contains("TB_C_") Then
                                                    Dim textTemp As DevExpress.XtraEditors.TextEdit = Item
                                                    If textTemp.ToolTipTitle.ToString() = c Then
                                                        v = Item.Text
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("OW_C_") Then
                                                    Dim bt As DevExpress.XtraEditors.ButtonEdit = Item
                                                    If bt.ToolTipTitle.ToString() = c Then
                                                        v = Item.Tag.ToString()
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("DT_C_") Then
                                                    Dim dateTemp As DevExpress.XtraEditors.DateEdit = Item
                                                    If dateTemp.ToolTipTitle.ToString() = c Then
                                                        v = Item.Text
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("CB_C_") Then
                                                    Dim ck As DevExpress.XtraEditors.CheckEdit = Item
                                                    If ck.ToolTipTitle.ToString() = c Then
                                                        v = getBooleanToYN(ck.Checked)
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("CE_C_") Then
                                                    Dim ce As DevExpress.XtraEditors.ComboBoxEdit = Item
                                                    If ce.ToolTipTitle.ToString() = c Then
                                                        v = ce.SelectedIndex.ToString()
                                                        Exit For
                                                    End If
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                                ' Replace removes every occurrence of the token at once, so a name
                                ' used twice costs only one pass.
                                strQuery = strQuery.Replace("$" & c & "$", v)
                                i = i + 1
                                If i > 20 Then Exit Do
                            Loop
                        Catch ex As Exception

                        End Try
                    End If
                    ' mQuery receives the filled query followed by the field's default filter.
                    myfrmMainData1.mQuery = strQuery & sFilter
                    myfrmMainData1.mOpenType = "new_value"
                    ' The size string uses the same width,height rule as in the query branch.
                    If drNew("BN_OPEN_SIZE").ToString().IndexOf(",") > -1 Then
                        myfrmMainData1.Width = drNew("BN_OPEN_SIZE").ToString().Split(",")(0)
                        myfrmMainData1.Height = drNew("BN_OPEN_SIZE").ToString().Split(",")(1)
                    End If
                    myfrmMainData1.mBooDialog = True
                    myfrmMainData1.ShowDialog()
                    If myfrmMainData1.mBooOK Then
                        If drNew("BN_OPEN_MUL_SELECT").ToString() = "Y" Then
                            ' Handles of all selected rows. Zero handles clears the field below.
                            Dim lstGetRows As List(Of Integer) = myfrmMainData1.dataview1.GetSelectedRows().ToList()
                            If lstGetRows.Count > 0 Then
                                Dim sCaption As String = getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BN_OPEN_FIELD_VALUE").ToString()).ToString()
                                Dim sValue As String = getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BN_OPEN_FIELD_NAME").ToString()).ToString()
                                Dim lstTexts As List(Of String) = lstGetRows.Select(Function(x) myfrmMainData1.dataview1.GetRowCellValue(x, sCaption).ToString()).Distinct().ToList()
                                ' The values from the BN_OPEN_FIELD_VALUE column go to Tag and the
                                ' BN_OPEN_FIELD_NAME values to Text, each de-duplicated on its
                                ' own.
                                Dim lstValues As List(Of String) = lstGetRows.Select(Function(x) myfrmMainData1.dataview1.GetRowCellValue(x, sValue).ToString()).Distinct().ToList()
                                Dim sText As String = ""
                                Dim sValue1 As String = ""
                                For Each sv As String In lstValues
                                    sText = sText & sv & ";"
                                Next
                                clearLastDouHao(sText)
                                For Each sv As String In lstTexts
                                    sValue1 = sValue1 & sv & ";"
                                Next
                                clearLastDouHao(sValue1)
                                ' For a multi-select field, Tag holds the semicolon-joined key
                                ' list. SimpleButton1_Click later splits it on semicolons to
                                ' create rows or keeps it whole, depending on BN_MUL_SAVE.
                                btn.Tag = sValue1
                                btn.Text = sText
                                ' The tooltip lists the names and then the count of distinct
                                ' names, so a long selection can still be read in full.
                                btn.ToolTip = sText & vbCrLf & " 共 " & lstValues.Count.ToString()
                            Else
                                btn.Tag = ""
                                btn.Text = ""
                            End If
                        Else
                            ' For a single selection, one key goes to Tag and one display name to
                            ' Text, taken from the grid or tree the picker used.
                            If Not myfrmMainData1.mBooTree Then
                                btn.Tag = myfrmMainData1.dataview1.GetFocusedRowCellValue(getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BN_OPEN_FIELD_VALUE").ToString())).ToString()
                                btn.Text = myfrmMainData1.dataview1.GetFocusedRowCellValue(getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BN_OPEN_FIELD_NAME").ToString())).ToString()
                            Else
                                btn.Tag = myfrmMainData1.TreeList1.FocusedNode.GetValue(getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BN_OPEN_FIELD_VALUE").ToString())).ToString()
                                btn.Text = myfrmMainData1.TreeList1.FocusedNode.GetDisplayText(getLangName(myfrmMainData1.mDsData_01.Tables(1), drNew("BN_OPEN_FIELD_NAME").ToString()))
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Public Function getControlNow(ByVal sSheet As String, ByVal sSql As String) As String
        Dim sResult As String = ""
        Try
            sResult = sSql
            Dim i As Integer = 0
            Do While sResult.IndexOf("$") > -1
                Dim c As String = getMidStringTrue(sResult, "$", "$")
                If c <> "" Then
                    For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                        For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                        Next
                    Next
                End If
                i = i + 1
                If i > 20 Then Exit Do
            Loop
        Catch ex As Exception

        End Try
        If sResult = "" Then sResult = "0"
        Return sResult
    End Function

    ''' <summary>
    ''' Maps a field name to its display caption through a picker's field table, from BF_NAME to
    ''' BF_LANG_GB, because the picker's grid columns are addressed by caption. When no row matches,
    ''' indexing the empty result throws. The error is then shown, and the original name is returned
    ''' unchanged so the caller still has a column name to try.
    ''' </summary>
    Private Function getLangName(dt As DataTable, sFiled As String) As String
        Dim sResult As String = sFiled
        Try
            ' Quotes are doubled for the DataTable.Select filter, and only the first matching row
            ' is used.
            sResult = dt.Select("BF_NAME='" & Replace(sFiled, "'", "''") & "'")(0)("BF_LANG_GB").ToString()
        Catch ex As Exception
            ShowError(ex)
        End Try
        Return sResult
    End Function
    ''' <summary>
    ''' Creates a right-aligned label named UILB plus i, tags it with its definition row and adds it
    ''' to the given TableLayoutPanel. When booBold is N, in any case, an asterisk is appended to
    ''' the text. The label sizes itself vertically, so long captions wrap instead of being cut off.
    ''' </summary>
    Private Function make_Label(ByVal i As Integer, ByVal Name As String, ByVal dr As DataRow, ByVal Type As String, ByVal TP As TableLayoutPanel, Optional booBold As String = "Y", Optional strColor As String = "") As DevExpress.XtraEditors.LabelControl
        Dim UL As New DevExpress.XtraEditors.LabelControl()
        UL.Name = "UILB" & i.ToString()
        UL.Tag = dr
        If booBold.ToUpper() = "N" Then UL.Text = Name & "*" Else UL.Text = Name
        UL.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        UL.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        TP.Controls.Add(UL)
        Return UL
    End Function
    ''' <summary>
    ''' Loads the definitions as the form opens, unless mRefresh was cleared beforehand.
    ''' </summary>
    Private Sub frmMainNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If mRefresh Then getData()
    End Sub
    ''' <summary>
    ''' Turns a user value into a SQL literal for numeric comparisons. Text that parses as a decimal
    ''' in the invariant culture is written back unquoted in invariant form. Anything else is
    ''' quoted, with inner quotes doubled. So 1,234.50 gives 1234.50, 12a gives '12a' and O'Neil
    ''' gives 'O''Neil'.
    ''' </summary>
    Private Function getNumberLiteral(ByVal sValue As String) As String
        Dim d As Decimal
        If Decimal.TryParse(sValue, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, d) Then
            Return d.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "'" & sValue.Replace("'", "''") & "'"
    End Function
    ''' <summary>
    ''' Builds the WHERE fragment for query mode. Each named editor with non-empty text adds an "and
    ''' …" clause made from its BQ_FIELD, BQ_FIELD_TYPE and BQ_COMPARE. The result is trimmed, so it
    ''' starts with "and", or is empty when nothing was filled. Any exception ends the scan and
    ''' returns what was built so far.
    ''' </summary>
    Private Function getQuerySql() As String
        Dim sResult As String = ""
        Try
            For Each Item As Control In LayoutControlGroup.Controls
                ' Only editors with text take part, so blank fields add no condition. A picker's
                ' text is set together with its key.
                If Item.Name <> "" And Item.Text <> "" Then
                    ' TB_C_3 gives the prefix TB and the index 3. These find the caption item
                    ' TB_T_3 and its definition row.
                    Dim names As String() = Item.Name.Split("_")
                    Select Case names(0)
                        Case "TB"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "TB_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        If Not drNew Is Nothing Then
                                            If Item.Text.Trim() <> "" Then
                                                ' Quotes in the typed value are doubled before it
                                                ' goes inside a literal.
                                                Dim sSafe As String = Item.Text.Trim().Replace("'", "''")
                                                ' For String fields, like becomes (F like '%v%'),
                                                ' not like also admits nulls, and in or not in wrap
                                                ' the value in parentheses. Any other operator, such
                                                ' as = or >=, compares with a quoted literal. For
                                                ' example, ab'c with like on NAME gives and (NAME
                                                ' like '%ab''c%').
                                                Select Case drNew("BQ_FIELD_TYPE").ToString()
                                                    Case "String"
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like"
                                                                sResult = sResult & " and (" & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%') "
                                                            Case "not like"
                                                                ' not like also keeps rows where the field is null,
                                                                ' which a plain not like comparison would leave out.
                                                                sResult = sResult & " and (" & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' or " & drNew("BQ_FIELD").ToString() & " is null ) "
                                                            Case "in", "not in"
                                                                ' The whole input goes in as a single list item. For
                                                                ' example, a,b becomes ('a,b').
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sSafe & "' "
                                                        End Select
                                                    Case "Int32", "Int16", "Decimal"
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like", "not like"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                ' Numeric operators use getNumberLiteral, so 5 with
                                                                ' >= on QTY gives "and QTY >=5" unquoted, while a
                                                                ' non-number is quoted instead.
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & getNumberLiteral(Item.Text.Trim())
                                                        End Select
                                                    Case "DateTime"
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like", "not like"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sSafe & "' "
                                                        End Select
                                                    Case Else
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like", "not like"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sSafe & "' "
                                                        End Select
                                                End Select
                                            End If
                                        End If
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                ' isOK carries the inner match out, so the group loop stops after
                                ' the first caption item with this index.
                                If isOK Then Exit For
                            Next
                        ' Pickers filter on the stored key in Tag, not on the displayed name. The
                        ' text only decides whether the field is used.
                        Case "OW"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "OW_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        Dim sValue = Item.Tag.ToString()
                                        If sValue <> "" Then
                                            If Not drNew Is Nothing Then
                                                Dim sSafe As String = sValue.Replace("'", "''")
                                                Select Case drNew("BQ_FIELD_TYPE").ToString()
                                                    Case "String"
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like"
                                                                sResult = sResult & " and (" & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%') "
                                                            Case "not like"
                                                                sResult = sResult & " and (" & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' or " & drNew("BQ_FIELD").ToString() & " is null ) "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sSafe & "' "
                                                        End Select
                                                    Case "Int32", "Int16", "Decimal"
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like", "not like"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                ' Numeric comparisons on a picker key also pass
                                                                ' through getNumberLiteral.
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & getNumberLiteral(sValue)
                                                        End Select
                                                    Case "DateTime"
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like", "not like"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sSafe & "' "
                                                        End Select
                                                    Case Else
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like", "not like"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sSafe & "' "
                                                        End Select
                                                End Select

                                            End If
                                        End If
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        ' Check boxes compare against Y or N. Their text is their caption, so they
                        ' take part whenever that caption is not empty.
                        Case "CB"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "CB_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        Dim ce As DevExpress.XtraEditors.CheckEdit = Item
                                        Dim v As DevExpress.XtraEditors.CheckEdit = Item
                                        Dim sValue As String = ""
                                        ' Checked means Y and unchecked means N. These values are
                                        ' placed into the same comparison shapes as typed text.
                                        If v.Checked Then sValue = "Y" Else sValue = "N"
                                        If Not drNew Is Nothing Then
                                            Select Case drNew("BQ_FIELD_TYPE").ToString()
                                                Case "String"
                                                    Select Case drNew("BQ_COMPARE").ToString()
                                                        Case "like"
                                                            sResult = sResult & " and (" & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sValue & "%') "
                                                        Case "not like"
                                                            sResult = sResult & " and (" & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sValue & "%' or " & drNew("BQ_FIELD").ToString() & " is null ) "
                                                        Case "in", "not in"
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sValue & "') "
                                                        Case Else
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sValue & "' "
                                                    End Select
                                                Case "Int32", "Int16", "Decimal"
                                                    Select Case drNew("BQ_COMPARE").ToString()
                                                        Case "like", "not like"
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sValue & "%' "
                                                        Case "in", "not in"
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sValue & "') "
                                                        Case Else
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & sValue
                                                    End Select
                                                Case "DateTime"
                                                    Select Case drNew("BQ_COMPARE").ToString()
                                                        Case "like", "not like"
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sValue & "%' "
                                                        Case "in", "not in"
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sValue & "') "
                                                        Case Else
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sValue & "' "
                                                    End Select
                                                Case Else
                                                    Select Case drNew("BQ_COMPARE").ToString()
                                                        Case "like", "not like"
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sValue & "%' "
                                                        Case "in", "not in"
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sValue & "') "
                                                        Case Else
                                                            sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sValue & "' "
                                                    End Select
                                            End Select
                                        End If
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        ' Dates use the editor's display text as the value, so the literal follows
                        ' the editor's format.
                        Case "DT"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "DT_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        Dim d As DevExpress.XtraEditors.DateEdit = Item
                                        Dim sValue As String = d.Text.Trim()
                                        If sValue <> "" Then
                                            If Not drNew Is Nothing Then
                                                Dim sSafe As String = sValue.Replace("'", "''")
                                                Select Case drNew("BQ_FIELD_TYPE").ToString()
                                                    Case "String"
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like"
                                                                sResult = sResult & " and (" & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%') "
                                                            Case "not like"
                                                                sResult = sResult & " and (" & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' or " & drNew("BQ_FIELD").ToString() & " is null ) "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sSafe & "' "
                                                        End Select
                                                    Case "Int32", "Int16", "Decimal"
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like", "not like"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & getNumberLiteral(sValue)
                                                        End Select
                                                    Case "DateTime"
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like", "not like"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sSafe & "' "
                                                        End Select
                                                    Case Else
                                                        Select Case drNew("BQ_COMPARE").ToString()
                                                            Case "like", "not like"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '%" & sSafe & "%' "
                                                            Case "in", "not in"
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " ('" & sSafe & "') "
                                                            Case Else
                                                                sResult = sResult & " and " & drNew("BQ_FIELD").ToString() & " " & drNew("BQ_COMPARE").ToString() & " '" & sSafe & "' "
                                                        End Select
                                                End Select
                                            End If
                                        End If
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                    End Select
                End If
            Next
        Catch ex As Exception

        End Try
        ' Trimming removes the leading space of the first clause, so a non-empty result starts
        ' with "and".
        Return sResult.Trim()
    End Function

    ''' <summary>
    ''' OK button. In query mode it stores the built condition and closes. Otherwise it checks
    ''' required and unique fields, fills one new row of the target table from the editors, and
    ''' saves it as an insert or an update. After that it either closes with a message (edit) or
    ''' refreshes the owner and resets the editors for the next entry (add). Unexpected errors are
    ''' shown and leave the button usable again.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' The button is disabled, and DoEvents repaints it before the work starts. The
            ' disabled button ignores clicks until it is enabled again.
            SimpleButton1.Enabled = False
            Windows.Forms.Application.DoEvents()
            Dim booOK As Boolean = True
            ' Error marks from an earlier attempt are cleared before this round of checks.
            DxErrorProvider1.ClearErrors()
            LabelControl1.Text = "正在处理数据，请耐心等待..."
            ' The wait message is painted before the possibly slow database checks begin.
            Windows.Forms.Application.DoEvents()
            Select Case mType
                Case "query"
                    Dim sSql As String = getQuerySql()
                    ' The condition is left in SimpleButton1.Tag, where it can still be read after
                    ' the form closes. It is empty when no field was filled.
                    SimpleButton1.Tag = sSql
                    mBooOK = True
                    Me.Close()
                    ' Exit Try skips the whole save path, and the button is still enabled again at
                    ' the end of the method.
                    Exit Try
                Case Else
            End Select
            Try
                ' Validation walks the caption items because they carry the definition rows. Each
                ' item is matched to its editor by the index shared in their names.
                For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                    For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                        If lyc.Name <> "" Then
                            Dim drCheck As DataRow = lyc.Tag
                            ' Only TextBox, OpenWindow and DateTime fields are checked for
                            ' emptiness. Auto numbers, fixed values, lists and check boxes are
                            ' not.
                            If drCheck("BN_EMPTY").ToString() = "N" Then
                                Select Case drCheck("BN_CONTROL_TYPE").ToString()
                                    Case "TextBox"
                                        Dim sIdx As String = lyc.Name.Split("_")(2)
                                        For Each ChildControl As Control In LayoutControlGroup.Controls
                                            If ChildControl.Name = "TB_C_" & sIdx Then
                                                ' ValidateEmpty receives DxErrorProvider1 and the
                                                ' editor, and a False result clears booOK. The loop
                                                ' keeps going, so every field is checked before the
                                                ' save is refused.
                                                Dim booCheck As Boolean = ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ChildControl, ChildControl.Text, False)
                                                If Not booCheck Then booOK = False
                                                Exit For
                                            End If
                                        Next
                                    Case "OpenWindow"
                                        Dim sIdx As String = lyc.Name.Split("_")(2)
                                        For Each ChildControl As Control In LayoutControlGroup.Controls
                                            If ChildControl.Name = "OW_C_" & sIdx Then
                                                Dim booCheck As Boolean = ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ChildControl, ChildControl.Text, False)
                                                If Not booCheck Then booOK = False
                                                Exit For
                                            End If
                                        Next
                                    Case "DateTime"
                                        Dim sIdx As String = lyc.Name.Split("_")(2)
                                        For Each ChildControl As Control In LayoutControlGroup.Controls
                                            If ChildControl.Name = "DT_C_" & sIdx Then
                                                Dim booCheck As Boolean = ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, ChildControl, ChildControl.Text, False)
                                                If Not booCheck Then booOK = False
                                                Exit For
                                            End If
                                        Next
                                End Select
                            End If
                            ' Uniqueness is checked only when adding. The target table is queried
                            ' for a row whose field equals the trimmed text, and any hit marks the
                            ' editor and blocks the save.
                            If drCheck("BN_DUPLICATE").ToString() = "N" And Not mModify Then
                                Select Case drCheck("BN_CONTROL_TYPE").ToString()
                                    Case "TextBox"
                                        Dim sIdx As String = lyc.Name.Split("_")(2)
                                        For Each ChildControl As Control In LayoutControlGroup.Controls
                                            If ChildControl.Name = "TB_C_" & sIdx Then
                                                ' The value's quotes are doubled. The field and
                                                ' table names come from the definition row as they
                                                ' are.
                                                Dim sCheckSql As String = "select " & drCheck("BN_FIELD").ToString() & " from " & drCheck("BN_OBJECT_TABLE").ToString() & " where " & drCheck("BN_FIELD").ToString() & "='" & ChildControl.Text.Trim().Replace("'", "''") & "'"
                                                Dim dsCheck As DataSet = DBBase.AppDB.getDataSet(sysParams, sCheckSql)
                                                If dsCheck.Tables(0).Rows.Count > 0 Then
                                                    ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsReturn, ChildControl, ChildControl.Text, False)
                                                    booOK = False
                                                End If
                                                Exit For
                                            End If
                                        Next
                                    Case "OpenWindow"
                                        Dim sIdx As String = lyc.Name.Split("_")(2)
                                        For Each ChildControl As Control In LayoutControlGroup.Controls
                                            If ChildControl.Name = "OW_C_" & sIdx Then
                                                Dim sCheckSql As String = "select " & drCheck("BN_FIELD").ToString() & " from " & drCheck("BN_OBJECT_TABLE").ToString() & " where " & drCheck("BN_FIELD").ToString() & "='" & ChildControl.Text.Trim().Replace("'", "''") & "'"
                                                Dim dsCheck As DataSet = DBBase.AppDB.getDataSet(sysParams, sCheckSql)
                                                If dsCheck.Tables(0).Rows.Count > 0 Then
                                                    ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsReturn, ChildControl, ChildControl.Text, False)
                                                    booOK = False
                                                End If
                                                Exit For
                                            End If
                                        Next
                                    Case "DateTime"
                                        Dim sIdx As String = lyc.Name.Split("_")(2)
                                        For Each ChildControl As Control In LayoutControlGroup.Controls
                                            If ChildControl.Name = "DT_C_" & sIdx Then
                                                Dim sCheckSql As String = "select " & drCheck("BN_FIELD").ToString() & " from " & drCheck("BN_OBJECT_TABLE").ToString() & " where " & drCheck("BN_FIELD").ToString() & "='" & ChildControl.Text.Trim().Replace("'", "''") & "'"
                                                Dim dsCheck As DataSet = DBBase.AppDB.getDataSet(sysParams, sCheckSql)
                                                If dsCheck.Tables(0).Rows.Count > 0 Then
                                                    ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsReturn, ChildControl, ChildControl.Text, False)
                                                    booOK = False
                                                End If
                                                Exit For
                                            End If
                                        Next
                                End Select
                            End If
                        End If
                    Next
                Next
            Catch ex As Exception
            End Try
            ' If any check failed, nothing has been written yet. The button is given back and the
            ' method returns.
            If Not booOK Then
                SimpleButton1.Enabled = True
                Windows.Forms.Application.DoEvents()
                Exit Sub
            End If
            ' The first definition row decides the target table and the key column for the whole
            ' form.
            Dim dr As DataRow = DirectCast(LayoutControlGroup1.Tag, DataSet).Tables(0).Rows(0)
            mColorID = dr("BN_OBJECT_KEY").ToString()

            ' GetStruct supplies a DataSet shaped like the target table. The new row is filled
            ' from the editors here, but it is added to that table only further down.
            Dim dsOK As DataSet = DBBase.AppDB.GetStruct(sysParams, dr("BN_OBJECT_TABLE").ToString())
            Dim drOK As DataRow = dsOK.Tables(0).NewRow
            ' sUpdateSql collects a list of the form F1,F2, covering every field written from an
            ' editor. In edit mode it is upper-cased and passed to UpdateData.
            Dim sUpdateSql As String = ""
            ' Multi-select pickers are collected as field → keys|BN_MUL_SAVE. A field may appear
            ' only once: a second Add for the same key throws, and the outer handler reports it.
            Dim oList As New Dictionary(Of String, String)
            ' Each editor is matched to its definition by the index in its name, as in the
            ' validation step.
            For Each ChildControl As Control In LayoutControlGroup.Controls
                If ChildControl.Name <> "" Then
                    Dim names As String() = ChildControl.Name.Split("_")
                    Select Case names(0)
                        Case "CE"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "CE_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        ' Type 3 stores the zero-based position of the choice, and
                                        ' the other types store the visible text. Choosing the
                                        ' second option of a type 3 list saves 1.
                                        Dim fixType As String = drNew("BN_FIX_TYPE").ToString()
                                        Select Case fixType
                                            Case "0", "1"
                                                drOK.Item(drNew("BN_FIELD").ToString()) = ChildControl.Text
                                            Case "2"
                                                drOK.Item(drNew("BN_FIELD").ToString()) = ChildControl.Text
                                            Case "3"
                                                Dim cellTemp As DevExpress.XtraEditors.ComboBoxEdit = ChildControl
                                                drOK.Item(drNew("BN_FIELD").ToString()) = cellTemp.SelectedIndex
                                        End Select
                                        sUpdateSql = sUpdateSql & drNew("BN_FIELD").ToString() & ","
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        Case "TB"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "TB_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        ' Text boxes, auto numbers and fixed values (enabled or
                                        ' hidden) all save their text as it stands.
                                        drOK.Item(drNew("BN_FIELD").ToString()) = ChildControl.Text
                                        sUpdateSql = sUpdateSql & drNew("BN_FIELD").ToString() & ","
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        Case "OW"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "OW_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        ' A picker that was never filled has no Tag. An empty
                                        ' string is put in its place before the value is read.
                                        If ChildControl.Tag Is Nothing Then ChildControl.Tag = ""
                                        ' For a multi-select field, the field is left empty in the
                                        ' base row and the key list goes to oList, to be expanded
                                        ' below. A single-select field stores its key directly.
                                        If drNew("BN_OPEN_MUL_SELECT").ToString() = "Y" Then
                                            drOK.Item(drNew("BN_FIELD").ToString()) = ""
                                            oList.Add(drNew("BN_FIELD").ToString(), ChildControl.Tag.ToString() & "|" & drNew("BN_MUL_SAVE").ToString())
                                        Else
                                            drOK.Item(drNew("BN_FIELD").ToString()) = ChildControl.Tag.ToString()
                                        End If
                                        sUpdateSql = sUpdateSql & drNew("BN_FIELD").ToString() & ","
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        Case "CB"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "CB_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        Dim ce As DevExpress.XtraEditors.CheckEdit = ChildControl
                                        ' Check boxes store Y or N.
                                        drOK.Item(drNew("BN_FIELD").ToString()) = getBooleanToYN(ce.Checked)

                                        sUpdateSql = sUpdateSql & drNew("BN_FIELD").ToString() & ","
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        Case "DT"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "DT_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        ' Dates are written as the editor's text.
                                        drOK.Item(drNew("BN_FIELD").ToString()) = ChildControl.Text
                                        sUpdateSql = sUpdateSql & drNew("BN_FIELD").ToString() & ","
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                    End Select
                End If
            Next
            ' These are applied last, so caller-supplied values win over editor values. For
            ' example, OWNER|U1 overwrites whatever the editors put in OWNER.
            If mFixValues <> "" Then
                Dim svs() As String = mFixValues.Split(";")
                For Each sv As String In svs
                    If sv.Contains("|") Then
                        Dim csv() As String = sv.Split("|")
                        drOK.Item(csv(0)) = csv(1)
                    End If
                Next
            End If

            ' isInsertMul records that a mode 1 field produced its own rows. In that case the base
            ' row itself is not added.
            Dim isInsertMul As Boolean = False
            If oList.Count > 0 Then
                For Each sKey As String In oList.Keys
                    Dim sValues As String() = oList(sKey).Split("|")
                    ' With BN_MUL_SAVE 1, one row is created per selected key. Each is a copy of
                    ' the base row with the field set to that key and its own key value, so keys
                    ' K1;K2 give two rows. Other modes add the base row itself, with the field
                    ' left empty.
                    Select Case sValues(1)
                        Case "1"
                            Dim sValue As String() = sValues(0).Split(";")
                            For Each sv As String In sValue
                                ' Empty items from the semicolon split are skipped, so a trailing
                                ' semicolon adds no extra row.
                                If sv <> "" Then
                                    Dim dr1 As DataRow = dsOK.Tables(0).NewRow
                                    ' Copying ItemArray duplicates every column of the base row,
                                    ' including values from mFixValues.
                                    dr1.ItemArray = drOK.ItemArray
                                    dr1(sKey) = sv
                                    ' In edit mode every generated row gets the record's existing
                                    ' key from SimpleButton1.Tag. In add mode each row gets a new
                                    ' GUID. Either way, the key is appended to mColorIDs.
                                    If mModify Then
                                        mColorIDs = mColorIDs & SimpleButton1.Tag.ToString() & ";"
                                        dr1(dr("BN_OBJECT_KEY").ToString()) = SimpleButton1.Tag.ToString()
                                    Else
                                        dr1(dr("BN_OBJECT_KEY").ToString()) = modFunction.GetNewGUID()
                                        mColorIDs = mColorIDs & dr1(dr("BN_OBJECT_KEY").ToString()).ToString() & ";"
                                    End If

                                    dsOK.Tables(0).Rows.Add(dr1)
                                End If
                            Next
                            isInsertMul = True
                        Case "2"
                            dsOK.Tables(0).Rows.Add(drOK)
                        Case "3"
                            dsOK.Tables(0).Rows.Add(drOK)
                        Case Else
                            dsOK.Tables(0).Rows.Add(drOK)
                    End Select
                Next
            Else
                dsOK.Tables(0).Rows.Add(drOK)
            End If
            If dsOK.Tables(0).Rows.Count > 0 Then
                ' Here the single base row is saved: either as an update keyed on the existing ID,
                ' or as an insert under a new GUID.
                If oList.Count = 0 Or Not isInsertMul Then
                    If mModify Then
                        mNewID = SimpleButton1.Tag.ToString()
                        ' The WHERE clause compares the key column with the ID stored by
                        ' getModifyData, with its quotes doubled.
                        DBBase.AppDB.UpdateData(sysParams, dr("BN_OBJECT_TABLE").ToString(), dr("BN_OBJECT_KEY").ToString() & "='" & SimpleButton1.Tag.ToString().Replace("'", "''") & "'", sUpdateSql.ToUpper(), dsOK, G_WS)
                    Else
                        ' The GUID is set on drOK after drOK was already added to the table. It is
                        ' the same row object, so AddNew sees the key.
                        mNewID = modFunction.GetNewGUID()
                        mColorIDs = mColorIDs & mNewID & ";"
                        drOK.Item(dr("BN_OBJECT_KEY").ToString()) = mNewID
                        DBBase.AppDB.AddNew(sysParams, dsOK, G_WS)
                    End If
                Else
                    ' Rows generated for mode 1 are saved as one batch through the same calls.
                    If mModify Then
                        DBBase.AppDB.UpdateData(sysParams, dr("BN_OBJECT_TABLE").ToString(), dr("BN_OBJECT_KEY").ToString() & "='" & SimpleButton1.Tag.ToString().Replace("'", "''") & "'", sUpdateSql.ToUpper(), dsOK, G_WS)
                    Else
                        DBBase.AppDB.AddNew(sysParams, dsOK, G_WS)
                    End If
                End If
            End If
            ' The counter rises only if the save calls above returned without throwing.
            mIAdd += 1

            ' Edit mode runs the owner's post-save statement (BS_NEW_SQL) synchronously and then
            ' closes with a success message.
            If mModify Then
                Dim sSql As String = ""
                ' Without an owner screen there is no post-save statement, and the dialog simply
                ' reports success and closes.
                If Not mfrmMainData Is Nothing Then sSql = mfrmMainData.mDsData_01.Tables(0).Rows(0)("BS_NEW_SQL").ToString().Trim()
                If sSql <> "" Then
                    Dim i As Integer = 0
                    ' Tokens are filled with the same rules as in Button_Click. Here i is shared
                    ' with the editor scan, which increments it once per editor, and the loop ends
                    ' once i passes 20.
                    Do While sSql.IndexOf("$") > -1
                        Dim c As String = getMidStringTrue(sSql, "$", "$")
                        Dim v As String = ""
                        Dim cNow As String = ""
                        If c <> "" Then
                            If c = "ID" Then
                                v = mNewID
                            Else
                                Dim idxNow As Integer = 0
                                For Each Item As Control In LayoutControlGroup.Controls
                                    cNow = cNow + i.ToString() & vbCrLf
                                    i = i + 1
                                    If Item.Name <> "" Then
                                        cNow = cNow & Item.Text & ";" & vbCrLf
                                        If Item.Name.Contains("TB_C_") Then
                                            Dim textTemp As DevExpress.XtraEditors.TextEdit = Item
                                            If textTemp.ToolTipTitle.ToString() = c Then
                                                v = Item.Text
                                                Exit For
                                            End If
                                        ElseIf Item.Name.Contains("OW_C_") Then
                                            Dim bt As DevExpress.XtraEditors.ButtonEdit = Item
                                            If bt.ToolTipTitle.ToString() = c Then
                                                v = Item.Tag.ToString()
                                                Exit For
                                            End If
                                        ElseIf Item.Name.Contains("DT_C_") Then
                                            Dim dateTemp As DevExpress.XtraEditors.DateEdit = Item
                                            If dateTemp.ToolTipTitle.ToString() = c Then
                                                v = Item.Text
                                                Exit For
                                            End If
                                        ElseIf Item.Name.Contains("CB_C_") Then
                                            Dim ck As DevExpress.XtraEditors.CheckEdit = Item
                                            If ck.ToolTipTitle.ToString() = c Then
                                                v = getBooleanToYN(ck.Checked)
                                                Exit For
                                            End If
                                        ElseIf Item.Name.Contains("CE_C_") Then
                                            Dim ce As DevExpress.XtraEditors.ComboBoxEdit = Item
                                            If ce.ToolTipTitle.ToString() = c Then
                                                idxNow = ce.SelectedIndex
                                                v = idxNow.ToString()
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                        End If
                        sSql = sSql.Replace("$" & c & "$", v)
                        i = i + 1
                        If i > 20 Then Exit Do
                    Loop

                    ' The statement runs on the calling thread, before the dialog closes.
                    DBBase.AppDB.getDataSet(sysParams, sSql, G_WS)
                    show_Data_Sql()
                Else
                    show_Data_Sql()
                End If
            Else
                ' Add mode stays open, and the status shows how many records have been added so
                ' far in this session.
                LabelControl1.Text = "增加成功：" & mIAdd.ToString() & " 条"

                '-------------------刷新主数据-----------
                Try
                    ' The owner receives the key column name and the new keys, then reloads its
                    ' data.
                    If Not mfrmMainData Is Nothing Then

                        mfrmMainData.mColorID = mColorID
                        mfrmMainData.mColorIDs = mColorIDs
                        mfrmMainData.NewRefreshData()
                        ' The owner's post-save statement is filled with the same token rules and
                        ' sent to the background runner, which is not expected to return data.
                        Dim sSql As String = mfrmMainData.mDsData_01.Tables(0).Rows(0)("BS_NEW_SQL").ToString().Trim()
                        If sSql <> "" Then
                            Dim i As Integer = 0
                            Do While sSql.IndexOf("$") > -1
                                Dim c As String = getMidStringTrue(sSql, "$", "$")
                                Dim v As String = ""
                                If c <> "" Then
                                    If c = "ID" Then
                                        v = mNewID
                                    Else
                                        Dim idxNow As Integer = 0
                                        For Each Item As Control In LayoutControlGroup.Controls
                                            If Not Item.Tag Is Nothing Then
                                                If Item.Name.Contains("TB_C_") Then
                                                    Dim textTemp As DevExpress.XtraEditors.TextEdit = Item
                                                    If textTemp.ToolTipTitle.ToString() = c Then
                                                        v = Item.Text
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("OW_C_") Then
                                                    Dim bt As DevExpress.XtraEditors.ButtonEdit = Item
                                                    If bt.ToolTipTitle.ToString() = c Then
                                                        v = Item.Tag.ToString()
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("DT_C_") Then
                                                    Dim dateTemp As DevExpress.XtraEditors.DateEdit = Item
                                                    If dateTemp.ToolTipTitle.ToString() = c Then
                                                        v = Item.Text
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("CB_C_") Then
                                                    Dim ck As DevExpress.XtraEditors.CheckEdit = Item
                                                    If ck.ToolTipTitle.ToString() = c Then
                                                        v = getBooleanToYN(ck.Checked)
                                                        Exit For
                                                    End If
                                                ElseIf Item.Name.Contains("CE_C_") Then
                                                    Dim ce As DevExpress.XtraEditors.ComboBoxEdit = Item
                                                    If ce.ToolTipTitle.ToString() = c Then
                                                        idxNow = ce.SelectedIndex
                                                        v = idxNow.ToString()
                                                        Exit For
                                                    End If
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                                sSql = sSql.Replace("$" & c & "$", v)
                                i = i + 1
                                If i > 20 Then Exit Do
                            Loop
                            Dim searchBackDo As New DatabaseBackDo
                            searchBackDo.mType = "single_sql_noReturn"
                            searchBackDo.mForm = Me
                            searchBackDo.mSql = sSql
                            searchBackDo.startRunBGSearch()
                        End If
                    End If
                Catch ex As Exception
                    ShowError(ex)
                End Try
                '---------设置清空------------------
                Try

                    ' Prepares for the next entry. Editable text boxes are cleared, except
                    ' auto-numbered ones, which advance by one. Picker values joined from several
                    ' items are cleared too.
                    For Each Item As Control In LayoutControlGroup.Controls
                        If Not Item.Tag Is Nothing Then
                            If Item.Name.Contains("TB_C_") Then
                                Dim textTemp As DevExpress.XtraEditors.TextEdit = Item
                                ' Disabled fixed values and hidden fields keep their content for
                                ' the next record.
                                If textTemp.Visible And textTemp.Enabled Then
                                    If textTemp.ToolTip.Contains("|") Then
                                        Dim v() As String = textTemp.ToolTip.Split("|")
                                        ' From prefix|42|0000 the text becomes prefix plus 0043,
                                        ' and the tooltip becomes prefix|43|0000. The middle part
                                        ' must be an integer.
                                        textTemp.Text = v(0) & Format(CInt(v(1)) + 1, v(2))
                                        textTemp.ToolTip = v(0) & "|" & (CInt(v(1)) + 1).ToString() & "|" & v(2)
                                    Else
                                        textTemp.Text = ""
                                        ' Focus ends on the last cleared text box in control
                                        ' order.
                                        textTemp.Focus()
                                    End If
                                End If
                            ElseIf Item.Name.Contains("OW_C_") Then
                                Dim bt As DevExpress.XtraEditors.ButtonEdit = Item
                                ' Only a semicolon-joined multi selection is cleared. A single
                                ' pick stays in place for the next record.
                                If bt.Text.Contains(";") Then
                                    bt.Text = ""
                                    Item.Tag = ""
                                End If
                            ElseIf Item.Name.Contains("DT_C_") Then
                                Dim dateTemp As DevExpress.XtraEditors.DateEdit = Item
                            ElseIf Item.Name.Contains("CB_C_") Then
                                Dim ck As DevExpress.XtraEditors.CheckEdit = Item
                                ck.Checked = False
                            ElseIf Item.Name.Contains("CE_C_") Then
                                Dim ce As DevExpress.XtraEditors.ComboBoxEdit = Item
                            End If
                        End If
                    Next
                Catch ex As Exception
                    ShowError(ex)
                End Try
                mBooOK = True

            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
        ' This runs on every path except the validation exit, which enables the button itself.
        SimpleButton1.Enabled = True
        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Ends a successful edit: it tells the user, sets mBooOK and closes the dialog.
    ''' </summary>
    Sub show_Data_Sql()
        XtraMessageBox.Show("修改成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        mBooOK = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' For edit mode, finds the key of the owner's focused row, keeps it in SimpleButton1.Tag for
    ''' the later update, and copies that record's values into each editor. The values are read from
    ''' the DataSet in the owner's GridControl1.Tag, not from the database. Only picker display
    ''' names are looked up with a query. getNewConntrols calls this once all editors exist.
    ''' </summary>
    Private Sub getModifyData()



        Try
            ' The key column comes from the first definition row, as on save.
            Dim dr As DataRow = DirectCast(LayoutControlGroup1.Tag, DataSet).Tables(0).Rows(0)
            Dim sID As String = ""
            Dim dr1 As DataRow
            Try
                If Not mfrmMainData Is Nothing Then
                    ' The owner shows either a grid or a tree, and the key is read from whichever
                    ' one is visible.
                    If mfrmMainData.GridControl1.Visible Then
                        sID = mfrmMainData.dataview1.GetFocusedRowCellValue(dr("BN_OBJECT_KEY").ToString()).ToString()
                    Else
                        sID = mfrmMainData.TreeList1.FocusedNode.GetValue(dr("BN_OBJECT_KEY").ToString()).ToString()
                    End If
                ElseIf Not mUiData Is Nothing Then
                    If mUiData.GridControl1.Visible Then
                        sID = mUiData.dataview1.GetFocusedRowCellValue(dr("BN_OBJECT_KEY").ToString()).ToString()
                    Else
                        sID = mUiData.TreeList1.FocusedNode.GetValue(dr("BN_OBJECT_KEY").ToString()).ToString()
                    End If
                End If
            Catch ex As Exception
                ShowError(ex)
            End Try
            ' When the key could not be read, the dialog says so and closes, because an update
            ' would have no target row.
            If sID = "" Then
                MsgBox("显示数据没有配置隐藏的ID列，请联系管理员配置优化！", MsgBoxStyle.Information, "系统提示")
                Me.Close()
                Exit Sub
            End If
            ' SimpleButton1.Tag holds the record's key from here on. SimpleButton1_Click reads it
            ' for the update's WHERE clause and for rows generated in mode 1.
            SimpleButton1.Tag = sID
            dr1 = Nothing
            If Not mfrmMainData Is Nothing Then
                ' The first row with that key is used. If none matches, indexing the empty result
                ' throws, and the outer handler shows the error.
                dr1 = DirectCast(mfrmMainData.GridControl1.Tag, DataSet).Tables(0).Select(dr("BN_OBJECT_KEY").ToString() & "='" & sID.Replace("'", "''") & "'")(0)
            ElseIf Not mUiData Is Nothing Then
                dr1 = DirectCast(mUiData.GridControl1.Tag, DataSet).Tables(0).Select(dr("BN_OBJECT_KEY").ToString() & "='" & sID.Replace("'", "''") & "'")(0)
            End If
            For Each ChildControl As Control In LayoutControlGroup.Controls
                If ChildControl.Name <> "" Then
                    Dim names As String() = ChildControl.Name.Split("_")
                    Select Case names(0)
                        Case "CE"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "CE_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        Dim fixType As String = drNew("BN_FIX_TYPE").ToString()
                                        Select Case fixType
                                            Case "0", "1"
                                                ChildControl.Text = dr1(drNew("BN_FIELD").ToString()).ToString()
                                            Case "2"
                                                ChildControl.Text = dr1(drNew("BN_FIELD").ToString()).ToString()
                                            Case "3"
                                                Dim cellTemp As DevExpress.XtraEditors.ComboBoxEdit = ChildControl
                                                ' Type 3 stored the position, so it is converted
                                                ' back into SelectedIndex. A non-numeric stored
                                                ' value fails CInt.
                                                cellTemp.SelectedIndex = CInt(dr1(drNew("BN_FIELD").ToString()).ToString())
                                        End Select
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        Case "TB"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "TB_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        ' Text boxes, auto numbers and fixed values show the
                                        ' stored value as a string.
                                        ChildControl.Text = dr1(drNew("BN_FIELD").ToString()).ToString()
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        Case "OW"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "OW_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        If ChildControl.Tag Is Nothing Then ChildControl.Tag = ""
                                        ' The picker's key is restored into Tag. Its display name
                                        ' is fetched below, so the user sees the name rather than
                                        ' the key.
                                        ChildControl.Tag = dr1(drNew("BN_FIELD").ToString()).ToString()
                                        Try
                                            Dim sUIID As String = drNew("BN_OPEN_UIID").ToString()
                                            Dim sKey As String = drNew("BN_OPEN_FIELD_VALUE").ToString()
                                            Dim sText As String = drNew("BN_OPEN_FIELD_NAME").ToString()
                                            ' The base SQL of the picker screen is read from
                                            ' TNB_SQL by its UIID.
                                            Dim sSql As String = "select BS_SQL from  TNB_SQL where BS_UID='" & sUIID.Replace("'", "''") & "'"
                                            Dim dsSql As DataSet = DBBase.AppDB.getDataSet(sysParams, sSql)
                                            If dsSql.Tables(0).Rows.Count > 0 Then
                                                Dim sSql1 As String = dsSql.Tables(0).Rows(0)("BS_SQL").ToString()
                                                If sSql1.Trim() <> "" Then
                                                    Dim sGGlobal As String = sSql1.ToUpper()
                                                    getGlobalValue(sGGlobal, "")
                                                    ' The SQL is lower-cased so that the keyword
                                                    ' searches below (select, from, where, order, exec)
                                                    ' match regardless of how it was written.
                                                    sSql1 = sSql1.ToLower()
                                                    If sSql1.IndexOf("|") > -1 Then
                                                        ' For a value containing |, the third
                                                        ' colon-separated part of the first |-segment is
                                                        ' used as the SQL.
                                                        sSql1 = sSql1.Split("|")(0).Split(":")(2)
                                                    End If
                                                    ' This condition restricts the lookup to the stored
                                                    ' key, with the key's quotes doubled.
                                                    Dim sQuery As String = " and " & sKey & "='" & ChildControl.Tag.ToString().Replace("'", "''") & "'"
                                                    If sSql1 <> "" Then
                                                        ' For a plain select, the text between select and
                                                        ' from is swapped for the display field. The key
                                                        ' condition is then inserted before any order-by
                                                        ' tail: with the existing where when there is one,
                                                        ' otherwise after a new "where 1=1". So "select
                                                        ' id,name from dept order by name" keeps "order by
                                                        ' name" at the end, after "and id='…'".
                                                        If sSql1.IndexOf("exec ") = -1 Then
                                                            Dim sSelect As String = getMidStringTrue(sSql1, "select", "from")
                                                            sSql1 = sSql1.Replace(sSelect, " " & sText & " ")
                                                            Dim sTempOrder = ""
                                                            If sSql1.IndexOf("order") > -1 Then sTempOrder = Microsoft.VisualBasic.Strings.Right(sSql1, sSql1.Length - sSql1.IndexOf("order"))
                                                            If sSql1.IndexOf("where") > -1 Then
                                                                sSql1 = Replace(sSql1, sTempOrder, "") & sQuery & " " & sTempOrder
                                                            Else
                                                                sSql1 = Replace(sSql1, sTempOrder, "") & " where 1=1 " & sQuery & " " & sTempOrder
                                                            End If
                                                            ' A "1<>1 and" guard is removed, so a base query
                                                            ' that returns nothing by default can still find the
                                                            ' row.
                                                            sSql1 = sSql1.Replace(" 1<>1 and ", " ")
                                                        Else
                                                            ' Stored-procedure calls take the key condition
                                                            ' through a $query$ token instead of having their
                                                            ' text rewritten.
                                                            sSql1 = sSql1.Replace("$query$", sQuery)

                                                        End If
                                                        ' Leftover $query$ tokens are dropped. After
                                                        ' upper-casing, a $G_QUERY token together with its
                                                        ' leading space is also removed.
                                                        sSql1 = sSql1.Replace("$query$", "")
                                                        sSql1 = sSql1.ToUpper()
                                                        sSql1 = sSql1.Replace(" $G_QUERY", "")
                                                        Try
                                                            Dim ds As DataSet = DBBase.AppDB.getDataSet(sysParams, sSql1)
                                                            If ds.Tables.Count > 0 Then
                                                                If ds.Tables(0).Rows.Count > 0 Then
                                                                    ' The first column of the first row becomes the
                                                                    ' displayed name. With no row, the text keeps
                                                                    ' whatever it had.
                                                                    ChildControl.Text = ds.Tables(0).Rows(0)(0).ToString()
                                                                End If
                                                            End If
                                                        Catch ex As Exception
                                                            ShowError(ex, sSql1, Me)
                                                        End Try
                                                    End If
                                                End If
                                                ' The group scan stops only when the lookup SQL was
                                                ' found. Otherwise it continues with the next group.
                                                isOK = True
                                                Exit For
                                            End If
                                        Catch ex As Exception
                                            ShowError(ex, , Me)
                                        End Try


                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        Case "CB"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "CB_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        Dim ch1 As DevExpress.XtraEditors.CheckEdit = ChildControl
                                        ' The stored Y/N value becomes the check state.
                                        ch1.Checked = getBooleanFromYN(dr1(drNew("BN_FIELD").ToString()).ToString())
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                        Case "DT"
                            Dim isOK As Boolean = False
                            For Each lg As DevExpress.XtraLayout.LayoutControlGroup In LayoutControlGroup.Items
                                For Each lyc As DevExpress.XtraLayout.LayoutControlItem In lg.Items
                                    If lyc.Name = "DT_T_" & names(2) Then
                                        Dim drNew As DataRow = lyc.Tag
                                        ' Dates are restored from the record's string form.
                                        ChildControl.Text = dr1(drNew("BN_FIELD").ToString()).ToString()
                                        isOK = True
                                        Exit For
                                    End If
                                Next
                                If isOK Then Exit For
                            Next
                    End Select
                End If
            Next
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

#Region "通用函数"
    ''' <summary>
    ''' Cancel closes without touching mBooOK. After at least one successful add it is already True;
    ''' otherwise it stays False.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
#End Region

End Class
