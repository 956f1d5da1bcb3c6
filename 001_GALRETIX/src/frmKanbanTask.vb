''' <summary>
''' On Load, hands the caller-set project, task and status into KanbanTask1, links the control to
''' itself and this form, then calls getData_01.
''' </summary>
Public Class frmKanbanTask
    Public mProjectId As String = ""
    Public mTaskId As String = ""
    Public mStatus As String = ""
    Public mBooOK As Boolean = False
    Public mDsData As DataSet = Nothing
    Private Sub frmKanbanTask_Load(sender As Object, e As EventArgs) Handles Me.Load
        KanbanTask1.mProjectId = mProjectId
        KanbanTask1.mTaskId = mTaskId
        KanbanTask1.mKanbanTask = KanbanTask1
        KanbanTask1.mStatus = mStatus
        KanbanTask1.mfrmKanbanTask = Me
        ' Runs only after every field above is assigned.
        KanbanTask1.getData_01()
    End Sub
End Class
