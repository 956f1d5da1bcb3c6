' Dialog that collects a new document's name, number and contract type. On load it resets the type
' to a "none" default and starts a background count of the current user's contracts updated this
' calendar month. showData_01 takes a DataSet whose first cell is that count and proposes the next
' number. The caller reads booOK, which is set only after the OK validation passes.
Imports DevExpress.XtraEditors
Imports DREngine.Common

Public Class frmNewDoc
    Public booOK As Boolean = False

    Private Sub ButtonEdit1_Click(sender As Object, e As EventArgs) Handles ButtonEdit1.Click
        Try
            Dim frmData As New frmMainData
            frmData.Text = "合同类型"
            frmData.mUIID = "99384548a5d54c83b898b837f914c984"
            frmData.mOpenType = "new_value"
            frmData.Width = 960
            frmData.Height = 580
            frmData.mBooDialog = True
            frmData.ShowDialog()
            If frmData.mBooOK = True Then
                ' The picker's focused row gives the ID, stored in Tag, and the display name,
                ' stored in Text. This runs only when the picker closed with mBooOK.
                ButtonEdit1.Tag = frmData.dataview1.GetFocusedRowCellValue(frmData.getLangName(frmData.mDsData_01.Tables(1), "CT_ID")).ToString
                ButtonEdit1.Text = frmData.dataview1.GetFocusedRowCellValue(frmData.getLangName(frmData.mDsData_01.Tables(1), "CT_NAME")).ToString
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' 获取合同数目
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getData_01()
        Dim strSql As String = ""
        ' Apostrophes in the user name are doubled so the SQL literal stays intact. The datediff
        ' of zero months keeps only rows updated in the current calendar month.
        strSql = "select count(*) from TNB_CONTRACT where CT_CUSER='" & Replace(sysParams(1), "'", "''") & "' and datediff(month,CT_UPDATE,getdate())=0"

        Dim dbD As New DatabaseBackDo
        dbD.mType = "single_sql_frmNewDoc_01"
        dbD.mForm = Me
        dbD.mSql = strSql
        dbD.startRunBGSearch()

    End Sub

    Public Sub showData_01(ds As DataSet)
        Dim drNum As DataRow

        Try
            If ds.Tables(0).Rows.Count > 0 Then
                drNum = ds.Tables(0).Rows(0)

                ' A count of 7 gives the current yyyyMM followed by 0008.
                Me.TextEdit2.Text = Format(Now(), "yyyyMM") & Format(CInt(drNum(0).ToString) + 1, "0000")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Each check exits on the first empty field, so booOK stays False and the form stays open.
        If ValidationData.ValidateEmpty(
            Me.DxErrorProvider1,
            ValidationData.EnumCheckType.IsNotEmpty,
            TextEdit1,
            Me.TextEdit1.Text, True) = False Then Exit Sub
        If ValidationData.ValidateEmpty(
            Me.DxErrorProvider1,
            ValidationData.EnumCheckType.IsNotEmpty,
            ButtonEdit1,
            Me.ButtonEdit1.Text, True) = False Then Exit Sub
        booOK = True
        Me.Close()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub frmNewDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The placeholder label is non-empty, so saving without picking a type still passes
        ' validation, with Tag "none".
        Me.ButtonEdit1.Tag = "none"
        Me.ButtonEdit1.Text = "无类型"
        Me.getData_01()
    End Sub
End Class
