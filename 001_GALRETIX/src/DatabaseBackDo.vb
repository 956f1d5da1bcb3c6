' Runs one background job at a time for the UI. A caller sets the public fields, chiefly mType
' plus whichever of mSql, mTable, mKey, mKeyValue, mDs, mForm and mObject the job needs, and then
' calls startRunBGSearch. On a worker thread, bwAsyncSearch_DoWork picks the job from mType in one
' of two ways. A marker such as "single_sql_", "uploadfile_" or "send_sms_" selects a generic
' database, file-server or SMS call; otherwise an exact name calls a data method on the attached
' form or object. When the worker finishes, bwAsyncSearch_RunWorkerCompleted matches the whole
' mType again and hands e.Result to a display method on that same form, object or G_Main, so every
' field must stay unchanged until that handler has run.
Imports DBBase
Imports MailEngine
Imports DREngine
''' <summary>
''' Each instance owns a single BackgroundWorker, so it carries one request at a time. Every field
''' below is shared by the worker thread and the completion handler for the whole run.
''' </summary>
Public Class DatabaseBackDo
    '#######################################################################################################搜索
    Private m_AsyncWorkerSearch As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Selector read at both ends of a run. DoWork first tests it for the markers "single_sql_",
    ''' "mul_sql_", "uploadfile_", "downloadfile_", "addnewds_", "send_sms_", "send_smsmul_",
    ''' "send_smsali_", "taskdowith_" and "EG_makeTaskList", and falls back to an exact name.
    ''' RunWorkerCompleted always compares the whole string. For example,
    ''' "single_sql_frmMainData_02" runs AppDB.getDataSet and then lands in frmMainData.showData_02.
    ''' </summary>
    Public mType As String = ""
    Public mTypeFrm As String = ""
    ''' <summary>
    ''' Read only by the "single_sql_OpenBill_01" completion, where it is forwarded to
    ''' OpenBill.shouData.
    ''' </summary>
    Public mName As String = ""
    ''' <summary>
    ''' For "mul_sql_" jobs this is handed to getMulDataSet alongside mSql. For upload and download
    ''' jobs it is the third argument to the file server. Some completions, such as the frmMainExcel
    ''' _08 cases, uploadfile_frmPicCut and uploadfile_frmMainScheduler_03, also receive it
    ''' directly.
    ''' </summary>
    Public mTable As String = ""
    ''' <summary>
    ''' Job argument used by many exact-name jobs, by the bill-handling calls and by makeTaskList.
    ''' Several completions pass it back alongside, or instead of, e.Result.
    ''' </summary>
    Public mKey As String = ""
    Public mKeyValue As String = ""
    Public mUpdatefield As String = ""
    Public mUpdateValue As String = ""
    Public mValue(,) As String = Nothing
    Public mList As List(Of String)
    ''' <summary>
    ''' Holds different content by job. It is the SQL text for "single_sql_" and "mul_sql_" jobs,
    ''' the fourth file-server argument for uploads and downloads, and a "|"-delimited argument list
    ''' for the SMS jobs. Some completions, such as the frmDoc, frmPics and frmContractN download
    ''' cases, use it instead of the result.
    ''' </summary>
    Public mSql As String = ""
    ''' <summary>
    ''' Declared as Form, but each job assigns it to a concrete form class through an implicit
    ''' narrowing conversion. A form of another class throws InvalidCastException inside the
    ''' surrounding Try, ShowError reports it, and that job's remaining steps are skipped.
    ''' </summary>
    Public mForm As Form = Nothing
    Public mUrl As String = ""
    Public mDVlist As DataGridView = Nothing
    Public mRow As Integer = 0
    Public sysParamsRe() As String
    ''' <summary>
    ''' Target for jobs aimed at controls and helper objects rather than forms, cast the same way as
    ''' mForm. Some completions also pass it through unchanged as an extra argument, e.g.
    ''' showData_05(mObject, e.Result).
    ''' </summary>
    Public mObject As Object
    Public mObjectOther As Object

    Public mFiledAndValue() As String
    Public mCount As Integer = 0
    ''' <summary>
    ''' Read only by "uploadfile_" jobs, as the last argument to uploadFileFromWS.
    ''' </summary>
    Public mNO As String = ""
    ''' <summary>
    ''' Dataset inserted by "addnewds_" jobs through AppDB.AddNew. The caller must fill it before
    ''' starting.
    ''' </summary>
    Public mDs As DataSet = Nothing
    ''' <summary>
    ''' mBooDo and mDefault are forwarded only to OpenBill.shouData, together with mUrl, mKey,
    ''' mTable, mKeyValue and mName.
    ''' </summary>
    Public mBooDo As Boolean = False
    Public mDefault As String = ""
    ''' <summary>
    ''' Wires the worker once, so the same instance can run any number of successive jobs by
    ''' resetting the fields between runs.
    ''' </summary>
    Public Sub New()
        iniBackGroundSearch()
    End Sub
    ''' <summary>
    ''' Must run exactly once per instance, before the first RunWorkerAsync. Each AddHandler here
    ''' attaches one more delegate, so a second call would run every job and every completion twice.
    ''' </summary>
    Private Sub iniBackGroundSearch()
        Me.m_AsyncWorkerSearch.WorkerReportsProgress = True
        Me.m_AsyncWorkerSearch.WorkerSupportsCancellation = True
        AddHandler Me.m_AsyncWorkerSearch.RunWorkerCompleted, AddressOf Me.bwAsyncSearch_RunWorkerCompleted
        AddHandler Me.m_AsyncWorkerSearch.DoWork, AddressOf Me.bwAsyncSearch_DoWork
    End Sub
    ''' <summary>
    ''' Runs on a thread-pool thread, so the form and object methods it calls run off the UI thread.
    ''' The marker tests are tried from top to bottom and the first hit wins; only when none matches
    ''' does the exact-name Select run. Each branch leaves its return value in e.Result. A name with
    ''' no case, or a case with no statement, leaves e.Result as Nothing, and the completion handler
    ''' still runs with that Nothing.
    ''' </summary>
    Private Sub bwAsyncSearch_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        Try
            Dim worker As System.ComponentModel.BackgroundWorker = TryCast(sender, System.ComponentModel.BackgroundWorker)

            ' IndexOf greater than -1 accepts the marker anywhere in the string, not only at the
            ' start. No marker contains another. For instance, "send_smsmul_" does not contain
            ' "send_sms_" because the character after "send_sms" is "m", not "_". Reordering these
            ' tests therefore does not change which branch a name reaches.
            If mType.IndexOf("single_sql_") > -1 Then
                ' One query, sent with G_WS. Completion handlers treat the result as a DataSet,
                ' either passing it on directly or assigning it to a DataSet variable.
                e.Result = DBBase.AppDB.getDataSet(sysParams, mSql, G_WS)
            ElseIf mType.IndexOf("mul_sql_") > -1 Then
                ' Multi-table variant: mSql and mTable are passed together, and Nothing is passed
                ' where the single query passes G_WS.
                e.Result = DBBase.AppDB.getMulDataSet(sysParams, mSql, mTable, Nothing)
            ElseIf mType.IndexOf("uploadfile_") > -1 Then
                ' Uploads under "root", using mTable and mSql as the location arguments and mNO as
                ' the last one. Some upload completions ignore this result and use mObject, mTable
                ' or mKeyValue instead.
                e.Result = FileServer.uploadFileFromWS(sysParams, "root", mTable, mSql, G_WS, mNO)

            ElseIf mType.IndexOf("downloadfile_") > -1 Then
                ' Download with the same "root", mTable and mSql arguments as uploads. Most
                ' download completions call e.Result.ToString, so a Nothing result throws there
                ' and is reported by the completion's Catch.
                e.Result = FileServer.getFileFromWS(sysParams, "root", mTable, mSql, G_WS)
            ElseIf mType.IndexOf("addnewds_") > -1 Then
                ' Inserts the caller-built mDs. The UploadFile completions ignore the return and
                ' only restart a timer, while the frmMainExcel and frmUserReg completions receive
                ' it.
                e.Result = DBBase.AppDB.AddNew(sysParams, mDs, Nothing)
            ElseIf mType.IndexOf("send_sms_") > -1 Then
                ' The four fields come from splitting mSql on "|". For example, "a|b|c|d" yields
                ' values(0) to values(3), and an empty string is passed as the fifth argument.
                ' Fewer than four pieces throws IndexOutOfRangeException, which the Catch below
                ' reports, leaving e.Result as Nothing. Extra pieces are ignored.
                Dim values() As String = mSql.Split("|".ToCharArray())
                Dim sms As New AliSmsSend
                e.Result = sms.sendSms(sysParams, values(0), values(1), values(2), values(3), "")
            ElseIf mType.IndexOf("send_smsmul_") > -1 Then
                ' Same split, but at least five pieces are needed, and values(4) takes the place
                ' of the empty string used by the single send.
                Dim values() As String = mSql.Split("|".ToCharArray())
                Dim sms As New AliSmsSend
                e.Result = sms.sendSmsMul(sysParams, values(0), values(1), values(2), values(3), values(4))
            ElseIf mType.IndexOf("send_smsali_") > -1 Then
                ' Needs at least seven pieces. For example, "a|b|c|d|e|f|g" supplies values(0) to
                ' values(6) in that order.
                Dim values() As String = mSql.Split("|".ToCharArray())
                Dim sms As New AliSmsSend
                e.Result = sms.sendSmsAli(sysParams, values(0), values(1), values(2), values(3), values(4), values(5), values(6))
            ElseIf mType.IndexOf("taskdowith_") > -1 Then
                ' Takes the third underscore-separated part of mType. For example,
                ' "taskdowith_frmMainExcel_Agree" splits into "taskdowith", "frmMainExcel" and
                ' "Agree", giving "Agree". The middle part must contain no underscore, or index 2
                ' falls inside it. A name with fewer than three parts throws. Only the completion
                ' handler reads the middle part, to pick the form.
                Dim tdw As String = mType.Split("_".ToCharArray())(2)
                ' Any word other than Agree, NoAgree or AddSign matches no case and leaves
                ' e.Result as Nothing, although the completion for that full name still runs.
                Select Case tdw
                    Case "Agree"
                        Dim mBillDowith As New BillDowith
                        e.Result = mBillDowith.makeBillAgree(mKey, mKeyValue)
                    Case "NoAgree"
                        Dim mBillDowith As New BillDowith
                        e.Result = mBillDowith.makeBillNoAgree(mKey, mKeyValue)
                    Case "AddSign"
                        Dim mBillDowith As New BillDowith
                        ' Only AddSign reads mList, so the caller must set it for this job. It is
                        ' declared without New and is Nothing until assigned.
                        e.Result = mBillDowith.makeBillAddSign(mKey, mList, mKeyValue)
                End Select
            ElseIf mType.IndexOf("EG_makeTaskList") > -1 Then
                Dim mEngine As New Engine
                e.Result = mEngine.makeTaskList(sysParams, mKey)
                Dim at As String = ""
            Else
                ' Reached only when no marker matched. Most cases cast mForm or mObject to a
                ' concrete class and call a method that does the data work on this worker thread;
                ' its display counterpart in RunWorkerCompleted runs afterwards.
                Select Case mType
                    Case "writeLog"
                        ' The value returned by addNewLog becomes G_Main.mLogID in the completion
                        ' handler.
                        e.Result = addNewLog()
                    ' "frmManage_01" here, and "getTodayCal" below, do nothing and leave e.Result
                    ' as Nothing. The completion handler has no case for the first and an empty
                    ' case for the second.
                    Case "frmManage_01"
                    ' Both names run the same connection-string lookup. They differ only in the
                    ' completion handler: the "Ini" form calls showData and the other calls
                    ' getConfigResult on the login form.
                    Case "getDatabaseConnetString", "getDatabaseConnetStringIni"
                        e.Result = FileServer.getDatabaseConnetString(sysParams, Nothing)
                    Case "myfrmAddFile"
                        Dim mmfrmAddFile As frmAddFile
                        ' Implicit conversion from Form. If mForm holds another form class, this
                        ' line throws and doData never runs. The same rule applies to every cast
                        ' from mForm and mObject in this method.
                        mmfrmAddFile = mForm
                        e.Result = mmfrmAddFile.doData()
                    Case "frmAddMsg"
                        Dim mmfrmAddMsg As frmAddMsg
                        mmfrmAddMsg = mForm
                        e.Result = mmfrmAddMsg.doData()
                    Case "getTodayCal"
                    Case "KanbanProject"
                        Dim mKanbanProject As KanbanProject
                        ' mObject must hold a KanbanProject. The string returned by getData_01 is
                        ' later shown with showData_01.
                        mKanbanProject = mObject
                        e.Result = mKanbanProject.getData_01()
                    Case "KanbanTask_02"
                        Dim mKanbanTask As KanbanTask
                        mKanbanTask = mObject
                        e.Result = mKanbanTask.getData_02()
                    Case "updateTileViewChange"
                        Dim mKanbanBoard As KanbanBoard
                        mKanbanBoard = mObject
                        ' The return of updateDragChange is stored but not read by the
                        ' "updateTileViewChange" completion, which calls showData without
                        ' arguments.
                        e.Result = mKanbanBoard.updateDragChange()
                    Case "frmWorkFlowNew_02"
                        Dim mfrmWorkFlowNew As frmWorkFlowNew
                        mfrmWorkFlowNew = mForm
                        e.Result = mfrmWorkFlowNew.getData_02()
                    Case "frmWorkFlowCondition_02"
                        Dim mfrmWorkFlowCondition As frmWorkFlowCondition
                        mfrmWorkFlowCondition = mForm
                        ' The only exact-name case that does not set e.Result. The matching
                        ' completion calls getData_01 and reads nothing from the result.
                        mfrmWorkFlowCondition.getData_02(mKey)
                    Case "updateWorkFlowChange"
                        Dim mWorkFlow As WorkFlow
                        mWorkFlow = mObject
                        ' The WorkFlow counterpart of the Kanban drag case: the completion calls
                        ' showupdateDrag without reading this return value.
                        e.Result = mWorkFlow.updateDragChange()
                    Case "ConfigTools_01"
                        Dim mConfigTools As ConfigTools
                        mConfigTools = mObject
                        e.Result = mConfigTools.getData_01()
                    Case "getImagesListTask"
                        Dim mfrmPicCut As frmPicCut
                        mfrmPicCut = mForm
                        ' The image task list for mKey is fetched here and handed to
                        ' showImagesListTask when the worker finishes.
                        e.Result = mfrmPicCut.getImagesListTask(mKey)
                    Case "saveImagesSplit"
                        Dim mfrmPicCut As frmPicCut
                        mfrmPicCut = mForm
                        e.Result = mfrmPicCut.saveImagesSplit()
                    Case "getfrmPicsTaskList"
                        Dim mfrmPics As frmPics
                        mfrmPics = mForm
                        e.Result = mfrmPics.getfrmPicsTaskList(mKey)
                    Case "frmForm_countFormula"
                        Dim mfrmForm As frmForm
                        mfrmForm = mForm
                        ' The formula is evaluated from mSql, mKey and mKeyValue off the UI
                        ' thread. The completion shows the returned value as a string through
                        ' showcountFormula.
                        e.Result = mfrmForm.countFormula(mSql, mKey, mKeyValue)
                    Case "frmForm_SubmitData"
                        Dim mfrmForm As frmForm
                        mfrmForm = mForm
                        ' The submission is sent with mSql and mKeyValue. The completion passes
                        ' both the result and mKeyValue to showSubmit.
                        e.Result = mfrmForm.DataSubmit(mSql, mKeyValue)
                    Case "BDCloud"
                        Dim mBDCloud As BDCloud
                        mBDCloud = mObject
                        ' OCR for mKey runs on the worker thread. The completion hands the raw
                        ' result to showOcr on the same BDCloud instance.
                        e.Result = mBDCloud.BaiduOcr(mKey)
                    Case "get_frmPicRobot_01"
                        Dim mfrmPicRobot As frmPicRobot
                        mfrmPicRobot = mForm
                        e.Result = mfrmPicRobot.get_frmPicRobot_01(mKey)
                    Case "addNewTNB_FORM_DESIGN"
                        Dim mfrmSubmit As frmSubmit
                        mfrmSubmit = mForm
                        e.Result = mfrmSubmit.addNewTNB_FORM_DESIGN()
                    Case "addNewTNB_CONTRACT_FILE"
                        Dim mfrmContractN As frmContractN
                        mfrmContractN = mForm
                        e.Result = mfrmContractN.addNewTNB_CONTRACT_FILE()
                    Case "addNew_frmDoc_TNB_CONTRACT_FILE"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm

                        ' Takes four caller fields, including mUrl. The completion passes the
                        ' result as a string to saveFinish.
                        e.Result = mfrmDoc.addNewTNB_CONTRACT_FILE(mKey, mKeyValue, mUrl, mSql)
                    Case "diy_sql_frmMainView_01"
                        Dim mfrmMainView As frmMainView
                        mfrmMainView = mForm
                        e.Result = mfrmMainView.getData_02()
                    Case "do_sql_frmMainExcel_061"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        ' The work is done through showData_061 with mObject. The completion for
                        ' this name calls showData_06(mObject, Nothing), so this return value is
                        ' not used afterwards.
                        e.Result = mfrmMainExcel.showData_061(mObject)
                    Case "do_getMails"
                        Dim mMialRecevie As MialRecevie
                        mMialRecevie = mObject
                        ' Both mail jobs call getMails(mKeyValue), but "do_getMails" requires a
                        ' MialRecevie and "do_getMailList" below requires a ComMailRecevie. Their
                        ' completion cases cast to the same class again.
                        e.Result = mMialRecevie.getMails(mKeyValue)
                    Case "do_getMailList"
                        Dim mMialRecevie As ComMailRecevie
                        mMialRecevie = mObject
                        e.Result = mMialRecevie.getMails(mKeyValue)
                    Case "do_getMailContent"
                        Dim mMialRecevie As MialRecevie
                        mMialRecevie = mObject
                        ' The content is fetched for mKey, and the completion passes mKey back
                        ' alongside the text, so the display can tell which mail the content
                        ' belongs to.
                        e.Result = mMialRecevie.getMailContent(mKey)
                    Case "do_getSendMailOne"
                        Dim mfrmMailNew As frmMailNew
                        mfrmMailNew = mForm
                        e.Result = mfrmMailNew.sendMailOne(mKeyValue)


                    Case "do_getCompanyInfo"
                        Dim mDocSafe As DocSafe
                        mDocSafe = mObject

                        ' The completion for this name calls showCompanyInfo(mKey) and does not
                        ' read this return value.
                        e.Result = mDocSafe.getCompanyInfo(mKey)

                    Case "do_frmNewModelAdd"
                        Dim mfrmNewModel As frmNewModel
                        mfrmNewModel = mForm
                        ' addNewDemo returns a value that the completion shows as a string through
                        ' showData_01.
                        e.Result = mfrmNewModel.addNewDemo
                    Case "make_formal_version_frmMailNew"
                        Dim mfrmMailNew As frmMailNew
                        mfrmMailNew = mForm
                        e.Result = mfrmMailNew.make_formal_version
                    Case "dowith_downloadDemoView"
                        Dim mfrmDocDemo As frmDocDemo
                        mfrmDocDemo = mForm
                        e.Result = mfrmDocDemo.downloadDemoView(mObject)
                    Case "do_frmIDCheck_getIDData"
                        Dim mfrmIDCheck As frmIDCheck
                        mfrmIDCheck = mForm
                        ' frmIDCheck and frmCompanyCheck follow the same pattern: getIDData(mSql)
                        ' here, then showIDData with the result as a string.
                        e.Result = mfrmIDCheck.getIDData(mSql)
                    Case "do_frmCompanyCheck_getIDData"
                        Dim mfrmCompanyCheck As frmCompanyCheck
                        mfrmCompanyCheck = mForm
                        e.Result = mfrmCompanyCheck.getIDData(mSql)
                    Case "do_frmRemind_addRemaind"
                        Dim mfrmRemind As frmRemind
                        mfrmRemind = mForm
                        e.Result = mfrmRemind.addRemaind
                    Case "do_getPicsOcr"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        e.Result = mfrmDoc.getPicsOcr(mKey)
                    Case "CASign_addNewSign"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        ' Works through the CaSign1 child control of frmDoc, not the form itself.
                        ' Its completion calls CaSign1.showData01.
                        e.Result = mfrmDoc.CaSign1.addNewSign(mKey)
                    Case "dowith_frmRealName_01"
                        Dim mfrmRealName As frmRealName
                        mfrmRealName = mForm
                        ' signDowith receives mKey, mSql and mObject. Its completion passes the
                        ' returned value as a string to showData.
                        e.Result = mfrmRealName.signDowith(mKey, mSql, mObject)
                    Case "dowith_CASign_03"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        ' Also goes through CaSign1. Its completion calls CaSign1.showData03 with
                        ' the result as a string.
                        e.Result = mfrmDoc.CaSign1.sendMailOne(mKey)

                End Select

            End If


        Catch ex As Exception
            ' Exceptions from every branch end here, and the label passed to ShowError is the same
            ' for all jobs. Because the exception is swallowed, RunWorkerCompleted sees no e.Error
            ' and receives e.Result as Nothing.
            ShowError(ex, "bwAsyncSearch_DoWork AutoUpdate")
        End Try
    End Sub
    ''' <summary>
    ''' Entry point after the fields are set. When idle, it starts DoWork with the current field
    ''' values. When busy, it only calls CancelAsync and starts nothing, so a second request made
    ''' during a run does not run. Any field changed before that second call is also what the
    ''' running job's completion reads, since the fields are shared.
    ''' </summary>
    Public Sub startRunBGSearch()
        Try
            If Me.m_AsyncWorkerSearch.IsBusy Then
                ' CancelAsync only sets CancellationPending. DoWork never reads it and never sets
                ' e.Cancel, so the running job finishes and its completion case still runs.
                Me.m_AsyncWorkerSearch.CancelAsync()
            Else
                Me.m_AsyncWorkerSearch.RunWorkerAsync()
            End If
        Catch ex As Exception
            ShowError(ex, "startRunBGSearch")
        End Try
    End Sub
    ''' <summary>
    ''' BackgroundWorker raises this on the thread that called RunWorkerAsync when that thread has a
    ''' synchronization context, as a WinForms UI thread does, so these cases may update controls. A
    ''' job whose name has no case here gets no UI follow-up. Calls on e.Result.ToString throw when
    ''' DoWork failed and left Nothing; the Catch below reports that.
    ''' </summary>
    Private Sub bwAsyncSearch_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Try
            ' DoWork catches its own exceptions, so this branch only sees one thrown from inside
            ' DoWork's Catch block.
            If e.Error IsNot Nothing Then
                MessageBox.Show(e.Error.Message)
            ElseIf e.Cancelled Then
                ' the user cancelled the background worker operation so throw
                ' away the result of the background worker operation
            Else
                ' Matched against the whole name, unlike the marker tests in DoWork. A new job
                ' needs a case here as well as in DoWork, unless it requires no display step.
                Select Case mType
                    Case "writeLog"
                        ' If addNewLog failed and the result is Nothing, ToString throws, and
                        ' mLogID keeps its previous value.
                        G_Main.mLogID = e.Result.ToString
                    Case "EG_makeTaskList"
                        ' These two lines run whatever makeTaskList returned, even Nothing, so the
                        ' button is enabled again after a failed run too.
                        G_Main.BarButtonItemTask.Caption = "流程刷新"
                        G_Main.BarButtonItemTask.Enabled = True
                    ' No DoWork case or marker matches "getBasicData", so it runs nothing and this
                    ' case does nothing.
                    Case "getBasicData"


                    Case "mul_sql_Config"
                        ' The multi-table config dataset is stored on G_Main before
                        ' dowithConfigValue is called.
                        G_Main.SystemConfigDS = e.Result
                        G_Main.dowithConfigValue()
                    Case "single_sql_opnePageFromUIID"
                        G_Main.showPageFromUIID(e.Result)

                    Case "getDatabaseConnetStringIni"
                        ' "velmeria" expects mForm to be a frmLoginSass, and any other value expects a
                        ' frmLG. A caller passing the other login form fails the cast.
                        Select Case G_SoftType
                            Case "velmeria"
                                Dim mfrmLogin As frmLoginSass
                                mfrmLogin = mForm
                                mfrmLogin.showData(e.Result.ToString)
                            Case Else
                                Dim mfrmLogin As frmLG
                                mfrmLogin = mForm
                                mfrmLogin.showData(e.Result.ToString)

                        End Select


                    ' The login query's dataset and mKey go to checkUser on whichever login form
                    ' class G_SoftType selects. The cast rule is the same as for the
                    ' connection-string case above.
                    Case "single_sql_frmLG_01"
                        Select Case G_SoftType
                            Case "velmeria"
                                Dim mfrmLogin As frmLoginSass
                                mfrmLogin = mForm
                                mfrmLogin.checkUser(e.Result, mKey)
                            Case Else
                                Dim mfrmLogin As frmLG
                                mfrmLogin = mForm
                                mfrmLogin.checkUser(e.Result, mKey)

                        End Select

                    ' Same form choice as the "Ini" case, but the connection string goes to
                    ' getConfigResult instead of showData.
                    Case "getDatabaseConnetString"
                        Select Case G_SoftType
                            Case "velmeria"
                                Dim mfrmLogin As frmLoginSass
                                mfrmLogin = mForm
                                mfrmLogin.getConfigResult(e.Result.ToString)
                            Case Else
                                Dim mfrmLogin As frmLG
                                mfrmLogin = mForm
                                mfrmLogin.getConfigResult(e.Result.ToString)

                        End Select

                    ' The frmManage result arrives from a "single_sql_" query. The
                    ' "mul_sql_frmManage_01" case below sends its multi-table result to
                    ' showIniData instead.
                    Case "single_sql_frmManage_01"
                        Dim mfrmManage As frmManage
                        mfrmManage = mForm
                        mfrmManage.showData(e.Result)
                    ' After an approval, the popup is hidden, pending messages are pumped, the
                    ' focused task row is removed from the main data grid, and this form is
                    ' closed, in that order. The return of makeBillAgree is not inspected.
                    Case "taskdowith_frmMainExcel_Agree"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.RadialMenu1.HidePopup()
                        Application.DoEvents()
                        ' The loop runs 5001 times, and with the call above gives 5002 DoEvents
                        ' calls. These let queued window messages, including the popup's hide, be
                        ' processed before the row is deleted and the form closes.
                        For i = 0 To 5000
                            Application.DoEvents()
                        Next
                        ' Deletes whichever row holds focus in mfrmMainData's dataview1 at this
                        ' moment; no row is located from mKey. mfrmMainData must be set, or this
                        ' line throws and Close is skipped.
                        mfrmMainExcel.mfrmMainData.dataview1.DeleteRow(mfrmMainExcel.mfrmMainData.dataview1.FocusedRowHandle)
                        mfrmMainExcel.Close()
                    ' A rejection takes the same UI steps as an approval, and the return of
                    ' makeBillNoAgree is not inspected either.
                    Case "taskdowith_frmMainExcel_NoAgree"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.RadialMenu1.HidePopup()
                        Application.DoEvents()
                        For i = 0 To 5000
                            Application.DoEvents()
                        Next
                        mfrmMainExcel.mfrmMainData.dataview1.DeleteRow(mfrmMainExcel.mfrmMainData.dataview1.FocusedRowHandle)
                        mfrmMainExcel.Close()
                    Case "taskdowith_frmMainExcel_AddSign"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        ' The workflow view is refreshed only if one is attached. The confirmation
                        ' box appears either way, because e.Result is not inspected.
                        If mfrmMainExcel.mWorkFlow IsNot Nothing Then
                            mfrmMainExcel.mWorkFlow.getData_01()
                        End If
                        MsgBox("加签完成！", MsgBoxStyle.Information, "系统提示")
                    ' The frmForm cases repeat the three frmMainExcel task cases step for step,
                    ' acting on frmForm's own RadialMenu1, mfrmMainData and mWorkFlow.
                    Case "taskdowith_frmForm_Agree"
                        Dim mfrmForm As frmForm
                        mfrmForm = mForm
                        mfrmForm.RadialMenu1.HidePopup()
                        Application.DoEvents()
                        For i = 0 To 5000
                            Application.DoEvents()
                        Next
                        mfrmForm.mfrmMainData.dataview1.DeleteRow(mfrmForm.mfrmMainData.dataview1.FocusedRowHandle)
                        mfrmForm.Close()
                    Case "taskdowith_frmForm_NoAgree"
                        Dim mfrmForm As frmForm
                        mfrmForm = mForm
                        mfrmForm.RadialMenu1.HidePopup()
                        Application.DoEvents()
                        For i = 0 To 5000
                            Application.DoEvents()
                        Next
                        mfrmForm.mfrmMainData.dataview1.DeleteRow(mfrmForm.mfrmMainData.dataview1.FocusedRowHandle)
                        mfrmForm.Close()
                    Case "taskdowith_frmForm_AddSign"
                        Dim mfrmForm As frmForm
                        mfrmForm = mForm
                        If mfrmForm.mWorkFlow IsNot Nothing Then
                            mfrmForm.mWorkFlow.getData_01()
                        End If
                        MsgBox("加签完成！", MsgBoxStyle.Information, "系统提示")

                    ' Most cases from here follow one pattern: cast mForm (form classes) or
                    ' mObject (controls and helpers) and hand e.Result to a show method. Dataset
                    ' jobs pass e.Result as it is, while download and most exact-name jobs pass
                    ' e.Result.ToString.
                    Case "mul_sql_frmDatabaseList_01"
                        Dim mfrmDatabaseList As frmDatabaseList
                        mfrmDatabaseList = mForm
                        mfrmDatabaseList.showData(e.Result)
                    Case "mul_sql_MainTreeList_01"
                        Dim mMainTreeList As MainTreeList
                        mMainTreeList = mObject
                        ' mObject, not mForm, holds the tree control for this name.
                        mMainTreeList.showData_01(e.Result)
                    Case "single_sql_frmDataGridDialog_01"
                        Dim mfrmDataGridDialog As frmDataGridDialog
                        mfrmDataGridDialog = mForm
                        mfrmDataGridDialog.showData(e.Result)
                    Case "mul_sql_frmManage_01"
                        Dim mfrmManage As frmManage
                        mfrmManage = mForm
                        mfrmManage.showIniData(e.Result)
                    Case "mul_sql_frmMainExcelDesign_01"
                        Dim mfrmMainExcelDesign As frmMainExcelDesign
                        mfrmMainExcelDesign = mForm
                        mfrmMainExcelDesign.showIniData(e.Result)
                    Case "mul_sql_frmMainData_01"
                        Dim mfrmMainData As frmMainData
                        mfrmMainData = mForm
                        mfrmMainData.showData_01(e.Result)
                    Case "single_sql_frmMainData_02"
                        Dim mfrmMainData As frmMainData
                        mfrmMainData = mForm
                        mfrmMainData.showData_02(e.Result)
                    Case "single_sql_frmUiManage_01"
                        Dim mfrmUiManage As frmUiManage
                        mfrmUiManage = mForm
                        mfrmUiManage.showDataTNB_MI(e.Result)
                    Case "single_sql_frmUiManage_02"
                        Dim mfrmUiManage As frmUiManage
                        mfrmUiManage = mForm
                        mfrmUiManage.showDataTNB_UI(e.Result)
                    Case "mul_sql_frmMain_01"
                        G_Main.showData_01(e.Result)
                    Case "mul_sql_frmMain_02"
                        ' The server dataset is only stored on G_Main; no display method is
                        ' called.
                        G_Main.M_Ds_ServerDate = e.Result
                    Case "single_sql_QueryControl_01"
                        Dim mQueryControl As QueryControl
                        mQueryControl = mObject
                        mQueryControl.getQueryConntrols(e.Result)
                    Case "single_sql_ConfigDataQuery_01"
                        Dim mConfigDataQuery As ConfigDataQuery
                        mConfigDataQuery = mObject
                        ' The dataset is kept in the layout item's Tag rather than shown.
                        ' ConfigDataNew_01, frmWorkFlowCondition_03 and frmFormDesign_01 below do
                        ' the same.
                        mConfigDataQuery.LayoutControlItem10.Tag = e.Result
                    Case "single_sql_BarButtonItem"
                        Dim mBarButtonItem As DevExpress.XtraBars.BarButtonItem
                        mBarButtonItem = mObject
                        ' Visibility is set to Always first, so the button stays shown unless the
                        ' query returns a non-empty value. Example: one row whose first column
                        ' holds "X" hides it, while zero tables or zero rows leave it shown.
                        mBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                        Dim ds As DataSet
                        ds = e.Result
                        ' Tables and rows are counted before indexing, so an empty result does not
                        ' throw. A Nothing result makes ds.Tables throw instead; the Catch reports
                        ' that, and the button keeps the Always set just above.
                        If ds.Tables.Count > 0 Then

                            If e.Result.Tables(0).Rows.Count > 0 Then
                                ' Only the first column of the first row is tested.
                                ' DBNull.ToString returns an empty string, so a database null also
                                ' leaves the button visible.
                                If e.Result.Tables(0).Rows(0)(0).ToString <> "" Then
                                    mBarButtonItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                                End If

                            End If
                        End If

                    Case "single_sql_ConfigDataNew_01"
                        Dim mConfigDataNew As ConfigDataNew
                        mConfigDataNew = mObject
                        mConfigDataNew.LayoutControlItem10.Tag = e.Result
                    Case "single_sql_ExcelChooseData_01"
                        Dim mExcelChooseData As ExcelChooseData
                        mExcelChooseData = mObject
                        ' The dataset is stored in the mDsOpen field of ExcelChooseData for that
                        ' control to use; no display method is called.
                        mExcelChooseData.mDsOpen = e.Result
                    Case "single_sql_DataSource_01"
                        Dim mDataSource As DataSource
                        mDataSource = mObject
                        mDataSource.showData(e.Result)
                    Case "single_sql_frmSql_01"
                        Dim mfrmSql As frmSql
                        mfrmSql = mForm
                        mfrmSql.showData(e.Result)

                    Case "single_sql_frmMainNew_01"
                        Dim mfrmAddNew As frmAddNew
                        mfrmAddNew = mForm
                        ' The result goes to getNewConntrols, which builds the new-record form's
                        ' controls from it.
                        mfrmAddNew.getNewConntrols(e.Result)
                    Case "mul_sql_frmMainExcelDesign_02"
                        Dim mfrmMainExcelDesign As frmMainExcelDesign
                        mfrmMainExcelDesign = mForm
                        mfrmMainExcelDesign.getData_03(e.Result)
                    Case "mul_sql_frmMainExcelDesign_03"
                        Dim mfrmMainExcelDesign As frmMainExcelDesign
                        mfrmMainExcelDesign = mForm
                        mfrmMainExcelDesign.showData_03(e.Result)
                    Case "single_sql_frmMainExcelDesign_04"
                        Dim mfrmMainExcelDesign As frmMainExcelDesign
                        mfrmMainExcelDesign = mForm
                        mfrmMainExcelDesign.showData_04(e.Result)
                    Case "uploadfile_ExcelFile_01"
                        Dim mExcelFile As ExcelFile
                        mExcelFile = mObject
                        ' Upload completion for the ExcelFile control, which receives the raw
                        ' upload result.
                        mExcelFile.show_Data_01(e.Result)
                    Case "uploadfile_frmMainExcel_08"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        ' The upload variant passes mTable and mObject along with the result. The
                        ' "mul_sql_frmMainExcel_08" case below calls showData_08 with only the
                        ' result and mTable.
                        mfrmMainExcel.showData_08(e.Result, mTable, mObject)
                    Case "downloadfile_frmMainExcelDesign_01"
                        Dim mfrmMainExcelDesign As frmMainExcelDesign
                        mfrmMainExcelDesign = mForm
                        ' The download result is handed on as a string to openFile.
                        mfrmMainExcelDesign.openFile(e.Result.ToString)
                    Case "mul_sql_frmMainExcel_01"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.showData_01(e.Result)

                    Case "mul_sql_frmMainExcel_getFile_01"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.openFile_01(e.Result)
                    Case "downloadfile_frmMainExcel_02"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.showData_02(e.Result.ToString)
                    Case "mul_sql_frmMainExcel_03"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.showData_03(e.Result)
                    Case "mul_sql_frmMainExcel_08"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.showData_08(e.Result, mTable)
                    Case "single_sql_frmMainExcel_04"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.showData_04(e.Result)
                    Case "single_sql_frmMainData_04"
                        Dim mfrmMainData As frmMainData
                        mfrmMainData = mForm
                        mfrmMainData.showData_04(e.Result)
                    Case "single_sql_frmMainDiagram_04"
                        Dim mfrmMainDiagram As frmMainDiagram
                        mfrmMainDiagram = mForm
                        mfrmMainDiagram.showData_04(e.Result)
                    Case "single_sql_frmMainExcel_05"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        ' The _05, _06 and _07 cases of frmMainExcel, frmMainData and frmMainText
                        ' pass mObject first and the result second. mObject is whatever the caller
                        ' attached, returned unchanged.
                        mfrmMainExcel.showData_05(mObject, e.Result)
                    Case "single_sql_OpenBill_01"
                        Dim mOpenBill As OpenBill
                        mOpenBill = mObject
                        ' OpenBill uses the most fields of any case: mUrl, mKey, mTable, mDefault,
                        ' mBooDo, mKeyValue and mName, all of which must be set before the job
                        ' starts.
                        mOpenBill.shouData(mUrl, e.Result, mKey, mTable, mDefault, mBooDo, mKeyValue, mName)
                    Case "single_sql_frmMainData_05"
                        Dim mfrmMainData As frmMainData
                        mfrmMainData = mForm
                        mfrmMainData.showData_05(mObject, e.Result)
                    Case "single_sql_frmMainText_05"
                        Dim mfrmMainText As frmMainText
                        mfrmMainText = mForm
                        mfrmMainText.showData_05(mObject, e.Result)
                    Case "single_sql_frmMainExcel_06"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.showData_06(mObject, e.Result)
                    Case "single_sql_frmMainText_06"
                        Dim mfrmMainText As frmMainText
                        mfrmMainText = mForm
                        mfrmMainText.showData_06(mObject, e.Result)
                    Case "single_sql_frmMainData_06"
                        Dim mfrmMainData As frmMainData
                        mfrmMainData = mForm
                        mfrmMainData.showData_06(mObject, e.Result)
                    Case "single_sql_frmMainExcel_07"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.showData_07(mObject, e.Result)
                    Case "addnewds_frmMainExcel_09"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        ' The order here is the AddNew return first and mObject second, the
                        ' reverse of the _05 to _07 cases.
                        mfrmMainExcel.showData_09(e.Result, mObject)
                    Case "addnewds_frmMainExcel_10"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.showData_10(e.Result, mObject)
                    Case "single_sql_frmMainText_07"
                        Dim mfrmMainText As frmMainText
                        mfrmMainText = mForm
                        mfrmMainText.showData_07(mObject, e.Result)
                    Case "single_sql_frmMainData_07"
                        Dim mfrmMainData As frmMainData
                        mfrmMainData = mForm
                        mfrmMainData.showData_07(mObject, e.Result)

                    Case "mul_sql_frmMainDiagramDesign_01"
                        Dim mfrmMainDiagramDesign As frmMainDiagramDesign
                        mfrmMainDiagramDesign = mForm
                        mfrmMainDiagramDesign.showData_01(e.Result)
                    Case "downloadfile_frmMainDiagramDesign_02"
                        Dim mfrmMainDiagramDesign As frmMainDiagramDesign
                        mfrmMainDiagramDesign = mForm
                        mfrmMainDiagramDesign.showData_02(e.Result.ToString)
                    Case "mul_sql_frmMainDiagram_01"
                        Dim mfrmMainDiagram As frmMainDiagram
                        mfrmMainDiagram = mForm
                        mfrmMainDiagram.showData_01(e.Result)
                    Case "downloadfile_frmMainDiagram_02"
                        Dim mfrmMainDiagram As frmMainDiagram
                        mfrmMainDiagram = mForm
                        mfrmMainDiagram.showData_02(e.Result.ToString)
                    Case "mul_sql_frmMainDiagram_03"
                        Dim mfrmMainDiagram As frmMainDiagram
                        mfrmMainDiagram = mForm
                        mfrmMainDiagram.showData_03(e.Result)




                    ' Three upload names share one action. Timer1 is re-enabled whatever AddNew
                    ' returned, so the timer also resumes after a failed insert.
                    Case "addnewds_UploadFile_Start5", "addnewds_UploadFile_MsgFiles", "addnewds_UploadFile_BillFiles"
                        Dim mUploadFile As UploadFile
                        mUploadFile = mObject
                        mUploadFile.Timer1.Enabled = True
                    Case "single_sql_Start5_01"
                        ' The name says Start5, but mObject must hold a UiFiles.
                        Dim mStart5 As UiFiles
                        mStart5 = mObject
                        mStart5.showData_01(e.Result)
                    Case "single_sql_MsgFiles_01"
                        Dim mMsgFiles As MsgFiles
                        mMsgFiles = mObject
                        mMsgFiles.showData_01(e.Result)
                    Case "myfrmAddFile"
                        Dim mfrmAddFile As frmAddFile
                        mfrmAddFile = mForm
                        ' doData ran on this same form in DoWork, and its return comes back here
                        ' as a string for doClose. frmAddMsg below works the same way.
                        mfrmAddFile.doClose(e.Result.ToString)
                    Case "frmAddMsg"
                        Dim mfrmAddMsg As frmAddMsg
                        mfrmAddMsg = mForm
                        mfrmAddMsg.doClose(e.Result.ToString)

                    Case "mul_sql_Start1_01"
                        Dim mUiMail As UiMail
                        mUiMail = mObject
                        mUiMail.showData_01(e.Result)

                    Case "mul_sql_UiChart_01"
                        Dim mUiChart As UiChart
                        mUiChart = mObject
                        mUiChart.showData_01(e.Result)
                    Case "single_sql_UiChart_02"
                        Dim mUiChart As UiChart
                        mUiChart = mObject
                        mUiChart.showData_02(e.Result)

                    Case "single_sql_ConfigTotal_01"
                        Dim mConfigTotal As ConfigTotal
                        mConfigTotal = mObject
                        mConfigTotal.showData_01(e.Result)

                    Case "mul_sql_UiData_01"
                        Dim mUiData As UiData
                        mUiData = mObject
                        mUiData.showData_01(e.Result)
                    Case "single_sql_UiData_02"
                        Dim mUiData As UiData
                        mUiData = mObject
                        mUiData.showData_02(e.Result)


                    Case "mul_sql_DataImage_01"
                        Dim mDataImage As DataImage
                        mDataImage = mObject
                        mDataImage.showData_01(e.Result)
                    Case "single_sql_DataImage_02"
                        Dim mDataImage As DataImage
                        mDataImage = mObject
                        mDataImage.showData_02(e.Result)

                    Case "mul_sql_frmMainChartMul_01"
                        Dim mfrmMainChartMul As frmMainChartMul
                        mfrmMainChartMul = mForm
                        mfrmMainChartMul.showData_01(e.Result)

                    Case "single_sql_frmMainCircul_01"
                        Dim mfrmMainCircul As frmMainCircul
                        mfrmMainCircul = mForm
                        mfrmMainCircul.showData_01(e.Result)

                    Case "mul_sql_UICircul_01"
                        Dim mUICircul As UICircul
                        mUICircul = mObject
                        mUICircul.showData_01(e.Result)
                    Case "single_sql_UICircul_02"
                        Dim mUICircul As UICircul
                        mUICircul = mObject
                        mUICircul.showData_02(e.Result)

                    Case "mul_sql_UiDiagram_01"
                        Dim mUiDiagram As UiDiagram
                        mUiDiagram = mObject
                        mUiDiagram.showData_01(e.Result)
                    Case "downloadfile_UiDiagram_02"
                        Dim mUiDiagram As UiDiagram
                        mUiDiagram = mObject
                        mUiDiagram.showData_02(e.Result.ToString)
                    Case "mul_sql_UiDiagram_03"
                        Dim mUiDiagram As UiDiagram
                        mUiDiagram = mObject
                        mUiDiagram.showData_03(e.Result)

                    Case "mul_sql_UiChartMul_01"
                        Dim mUiChartMul As UiChartMul
                        mUiChartMul = mObject
                        mUiChartMul.showData_01(e.Result)

                    Case "single_sql_UiChartMul_02"
                        Dim mUiChartMul As UiChartMul
                        mUiChartMul = mObject
                        mUiChartMul.showData_02(e.Result)

                    Case "single_sql_frmMainKanban_01"
                        Dim mfrmMainKanban As frmMainKanban
                        mfrmMainKanban = mForm
                        mfrmMainKanban.showData_01(e.Result)

                    ' Matches the empty DoWork case of the same name; nothing runs at either end.
                    Case "getTodayCal"

                    Case "KanbanProject"
                        Dim mKanbanProject As KanbanProject
                        mKanbanProject = mObject
                        ' KanbanProject receives its getData_01 return as a string, not as a
                        ' dataset.
                        mKanbanProject.showData_01(e.Result.ToString)
                    Case "mul_sql_KanbanBoard_01"
                        Dim mKanbanBoard As KanbanBoard
                        mKanbanBoard = mObject
                        mKanbanBoard.showData_01(e.Result)
                    Case "mul_sql_WorkFlow_01"
                        Dim mWorkFlow As WorkFlow
                        mWorkFlow = mObject
                        mWorkFlow.showData_01(e.Result)
                    Case "mul_sql_KanbanTask_01"
                        Dim mKanbanTask As KanbanTask
                        mKanbanTask = mObject
                        mKanbanTask.showData_01(e.Result)
                    Case "KanbanTask_02"
                        Dim mKanbanTask As KanbanTask
                        mKanbanTask = mObject
                        ' getData_02 ran on this same KanbanTask in DoWork, and its raw return is
                        ' shown here.
                        mKanbanTask.showData_02(e.Result)
                    Case "updateTileViewChange"
                        Dim mKanbanBoard As KanbanBoard
                        mKanbanBoard = mObject
                        ' showData takes no arguments here; the drag update's return value is not
                        ' passed on.
                        mKanbanBoard.showData()
                    Case "mul_sql_frmWorkFlowNew_01"
                        Dim mfrmWorkFlowNew As frmWorkFlowNew
                        mfrmWorkFlowNew = mForm
                        mfrmWorkFlowNew.showData_01(e.Result)
                    Case "frmWorkFlowNew_02"
                        Dim mfrmWorkFlowNew As frmWorkFlowNew
                        mfrmWorkFlowNew = mForm
                        ' Pairs with the exact-name DoWork case that ran getData_02 on the same
                        ' form.
                        mfrmWorkFlowNew.showData_02(e.Result)
                    Case "single_sql_frmWorkFlowCondition_01"
                        Dim mfrmWorkFlowCondition As frmWorkFlowCondition
                        mfrmWorkFlowCondition = mForm
                        mfrmWorkFlowCondition.showData_01(e.Result)
                    Case "frmWorkFlowCondition_02"
                        Dim mfrmWorkFlowCondition As frmWorkFlowCondition
                        mfrmWorkFlowCondition = mForm
                        ' Follows the DoWork call getData_02(mKey), which set no result, by
                        ' calling getData_01.
                        mfrmWorkFlowCondition.getData_01()
                    Case "single_sql_frmWorkFlowCondition_03"
                        Dim mfrmWorkFlowCondition As frmWorkFlowCondition
                        mfrmWorkFlowCondition = mForm
                        mfrmWorkFlowCondition.LayoutControlItem10.Tag = e.Result
                    Case "mul_sql_WfHeadships_01"
                        Dim mWfHeadships As WfHeadships
                        mWfHeadships = mObject
                        mWfHeadships.showData_01(e.Result)
                    Case "updateWorkFlowChange"
                        Dim mWorkFlow As WorkFlow
                        mWorkFlow = mObject
                        ' Completes the WorkFlow drag update without passing its result.
                        mWorkFlow.showupdateDrag()
                    Case "single_sql_WorkFlowManage_01"
                        Dim mWorkFlowManage As WorkFlowManage
                        mWorkFlowManage = mObject
                        mWorkFlowManage.showData_01(e.Result)
                    Case "ConfigTools_01"
                        Dim mConfigTools As ConfigTools
                        mConfigTools = mObject
                        ' ConfigTools_01 shows without arguments, while
                        ' "single_sql_ConfigTools_00" below passes its query result.
                        mConfigTools.showData_01()
                    Case "single_sql_ConfigTools_00"
                        Dim mConfigTools As ConfigTools
                        mConfigTools = mObject
                        mConfigTools.showData_00(e.Result)
                    Case "mul_sql_frmStart_01"
                        Dim mfrmStart As frmStart
                        mfrmStart = mForm
                        mfrmStart.showData_01(e.Result)
                    Case "single_sql_frmMainData_CellValueChanged"
                        ' Runs only when a form is attached. It passes mKeyValue and mKey and does
                        ' not read e.Result.
                        If mForm IsNot Nothing Then
                            Dim mfrmMainData As frmMainData
                            mfrmMainData = mForm
                            frmMainData.showData_CellValueChanged(mKeyValue, mKey)
                        End If


                    Case "mul_sql_frmMainTextDesign_01"
                        Dim mfrmMainTextDesign As frmMainTextDesign
                        mfrmMainTextDesign = mForm
                        mfrmMainTextDesign.showData_01(e.Result)
                    Case "mul_sql_frmMainText_01"
                        Dim mfrmMainText As frmMainText
                        mfrmMainText = mForm
                        mfrmMainText.showData_01(e.Result)

                    Case "single_sql_frmMainText_Strat"
                        Dim mfrmMainText As frmMainText
                        mfrmMainText = mForm
                        mfrmMainText.showData_Start(e.Result)

                    Case "mul_sql_frmReport_01"
                        Dim mfrmReport As frmReport
                        mfrmReport = mForm
                        mfrmReport.showData_01(e.Result)
                    Case "downloadfile_frmReport_02"
                        Dim mfrmReport As frmReport
                        mfrmReport = mForm
                        mfrmReport.showData_02(e.Result.ToString)
                    Case "mul_sql_frmReport_03"
                        Dim mfrmReport As frmReport
                        mfrmReport = mForm
                        mfrmReport.showData_03(e.Result)

                    Case "mul_sql_frmReportView_01"
                        Dim mfrmReportView As frmReportView
                        mfrmReportView = mForm
                        mfrmReportView.showData_01(e.Result)
                    Case "downloadfile_frmReportView_02"
                        Dim mfrmReportView As frmReportView
                        mfrmReportView = mForm
                        mfrmReportView.showData_02(e.Result.ToString)
                    Case "mul_sql_frmReportView_03"
                        Dim mfrmReportView As frmReportView
                        mfrmReportView = mForm
                        mfrmReportView.showData_03(e.Result)
                    Case "getImagesListTask"
                        Dim mfrmPicCut As frmPicCut
                        mfrmPicCut = mForm
                        ' The task list built by getImagesListTask in DoWork is passed back as it
                        ' is.
                        mfrmPicCut.showImagesListTask(e.Result)
                    Case "downloadfile_frmPicCut"
                        Dim mfrmPicCut As frmPicCut
                        mfrmPicCut = mForm
                        mfrmPicCut.showTaskPic(e.Result.ToString)
                    Case "uploadfile_frmPicCut"
                        Dim mfrmPicCut As frmPicCut
                        mfrmPicCut = mForm
                        ' Upload completion that ignores the upload result and passes mObject,
                        ' mTable and mKeyValue to uploadFinish.
                        mfrmPicCut.uploadFinish(mObject, mTable, mKeyValue)
                    Case "saveImagesSplit"
                        Dim mfrmPicCut As frmPicCut
                        mfrmPicCut = mForm
                        ' Receives the value returned by saveImagesSplit in DoWork.
                        mfrmPicCut.saveFinish(e.Result)
                    Case "single_sql_frmPicsType_01"
                        Dim mfrmPicsType As frmPicsType
                        mfrmPicsType = mForm
                        mfrmPicsType.showData_01(e.Result)
                    Case "single_sql_frmPicsType_02"
                        Dim mfrmPicsType As frmPicsType
                        mfrmPicsType = mForm
                        mfrmPicsType.showData_02(e.Result)
                    Case "downloadfile_frmPicsType_03"
                        Dim mfrmPicsType As frmPicsType
                        mfrmPicsType = mForm
                        mfrmPicsType.showData_03(e.Result.ToString)
                    Case "getfrmPicsTaskList"
                        Dim mfrmPics As frmPics
                        mfrmPics = mForm
                        ' The task list from getfrmPicsTaskList is passed on as a string.
                        mfrmPics.showData_01(e.Result.ToString)
                    Case "downloadfile_frmPics_02"
                        Dim mfrmPics As frmPics
                        mfrmPics = mForm
                        ' The download's return is not used. It passes mSql, the same value given
                        ' to getFileFromWS as its fourth argument, together with mKey and
                        ' mKeyValue.
                        mfrmPics.showData_02(mSql, mKey, mKeyValue)
                    Case "mul_sql_frmFormDesign_00"
                        Dim mfrmFormDesign As frmFormDesign
                        mfrmFormDesign = mForm
                        mfrmFormDesign.show_Data_00(e.Result)
                    Case "single_sql_frmFormDesign_01"
                        Dim mfrmFormDesign As frmFormDesign
                        mfrmFormDesign = mForm
                        mfrmFormDesign.LayoutControlItem10.Tag = e.Result
                    Case "single_sql_frmFormDesign_02"
                        Dim mfrmFormDesign As frmFormDesign
                        mfrmFormDesign = mForm
                        ' mKey is passed in front of the result so the designer receives both.
                        mfrmFormDesign.showData02(mKey, e.Result)
                    Case "single_sql_frmPicsSelType_01"
                        Dim mfrmPicsSelType As frmPicsSelType
                        mfrmPicsSelType = mForm
                        mfrmPicsSelType.showData_01(e.Result)
                    Case "single_sql_frmBarcode_01"
                        Dim mfrmBarcode As frmBarcode
                        mfrmBarcode = mForm
                        mfrmBarcode.showData01(e.Result)
                    Case "mul_sql_frmForm_00"
                        Dim mfrmForm As frmForm
                        mfrmForm = mForm
                        mfrmForm.show_Data_00(e.Result)
                    Case "mul_sql_frmForm_01"
                        Dim mfrmForm As frmForm
                        mfrmForm = mForm
                        mfrmForm.show_Data_01(e.Result)
                    Case "frmForm_countFormula"
                        Dim mfrmForm As frmForm
                        mfrmForm = mForm
                        ' Shows the formula value computed by countFormula in DoWork, converted to
                        ' a string.
                        mfrmForm.showcountFormula(e.Result.ToString)
                    Case "BDCloud"
                        Dim mBDCloud As BDCloud
                        mBDCloud = mObject
                        mBDCloud.showOcr(e.Result)
                    Case "mul_sql_DataInput_01"
                        Dim mDataInput As DataInput
                        mDataInput = mObject
                        ' DataInput receives mKey together with the multi-table result.
                        mDataInput.showData_01(e.Result, mKey)

                    Case "get_frmPicRobot_01"
                        Dim mfrmPicRobot As frmPicRobot
                        mfrmPicRobot = mForm
                        ' get_frmPicRobot_01 ran on this form with mKey in DoWork; its raw return
                        ' is shown here.
                        mfrmPicRobot.show_frmPicRobot_01(e.Result)
                    Case "downloadfile_frmPicRobot_02"
                        Dim mfrmPicRobot As frmPicRobot
                        mfrmPicRobot = mForm
                        mfrmPicRobot.show_frmPicRobot_02(e.Result.ToString)
                    Case "frmForm_SubmitData"
                        Dim mfrmForm As frmForm
                        mfrmForm = mForm
                        ' mKeyValue is passed back with the submit result; it is the same value
                        ' DataSubmit received.
                        mfrmForm.showSubmit(e.Result, mKeyValue)
                    Case "addNewTNB_FORM_DESIGN"
                        Dim mfrmSubmit As frmSubmit
                        mfrmSubmit = mForm
                        mfrmSubmit.showAddData(e.Result)
                    Case "uploadfile_frmSubmitWeb_01"
                        Dim mfrmSubmitWeb As frmSubmitWeb
                        mfrmSubmitWeb = mForm
                        mfrmSubmitWeb.showUpload(e.Result)
                    Case "addNewTNB_CONTRACT_FILE"
                        Dim mfrmContractN As frmContractN
                        mfrmContractN = mForm
                        ' The value from addNewTNB_CONTRACT_FILE arrives here as a string.
                        mfrmContractN.showData(e.Result.ToString)
                    Case "single_sql_frmContract_01"
                        Dim mfrmContractN As frmContractN
                        mfrmContractN = mForm
                        mfrmContractN.showData_01(e.Result)
                    Case "mul_sql_frmContract_getData_02"
                        Dim mfrmContractN As frmContractN
                        mfrmContractN = mForm
                        mfrmContractN.showData_02(e.Result)
                    Case "downloadfile_frmContract_03"
                        Dim mfrmContractN As frmContractN
                        mfrmContractN = mForm
                        ' This and the two demo downloads below use mSql, the fourth argument of
                        ' the download, instead of e.Result.
                        mfrmContractN.showData_03(mSql)
                    Case "downloadfile_frmContract_demo"
                        Dim mfrmContractN As frmContractN
                        mfrmContractN = mForm
                        ' Opens the file through the ContractFile1 child control, using mSql
                        ' rather than the download result.
                        mfrmContractN.ContractFile1.openLoaclFile(mSql)
                    Case "downloadfile_frmDoc_demo"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        mfrmDoc.openDemo(mSql)
                    Case "single_sql_MyChart_01"    '首页图表数据
                        Dim mMyChart As MyChart
                        mMyChart = mObject
                        mMyChart.showData_01(e.Result)
                    Case "diy_sql_frmMainView_01"   '首页图表
                        Dim mfrmMainView As frmMainView
                        mfrmMainView = mForm
                        mfrmMainView.showData_01(e.Result)
                    Case "do_sql_frmMainExcel_061"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        ' The return of showData_061 is dropped: Nothing is passed as the second
                        ' argument.
                        mfrmMainExcel.showData_06(mObject, Nothing)

                    Case "single_sql_frmMainExcel_TaskList"
                        Dim mfrmMainExcel As frmMainExcel
                        mfrmMainExcel = mForm
                        mfrmMainExcel.showTaskList(e.Result)


                    Case "single_sql_frmReportView_04"
                        Dim mfrmReportView As frmReportView
                        mfrmReportView = mForm
                        mfrmReportView.showData_04(e.Result)
                    Case "mul_sql_MailList_01"
                        Dim mMailList As MailList
                        mMailList = mObject
                        mMailList.show_Data_01(e.Result)

                    Case "single_sql_frmAddNew_noReturn"
                        Dim mfrmAddNew As frmAddNew
                        mfrmAddNew = mForm
                        ' Called without arguments, so this query's dataset is not used.
                        mfrmAddNew.show_Data_Sql()


                    Case "do_getMails"
                        Dim mMialRecevie As MialRecevie
                        mMialRecevie = mObject
                        ' Mail receipt result as a string. The same call appears for
                        ' ComMailRecevie under "do_getMailList".
                        mMialRecevie.showMailsResult(e.Result.ToString)
                    Case "do_getMailContent"
                        Dim mMialRecevie As MialRecevie
                        mMialRecevie = mObject
                        ' mKey is passed back so the content matches the mail that getMailContent
                        ' fetched.
                        mMialRecevie.showMailsContetResult(e.Result.ToString, mKey)
                    Case "single_sql_getMailContent"
                        Dim mMailContent As MailContent
                        mMailContent = mObject
                        mMailContent.showMailContent(e.Result)
                    Case "do_getSendMailOne"
                        Dim mfrmMailNew As frmMailNew
                        mfrmMailNew = mForm
                        mfrmMailNew.sendMailOneResult(e.Result.ToString)
                    Case "addNew_frmDoc_TNB_CONTRACT_FILE"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        ' Receives the value from addNewTNB_CONTRACT_FILE(mKey, mKeyValue, mUrl,
                        ' mSql) as a string.
                        mfrmDoc.saveFinish(e.Result.ToString)
                    Case "mul_sql_MailDoc_01"
                        Dim MailDoc As MailDoc
                        MailDoc = mObject
                        MailDoc.show_Data_01(e.Result)
                    Case "mul_sql_frmDocGetData_01"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        ' mKey is passed ahead of the dataset, as in the frmMailNew and frmBigData
                        ' cases.
                        mfrmDoc.showData_01(mKey, e.Result)
                    Case "downloadfile_frmDoc_02"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        ' Uses mSql, the download's own argument, not the returned value.
                        mfrmDoc.showData_02(mSql)
                    Case "single_sql_frmMailNew_01"
                        Dim mfrmMailNew As frmMailNew
                        mfrmMailNew = mForm
                        ' mKey is passed back with the single query result so the mail form
                        ' receives both.
                        mfrmMailNew.show_Data_01(e.Result, mKey)
                    Case "single_sql_DocSafe_01"
                        Dim mDocSafe As DocSafe
                        mDocSafe = mObject
                        mDocSafe.showData_01(e.Result)
                    Case "single_sql_frmBigData_01"
                        Dim mfrmBigData As frmBigData
                        mfrmBigData = mForm
                        mfrmBigData.showData_01(e.Result, mKey)
                    Case "single_sql_frmBigData_02"
                        Dim mfrmBigData As frmBigData
                        mfrmBigData = mForm
                        mfrmBigData.showData_02(e.Result)
                    Case "single_sql_frmBigData_do"
                        Dim mfrmBigData As frmBigData
                        mfrmBigData = mForm
                        ' mKey goes to DoNextData along with the result, so this frmBigData step
                        ' receives both.
                        mfrmBigData.DoNextData(e.Result, mKey)
                    Case "single_sql_DocRemind_01"
                        Dim mDocRemind As DocRemind
                        mDocRemind = mObject
                        mDocRemind.showData_01(e.Result)


                    Case "do_getCompanyInfo"
                        Dim mDocSafe As DocSafe
                        mDocSafe = mObject

                        ' Shows company information from mKey. The value returned by
                        ' getCompanyInfo in DoWork is not read.
                        mDocSafe.showCompanyInfo(mKey)


                    Case "do_getMailList"
                        Dim mMialRecevie As ComMailRecevie
                        mMialRecevie = mObject
                        ' The ComMailRecevie counterpart of "do_getMails", showing its result as a
                        ' string.
                        mMialRecevie.showMailsResult(e.Result.ToString)

                    Case "single_sql_SaveEvi_01"
                        Dim mSaveEvi As SaveEvi
                        mSaveEvi = mObject
                        mSaveEvi.showData_01(e.Result)
                    Case "single_sql_DocAudit_01"
                        Dim mDocAudit As DocAudit
                        mDocAudit = mObject
                        mDocAudit.showData_01(e.Result)


                    Case "single_sql_frmUserReg_01"
                        Dim mfrmUserReg As frmUserReg
                        mfrmUserReg = mForm
                        mfrmUserReg.showData_01(e.Result)
                    Case "send_sms_frmUserReg_02"
                        Dim mfrmUserReg As frmUserReg
                        mfrmUserReg = mForm
                        ' SMS result as a string. The "send_smsali_frmUserReg_02" case below calls
                        ' the same showData_02.
                        mfrmUserReg.showData_02(e.Result.ToString)
                    Case "single_sql_frmUserReg_03"
                        Dim mfrmUserReg As frmUserReg
                        mfrmUserReg = mForm
                        mfrmUserReg.showData_03(e.Result)
                    Case "addnewds_frmUserReg_04"
                        Dim mfrmUserReg As frmUserReg
                        mfrmUserReg = mForm
                        ' The _04 and _05 inserts pass the raw AddNew return to separate
                        ' frmUserReg methods.
                        mfrmUserReg.showData_04(e.Result)
                    Case "addnewds_frmUserReg_05"
                        Dim mfrmUserReg As frmUserReg
                        mfrmUserReg = mForm
                        mfrmUserReg.showData_05(e.Result)

                    Case "single_sql_frmNewDoc_01"
                        Dim mfrmNewDoc As frmNewDoc
                        mfrmNewDoc = mForm
                        mfrmNewDoc.showData_01(e.Result)


                    Case "do_frmNewModelAdd"
                        Dim mfrmNewModel As frmNewModel
                        mfrmNewModel = mForm
                        ' The addNewDemo return is shown as a string here, while
                        ' "single_sql_frmNewModel_01" sends its dataset to the same method name.
                        mfrmNewModel.showData_01(e.Result.ToString)

                    Case "single_sql_frmDocDemo_01"
                        Dim mfrmDocDemo As frmDocDemo
                        mfrmDocDemo = mForm
                        mfrmDocDemo.showData_01(e.Result)
                    Case "make_formal_version_frmMailNew"
                        Dim mfrmMailNew As frmMailNew
                        mfrmMailNew = mForm
                        ' Receives the make_formal_version return as a string.
                        mfrmMailNew.show_formal_version(e.Result.ToString)

                    Case "single_sql_DocSigned_01"
                        Dim mDocSigned As DocSigned
                        mDocSigned = mObject
                        mDocSigned.showData_01(e.Result)

                    Case "single_sql_UIMsg_01"
                        Dim muimsg As UIMsg
                        muimsg = mObject
                        muimsg.showData_01(e.Result)
                    Case "do_frmIDCheck_getIDData"
                        Dim mfrmIDCheck As frmIDCheck
                        mfrmIDCheck = mForm
                        ' Shows the getIDData(mSql) return from DoWork as a string.
                        mfrmIDCheck.showIDData(e.Result.ToString)

                    Case "single_sql_frmNewModel_01"
                        Dim mfrmNewModel As frmNewModel
                        mfrmNewModel = mForm
                        mfrmNewModel.showData_01(e.Result)

                    Case "mul_sql_DocSigned_02"
                        Dim mDocSigned As DocSigned
                        mDocSigned = mObject
                        mDocSigned.showData_02(e.Result)

                    Case "do_frmCompanyCheck_getIDData"
                        Dim mfrmCompanyCheck As frmCompanyCheck
                        mfrmCompanyCheck = mForm
                        mfrmCompanyCheck.showIDData(e.Result.ToString)

                    Case "single_sql_MailContent_01"
                        Dim MailContent As MailContent
                        MailContent = mObject
                        ' mKey is passed back together with the single query result.
                        MailContent.show_Data_01(e.Result, mKey)
                    Case "single_sql_Remind"
                        ' The reminder query's result goes straight to G_Main; no form or object
                        ' cast is needed.
                        G_Main.showData_Remind(e.Result)
                    Case "do_frmRemind_addRemaind"
                        Dim mfrmRemind As frmRemind
                        mfrmRemind = mForm
                        ' Shows the addRemaind return from DoWork as a string.
                        mfrmRemind.showData_01(e.Result.ToString)

                    Case "single_sql_MailContent_02"
                        Dim MailContent As MailContent
                        MailContent = mObject
                        MailContent.show_Data_02(e.Result)


                    Case "downloadfile_frmMainScheduler_02"
                        Dim mfrmMainScheduler As frmMainScheduler
                        mfrmMainScheduler = mForm
                        mfrmMainScheduler.showData_02(e.Result.ToString)
                    Case "mul_sql_frmMainScheduler_01"
                        Dim mfrmMainScheduler As frmMainScheduler
                        mfrmMainScheduler = mForm
                        mfrmMainScheduler.showData_01(e.Result)


                    Case "uploadfile_frmMainScheduler_03"
                        Dim mfrmMainScheduler As frmMainScheduler
                        mfrmMainScheduler = mForm
                        ' Upload completion that passes only mTable, not the upload result.
                        mfrmMainScheduler.saveFinish(mTable)


                    Case "single_sql_frmDoc_01"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        ' The result goes to the DocEdit1 child control of frmDoc, not to the
                        ' form.
                        mfrmDoc.DocEdit1.showData_01(e.Result)

                    Case "do_getPicsOcr"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        mfrmDoc.showPicOcr(e.Result.ToString)
                    Case "CASign_addNewSign"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        ' Shows the addNewSign(mKey) return through the CaSign1 child control.
                        mfrmDoc.CaSign1.showData01(e.Result.ToString)

                    Case "mul_sql_frmRealName_01"
                        Dim mfrmRealName As frmRealName
                        mfrmRealName = mForm
                        mfrmRealName.showData_01(e.Result)

                    Case "dowith_frmRealName_01"
                        Dim mfrmRealName As frmRealName
                        mfrmRealName = mForm
                        ' The signDowith return from DoWork arrives here as a string.
                        mfrmRealName.showData(e.Result.ToString)

                    Case "single_sql_frmStartC_01"
                        Dim mfrmStartC As frmStartC
                        mfrmStartC = mForm
                        mfrmStartC.showData_01(e.Result)


                    Case "mul_sql_frmStartC_02"
                        Dim mfrmStartC As frmStartC
                        mfrmStartC = mForm
                        mfrmStartC.showData_02(e.Result)
                    Case "send_smsali_CASign_02"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        ' SMS completion handled by the CaSign1 control of frmDoc rather than by a
                        ' standalone form.
                        mfrmDoc.CaSign1.showData02(e.Result.ToString)
                    Case "dowith_CASign_03"
                        Dim mfrmDoc As frmDoc
                        mfrmDoc = mForm
                        mfrmDoc.CaSign1.showData03(e.Result.ToString)


                    Case "send_sms_frmSmsCheck_01"
                        Dim mfrmSmsCheck As frmSmsCheck
                        mfrmSmsCheck = mForm
                        ' Both SMS variants for frmSmsCheck end in the same showData_01, so the
                        ' choice of sender does not change the display.
                        mfrmSmsCheck.showData_01(e.Result.ToString)
                    Case "send_smsali_frmSmsCheck_01"
                        Dim mfrmSmsCheck As frmSmsCheck
                        mfrmSmsCheck = mForm
                        mfrmSmsCheck.showData_01(e.Result.ToString)
                    Case "mul_sql_frmUserInfo_01"
                        Dim mfrmUserInfo As frmUserInfo
                        mfrmUserInfo = mForm
                        mfrmUserInfo.showData_01(e.Result)
                    Case "send_smsali_frmUserReg_02"
                        Dim mfrmUserInfo As frmUserReg
                        mfrmUserInfo = mForm
                        ' The variable is named for frmUserInfo but holds a frmUserReg, and this
                        ' case matches "send_sms_frmUserReg_02".
                        mfrmUserInfo.showData_02(e.Result.ToString)
                    Case "mul_sql_frmCertificate_01"
                        Dim mfrmCertificate As frmCertificate
                        mfrmCertificate = mForm
                        mfrmCertificate.showData_01(e.Result)

                    Case "mul_sql_frmStartC_03"
                        Dim mfrmStartC As frmStartC
                        mfrmStartC = mForm
                        mfrmStartC.showData_03(e.Result)

                End Select

            End If
        Catch ex As Exception
            ' Catches failures from the cast or display step of any case. The failing case stops
            ' where it threw, so later steps in it, such as Close after DeleteRow, are skipped,
            ' and the label passed to ShowError is the same for every job.
            ShowError(ex, "bwAsync1_RunWorkerCompleted")
        End Try
    End Sub
End Class
