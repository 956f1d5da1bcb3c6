' Edits one TNB_CONFIG_TOTAL row, picked by mUIID, as five parallel slots; each slot holds a
' title, a type choice, a chosen page, an index and a time. getData_01 builds the lookup query and
' hands it, with this instance, to a GALRETIX.DatabaseBackDo object that runs it in the
' background. showData_01 copies a result row into the controls. addNew writes the controls back
' by deleting the stored row and inserting a new one. The ButtonEdit handlers fill each slot's
' page through a modal frmMainData picker, keeping the page ID in Tag and its name in Text, which
' is the pair addNew saves.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DBBase

Public Class ConfigTotal
    ''' <summary>
    ''' Key matched against TM_UIID: getData_01 and addNew both read it, so it must hold the target
    ''' key before either runs, and addNew skips its delete when it is empty.
    ''' </summary>
    Public mUIID As String = ""
    Public mConfigTotal As ConfigTotal = Nothing

    Public Sub getData_01()
        Dim mSql As String = ""
        ' Single quotes are doubled so a key containing one stays inside the SQL string literal,
        ' e.g. ab'c is sent as 'ab''c'.
        mSql = "select * from TNB_CONFIG_TOTAL where TM_UIID='" & Replace(Me.mUIID, "'", "''") & "'"
        '创建一个后台处理业务的类
        Dim mBZCL As New GALRETIX.DatabaseBackDo
        '给mType赋值，主要是传值给后台处理业务的对象，以标明是处理哪一块业务
        mBZCL.mType = "single_sql_ConfigTotal_01"
        '可以传任意类型的值给后台处理业务的对象的mObject字段
        mBZCL.mObject = Me
        ' No result comes back from this method; the background object receives the query in mSql,
        ' the job name in mType and this instance in mObject.
        mBZCL.mSql = mSql
        '启动后台处理业务的对象
        mBZCL.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Reads only the first row of the first table, so an empty table leaves the controls
    ''' unchanged. Slot n maps its TM_*n columns to TextEdit n (title), ComboBoxEdit n (type),
    ''' ButtonEdit n (page ID in Tag, name in Text), TextEdit n+5 (index) and TextEdit n+10 (time).
    ''' </summary>
    Public Sub showData_01(ByVal ds As DataSet)
        Try
            If ds.Tables.Item(0).Rows.Count > 0 Then
                With ds.Tables.Item(0).Rows.Item(0)
                    Me.TextEdit1.Text = .Item("TM_PAGE_TITAL1").ToString
                    ' The stored type text is converted to an integer index on assignment: "2"
                    ' selects the third item and "-1" clears the selection. Text that is not a
                    ' number throws, and because one Try covers the whole block, the later fields
                    ' keep their old values and the error goes to ShowError.
                    Me.ComboBoxEdit1.SelectedIndex = .Item("TM_TYPE1").ToString()
                    ' Tag keeps the page ID that addNew later writes to TM_PAGE_ID1; Text only
                    ' shows the page name.
                    Me.ButtonEdit1.Tag = .Item("TM_PAGE_ID1").ToString()
                    Me.ButtonEdit1.Text = .Item("TM_PAGE_NAME1").ToString()
                    Me.TextEdit6.Text = .Item("TM_PAGE_INDEX1").ToString()
                    Me.TextEdit11.Text = .Item("TM_PAGE_TIME1").ToString()


                    Me.TextEdit2.Text = .Item("TM_PAGE_TITAL2").ToString
                    Me.ComboBoxEdit2.SelectedIndex = .Item("TM_TYPE2").ToString()
                    Me.ButtonEdit2.Tag = .Item("TM_PAGE_ID2").ToString()
                    Me.ButtonEdit2.Text = .Item("TM_PAGE_NAME2").ToString()
                    Me.TextEdit7.Text = .Item("TM_PAGE_INDEX2").ToString()
                    Me.TextEdit12.Text = .Item("TM_PAGE_TIME2").ToString()

                    Me.TextEdit3.Text = .Item("TM_PAGE_TITAL3").ToString
                    Me.ComboBoxEdit3.SelectedIndex = .Item("TM_TYPE3").ToString()
                    Me.ButtonEdit3.Tag = .Item("TM_PAGE_ID3").ToString()
                    Me.ButtonEdit3.Text = .Item("TM_PAGE_NAME3").ToString()
                    Me.TextEdit8.Text = .Item("TM_PAGE_INDEX3").ToString()
                    Me.TextEdit13.Text = .Item("TM_PAGE_TIME3").ToString()

                    Me.TextEdit4.Text = .Item("TM_PAGE_TITAL4").ToString
                    Me.ComboBoxEdit4.SelectedIndex = .Item("TM_TYPE4").ToString()
                    Me.ButtonEdit4.Tag = .Item("TM_PAGE_ID4").ToString()
                    Me.ButtonEdit4.Text = .Item("TM_PAGE_NAME4").ToString()
                    Me.TextEdit9.Text = .Item("TM_PAGE_INDEX4").ToString()
                    Me.TextEdit14.Text = .Item("TM_PAGE_TIME4").ToString()

                    Me.TextEdit5.Text = .Item("TM_PAGE_TITAL5").ToString
                    Me.ComboBoxEdit5.SelectedIndex = .Item("TM_TYPE5").ToString()
                    Me.ButtonEdit5.Tag = .Item("TM_PAGE_ID5").ToString()
                    Me.ButtonEdit5.Text = .Item("TM_PAGE_NAME5").ToString()
                    Me.TextEdit10.Text = .Item("TM_PAGE_INDEX5").ToString()
                    Me.TextEdit15.Text = .Item("TM_PAGE_TIME5").ToString()
                End With
            End If
        Catch ex As Exception
            Call modFunction.ShowError(ex, "", Nothing, False)
        End Try
    End Sub
    ''' <summary>
    ''' Saves by replacement: the row for mUIID is deleted first, then a new row with a fresh TM_ID
    ''' is inserted, so each save gives the record a new TM_ID. Returns the DataSet that holds the
    ''' inserted row.
    ''' </summary>
    Public Function addNew() As DataSet
        Dim mSql As String
        Dim ds As DataSet
        If Me.mUIID <> "" Then
            mSql = "delete from TNB_CONFIG_TOTAL where TM_UIID='" & Replace(Me.mUIID, "'", "''") & "'"
            ' The delete runs outside the Try, so if it fails the exception reaches the caller
            ' before any row is built.
            AppDB.getDataSet(sysParams, mSql, Nothing)
        End If
        ' The table returned here supplies the column layout for NewRow, so every column assigned
        ' below must exist in it.
        ds = AppDB.GetStruct(sysParams, "TNB_CONFIG_TOTAL", "", Nothing)
        Try
            Dim dsRow As DataRow = ds.Tables.Item(0).NewRow()
            dsRow.Item("TM_ID") = GetNewGUID()
            dsRow.Item("TM_UIID") = Me.mUIID

            ' Tag stays Nothing until a page is picked or loaded, and setting it to "" lets the
            ' ToString below give an empty ID instead of throwing.
            If Me.ButtonEdit1.Tag Is Nothing Then
                Me.ButtonEdit1.Tag = ""
            End If
            dsRow.Item("TM_PAGE_TITAL1") = Me.TextEdit1.Text.Trim
            ' The index is stored as text: picking the third item saves "2" and no selection saves
            ' "-1", and showData_01 turns either back into the same index.
            dsRow.Item("TM_TYPE1") = Me.ComboBoxEdit1.SelectedIndex.ToString()
            dsRow.Item("TM_PAGE_ID1") = Me.ButtonEdit1.Tag.ToString()
            dsRow.Item("TM_PAGE_NAME1") = Me.ButtonEdit1.Text
            ' Index and time are saved exactly as typed, while the title above is trimmed.
            dsRow.Item("TM_PAGE_INDEX1") = Me.TextEdit6.Text
            dsRow.Item("TM_PAGE_TIME1") = Me.TextEdit11.Text

            If Me.ButtonEdit2.Tag Is Nothing Then
                Me.ButtonEdit2.Tag = ""
            End If
            dsRow.Item("TM_PAGE_TITAL2") = Me.TextEdit2.Text.Trim
            dsRow.Item("TM_TYPE2") = Me.ComboBoxEdit2.SelectedIndex.ToString()
            dsRow.Item("TM_PAGE_ID2") = Me.ButtonEdit2.Tag.ToString()
            dsRow.Item("TM_PAGE_NAME2") = Me.ButtonEdit2.Text
            dsRow.Item("TM_PAGE_INDEX2") = Me.TextEdit7.Text
            dsRow.Item("TM_PAGE_TIME2") = Me.TextEdit12.Text

            If Me.ButtonEdit3.Tag Is Nothing Then
                Me.ButtonEdit3.Tag = ""
            End If

            dsRow.Item("TM_PAGE_TITAL3") = Me.TextEdit3.Text.Trim
            dsRow.Item("TM_TYPE3") = Me.ComboBoxEdit3.SelectedIndex.ToString()
            dsRow.Item("TM_PAGE_ID3") = Me.ButtonEdit3.Tag.ToString()
            dsRow.Item("TM_PAGE_NAME3") = Me.ButtonEdit3.Text
            dsRow.Item("TM_PAGE_INDEX3") = Me.TextEdit8.Text
            dsRow.Item("TM_PAGE_TIME3") = Me.TextEdit13.Text

            If Me.ButtonEdit4.Tag Is Nothing Then
                Me.ButtonEdit4.Tag = ""
            End If

            dsRow.Item("TM_PAGE_TITAL4") = Me.TextEdit4.Text.Trim
            dsRow.Item("TM_TYPE4") = Me.ComboBoxEdit4.SelectedIndex.ToString()
            dsRow.Item("TM_PAGE_ID4") = Me.ButtonEdit4.Tag.ToString()
            dsRow.Item("TM_PAGE_NAME4") = Me.ButtonEdit4.Text
            dsRow.Item("TM_PAGE_INDEX4") = Me.TextEdit9.Text
            dsRow.Item("TM_PAGE_TIME4") = Me.TextEdit14.Text

            If Me.ButtonEdit5.Tag Is Nothing Then
                Me.ButtonEdit5.Tag = ""
            End If

            dsRow.Item("TM_PAGE_TITAL5") = Me.TextEdit5.Text.Trim
            dsRow.Item("TM_TYPE5") = Me.ComboBoxEdit5.SelectedIndex.ToString()
            dsRow.Item("TM_PAGE_ID5") = Me.ButtonEdit5.Tag.ToString()
            dsRow.Item("TM_PAGE_NAME5") = Me.ButtonEdit5.Text
            dsRow.Item("TM_PAGE_INDEX5") = Me.TextEdit10.Text
            dsRow.Item("TM_PAGE_TIME5") = Me.TextEdit15.Text

            ' The row has to be in the table before AppDB.AddNew is called, since the whole
            ' DataSet is what gets passed to it.
            ds.Tables(0).Rows.Add(dsRow)
            AppDB.AddNew(sysParams, ds, Nothing)
            ' The success message appears only when AppDB.AddNew returns without throwing; any
            ' exception in this block skips it and ds is still returned.
            MsgBox("保存成功！", 64, "系统提示")

        Catch ex As Exception
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Opens the page manager as a modal picker sized 960 by 580. Its public fields are set before
    ''' ShowDialog, which blocks until the dialog closes, so mBooOK and the focused node can be read
    ''' right after it.
    ''' </summary>
    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        Try
            Dim frmX = New frmMainData
            frmX.Text = "页面管理"
            frmX.mUIID = "af9717a4d4a24039b864fcf503247274"
            frmX.mOpenType = "new_value"
            frmX.Width = 960
            frmX.Height = 580
            frmX.mBooDialog = True
            frmX.ShowDialog()
            ' mBooOK marks a confirmed choice; if the dialog is closed without one, Tag and Text
            ' keep their previous values.
            If frmX.mBooOK Then
                ' The focused tree node supplies the UI_ID value as the ID and the 页面名称 column's
                ' display text as the name; with no focused node this throws and ShowError reports
                ' it.
                Me.ButtonEdit1.Tag = frmX.TreeList1.FocusedNode.GetValue("UI_ID").ToString()
                Me.ButtonEdit1.Text = frmX.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            Call ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit1.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same picker flow as ButtonEdit1_ButtonClick, filling slot 2, which addNew saves as
    ''' TM_PAGE_ID2 and TM_PAGE_NAME2.
    ''' </summary>
    Private Sub ButtonEdit2_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit2.ButtonClick
        Try
            Dim frmX = New frmMainData
            frmX.Text = "页面管理"
            frmX.mUIID = "af9717a4d4a24039b864fcf503247274"
            frmX.mOpenType = "new_value"
            frmX.Width = 960
            frmX.Height = 580
            frmX.mBooDialog = True
            frmX.ShowDialog()
            If frmX.mBooOK Then
                Me.ButtonEdit2.Tag = frmX.TreeList1.FocusedNode.GetValue("UI_ID").ToString()
                Me.ButtonEdit2.Text = frmX.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            Call ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same picker flow for slot 3, saved as TM_PAGE_ID3 and TM_PAGE_NAME3.
    ''' </summary>
    Private Sub ButtonEdit3_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit3.ButtonClick
        Try
            Dim frmX = New frmMainData
            frmX.Text = "页面管理"
            frmX.mUIID = "af9717a4d4a24039b864fcf503247274"
            frmX.mOpenType = "new_value"
            frmX.Width = 960
            frmX.Height = 580
            frmX.mBooDialog = True
            frmX.ShowDialog()
            If frmX.mBooOK Then
                Me.ButtonEdit3.Tag = frmX.TreeList1.FocusedNode.GetValue("UI_ID").ToString()
                Me.ButtonEdit3.Text = frmX.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            Call ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit3.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same picker flow for slot 4, saved as TM_PAGE_ID4 and TM_PAGE_NAME4.
    ''' </summary>
    Private Sub ButtonEdit4_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit4.ButtonClick
        Try
            Dim frmX = New frmMainData
            frmX.Text = "页面管理"
            frmX.mUIID = "af9717a4d4a24039b864fcf503247274"
            frmX.mOpenType = "new_value"
            frmX.Width = 960
            frmX.Height = 580
            frmX.mBooDialog = True
            frmX.ShowDialog()
            If frmX.mBooOK Then
                Me.ButtonEdit4.Tag = frmX.TreeList1.FocusedNode.GetValue("UI_ID").ToString()
                Me.ButtonEdit4.Text = frmX.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            Call ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit4.EditValueChanged

    End Sub

    ''' <summary>
    ''' Same picker flow for slot 5, saved as TM_PAGE_ID5 and TM_PAGE_NAME5.
    ''' </summary>
    Private Sub ButtonEdit5_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles ButtonEdit5.ButtonClick
        Try
            Dim frmX = New frmMainData
            frmX.Text = "页面管理"
            frmX.mUIID = "af9717a4d4a24039b864fcf503247274"
            frmX.mOpenType = "new_value"
            frmX.Width = 960
            frmX.Height = 580
            frmX.mBooDialog = True
            frmX.ShowDialog()
            If frmX.mBooOK Then
                Me.ButtonEdit5.Tag = frmX.TreeList1.FocusedNode.GetValue("UI_ID").ToString()
                Me.ButtonEdit5.Text = frmX.TreeList1.FocusedNode.GetDisplayText("页面名称")
            End If
        Catch ex As Exception
            Call ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub ButtonEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonEdit5.EditValueChanged

    End Sub
End Class
