' Lets the user pick or type a web service address. On load, a list is filled from the
' pipe-separated saved list, and the current address is selected and copied into the text box.
' Confirming checks and normalizes the typed address and adds it to the saved list when no
' existing text contains it. The chosen address is returned in mBooOK before the form closes.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

Public Class frmWebservice
    ''' <summary>
    ''' Holds the chosen address for the caller and stays empty unless the user confirms or
    ''' double-clicks an entry.
    ''' </summary>
    Public mBooOK As String = ""

    Private Sub frmWebservice_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        If My.Settings.MulLink <> "" Then

            Dim intIndex As Integer = 0
            Dim intNo As Integer = 0
            Dim Strs() As String = My.Settings.MulLink.Split("|".ToCharArray)
            For Each STR As String In Strs
                ' Blank segments are skipped, so intIndex counts only added items and matches list
                ' positions; "|a|b" puts a at 0 and b at 1.
                If STR.Trim <> "" Then
                    ListBoxControl1.Items.Add(STR)

                    If STR = My.Settings.WebService Then
                        intNo = intIndex : TextEdit1.Text = STR
                    End If
                    intIndex += 1
                End If
            Next

            ' When no entry equals the current address, intNo stays 0 and the first entry is
            ' selected.
            ListBoxControl1.SelectedIndex = intNo

        End If

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        If ValidationData.ValidateEmpty(DxErrorProvider1, ValidationData.EnumCheckType.IsNotEmpty, TextEdit1, TextEdit1.Text.Trim, True) = False Then Exit Sub

        If TextEdit1.Text.ToLower.IndexOf("http") = -1 Then
            DxErrorProvider1.SetError(TextEdit1, "云端地址必须为 http 开始！")
            Exit Sub
        End If

        If Strings.Right(TextEdit1.Text.Trim, 1) <> "/" Then
            TextEdit1.Text = TextEdit1.Text.Trim & "/"
        End If

        ''-- 避免输入中文符号
        TextEdit1.Text = Replace(TextEdit1.Text, "（", "(")

        ' Uses a substring test, so an address already contained in the saved text is not appended
        ' again.
        If My.Settings.MulLink.IndexOf(TextEdit1.Text.Trim) = -1 Then
            My.Settings.MulLink &= "|" & TextEdit1.Text.Trim
        End If

        mBooOK = TextEdit1.Text.Trim
        Me.Close()
    End Sub



    Private Sub ListBoxControl1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles ListBoxControl1.MouseDoubleClick
        Try
            ' With nothing selected, SelectedItems(0) throws, and the handler reports the error
            ' without closing.
            mBooOK = ListBoxControl1.SelectedItems(0)
            Me.Close()
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub

    Private Sub ListBoxControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxControl1.SelectedIndexChanged

    End Sub

    Private Sub ListBoxControl1_Click(sender As Object, e As EventArgs) Handles ListBoxControl1.Click
        Try
            TextEdit1.Text = ListBoxControl1.SelectedItems(0)
        Catch ex As Exception
            ShowError(ex, "", Me, False)
        End Try
    End Sub
End Class
