' The form page (frmForm) submitted into the workflow engine: "提交" stores the form's tables and a new
' TNB_BASE_BILL row under the page's workflow (frmSubmit keeps the form data), and the main window's
' "流程刷新" (BarButtonItemTask, EG_makeTaskList) turns that bill into its task rows.
Imports GALRETIX

Public Class FormFlowTests
    Implements IClassFixture(Of ServiceFixture)

    Private ReadOnly mFx As ServiceFixture

    Public Sub New(ByVal fx As ServiceFixture)
        mFx = fx
    End Sub

    <Fact>
    Public Sub SubmittedForm_BecomesABillWithTasks()
        Ui.Run(mFx, Sub()
            ' WF1 gets one step, PC1, whose team is the single user admin, the user the tests run
            ' as, so the task refresh has a step and an assignee.
            AppDB.AddNew(modBas.sysParams, "TNB_WF_PCONTENT", "", {"PC_ID〓PC1", "PC_PROCESS_ID〓WF1", "PC_NAME〓审核", "PC_INDEX〓1", "PC_TYPE〓1", "PC_TASK_TYPE〓0"})
            AppDB.AddNew(modBas.sysParams, "TNB_WF_TEAMS", "", {"PCH_ID〓T1", "PCH_PCID〓PC1", "PCH_TYPE〓US", "PCH_VALUE〓admin"})
            ' G_Main is a shared global; it is only created when absent, because the task button
            ' used at the end lives on it.
            If modBas.G_Main Is Nothing Then modBas.G_Main = New frmMain
            Dim bSaved As Boolean = False
            ' Handlers must be registered before the submit starts, because Ui's timer acts on a
            ' visible dialog of that type and then drops the handler. frmSubmit is confirmed;
            ' frmSubmitWeb is just closed, with the flag set to show the flow reached it.
            Ui.OnDialog(Of frmSubmit)(Sub(d) d.SimpleButton1.PerformClick())
            Ui.OnDialog(Of frmSubmitWeb)(Sub(d)
                                             bSaved = True
                                             d.Close()
                                         End Sub)
            Dim f As New frmForm With {.mUIID = "form-page", .mWFID = "WF1"}
            Dim db As New DatabaseBackDo With {.mType = "frmForm_SubmitData", .mForm = f,
                .mSql = "<XmlData><SaveTable><TNB_KB_TASK><KBT_ID>K1</KBT_ID><KBT_CAPTION>Leave request</KBT_CAPTION></TNB_KB_TASK></SaveTable></XmlData>"}
            ' The form's mXml is given the same XML the job carries as its data to save.
            f.mXml = db.mSql
            db.startRunBGSearch()
            ' The rows are read only after the web dialog has been answered and no frmSubmit is
            ' still open.
            Assert.True(Ui.PumpUntil(Function() bSaved AndAlso Not Application.OpenForms.OfType(Of frmSubmit).Any))
            Dim bill As DataRowCollection = Ui.Rows("SELECT NBB_ID, NBB_WFID FROM TNB_BASE_BILL where NBB_UIID='form-page'")
            Assert.Equal("WF1", bill(0)("NBB_WFID"))
            Assert.Equal("Leave request", Ui.Rows("SELECT KBT_CAPTION FROM TNB_KB_TASK where KBT_ID='K1'")(0)(0))
            Assert.Equal(1, Ui.Rows("SELECT FD_ID FROM TNB_FORM_DATA where FD_BILL_ID='" & bill(0)("NBB_ID").ToString & "'").Count)
            ' The refresh is taken as finished when BarButtonItemTask is enabled again; TL_WC_ID
            ' is expected to hold the step id PC1.
            Ui.Click(modBas.G_Main.BarButtonItemTask)
            Assert.True(Ui.PumpUntil(Function() modBas.G_Main.BarButtonItemTask.Enabled))
            Assert.Equal("PC1", Ui.Rows("SELECT TL_WC_ID FROM TNB_TASK_LIST where TL_BILL_ID='" & bill(0)("NBB_ID").ToString & "'")(0)(0))
        End Sub)
    End Sub
End Class
