' Builds a data-entry panel for image values. It loads the active field definitions with their
' stored values, creates one text box per row laid out two to a line, and checks and saves each
' entry when the user presses Enter. mInput picks single, double or arbitration entry, which
' decides which of the three value, user and end-time column sets gets written. Each text box
' keeps its DataRow in Tag and a sequential "TB_C_n" name, and navigation, scans and key handlers
' all rely on these. A yellow background marks a box whose entry was accepted. mfrmPics must be
' set before data is shown, because the title, the finish button and the mode combo are reached
' through it.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports DevExpress.XtraWaitForm

Public Class DataInput
    Public mUIID As String = ""
    Public mType As String = ""
    ''' <summary>
    ''' Entry mode: "0" writes the *1 columns, "1" writes the *2 columns and "2" (arbitration)
    ''' writes the *3 columns and shows the first two values side by side.
    ''' </summary>
    Public mInput As String = ""
    ''' <summary>
    ''' Appended straight after "WHERE IC_ACTIVE='Y'" and before ORDER BY, so it must be empty or
    ''' start with a connective such as " AND ...".
    ''' </summary>
    Public mQuery As String = ""
    Public mDataInput As DataInput = Nothing
    Public mBD As DevExpress.XtraBars.Docking2010.Views.BaseDocument = Nothing
    Public mDsData_01 As DataSet = Nothing
    Public mDsData_02 As DataSet = Nothing

    Private mDtTree As DataTable = Nothing
    Public mTime As Integer = 0
    Public mTimeNow As Integer = 0
    Public mFresh As Boolean = True
    Public mResult As String = ""
    Private mError As String = ""
    Public mfrmPics As frmPics = Nothing
    Public Sub getData_01()
        ' 获取数据
        progressPanelMain.Visible = True
        progressPanelMain.Description = "开始获取当前页面数据配置..."
        Application.DoEvents()

        ' Rows come back in descending IC_INDEX order, and that order fixes the TB_C_0, TB_C_1,
        ' ... numbering and therefore the Enter-key navigation order.
        Dim sSql As String = "SELECT BIG_TYPE,TYPE," +
            "IC_FIELD_NAME,IC_FIELD_TYPE,IC_CHECK,IC_IS_EMPTY,IC_REMARK,IC_TIME,IC_FORMAT," +
            "IV_ID,IV_IMAGE_ID,IV_DEFINE_ID," +
            "IV_START1,IV_END1,IV_VALUE1,IV_USER_ID1," +
            "IV_STRAT2,IV_END2,IV_VALUE2,IV_USER_ID2," +
            "IV_START3, IV_END3, IV_VALUE3, IV_USER_ID3," +
            "IV_RESULT,IV_SCORE,USER_NAME1,USER_NAME2 " +
            "FROM VNB_IMAGE_VALUES   " +
            " WHERE IC_ACTIVE='Y'  " + mQuery +
            " ORDER BY IC_INDEX DESC"

        Dim sSqlCount As String = ""

        Dim mDatabaseBackDo As New DatabaseBackDo
        mDatabaseBackDo.mType = "mul_sql_DataInput_01"
        mDatabaseBackDo.mObject = mDataInput
        ' mSql and mTable are pipe-separated lists. The second query is empty here, so only the
        ' first statement carries data.
        mDatabaseBackDo.mSql = sSql & "|" & sSqlCount & "|"
        mDatabaseBackDo.mTable = "0|1|"
        mDatabaseBackDo.startRunBGSearch()

    End Sub
    Public Sub showData_01(ds As DataSet, Optional sQuery As String = "")
        ' 显示数据
        progressPanelMain.Tag = ""
        progressPanelMain.Description = "配置获取完成，开始获得页面数据..."
        Application.DoEvents()

        mDsData_01 = ds
        sQuery += mQuery

        Try
            If (ds.Tables(0).Rows.Count > 0) Then
                ' The window title comes from the TYPE of the first row only. With no rows the
                ' panel is left empty and only the progress panel is hidden.
                mfrmPics.MyPicture1.BarButtonItemTitle.Caption = ds.Tables(0).Rows(0).Item("TYPE").ToString
                getNewConntrols(ds)
            Else
                progressPanelMain.Visible = False
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

    End Sub
    Public Function getNowResult(sV As String) As String
        ' 解析计算 指标
        Dim sResult As String = ""
        Try

            sResult = sV
            Dim i As Integer = 0
            ' Each pass removes one "@key@" marker by replacing it with an empty string, so
            ' "a@X@b" becomes "ab". The counter ends the loop after 21 passes, which stops it from
            ' spinning forever when an "@" is left that yields no key and so is never replaced.
            Do While (sResult.IndexOf("@") > -1)
                ' 检查是否有指标
                Dim mKey As String = getMidStringTrue(sResult, "@", "@", False)

                If mKey <> "" Then
                    Dim mValue As String = ""
                    sResult = sResult.Replace("@" & mKey & "@", mValue)
                End If
                i += 1
                If i > 20 Then
                    Exit Do
                End If
            Loop

        Catch ex As Exception

        End Try
        Return sResult
    End Function
    Private Function chaeckData(dr As DataRow, sV As String, sb As DevExpress.XtraEditors.TextEdit) As String

        ' 检查
        Dim sResult As String = ""
        Try

            ' The type check may rewrite the box text. For example, an integer field given "3.7"
            ' passes IsNumeric and is shown as "4", and a two-decimal field given "5" is shown as
            ' "5.00". The saved value is still sV, the trimmed text as typed.
            Select Case dr("IC_FIELD_TYPE").ToString.Replace(vbCr, "")
                Case "日期" '  //  日期
                    If Not IsDate(sV) Then
                        sResult = "非日期格式！"
                        Return sResult
                    End If
                Case "整数" '  //  整数
                    If Not IsNumeric(sV) Then
                        sResult = "非整数！"
                        Return sResult
                    End If
                    ' CInt rounds half to even, so "2.5" becomes 2 and "3.5" becomes 4.
                    sb.Text = CInt(sV).ToString
                Case "数字(2位小数)" '  //  数字
                    If Not IsNumeric(sV) Then
                        sResult = "非数字！"
                        Return sResult
                    End If
                    sb.Text = Format(CDbl(sV), "0.00")
                Case "数字(4位小数)" '  //  数字
                    If Not IsNumeric(sV) Then
                        sResult = "非数字！"
                        Return sResult
                    End If
                    sb.Text = Format(CDbl(sV), "0.0000")
                Case "是/否" '  //  是/否
                    If sV <> "1" And sV <> "0" Then
                        sResult = "只能输入0/1"
                        Return sResult
                    End If
            End Select

            ' The empty check reads the box text after any reformatting. For numeric and date
            ' fields, an empty input already fails the type check above, so that field reports the
            ' type message instead of this one.
            If dr("IC_IS_EMPTY").ToString = "N" Then
                If sb.Text.Trim = "" Then
                    sResult = "不能为空！"
                    Return sResult
                End If
            End If

            ' An invalid IC_CHECK pattern throws inside Regex.IsMatch and is swallowed here, so
            ' that field's format check is skipped rather than blocking entry.
            Try
                If dr("IC_CHECK").ToString.Trim <> "" Then
                    If Not Regex.IsMatch(sV, dr("IC_CHECK").ToString.Trim) Then
                        sResult = "不符合校验格式！"
                        Return sResult
                    End If
                End If
            Catch ex As Exception

            End Try


            ' 保存
            Dim sSql As String = ""
            ' The value is quoted with single quotes doubled. sysParams(1) is the value written as
            ' the entering user, and the row is matched on its IV_ID.
            Select Case mInput
                Case "0"
                    ' 单人录入
                    sSql = "update TNB_IMAGE_VALUE set " +
                        "IV_VALUE1='" + sV.Replace("'", "''") + "'," +
                        "IV_USER_ID1='" + sysParams(1) + "'," +
                        "IV_END1=getdate()" +
                        " where IV_ID='" + dr("IV_ID").ToString + "'"
                Case "1"
                    ' 双人录入
                    sSql = "update TNB_IMAGE_VALUE set " +
                       "IV_VALUE2='" + sV.Replace("'", "''") + "'," +
                       "IV_USER_ID2='" + sysParams(1) + "'," +
                       "IV_END2=getdate()" +
                       " where IV_ID='" + dr("IV_ID").ToString + "'"
                Case "2"
                    ' 仲裁录入
                    sSql = "update TNB_IMAGE_VALUE set " +
                       "IV_VALUE3='" + sV.Replace("'", "''") + "'," +
                       "IV_USER_ID3='" + sysParams(1) + "'," +
                       "IV_END3=getdate()" +
                       " where IV_ID='" + dr("IV_ID").ToString + "'"
            End Select

            ' The update is handed to DatabaseBackDo before the empty success result is returned,
            ' so a valid entry is saved before the caller moves focus on.
            Dim mDatabaseBackDo As New DatabaseBackDo
            mDatabaseBackDo.mType = "single_sql_NoReturn"
            mDatabaseBackDo.mSql = sSql
            mDatabaseBackDo.startRunBGSearch()

        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try

        Return sResult


    End Function
    Private Sub textBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' Only Enter triggers checking. The DataRow in Tag was attached when getNewConntrols
        ' created the box.
        If e.KeyChar.ToString = vbCr Then
            Dim sbreg As DevExpress.XtraEditors.TextEdit = sender
            Dim dr As DataRow = sbreg.Tag
            Dim sError As String = chaeckData(dr, sbreg.Text.Trim, sbreg)
            DxErrorProvider1.ClearErrors()
            If sError <> "" Then
                ' On failure the message is shown beside the box and focus stays where it is.
                ' Errors on other boxes were cleared just before.
                DxErrorProvider1.SetError(sbreg, sError)
                Return
            Else
                ' Yellow marks the box as accepted, and checkValueInput relies on that colour to
                ' find boxes not yet confirmed.
                sbreg.BackColor = Color.Yellow
                ' The next box is found by name, so "TB_C_3" leads to "TB_C_4". When the last box
                ' is passed, no control matches and the user is asked whether to finish.
                Dim sName As String = "TB_C_" + (CInt(sbreg.Name.Replace("TB_C_", "")) + 1).ToString
                sbreg = getNextTextControl(sName)
                If Not sbreg Is Nothing Then
                    sbreg.BackColor = Color.LightGoldenrodYellow
                    sbreg.Focus()
                Else
                    If XtraMessageBox.Show("请确定是否已经输入正确并要确定完成？", "系统提示",
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' Finishing reuses the owning form's button handler with null arguments.
                        mfrmPics.SimpleButton1_Click(Nothing, Nothing)
                        mfrmPics.SimpleButton2.Focus()
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Searches the layout's controls by exact name and returns Nothing when none matches.
    ''' </summary>
    Private Function getNextTextControl(sName As String) As DevExpress.XtraEditors.TextEdit
        Dim sb As DevExpress.XtraEditors.TextEdit = Nothing
        Try
            For Each ctr As Windows.Forms.Control In LayoutControl1.Controls
                If ctr.Name = sName Then
                    sb = ctr
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
        Return sb
    End Function
    ''' <summary>
    ''' Returns the first "TB_C_" box in Controls order that is not yellow, or Nothing once every
    ''' entry has been accepted.
    ''' </summary>
    Public Function checkValueInput() As DevExpress.XtraEditors.TextEdit
        Dim sb As DevExpress.XtraEditors.TextEdit = Nothing
        Try
            Dim i As Integer = 0
            For Each ctr As Windows.Forms.Control In LayoutControl1.Controls
                If ctr.Name.IndexOf("TB_C_") > -1 Then
                    Dim sTB As DevExpress.XtraEditors.TextEdit = ctr
                    If sTB.BackColor <> Color.Yellow Then
                        sb = sTB
                        Exit For
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
        Return sb
    End Function
    ''' <summary>
    ''' Returns the concatenated trimmed text of all entry boxes rather than a count, so an empty
    ''' result means every box is blank.
    ''' </summary>
    Public Function getInputLength() As String
        Dim sLength As String = ""
        Try
            Dim i As Integer = 0
            For Each ctr As Windows.Forms.Control In LayoutControl1.Controls
                If ctr.Name.IndexOf("TB_C_") > -1 Then
                    Dim sTB As DevExpress.XtraEditors.TextEdit = ctr
                    sLength += sTB.Text.Trim
                End If
            Next
        Catch ex As Exception

        End Try
        Return sLength
    End Function
    Public Sub clearControl()
        ' Removes the layout items and then the hosted controls, which drops every entry box built
        ' by getNewConntrols.
        LayoutControlGroup1.Clear()
        LayoutControl1.Controls.Clear()
        Try
            Dim i As Integer = 0
            For Each ctr As Windows.Forms.Control In LayoutControl1.Controls
                If ctr.Name.IndexOf("TB_C_") > -1 Then
                    Dim sb As DevExpress.XtraEditors.TextEdit = ctr
                    sb.Text = ""
                    If i = 0 Then
                        sb.Focus()
                    End If
                    i += 1
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Public Sub getControlValue(iType As Integer)
        ' 获取控件的值
        Try
            Dim i As Integer = 0
            For Each ctr As Windows.Forms.Control In LayoutControl1.Controls
                If ctr.Name.IndexOf("TB_C_") > -1 Then
                    Dim sTB As DevExpress.XtraEditors.TextEdit = ctr
                    Dim dr As DataRow = ctr.Tag
                    ' iType chooses the source: -1 keeps the current text, 0, 1 and 3 copy the
                    ' first value, 2 and 4 copy the second value, and any other number blanks the
                    ' box.
                    Select Case iType
                        Case -1
                        Case 0, 1, 3
                            sTB.Text = dr.Item("IV_VALUE1").ToString
                        Case 2, 4
                            sTB.Text = dr.Item("IV_VALUE2").ToString
                        Case Else
                            sTB.Text = ""
                    End Select

                    Dim sSql As String = ""
                    '更新
                    sSql = "update TNB_IMAGE_VALUE set IV_VALUE3='" + sTB.Text.Replace("'", "''") + "',IV_USER_ID3='" + sysParams(1) + "',IV_END3=getdate() where IV_ID='" + dr.Item("IV_ID").ToString + "'"
                    Dim mDatabaseBackDo As New DatabaseBackDo
                    mDatabaseBackDo.mType = "single_sql_NoReturn"
                    mDatabaseBackDo.mSql = sSql
                    mDatabaseBackDo.startRunBGSearch()

                    If i = 0 Then
                        sTB.Focus()
                    End If
                    i += 1
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Textbox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            ' Ctrl combinations are ignored, so only plain F1 to F3 change the mode.
            If e.Control = True Then
                Return
            End If
            Select Case e.KeyCode
                ' F1, F2 and F3 select items 1, 2 and 3 of the owning form's combo box.
                Case Keys.F1
                    mfrmPics.ComboBoxEdit1.SelectedIndex = 1

                Case Keys.F2
                    mfrmPics.ComboBoxEdit1.SelectedIndex = 2

                Case Keys.F3
                    mfrmPics.ComboBoxEdit1.SelectedIndex = 3

            End Select
        Catch ex As Exception
            ShowError(ex, "Textbox_KeyDown", Nothing, False)
        End Try
    End Sub
    Public Sub getNewConntrols(ds As DataSet)
        '   新产生一个控件
        Dim i As Integer = 0
        Dim sText As String = ""
        ' The whole DataSet is kept on the group so it stays with the generated layout.
        LayoutControlGroup1.Tag = ds
        Dim mRow As Integer = 1

        If Not ds Is Nothing Then
            If ds.Tables(0).Rows.Count > 0 Then
                Dim isShowData As Boolean = True
                Dim lookUpEdit As LayoutControlItem = Nothing               ' 控件
                Dim mColumn As Integer = 0                                  ' 起始位置

                Dim dr As DataRow = ds.Tables(0).Rows(0)
                For Each dr In ds.Tables(0).Rows
                    ' Each row gets a label item "TB_T_i" and a text box "TB_C_i" with the same
                    ' index i, and both carry the row in Tag.
                    Dim layControlItem As LayoutControlItem = LayoutControlGroup1.AddItem
                    layControlItem.Text = dr("IC_FIELD_NAME").ToString + "："
                    layControlItem.Tag = dr
                    layControlItem.Name = "TB_T_" + i.ToString
                    Dim TextBox As New DevExpress.XtraEditors.TextEdit
                    TextBox.Tag = dr
                    TextBox.Name = "TB_C_" + i.ToString

                    TextBox.ToolTip = dr("IC_REMARK").ToString
                    If mInput = "2" Then
                        ' 仲裁录入
                        TextBox.Text = dr("IV_VALUE1").ToString + " | " + dr("IV_VALUE2").ToString
                        If dr("IV_VALUE1").ToString = dr("IV_VALUE2").ToString Then
                            TextBox.BackColor = Color.LightGoldenrodYellow
                        Else
                            TextBox.BackColor = Color.LightGreen
                            isShowData = False
                        End If
                    End If
                    AddHandler TextBox.KeyPress, AddressOf textBox_KeyPress
                    AddHandler TextBox.KeyDown, AddressOf Textbox_KeyDown
                    layControlItem.Control = TextBox
                    ' Items are paired: the first of a pair is held, the next is moved to its
                    ' right, and then the hold is cleared. Five rows therefore lay out as 0-1, 2-3
                    ' and 4 alone.
                    If lookUpEdit Is Nothing Then
                        ' 第一个控件
                        lookUpEdit = layControlItem
                        mColumn += 1
                    Else
                        layControlItem.Move(lookUpEdit, DevExpress.XtraLayout.Utils.InsertType.Right)
                        lookUpEdit = Nothing
                    End If

                    ' The first box gets the focus and the "current" tint, which matches the
                    ' colour Enter navigation gives the next box.
                    If i = 0 Then
                        TextBox.Focus()
                        TextBox.BackColor = Color.LightGoldenrodYellow
                    End If
                    i += 1
                Next
                ' When every arbitration pair agrees, the first values are written as the
                ' arbitration result and the finish handler runs without any typing.
                If mInput = "2" And isShowData = True Then
                    ' 仲裁录入且 一致 
                    getControlValue(0)
                    mfrmPics.SimpleButton1_Click(Nothing, Nothing)
                End If

            End If
        End If

        LayoutControl1.Refresh()
        progressPanelMain.Visible = False
    End Sub
End Class
