' Saves the calling form's bill data as a new TNB_FORM_DATA row through a background helper, then
' opens the web submission dialog. mfrmForm must be set before saving, because its bill ID, XML
' and UI ID fill the row. showAddData decides from a result DataSet whether the save worked.
Imports DBBase.modDatabase
Imports DrXmlSyntaxH.modNode
Imports DrXmlSyntaxH.modNode.modLabel
Imports GALRETIX.modFunction
Public Class frmSubmit
    Public mBooOK As Boolean = False
    Public mfrmForm As frmForm = Nothing
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Disabled so a second click cannot start another save; nothing here enables it again.
        SimpleButton1.Enabled = False
        progressPanel1.Description = "开始保存单据数据..."
        progressPanel1.Visible = True
        saveData()
    End Sub


    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub saveData()
        Dim aBitm As DatabaseBackDo
        aBitm = New DatabaseBackDo
        ' The type string matches the name of the function below.
        aBitm.mType = "addNewTNB_FORM_DESIGN"
        aBitm.mForm = Me
        aBitm.startRunBGSearch()
    End Sub
    Public Function addNewTNB_FORM_DESIGN() As DataSet
        Dim aStr_Table As String
        Dim aDst_Struct As DataSet
        Dim aDtr_New As DataRow
        Dim aWebService As DBBase.localhost.WebService = Nothing

        addNewTNB_FORM_DESIGN = Nothing
        Try
            aStr_Table = "TNB_FORM_DATA"
            ' Fetches the table's empty structure so that NewRow gets the right columns.
            aDst_Struct = DBBase.AppDB.GetStruct(sysParams, aStr_Table, "", aWebService)

            aDtr_New = aDst_Struct.Tables(0).NewRow
            aDtr_New("FD_ID") = GALRETIX.modFunction.GetNewGUID

            aDtr_New("FD_BILL_ID") = mfrmForm.mBIll_ID
            aDtr_New("FD_XML") = mfrmForm.mXml
            aDtr_New("FD_UIID") = mfrmForm.mUIID
            aDst_Struct.Tables(0).Rows.Add(aDtr_New)

            aWebService = Nothing
            ' The function stays Nothing if any step throws.
            addNewTNB_FORM_DESIGN = DBBase.AppDB.AddNew(sysParams, aDst_Struct, aWebService)

        Catch ex As Exception
            ShowError(ex, "frmSubmit TNB_FORM_DATA", Me, False)
        End Try
    End Function


    Public Sub showAddData(ds As DataSet)

        Dim aBoo As Boolean = False
        Try
            If Not ds Is Nothing Then
                ' A Nothing DataSet, zero rows or an exception while checking all count as
                ' failure.
                If ds.Tables(0).Rows.Count > 0 Then
                    aBoo = True
                End If
            End If
        Catch ex As Exception
            ShowError(ex, "frmSubmit showAddData", Me, False)
        End Try

        If aBoo Then
            Dim aFrmForm As frmSubmitWeb = New frmSubmitWeb
            aFrmForm.mfrmForm = mfrmForm
            aFrmForm.ShowDialog()
            ' Set only after the web dialog closes.
            mBooOK = True
            Me.Close()
        Else
            progressPanel1.Description = "单据保存失败！"
        End If
    End Sub

End Class
