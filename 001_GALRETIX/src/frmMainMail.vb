''' <summary>
''' On load, gives the mail list control references to this form, itself and the content view before
''' calling getData_01. Refresh shows the receive control and calls DoEvents so it can paint before
''' startMails runs. Another button opens frmMailNew as a modal dialog.
''' </summary>
Public Class frmMainMail

    Public mUIID As String = "" '发起的单据ID
    Public mQuery As String = ""

    Private Sub frmMainMail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MailList1.mfrmMainMail = Me
        MailList1.mMailList = MailList1
        MailList1.mMailContent = MailContent1
        MailList1.getData_01()

    End Sub

    Private Sub BarButtonItemRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        MialRecevie1.Visible = True
        Application.DoEvents()
        MialRecevie1.mfrmMainMail = Me
        MialRecevie1.mMialRecevie = MialRecevie1
        MialRecevie1.startMails()
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim frm As New frmMailNew
        frm.ShowDialog()
    End Sub
End Class
