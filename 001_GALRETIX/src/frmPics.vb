' Drives an image-entry workstation. It claims one image slice at a time from
' TNB_IMAGE_LIST_SPLIT, downloads and shows the picture, lets the DataInput1 control collect field
' values, and writes the outcome of the current pass back. Control runs from getfrmPicsTaskList
' (claim) to showData_01 (parse the result and start the download), then showData_02 (display,
' open data entry, stamp the start) and SimpleButton1_Click (validate and submit), with database
' work handed to DatabaseBackDo background workers. mType switches between normal entry and a
' verification mode, and mInput, copied from the slice's LS_FLAG_INPUT, decides which pass's
' columns get stamped. mLS_ID keeps the claimed slice so closing the form can release it, and
' CheckEdit1 makes each finished or empty fetch request the next task automatically.
Imports System.Text
Imports System.Drawing.Imaging
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraPdfViewer
Imports System.IO
Imports Spire.Pdf

Public Class frmPics
    Public mUIID As String = ""
    ''' <summary>
    ''' Number of tasks submitted in this session, shown in DigitalGauge3 after each submit.
    ''' </summary>
    Public mCount As Integer = 0
    ''' <summary>
    ''' Compared against one fixed value throughout the form; that value selects the verification
    ''' mode (form title set in frmPics_Load), and anything else means normal entry.
    ''' </summary>
    Public mType As String = "" '1为冲印 2为电子档 
    Private mInput As String = "" '录入次数 为0 表示第一次冲印录入 为1表示第一次电子档录入 为2表示第二次冲印录入  为3表示第二次电子档录入
    ''' <summary>
    ''' ID of the slice this form has claimed; cleared after a submit, so FormClosing only releases
    ''' a task that is still open.
    ''' </summary>
    Private mLS_ID As String = ""
    ''' <summary>
    ''' Returns an empty array here; derived forms may override it to supply their own parameters.
    ''' </summary>
    Public Overridable Function GetParams() As Object()
        Dim sValue As Object() = {}
        Return sValue
    End Function

    ''' <summary>
    ''' Claims the next task and returns "LS_ID|LS_PATH|LS_TYPE", or a plain message with no "|"
    ''' when there is no task or no entry definition; showData_01 tells the two apart by the "|".
    ''' sQuery is an extra SQL fragment starting with " and ".
    ''' </summary>
    Public Function getfrmPicsTaskList(ByVal sQuery As String) As String
        getfrmPicsTaskList = ""
        Try
            Dim sSql As String = "" '执行sql
            Dim dsData As DataSet

            Select Case mType
                Case "5a2272873c1346f08a97d696f11ba275"
                    ' Verification mode takes slices with LS_FLAG=1 and LS_FLAG_INPUT=2, meaning
                    ' both entry passes are done. Highest LS_PRI comes first, then the oldest
                    ' LS_DATE.
                    sSql = "SELECT top 1 LS_ID,LS_IL_ID, LS_PATH,LS_TYPE,LS_FLAG_INPUT FROM TNB_IMAGE_LIST_SPLIT where LS_FLAG=1 " & _
                " and LS_RESULT=1 " & _
                " and LS_FLAG_INPUT=2 " & sQuery & " order by LS_PRI desc ,LS_DATE asc"
                Case Else
                    ' Normal mode takes idle slices (LS_FLAG=0) whose LS_USER1 is not the current
                    ' user. Because pass 0 stamps LS_USER1 in showData_02, the operator who did
                    ' the first entry of a slice is not handed its second entry.
                    sSql = "SELECT top 1 LS_ID,LS_IL_ID, LS_PATH,LS_TYPE,LS_FLAG_INPUT FROM TNB_IMAGE_LIST_SPLIT where LS_USER1<>'" & SqlLiteral(sysParams(1)) & "' and LS_FLAG=0" & _
                            " and LS_RESULT=1" & _
                            " and LS_TYPE<>'' " & sQuery & "  order by LS_PRI desc ,LS_DATE asc"
            End Select
            dsData = AppDB.getDataSet(sysParams, sSql)
            If dsData.Tables(0).Rows.Count > 0 Then
                '获取到任务
                Dim row As DataRow = dsData.Tables(0).Rows(0)
                mInput = row.Item("LS_FLAG_INPUT").ToString
                ' Remembered before the claim below so FormClosing can undo the claim if the form
                ' closes before submission.
                mLS_ID = row.Item("LS_ID").ToString
                Dim dsData2 As DataSet
                Select Case mType
                    Case "5a2272873c1346f08a97d696f11ba275"
                        ' Claiming moves the flag one step up (1 to 2 here, 0 to 1 below), so the
                        ' selecting queries stop returning this row to other operators.
                        sSql = "update TNB_IMAGE_LIST_SPLIT set LS_FLAG=2 where LS_ID='" & SqlLiteral(row.Item("LS_ID")) & "'"
                    Case Else
                        sSql = "update TNB_IMAGE_LIST_SPLIT set LS_FLAG=1 where LS_ID='" & SqlLiteral(row.Item("LS_ID")) & "'"
                End Select

                AppDB.getDataSet(sysParams, sSql)
                '获取相应业务单据的数据录入结构
                sSql = "select IC_ID from TNB_IMAGE_DEFINE where IC_TYPE='" & SqlLiteral(row.Item("LS_TYPE")) & "'"
                dsData2 = AppDB.getDataSet(sysParams, sSql)
                If dsData2.Tables(0).Rows.Count > 0 Then
                    ' Empty value rows are only created on the first pass, and only if none exist
                    ' yet, so a slice released on close and claimed again does not get duplicate
                    ' rows.
                    If Me.mInput = "0" Then
                        '判断是否有录入过数据
                        Dim dsText As DataSet
                        sSql = "select IV_IMAGE_ID from TNB_IMAGE_VALUE where IV_IMAGE_ID='" & SqlLiteral(row.Item("LS_ID")) & "'"
                        dsText = AppDB.getDataSet(sysParams, sSql)
                        If dsText.Tables(0).Rows.Count = 0 Then
                            ' One blank TNB_IMAGE_VALUE row per defined field, linked to the slice
                            ' by IV_IMAGE_ID and to the field by IV_DEFINE_ID; DataInput1 later
                            ' loads them with the IV_IMAGE_ID filter set in showData_02.
                            Dim dsTexts = AppDB.GetStruct(sysParams, "TNB_IMAGE_VALUE")
                            For Each rows As DataRow In dsData2.Tables(0).Rows
                                Dim dr As DataRow = dsTexts.Tables(0).NewRow
                                dr("IV_ID") = GetNewGUID()
                                dr("IV_IMAGE_ID") = row.Item("LS_ID").ToString
                                dr("IV_DEFINE_ID") = rows("IC_ID").ToString
                                dsTexts.Tables(0).Rows.Add(dr)
                            Next
                            AppDB.AddNew(sysParams, dsTexts)
                            '更新初始化的状态
                            sSql = "update TNB_IMAGE_LIST_SPLIT set LS_PRI=3 where LS_PRI<3 and LS_IL_ID='" & SqlLiteral(row.Item("LS_IL_ID")) & "'"
                            AppDB.getDataSet(sysParams, sSql)
                        End If


                    End If
                    getfrmPicsTaskList = row.Item("LS_ID").ToString & "|" & row.Item("LS_PATH").ToString & "|" & row.Item("LS_TYPE").ToString
                Else
                    '没有定义权限的图片
                    sSql = "update TNB_IMAGE_LIST_SPLIT set LS_FLAG_INPUT=-1 where LS_ID='" & SqlLiteral(row.Item("LS_ID")) & "'"
                    AppDB.getDataSet(sysParams, sSql)
                    getfrmPicsTaskList = "没有定义发票!"
                End If

            Else
                getfrmPicsTaskList = "没有任务，稍后再试!"
                ' Turning off auto-continue stops the chain in which showData_01 requests another
                ' task after each message.
                CheckEdit1.Checked = False
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Function

    ''' <summary>
    ''' sR is the string from getfrmPicsTaskList. A successful result starts a background download
    ''' to a fresh per-call temp folder; any other string is shown as a message in the picture box.
    ''' </summary>
    Public Sub showData_01(ByVal sR As String)
        Try
            '判断是否返回正确，若有"|"号表示返回正确
            If sR.IndexOf("|") > -1 Then
                Dim sArr() As String
                sArr = sR.Split("|".ToCharArray)
                '下载相应的文件
                Dim tempPath As String = G_PathUserDocument & "Temp\" & GetNewGUID() & "\"
                If Not Directory.Exists(tempPath) Then
                    Directory.CreateDirectory(tempPath)
                End If
                ' Keeps the source path's extension including the dot, for example "x/a.jpg":
                ' length 7, last dot at 3, Right(…, 4) gives ".jpg". With no dot the index is -1
                ' and the whole path is kept.
                Dim ext As String = Microsoft.VisualBasic.Right(sArr(1), sArr(1).Length - sArr(1).LastIndexOf("."))
                Dim filename As String = tempPath & GetNewGUID() & ext
                MyPicture1.PictureEdit1.Properties.NullText = "正在获取文件..."
                ' The worker receives the local target file in mSql, the remote path in mTable,
                ' LS_ID in mKey and LS_TYPE in mKeyValue; the picture is displayed later by
                ' showData_02 with the downloaded file.
                Dim backDo As New DatabaseBackDo
                backDo.mType = "downloadfile_frmPics_02"
                backDo.mForm = Me
                backDo.mSql = filename
                backDo.mTable = sArr(1)
                backDo.mKey = sArr(0)
                backDo.mKeyValue = sArr(2)
                backDo.startRunBGSearch()

                ' Only verification mode shows the result selector (ComboBoxEdit1) that
                ' SimpleButton1_Click requires on pass 2.
                Select Case mType
                    Case "5a2272873c1346f08a97d696f11ba275"
                        LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        ComboBoxEdit1.Visible = True
                End Select

            Else
                '获取到错误信息
                MyPicture1.PictureEdit1.Image = Nothing
                MyPicture1.PictureEdit1.Properties.NullText = sR
                ' With no task loaded the fetch buttons are re-enabled; in auto mode the next task
                ' is requested right away.
                SimpleButton2.Enabled = True
                SimpleButton4.Enabled = True
                If CheckEdit1.Checked = True Then SimpleButton2_Click(Nothing, Nothing)

            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Displays the downloaded file, opens data entry for the slice, and stamps the pass start. It
    ''' ends by enabling submit and storing sLS_ID in SimpleButton1.Tag, which SimpleButton1_Click
    ''' reads as the task key.
    ''' </summary>
    Public Sub showData_02(ByVal sLocalFile As String, ByVal sLS_ID As String, ByVal sLS_TYPE As String)
        Try
            '检测是否开启云识别

            If MyPicture1.BarCheckItemCloud.Checked Then
                BdCloud1.getCloudOcr(sLocalFile)
            End If

            Try
                MyPicture1.PictureEdit1.Tag = sLocalFile
                ' Reading the bytes into a MemoryStream rather than opening the file directly
                ' leaves the file unlocked on disk. This has its own Try so a bad file still lets
                ' data entry open.
                MyPicture1.PictureEdit1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(sLocalFile)))
                MyPicture1.BarButtonItem18.Tag = MyPicture1.PictureEdit1.Image
            Catch ex As Exception
                ShowError(ex, "文件下载失败！")
            End Try

            DataInput1.mUIID = "27d22b223d1045508466bdb64bfb3bfd"
            DataInput1.mfrmPics = Me
            DataInput1.mType = mType
            DataInput1.mInput = mInput
            DataInput1.mDataInput = DataInput1
            DataInput1.mFresh = False
            ' Limits DataInput1 to the value rows of this slice; the quotes are doubled by
            ' SqlLiteral.
            DataInput1.mQuery = " and IV_IMAGE_ID='" & SqlLiteral(sLS_ID) & "'"
            DataInput1.getData_01()

            '此时执行开始任务，填充数据
            Select Case mInput
                Case "0"
                    Dim sQuery As String = ""
                    sQuery = "update TNB_IMAGE_LIST_SPLIT set LS_START1=getdate(),LS_USER1='" & SqlLiteral(sysParams(1)) & "' where LS_ID='" & SqlLiteral(sLS_ID) & "'"
                    Dim backDo As New DatabaseBackDo
                    backDo.mType = "single_sql_noReturn"
                    backDo.mForm = Me
                    backDo.mSql = sQuery
                    backDo.startRunBGSearch()
                Case "1"
                    Dim sQuery As String = ""
                    sQuery = "update TNB_IMAGE_LIST_SPLIT set LS_START2=getdate(),LS_USER2='" & SqlLiteral(sysParams(1)) & "' where LS_ID='" & SqlLiteral(sLS_ID) & "'"
                    Dim backDo As New DatabaseBackDo
                    backDo.mType = "single_sql_noReturn"
                    backDo.mForm = Me
                    backDo.mSql = sQuery
                    backDo.startRunBGSearch()
                Case "2"
                    Dim sQuery As String = ""
                    sQuery = "update TNB_IMAGE_LIST_SPLIT set LS_START3=getdate(),LS_USER3='" & SqlLiteral(sysParams(1)) & "' where LS_ID='" & SqlLiteral(sLS_ID) & "'"
                    Dim backDo As New DatabaseBackDo
                    backDo.mType = "single_sql_noReturn"
                    backDo.mForm = Me
                    backDo.mSql = sQuery
                    backDo.startRunBGSearch()
            End Select
            ' Starts the elapsed-time gauges for this task; SimpleButton1_Click stops the timer.
            Timer1.Enabled = True
            SimpleButton1.Enabled = True
            SimpleButton1.Tag = sLS_ID
        Catch ex As Exception
            ShowError(ex)
        End Try
        ' Outside the Try so the progress bar is hidden even when loading fails.
        MyPicture1.MarqueeProgressBarControl1.Visible = False
    End Sub

    Private Sub BarButtonItem14_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        ' Disabled so repeated clicks do not start several parallel claims.
        BarButtonItem14.Enabled = False
        Dim backDo As New DatabaseBackDo
        backDo.mType = "getfrmPicsTaskList"
        backDo.mForm = Me
        backDo.startRunBGSearch()

    End Sub

    Private Sub BarButtonItem15_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        G_Main.addNewfrmPicSplit("切片", "", True)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try
            ' DigitalGauge2 counts the current task and is reset to "0" on submit; DigitalGauge1
            ' is never reset here, so it keeps a running total. Non-numeric text makes CInt throw,
            ' which is reported by ShowError.
            DigitalGauge2.Text = (CInt(DigitalGauge2.Text) + 1).ToString
            DigitalGauge1.Text = (CInt(DigitalGauge1.Text) + 1).ToString
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Validates input, writes the pass result in the background, then resets the UI for the next
    ''' task.
    ''' </summary>
    Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        '检测录入结果是否正确
        If Me.mInput = "2" Then
            ' Pass 2 needs a result choice, because its index plus one is stored in LS_FLAG_RIGHT.
            If ComboBoxEdit1.SelectedIndex = -1 Then
                XtraMessageBox.Show("请先选择录入结果选择！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ComboBoxEdit1.Focus()
                Exit Sub
            End If
        Else
            ' CheckEdit3 marks a problem slice; only then may the operator submit with a field
            ' still unconfirmed.
            If CheckEdit3.Checked = False Then
                Dim temp As TextEdit = DataInput1.checkValueInput
                If temp IsNot Nothing Then
                    XtraMessageBox.Show("还有未录入保存的数据，请在输入完成后回车确定保存！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    temp.Focus()
                    Exit Sub
                End If
            End If
        End If
        SimpleButton1.Enabled = False
        Try
            Dim sR As String = DataInput1.getInputLength
            ' Counts the entered text with getStringLength and stores the count in LS_RESULT_COUNT
            ' on pass 2.
            Dim sResultCount As String = getStringLength(sR).ToString
            '提交结果
            Dim sQuery As String = ""
            ' Pass 0 goes back to the pool (LS_FLAG=0, LS_FLAG_INPUT=1) for a different operator's
            ' second entry. Pass 1 becomes ready for verification (LS_FLAG=1, LS_FLAG_INPUT=2).
            ' Pass 2 closes the slice with LS_FLAG_INPUT=3.
            If CheckEdit2.Checked = True Then
                Select Case mInput
                    Case "0"
                        sQuery = "update TNB_IMAGE_LIST_SPLIT set LS_FLAG=0,LS_RESULT1=1,LS_FLAG_INPUT=1,LS_END1=getdate() where LS_ID='" & SqlLiteral(SimpleButton1.Tag.ToString) & "'"
                    Case "1"
                        sQuery = "update TNB_IMAGE_LIST_SPLIT set LS_FLAG=1,LS_RESULT2=1,LS_FLAG_INPUT=2, LS_END2=getdate() where LS_ID='" & SqlLiteral(SimpleButton1.Tag.ToString) & "'"
                    Case "2"
                        sQuery = "update TNB_IMAGE_LIST_SPLIT set LS_RESULT_COUNT=" & sResultCount & ",LS_FLAG=2,LS_FLAG_INPUT=3,LS_FLAG_RIGHT=" & (ComboBoxEdit1.SelectedIndex + 1).ToString & ", LS_END3=getdate() where LS_ID='" & SqlLiteral(SimpleButton1.Tag.ToString) & "'"
                End Select
            Else
                '发现问题
                Select Case mInput
                    ' A problem report advances LS_FLAG_INPUT exactly as a normal result but sets
                    ' LS_FLAG=-2, which keeps the slice out of both selecting queries in
                    ' getfrmPicsTaskList.
                    Case "0"
                        sQuery = "update TNB_IMAGE_LIST_SPLIT set LS_FLAG=-2,LS_RESULT1=1,LS_FLAG_INPUT=1,LS_END1=getdate() where LS_ID='" & SqlLiteral(SimpleButton1.Tag.ToString) & "'"
                    Case "1"
                        sQuery = "update TNB_IMAGE_LIST_SPLIT set LS_FLAG=-2,LS_RESULT2=1,LS_FLAG_INPUT=2, LS_END2=getdate() where LS_ID='" & SqlLiteral(SimpleButton1.Tag.ToString) & "'"
                    Case "2"
                        sQuery = "update TNB_IMAGE_LIST_SPLIT set LS_RESULT_COUNT=" & sResultCount & ",LS_FLAG=-2,LS_FLAG_INPUT=3,LS_FLAG_RIGHT=" & (ComboBoxEdit1.SelectedIndex + 1).ToString & ", LS_END3=getdate() where LS_ID='" & SqlLiteral(SimpleButton1.Tag.ToString) & "'"
                End Select
            End If

            Dim backDo As New DatabaseBackDo
            backDo.mType = "single_sql_noReturn"
            backDo.mForm = Me
            backDo.mSql = sQuery
            backDo.startRunBGSearch()

            ' Only the verification pass runs P_IMAGEREPORT_RETURN for the slice, on a separate
            ' background worker.
            If Me.mInput = "2" Then
                sQuery = "exec P_IMAGEREPORT_RETURN '" & SqlLiteral(SimpleButton1.Tag.ToString) & "'"
                Dim backDo2 As New DatabaseBackDo
                backDo2.mType = "single_sql_noReturn"
                backDo2.mForm = Me
                backDo2.mSql = sQuery
                backDo2.startRunBGSearch()
            End If

            Timer1.Enabled = False
            mCount += 1

            DigitalGauge2.Text = "0"
            DigitalGauge3.Text = mCount.ToString
            ComboBoxEdit1.SelectedIndex = 0
            MyPicture1.PictureEdit1.Image = Nothing
            MyPicture1.PictureEdit1.Properties.NullText = "等待任务"
            DataInput1.clearControl()
        Catch ex As Exception
            ShowError(ex)
        End Try
        mLS_ID = ""
        ' In the single-line If, both statements after Else belong to the Else branch. Both fetch
        ' buttons are re-enabled only when auto-continue is off; otherwise the next task is
        ' fetched immediately.
        If CheckEdit1.Checked = True Then SimpleButton2_Click(Nothing, Nothing) Else SimpleButton2.Enabled = True : SimpleButton4.Enabled = True
    End Sub
    ''' <summary>
    ''' Counts length with two units for each non-ASCII character: ASCIIEncoding turns such
    ''' characters into "?" (byte 63). For example "ab中" gives bytes 97, 98, 63 and a count of 1+1+2
    ''' = 4. A real "?" also counts as 2.
    ''' </summary>
    Public Function getStringLength(ByVal str As String) As Integer

        If str.Equals(String.Empty) Then

            Return 0

        End If
        Dim strLength As Integer = 0
        Dim asciiEncoding As New System.Text.ASCIIEncoding()
        Dim tempByte As Byte() = asciiEncoding.GetBytes(str)
        For i As Integer = 0 To tempByte.Length - 1

            If tempByte(i) = 63 Then

                strLength += 1

            End If
            strLength += 1

        Next
        Return strLength

    End Function

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal; Convert.ToString
    ''' turns Nothing and DBNull into an empty string.
    ''' </summary>
    Private Shared Function SqlLiteral(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub frmPics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Gives each child control a reference back to this form so they can call into it.
        MyPicture1.mfrmPics = Me
        DataInput1.mfrmPics = Me
        DataInput1.mDataInput = DataInput1
        BdCloud1.mfrmPics = Me
        BdCloud1.mBDCloud = BdCloud1

        MyPicture1.BarCheckItemCloud.Visibility = DevExpress.XtraBars.BarItemVisibility.Always


        Select Case mType
            Case "5a2272873c1346f08a97d696f11ba275"
                Me.Text = "影像校验"
            Case Else
        End Select
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' An enabled submit button means a task is still open; a new one may not be claimed until
        ' it is submitted.
        If SimpleButton1.Enabled Then
            XtraMessageBox.Show("请先点击完成当前任务！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        SimpleButton2.Enabled = False
        SimpleButton4.Enabled = False
        MyPicture1.MarqueeProgressBarControl1.Visible = True
        MyPicture1.BarButtonItemTitle.Caption = ""
        ' Clears the previous image's cloud OCR results before the next task loads.
        BdCloud1.dataview1.Columns.Clear()
        BdCloud1.GridControl1.DataSource = Nothing
        Dim backDo As New DatabaseBackDo
        backDo.mType = "getfrmPicsTaskList"
        backDo.mForm = Me
        ' An empty key means no extra filter; SimpleButton4 passes a bill-number condition in the
        ' same place.
        backDo.mKey = ""
        backDo.startRunBGSearch()
    End Sub

    Public Sub SimpleButton3_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            '检测是否选择的正确选项
            Dim SelectedIndex As Integer = ComboBoxEdit1.SelectedIndex
            ' Index 0 is refused as well as -1, so an actual choice beyond the first entry is
            ' required.
            If SelectedIndex < 1 Then
                DxErrorProvider1.SetError(ComboBoxEdit1, "请选择正确录入！")
                ComboBoxEdit1.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub

    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        SimpleButton2.Enabled = False
        SimpleButton4.Enabled = False
        MyPicture1.MarqueeProgressBarControl1.Visible = True
        Dim backDo As New DatabaseBackDo
        backDo.mType = "getfrmPicsTaskList"
        backDo.mForm = Me
        ' Limits the claim to slices whose source image comes from a bill whose number contains
        ' the typed text, matched with LIKE.
        backDo.mKey = " and LS_IL_ID in(select IL_ID from TNB_IMAGE_LIST where IL_FROM_ID in (select bill_id from tbill where bill_no like '%" & TextEdit1.Text.Trim.Replace("'", "''") & "%'))"
        backDo.startRunBGSearch()
    End Sub

    Private Sub CheckEdit2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit2.CheckedChanged
        ' Keeps the two boxes opposite. When the paired handler sets this box back to the value it
        ' already has, no further change event fires, so the toggling stops.
        CheckEdit3.Checked = Not CheckEdit2.Checked
    End Sub

    Private Sub CheckEdit3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit3.CheckedChanged
        CheckEdit2.Checked = Not CheckEdit3.Checked
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        ' Passes the chosen result index to DataInput1, which updates the entry fields.
        DataInput1.getControlValue(ComboBoxEdit1.SelectedIndex)
    End Sub

    Private Sub frmPics_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Releases a claimed but unsubmitted slice: LS_FLAG goes back to the value its
            ' selecting query expects, and LS_USER1 is cleared so the slice can again be offered
            ' to any operator.
            If Me.mLS_ID <> "" Then
                Dim sSql As String = ""
                Select Case mType
                    Case "5a2272873c1346f08a97d696f11ba275"
                        sSql = "update TNB_IMAGE_LIST_SPLIT set LS_FLAG=1,LS_USER1='' where LS_ID='" & SqlLiteral(mLS_ID) & "'"
                    Case Else
                        sSql = "update TNB_IMAGE_LIST_SPLIT set LS_FLAG=0,LS_USER1='' where LS_ID='" & SqlLiteral(mLS_ID) & "'"
                End Select
                AppDB.getDataSet(sysParams, sSql)
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
