' Confirmation dialog: after it closes, callers read mBooOK to learn whether SimpleButton1 was
' pressed.
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit

Public Class frmMsgDiy
    Public mBooOK As Boolean = False


#Region "Form 的操作"


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Set before closing, so the caller sees True; any other close leaves it False.
        mBooOK = True
        Me.Close()
    End Sub
#End Region

End Class
