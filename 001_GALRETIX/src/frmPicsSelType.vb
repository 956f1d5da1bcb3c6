''' <summary>
''' 选择类型: picks one of the entry types defined in TNB_IMAGE_DEFINE (IC_TYPE) for frmPicsType.
''' </summary>
Public Class frmPicsSelType
    Public mBooOK As Boolean = False
    Public mType As String = ""
    Private Sub frmPicsSelType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim backDo As New DatabaseBackDo
        backDo.mType = "single_sql_frmPicsSelType_01"
        backDo.mForm = Me
        backDo.mSql = "SELECT DISTINCT IC_TYPE FROM TNB_IMAGE_DEFINE where IC_ACTIVE='Y' order by IC_TYPE"
        backDo.startRunBGSearch()
    End Sub
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            GridControl1.DataSource = ds.Tables(0)
        Catch ex As Exception
            ShowError(ex, "frmPicsSelType showData_01", Me, False)
        End Try
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click, dataview1.DoubleClick
        If dataview1.FocusedRowHandle < 0 Then Exit Sub
        mType = dataview1.GetFocusedRowCellValue("IC_TYPE").ToString
        mBooOK = True
        Me.Close()
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
