' Sends a six-digit SMS verification code to the current user's mobile number and checks what the
' user types against it. getData01 creates the code, keeps it in SimpleButton1.Tag and queues the
' send as a background job. The job's result comes back through showData_01, which starts the
' countdown. When Timer1 reaches zero the stored code is cleared so it expires, and the resend
' link reappears.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports System.Math
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Drawing
Imports System.Threading.Thread
Imports System.IO
Imports System.Security.Cryptography

Public Class frmSmsCheck
    ''' <summary>
    ''' Set to True only when the entered code matches; it stays False if the form is closed any
    ''' other way.
    ''' </summary>
    Public mBooOK As Boolean = False

    Private Sub getData01()
        Dim mRow As DataRow = G_Main.M_Ds_User.Tables(0).Rows(0)
        Dim rnd As RandomNumberGenerator = RandomNumberGenerator.Create()
        Dim rndBytes(3) As Byte
        rnd.GetBytes(rndBytes)
        ' Four random bytes as a UInt32, Mod 9999 gives 0 to 9998, and +1 gives 1 to 9999; for
        ' example 41 becomes 42, formatted as "000042".
        Dim sCode As String = Format(CInt(BitConverter.ToUInt32(rndBytes, 0) Mod 9999UI) + 1, "000000")

        ' The button's Tag holds the expected code until it is cleared on expiry.
        SimpleButton1.Tag = sCode


        Dim BackDo As New DatabaseBackDo
        BackDo.mType = "send_smsali_frmSmsCheck_01"
        BackDo.mForm = Me
        ' Pipe-separated send request; the mobile number comes from the first row of the user
        ' table.
        BackDo.mSql = "链签|SMS_126780664|code|" + sCode + "|||" + mRow("USER_MOBIL").ToString
        BackDo.startRunBGSearch()
    End Sub
    ''' <summary>
    ''' Only a case-insensitive "ok" enables confirming and starts the countdown; any other result
    ''' shows the failure text and the resend link.
    ''' </summary>
    Public Sub showData_01(ByVal sR As String)
        Try
            PictureBox2.Visible = False
            If sR.ToLower = "ok" Then
                SimpleButton1.Enabled = True
                Timer1.Enabled = True
                TextEdit2.Focus()
            Else
                LabelControl2.Text = "验证码： (短信发送失败！)"
                LinkLabel1.Visible = True
            End If
        Catch ex As Exception
            ShowError(ex, "", Nothing, False)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' For example, a Tag of "60" becomes 59 on this tick and the label shows 59S.
        Dim nTag As Integer = CInt(LabelControl2.Tag.ToString) - 1

        If nTag = 0 Then
            Timer1.Enabled = False
            LabelControl2.Tag = "60"
            ' Clearing the code makes every later confirm fail until a new code is sent.
            SimpleButton1.Tag = ""
            LinkLabel1.Visible = True
        Else
            LabelControl2.Tag = nTag.ToString
            LabelControl2.Text = "再次发送:" + LabelControl2.Tag.ToString + "S"
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        PictureBox2.Visible = True
        getData01()
        LinkLabel1.Visible = False
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The non-empty check stops an empty input from matching an expired, cleared code.
        If SimpleButton1.Tag.ToString <> "" AndAlso SimpleButton1.Tag.ToString = TextEdit2.Text.Trim Then
            mBooOK = True

            ' Saves today's date as yyyyMMdd in the user settings before closing.
            My.Settings.OneDay = Format(Now, "yyyyMMdd")
            Me.Close()
        Else
            XtraMessageBox.Show("验证码不正确！", "系统提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
