' The Kanban page (frmMainKanban): a task moved to another stage from the board's menu is stored by
' "保存当前调整"; "添加项目" (frmNewProject/KanbanProject) saves the project, its stages and the creator
' as a member.
Imports GALRETIX

Public Class KanbanTests
    Implements IClassFixture(Of ServiceFixture)

    ''' <summary>
    ''' One page id is shared by all three tests; the queries filter on it to find what the page
    ''' wrote.
    ''' </summary>
    Private Const UIID As String = "kanban-page"

    Private ReadOnly mFx As ServiceFixture

    Public Sub New(ByVal fx As ServiceFixture)
        mFx = fx
    End Sub

    <Fact>
    Public Sub MovedTask_HasItsNewStageStored()
        Ui.Run(mFx, Sub()
            AppDB.AddNew(modBas.sysParams, "TNB_KB_PROJECT", "", {"KBP_ID〓P1", "KBP_NAME〓Site", "KBP_UIID〓" & UIID})
            AppDB.AddNew(modBas.sysParams, "TNB_KB_STATUS", "", {"KBS_ID〓S1", "KBS_NAME〓待办", "KBS_PROJECT_ID〓P1"})
            AppDB.AddNew(modBas.sysParams, "TNB_KB_STATUS", "", {"KBS_ID〓S2", "KBS_NAME〓完成", "KBS_PROJECT_ID〓P1"})
            AppDB.AddNew(modBas.sysParams, "TNB_KB_TASK", "", {"KBT_ID〓T1", "KBT_CAPTION〓Pour", "KBT_PROJECT_ID〓P1", "KBT_STATUS_ID〓S1"})
            Dim f As New frmMainKanban With {.mUIID = UIID}
            f.Show()
            ' The test waits until the board's menu has two items, matching the two seeded stages,
            ' before acting.
            Assert.True(Ui.PumpUntil(Function() f.KanbanBoard1.PopupMenu1.Items.Count = 2))
            ' Focusing the first tile selects T1, the only task, so the menu item applies to it;
            ' Items(1) moves it to S2, as the assertion below expects.
            f.KanbanBoard1.tileView1.FocusedRowHandle = 0
            f.KanbanBoard1.PopupMenu1.Items(1).PerformClick()
            ' BarButtonItem2 is the save of the current changes. Its being enabled again is taken
            ' as the save having finished, after which the stored stage is read.
            Ui.Click(f.BarButtonItem2)
            Assert.True(Ui.PumpUntil(Function() f.BarButtonItem2.Enabled))
            Assert.Equal("S2", Ui.Rows("SELECT KBT_STATUS_ID FROM TNB_KB_TASK where KBT_ID='T1'")(0)(0))
            f.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub NewProject_SavesStagesAndCreatorAsMember()
        Ui.Run(mFx, Sub()
            Dim f As New frmNewProject With {.mUIID = UIID}
            f.Show()
            f.KanbanProject1.TextEdit1.Text = "Tower"
            ' Stages are entered one per line. The trailing line break leaves an empty last line
            ' that must not turn into a stage, since exactly two names are expected. Both sides
            ' are sorted, so insert order does not matter.
            f.KanbanProject1.MemoEdit1.Text = "设计" & vbCrLf & "施工" & vbCrLf
            f.KanbanProject1.SimpleButton1.PerformClick()
            ' mBooOK turns true once the project is saved; its id is then found by name and page
            ' id.
            Assert.True(Ui.PumpUntil(Function() f.mBooOK))
            Dim p As DataRowCollection = Ui.Rows("SELECT KBP_ID FROM TNB_KB_PROJECT where KBP_NAME='Tower' and KBP_UIID='" & UIID & "'")
            Assert.Equal(1, p.Count)
            Dim sID As String = p(0)(0).ToString
            Assert.Equal({"施工", "设计"}, Ui.Rows("SELECT KBS_NAME FROM TNB_KB_STATUS where KBS_PROJECT_ID='" & sID & "' order by KBS_NAME").Cast(Of DataRow).Select(Function(r) r(0).ToString).OrderBy(Function(x) x).ToArray)
            ' The creator is admin, the user the tests run as, and is stored as the project's
            ' member.
            Assert.Equal("admin", Ui.Rows("SELECT KBM_USER_ID FROM TNB_KB_MEMBER where KBM_PROJECT_ID='" & sID & "'")(0)(0))
        End Sub)
    End Sub

    <Fact>
    Public Sub NewProject_WithoutStages_IsRefused()
        Ui.Run(mFx, Sub()
            Dim f As New frmNewProject With {.mUIID = UIID}
            f.Show()
            f.KanbanProject1.TextEdit1.Text = "Empty"
            ' A memo holding only a space counts as no stage. No pumping is needed: the refusal is
            ' a modal message box, so Ui's timer records and closes it while PerformClick is still
            ' running.
            f.KanbanProject1.MemoEdit1.Text = " "
            f.KanbanProject1.SimpleButton1.PerformClick()
            Assert.Contains(Ui.Messages, Function(m) m.Contains("请至少录入一个项目阶段"))
            Assert.Equal(0, Ui.Rows("SELECT KBP_ID FROM TNB_KB_PROJECT where KBP_NAME='Empty'").Count)
            f.Dispose()
        End Sub)
    End Sub
End Class
