' Collects a template name, two category values, a remark and a Word or PDF file, then saves the
' template in two background steps. Load queries the distinct CD_TYPE/CD_KIND pairs of the current
' user's and admin's templates, and the DataSet overload of showData_01 fills the two combo lists
' from them. Saving checks the input, disables the save button and starts "do_frmNewModelAdd",
' where addNewDemo uploads the file and inserts the row. Its string result reaches the String
' overload of showData_01, which re-enables the button and, on success, sets mBooOK and closes the
' form.
Imports System.IO
Imports DBBase
Imports DevExpress.XtraEditors
''' <summary>
''' New contract template: the chosen file is uploaded to &lt;SiteNo&gt;\Demo\ and a
''' TNB_CONTRACT_DEMO row is added for the current user ("do_frmNewModelAdd" on the worker). The
''' category lists come from the existing templates ("single_sql_frmNewModel_01").
''' </summary>
Public Class frmNewModel
    ''' <summary>
    ''' Becomes True only after a successful save, just before Close, so a caller can read it once
    ''' the dialog has closed to know whether a template was added.
    ''' </summary>
    Public mBooOK As Boolean = False

    Private Sub frmNewModel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' sysParams(1) is the same value later written to CD_USER, so this lists categories from
        ' the user's own templates and from admin's.
        Dim dbd As New DatabaseBackDo With {.mType = "single_sql_frmNewModel_01", .mForm = Me,
            .mSql = "SELECT distinct CD_TYPE,CD_KIND FROM TNB_CONTRACT_DEMO where CD_USER='" & sysParams(1).Replace("'", "''") & "' or CD_USER='admin'"}
        dbd.startRunBGSearch()
    End Sub

    ''' <summary>
    ''' Existing categories for the two lists.
    ''' </summary>
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            For Each r As DataRow In ds.Tables(0).Rows
                ' The query is distinct on the pair, so one type can come back with several kinds;
                ' the Contains checks keep each value once, e.g. rows (A,x) and (A,y) give types A
                ' and kinds x, y.
                If Not ComboBoxEdit1.Properties.Items.Contains(r("CD_TYPE").ToString) Then ComboBoxEdit1.Properties.Items.Add(r("CD_TYPE").ToString)
                If Not ComboBoxEdit2.Properties.Items.Contains(r("CD_KIND").ToString) Then ComboBoxEdit2.Properties.Items.Add(r("CD_KIND").ToString)
            Next
        Catch ex As Exception
            ShowError(ex, "frmNewModel", Me, False)
        End Try
    End Sub

    ''' <summary>
    ''' Result of addNewDemo: the new CD_ID, or "" when it failed.
    ''' </summary>
    Public Sub showData_01(ByVal sResult As String)
        ' The save button is re-enabled on both outcomes because SimpleButton1_Click disabled it
        ' before starting the background save.
        SimpleButton1.Enabled = True
        If sResult = "" Then
            XtraMessageBox.Show("模板保存失败！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        mBooOK = True
        XtraMessageBox.Show("模板保存成功！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Word/PDF（*.docx;*.doc;*.pdf）|*.docx;*.doc;*.pdf"
        If dlg.ShowDialog() = DialogResult.OK Then
            ButtonEdit1.Text = dlg.FileName
            ' The name is filled in only when still blank, e.g. C:\d\Lease.docx gives Lease.
            If TextEdit1.Text.Trim = "" Then TextEdit1.Text = Path.GetFileNameWithoutExtension(dlg.FileName)
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Only the name and the file are required; both category fields may be left blank.
        If TextEdit1.Text.Trim = "" OrElse Not File.Exists(ButtonEdit1.Text) Then
            XtraMessageBox.Show("请输入模板名称并选择模板文件！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Disabling the button stops a second click from starting another upload while the first
        ' is running.
        SimpleButton1.Enabled = False
        Dim dbd As New DatabaseBackDo With {.mType = "do_frmNewModelAdd", .mForm = Me}
        dbd.startRunBGSearch()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: uploads the file and adds the TNB_CONTRACT_DEMO row.
    ''' </summary>
    Public Function addNewDemo() As String
        Try
            ' One GUID serves as both CD_ID and the remote file name, e.g.
            ' <SiteNo>\Demo\<guid>.pdf, which ties the row to its file.
            Dim sID As String = GetNewGUID()
            Dim sExt As String = Path.GetExtension(ButtonEdit1.Text)
            Dim sRemote As String = My.Settings.SiteNo & "\Demo\" & sID & sExt
            ' If the upload fails, the method returns "" before any row is built, so the table
            ' gets no row for a missing file.
            If Not FileServer.uploadFileFromWS(sysParams, "root", sRemote, ButtonEdit1.Text, G_WS) Then Return ""
            Dim ds As DataSet = AppDB.GetStruct(sysParams, "TNB_CONTRACT_DEMO", "")
            Dim r As DataRow = ds.Tables(0).NewRow
            r("CD_ID") = sID
            r("CD_NAME") = TextEdit1.Text.Trim
            r("CD_TYPE") = ComboBoxEdit1.Text.Trim
            r("CD_KIND") = ComboBoxEdit2.Text.Trim
            r("CD_FILE") = sRemote
            r("CD_FILE_EXT") = sExt
            r("CD_REMARK") = TextEdit2.Text.Trim
            r("CD_USER") = sysParams(1)
            r("CD_SITE") = sysParams(0)
            r("CD_FLAG") = 0
            r("CD_UPDATE") = Now
            ds.Tables(0).Rows.Add(r)
            AppDB.AddNew(sysParams, ds)
            Return sID
        Catch ex As Exception
            ' Any exception is reported and then falls through to return "", which the result
            ' handler treats as a failed save.
            ShowError(ex, "frmNewModel", Nothing, False)
        End Try
        Return ""
    End Function
End Class
