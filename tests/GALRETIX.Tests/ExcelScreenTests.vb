' The spreadsheet page (frmMainExcel), "保存": the page's workbook (newest TNB_EXCEL_FILE, fetched from the
' service) is filled in and saved as a new bill: its TNB_BASE_BILL row and the row of the table that
' TNB_EXCEL_DATA maps the cells to, keyed by the bill id.
Imports GALRETIX

Public Class ExcelScreenTests
    Implements IClassFixture(Of ServiceFixture)

    Private ReadOnly mFx As ServiceFixture

    Public Sub New(ByVal fx As ServiceFixture)
        mFx = fx
    End Sub

    <Fact>
    Public Sub Save_AddsBillAndMappedRow()
        Ui.Run(mFx, Sub()
            Dim sDir As String = Path.Combine(mFx.Folder, "client")
            Directory.CreateDirectory(sDir)
            modBas.G_PathUserDocument = sDir & "\"
            ' The workbook is written directly into the service's Files folder at the relative
            ' path that EF_URL names, so the page fetches it from the service.
            Dim sUrl As String = "S0001\upload\Excel\task.xlsx"
            Dim sBook As String = Path.Combine(mFx.Folder, "Files", sUrl.Replace("\", "/"))
            Directory.CreateDirectory(Path.GetDirectoryName(sBook))
            Using wb As New ClosedXML.Excel.XLWorkbook
                wb.AddWorksheet("Sheet1").Cell("A1").Value = "任务"
                wb.SaveAs(sBook)
            End Using
            AppDB.AddNew(modBas.sysParams, "TNB_EXCEL_FILE", "", {"EF_ID〓F1", "EF_UIID〓xl-page", "EF_NAME〓task.xlsx", "EF_URL〓" & sUrl})
            ' Two TNB_EXCEL_DATA rows map cells B1 and B2 to KBT_CAPTION and KBT_DESCRIPTION of
            ' TNB_KB_TASK, keyed by KBT_ID.
            For Each m As String() In {({"E1", "KBT_CAPTION", "B1"}), ({"E2", "KBT_DESCRIPTION", "B2"})}
                AppDB.AddNew(modBas.sysParams, "TNB_EXCEL_DATA", "", {"ED_ID〓" & m(0), "ED_UIID〓xl-page", "ED_DATA_INDEX〓1", "ED_TABLE〓TNB_KB_TASK", "ED_KEY〓KBT_ID", "ED_FIELD〓" & m(1), "ED_CELL〓" & m(2), "ED_AS_DATA〓0"})
            Next
            Dim f As New frmMainExcel With {.mUIID = "xl-page"}
            f.Show()
            ' The page counts as loaded once its progress panel is hidden; A1 reading 任务 shows the
            ' control holds the seeded workbook.
            Assert.True(Ui.PumpUntil(Function() Not f.progressPanelMain.Visible))
            Assert.Equal("任务", f.SpreadsheetControl1.ActiveWorksheet.Range("A1").Item(0, 0).Value.ToString)
            f.SpreadsheetControl1.ActiveWorksheet.Range("B1").Item(0, 0).Value = "Pour slab"
            f.SpreadsheetControl1.ActiveWorksheet.Range("B2").Item(0, 0).Value = "Level 3"
            ' Ui.Click raises the bar item's click through reflection. If 保存完成 never appears, the
            ' joined captured messages become the failure text.
            Ui.Click(f.BarButtonItemSave)
            Assert.True(Ui.PumpUntil(Function() Ui.Messages.Any(Function(m) m.Contains("保存完成"))), String.Join("; ", Ui.Messages))
            Dim bill As DataRowCollection = Ui.Rows("SELECT NBB_ID, NBB_CREATER FROM TNB_BASE_BILL where NBB_UIID='xl-page'")
            Assert.Equal(1, bill.Count)
            ' The mapped TNB_KB_TASK row is looked up with the new bill's NBB_ID as its KBT_ID, so
            ' the bill id is the key that ties the two tables.
            Dim task As DataRowCollection = Ui.Rows("SELECT KBT_CAPTION, KBT_DESCRIPTION FROM TNB_KB_TASK where KBT_ID='" & bill(0)("NBB_ID").ToString & "'")
            Assert.Equal({"Pour slab", "Level 3"}, {task(0)(0).ToString, task(0)(1).ToString})
            ' After saving, the form also keeps that bill id in mBIll_ID.
            Assert.Equal(bill(0)("NBB_ID").ToString, f.mBIll_ID)
            f.Dispose()
        End Sub)
    End Sub
End Class
