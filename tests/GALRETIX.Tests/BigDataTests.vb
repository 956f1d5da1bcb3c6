' The batch page (frmBigData): "开始执行" lists the rows of the page's BS_SQL and runs BS_NEW_SQL once per
' row with its @字段@ values, writing each answer (or 失败) into the 执行结果 column.
Imports GALRETIX

''' <summary>
''' Each test seeds its own TNB_SQL batch under a distinct BS_UID and opens the page with that value
''' as mUIID, so the page picks up that batch.
''' </summary>
Public Class BigDataTests
    Implements IClassFixture(Of ServiceFixture)

    Private ReadOnly mFx As ServiceFixture

    Public Sub New(ByVal fx As ServiceFixture)
        mFx = fx
    End Sub

    <Fact>
    Public Sub PerRowSql_AnswersAreWrittenBack()
        Ui.Run(mFx, Sub()
            ' BS_NEW_SQL holds @USER_ID@, which the page fills from each listed row's USER_ID; the
            ' admin user already in the database plus bob make two rows, each with its own answer.
            AppDB.AddNew(modBas.sysParams, "TNB_SQL", "", {"BS_ID〓B1", "BS_UID〓batch", "BS_SQL〓SELECT USER_ID FROM TNB_USER", "BS_NEW_SQL〓SELECT USER_EMAIL FROM TNB_USER where USER_ID='@USER_ID@'"})
            AppDB.AddNew(modBas.sysParams, "TNB_USER", "", {"USER_ID〓bob", "USER_NAME〓Bob", "USER_EMAIL〓bob@example.com"})
            Dim f As New frmBigData With {.mUIID = "batch"}
            f.Show()
            ' The test treats SimpleButton1 being enabled as the page being idle: it waits once
            ' for the listing to load and once for the batch to finish.
            Assert.True(Ui.PumpUntil(Function() f.SimpleButton1.Enabled))
            f.SimpleButton1.PerformClick()
            Assert.True(Ui.PumpUntil(Function() f.SimpleButton1.Enabled))
            Dim dt As DataTable = CType(f.GridControl1.DataSource, DataTable)
            Assert.Equal("admin@example.com", dt.Select("USER_ID='admin'")(0)("执行结果"))
            Assert.Equal("bob@example.com", dt.Select("USER_ID='bob'")(0)("执行结果"))
            f.Dispose()
        End Sub)
    End Sub

    <Fact>
    Public Sub FailingRowSql_IsMarkedFailed()
        Ui.Run(mFx, Sub()
            AppDB.AddNew(modBas.sysParams, "TNB_SQL", "", {"BS_ID〓B2", "BS_UID〓broken", "BS_SQL〓SELECT USER_ID FROM TNB_USER", "BS_NEW_SQL〓SELECT NO_SUCH_COLUMN FROM TNB_USER where USER_ID='@USER_ID@'"})
            Dim f As New frmBigData With {.mUIID = "broken"}
            f.Show()
            Assert.True(Ui.PumpUntil(Function() f.SimpleButton1.Enabled))
            f.SimpleButton1.PerformClick()
            Assert.True(Ui.PumpUntil(Function() f.SimpleButton1.Enabled))
            ' NO_SUCH_COLUMN is not a column of TNB_USER, so each row's query errors; the first
            ' row is checked for 失败 in 执行结果.
            Assert.Equal("失败", CType(f.GridControl1.DataSource, DataTable).Rows(0)("执行结果"))
            f.Dispose()
        End Sub)
    End Sub
End Class
