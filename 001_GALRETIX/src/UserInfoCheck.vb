' Runs a two-stage verification from one picture control: the first click opens a personal ID
' check dialog, and once that succeeds the handler calls itself to open a company check. Progress
' lives in the picture's Tag (Nothing means no check done yet) and in the label's text, which
' decides the branch on later clicks. Each dialog reports through mBooOK, a pipe-separated string
' whose second field is an image path and whose third is a display name. Mouse move and mouse
' leave switch a circular mask on and off as a hover effect.
Imports DevExpress.XtraEditors

Public Class UserInfoCheck
    Public Sub PictureEdit1_Click(sender As Object, e As EventArgs) Handles PictureEditSign.Click
        If PictureEditSign.Tag Is Nothing Then
            '实名验证
            Dim objWin As New frmIDCheck()
            objWin.ShowDialog()
            ' An empty mBooOK means the dialog was not completed, so nothing changes and the next
            ' click reopens the ID check.
            If objWin.mBooOK <> "" Then
                ' For example "x|C:\a.png|Name" gives rArray(1) = "C:\a.png" and rArray(2) =
                ' "Name"; a result with fewer than three fields throws when indexed.
                Dim rArray As String() = objWin.mBooOK.Split("|".ToCharArray())
                PictureEditSign.Image = Image.FromFile(rArray(1))
                PictureEditSign.Tag = rArray(1)
                Dim objSuperTip As New DevExpress.Utils.SuperToolTip
                Dim args As New DevExpress.Utils.SuperToolTipSetupArgs
                args.Title.Text = "已实名验证"
                args.Contents.Text = rArray(2)
                args.ShowFooterSeparator = True
                objSuperTip.Setup(args)
                PictureEditSign.SuperTip = objSuperTip
                PictureEditSign.ToolTip = rArray(2)
                LabelControl1.Text = "已实名验证"
                LabelControl1.Appearance.BackColor = System.Drawing.Color.LightGreen
                ' Any Tag that is not Nothing sends later clicks to the company branch.
                PictureEditSign.Tag = ""
                DevExpress.XtraEditors.XtraMessageBox.Show("恭喜您已经实名验证成功，您可以接下来直接进行进行企业验证，如果不需要也可以直接关闭！", "系统提示", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                ' This call re-enters with Tag set and the label just changed, so it goes straight
                ' to the company check.
                PictureEdit1_Click(Nothing, Nothing)
            End If
        Else
            ' Once the label shows the combined text, this test fails and further clicks do
            ' nothing.
            If LabelControl1.Text = "已实名验证" Then
                Dim objWin1 As New frmCompanyCheck()
                ' The name from the ID check, kept in ToolTip, is passed to the company dialog.
                objWin1.mUName = PictureEditSign.ToolTip
                objWin1.ShowDialog()
                If objWin1.mBooOK <> "" Then
                    Dim rArray1 As String() = objWin1.mBooOK.Split("|".ToCharArray())
                    PictureEditSign.Image = Image.FromFile(rArray1(1))
                    PictureEditSign.Tag = rArray1(1)
                    Dim objSuperTip1 As New DevExpress.Utils.SuperToolTip
                    Dim args1 As New DevExpress.Utils.SuperToolTipSetupArgs
                    args1.Title.Text = "个人和企业都已实名验证"
                    args1.Contents.Text = rArray1(2)
                    args1.ShowFooterSeparator = True
                    objSuperTip1.Setup(args1)
                    PictureEditSign.SuperTip = objSuperTip1
                    PictureEditSign.ToolTip = rArray1(2)
                    LabelControl1.Text = "个人和企业都已实名验证"
                    LabelControl1.Appearance.BackColor = System.Drawing.Color.LightGreen
                End If
            End If
        End If
    End Sub

    Private Sub PictureEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEditSign.EditValueChanged

    End Sub

    Private Sub PictureEditSign_MouseLeave(sender As Object, e As EventArgs) Handles PictureEditSign.MouseLeave
        ' Turning the mask off here lets the next mouse move switch it back on.
        PictureEditSign.Properties.OptionsMask.MaskType = DevExpress.XtraEditors.Controls.PictureEditMaskType.None
    End Sub

    Private Sub PictureEditSign_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureEditSign.MouseMove
        If PictureEditSign.Properties.OptionsMask.MaskType = DevExpress.XtraEditors.Controls.PictureEditMaskType.None Then
            PictureEditSign.Properties.OptionsMask.MaskType = DevExpress.XtraEditors.Controls.PictureEditMaskType.Circle
        End If
    End Sub

End Class
