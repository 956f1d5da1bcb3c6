''' <summary>
''' Passes the caller-set mUIID into KanbanProject1 on Load, along with references to the control
''' itself and this form.
''' </summary>
Public Class frmNewProject
    Public mUIID As String = ""
    Public mBooOK As Boolean = False
    Private Sub frmNewProject_Load(sender As Object, e As EventArgs) Handles Me.Load
        KanbanProject1.mUIID = mUIID
        KanbanProject1.mKanbanProject = KanbanProject1
        KanbanProject1.mfrmNewProject = Me
    End Sub
End Class
