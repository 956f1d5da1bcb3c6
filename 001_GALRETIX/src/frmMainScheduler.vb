' Loads the current user's scheduler from a saved XML file plus any pending reminders from the
' database, and saves the result back when the form is closed. On load, two queries run in the
' background: one finds the user's latest saved file and one finds reminders not yet taken. If a
' file exists it is downloaded first and shown by showData_02. Either way, addAppointment then
' adds the reminders. Closing is deferred until the storage has been written to XML, uploaded and
' recorded in TNB_SCHEDULER_FILE, with mIClose tracking that sequence.
Imports DBBase

Public Class frmMainScheduler

    ''' <summary>
    ''' Close state: 0 means nothing has been saved yet, 1 means saving has started, and 2 means the
    ''' upload has been recorded and the form may close.
    ''' </summary>
    Private mIClose As Integer = 0
    ''' <summary>
    ''' Set when the form is created and used only to report elapsed seconds in the progress panel.
    ''' </summary>
    Private mStartTime As Date = Now

    Sub FillData(ByVal control As DevExpress.XtraScheduler.SchedulerControl, ByVal sFile As String)
            FillStorageData(control.Storage, sFile)
            control.Start = Date.Today
            ' Reminders are enabled on SchedulerControl1's storage, whichever control was passed
            ' in.
            SchedulerControl1.Storage.EnableReminders = True
    End Sub

    Sub FillStorageData(ByVal storage As DevExpress.XtraScheduler.SchedulerStorage, ByVal sFile As String)
        storage.Appointments.Items.ReadXml(sFile)
        Dim count As Integer = storage.Appointments.Items.Count
    End Sub
    Sub Delete()
        SchedulerControl1.DeleteSelectedAppointments()
        SchedulerControl1.SelectNextAppointment()
    End Sub
    ''' <summary>
    ''' Writes every appointment in SchedulerStorage1 to XML; saveFile relies on this to produce the
    ''' file it uploads.
    ''' </summary>
    Sub Save(ByVal sFile As String)
        SchedulerStorage1.Appointments.Items.WriteXml(sFile)
    End Sub
    Private Sub frmMainScheduler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The labels are rebuilt with keys 0, 1 and 2 before any data is loaded, so saved
        ' appointments find their label keys.
        SchedulerStorage1.Appointments.Labels.Clear()
        SchedulerStorage1.Appointments.Labels.Add(SchedulerStorage1.Appointments.Labels.CreateNewLabel(0D, "Required", "&Required", Color.LightGreen))
        SchedulerStorage1.Appointments.Labels.Add(SchedulerStorage1.Appointments.Labels.CreateNewLabel(1D, "Optional", "&Optional", Color.LightGoldenrodYellow))
        SchedulerStorage1.Appointments.Labels.Add(SchedulerStorage1.Appointments.Labels.CreateNewLabel(2D, "Cancelled", "&Cancelled", Color.LightPink))
        getData_01()
    End Sub
    Private Sub CreateAppointment(ByVal start As Date, ByVal [end] As Date, ByVal subject As String, ByVal labelId As String, ByVal sDesc As String)
        Try
            ' The Try sits inside this method, so a failure on one appointment is reported and
            ' addAppointment's loop goes on to the next row.
            Dim apt As DevExpress.XtraScheduler.Appointment = SchedulerStorage1.CreateAppointment(DevExpress.XtraScheduler.AppointmentType.Normal)
            apt.Start = start
            apt.End = [end]
            apt.Subject = subject
            apt.LabelKey = labelId
            apt.Description = sDesc
            SchedulerStorage1.Appointments.Add(apt)
        Catch ex As Exception
            ShowError(ex, "CreateAppointment", Nothing, False)
        End Try
    End Sub

    Sub getData_01()
        ' Single quotes in the user value are doubled so the name stays inside the SQL string
        ' literal.
        Dim sSql As String = "SELECT top 1 SF_FILE FROM TNB_SCHEDULER_FILE where SF_CREATER = '" & sysParams(1).Replace("'", "''") & "' order by SF_UPDATE desc"
        Dim sSql2 As String = "select NR_ID,NR_NAME,NR_DATE,NR_CONTENT,NR_TO,NR_TO,NR_STATUS,NR_REPEAT,NR_TYPE,USER_NAME_TO,USER_NAME_FROM from VNB_REMIND where NR_TO='" & sysParams(1).Replace("'", "''") & "' and NR_FLAG_D=0 order by NR_UPDATE"
        Dim dbBa As New DatabaseBackDo
        dbBa.mType = "mul_sql_frmMainScheduler_01"
        dbBa.mForm = Me
        ' The two statements are pipe-separated, and mTable gives table indexes 0 and 1 in the
        ' same order; showData_01 reads table 0 as the file row and table 1 as the reminders.
        dbBa.mSql = sSql & "|" & sSql2 & "|"
        dbBa.mTable = "0|1|"
        dbBa.startRunBGSearch()
    End Sub

    Sub showData_01(ByVal ds As DataSet)
        Try
            ' The DataSet is kept in Tag so showData_02 can still reach the reminders after the
            ' asynchronous download finishes.
            SchedulerControl1.Tag = ds
            If ds.Tables(0).Rows.Count > 0 Then
                Dim dr0 = ds.Tables(0).Rows(0)
                '文件处理
                If System.IO.Directory.Exists(G_PathUserDocument & "Temp\Scheduler\") = False Then
                    System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\Scheduler\")
                End If
                Dim sFile = G_PathUserDocument & "Temp\Scheduler\" & GetNewGUID() & ".xml"
                ' For example, a start 3.5 seconds ago gives the prefix "3.5秒，".
                Dim sTime = (Now - mStartTime).TotalSeconds.ToString & "秒，"
                progressPanelMain.Description = sTime & "获得配置成功，开始下载模板..."
                Application.DoEvents()
                Dim dbbD As New DatabaseBackDo
                dbbD.mType = "downloadfile_frmMainScheduler_02"
                dbbD.mForm = Me
                ' For a download, mSql carries the local target path and mTable carries the stored
                ' remote path.
                dbbD.mSql = sFile
                dbbD.mTable = dr0.Item("SF_FILE").ToString
                dbbD.startRunBGSearch()
            Else
                progressPanelMain.Visible = False
                addAppointment(CType(SchedulerControl1.Tag, DataSet))
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub addAppointment(ByVal ds As DataSet)
        Try
            Me.progressPanelMain.Visible = False
            Dim sId = ""
            For Each dr0 As DataRow In ds.Tables(1).Rows
                ' Each reminder becomes a two-hour appointment starting at NR_DATE, with NR_ID
                ' used as its label key.
                CreateAppointment(CDate(dr0("NR_DATE").ToString), CDate(dr0("NR_DATE").ToString).AddHours(2), dr0("NR_NAME").ToString, dr0("NR_ID").ToString, dr0("NR_CONTENT").ToString)
                sId = sId & "'" & dr0("NR_ID").ToString.Replace("'", "''") & "',"
                Application.DoEvents()
            Next
            ' With reminder ids A and B, sId is "'A','B',". The trailing comma is trimmed, and
            ' with no rows sId stays empty, so no update runs.
            If sId.IndexOf(",") > -1 Then
                sId = Strings.Left(sId, sId.Length - 1)
                ' Setting NR_FLAG_D to 1 keeps these reminders out of the NR_FLAG_D=0 query on the
                ' next load.
                Dim sSql = "update TNB_REMIND set NR_FLAG_D=1 where NR_ID in (" & sId & ")"
                Call AppDB.getDataSet(sysParams, sSql, Nothing)
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Sub showData_02(ByVal sFile As String)
        Try
            ' The saved file is loaded first, and the reminders are added afterwards.
            FillData(SchedulerControl1, sFile)
            addAppointment(CType(SchedulerControl1.Tag, DataSet))
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Private Sub saveFile()
        Try
            If System.IO.Directory.Exists(G_PathUserDocument & "Temp\Scheduler\") = False Then
                System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\Scheduler\")
            End If
            Dim sFile = G_PathUserDocument & "Temp\Scheduler\" & GetNewGUID() & ".xml"
            Save(sFile)
            Dim sSiteNo As String = My.Settings.SiteNo
            Dim sYyyyMMdd As String = Format(Now, "yyyyMMdd")
            ' The remote path is built from the site number, a fixed upload folder, today's date
            ' as yyyyMMdd and a fresh GUID.
            Dim sDatabaseFile As String = sSiteNo & "\upload\Scheduler\" & sYyyyMMdd & "\" & GetNewGUID() & ".xml"
            Dim dbBa As New DatabaseBackDo
            dbBa.mType = "uploadfile_frmMainScheduler_03"
            dbBa.mSql = sFile
            dbBa.mTable = sDatabaseFile
            dbBa.mForm = Me
            dbBa.startRunBGSearch()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    Sub saveFinish(ByVal sFile As String)
        Try
            Dim ds As DataSet = AppDB.GetStruct(sysParams, "TNB_SCHEDULER_FILE", "", Nothing)
            Dim dr0 As DataRow = ds.Tables(0).NewRow
            dr0("SF_ID") = GetNewGUID()
            dr0("SF_FILE") = sFile
            dr0("SF_CREATER") = sysParams(1)
            ds.Tables(0).Rows.Add(dr0)
            ' Recording the uploaded path against the user is what getData_01's query looks up
            ' next time.
            AppDB.AddNew(sysParams, ds, Nothing)
            ' Setting the state to 2 lets the Close call below pass through FormClosing.
            mIClose = 2
            Me.Close()
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub frmMainScheduler_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' On the first close attempt, closing is cancelled and saving starts; saveFinish calls
        ' Close again once the upload is recorded.
        If mIClose = 0 Then
            mIClose = 1
            e.Cancel = True
            progressPanelMain.Caption = "保存数据，请耐心等待"
            progressPanelMain.Description = "正在保存当前数据到云端，保存完成后会自动关闭..."
            Application.DoEvents()
            saveFile()
        ElseIf mIClose = 2 Then
            e.Cancel = False
        End If
    End Sub
End Class
