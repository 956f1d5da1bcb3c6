' The contract tab (frmDoc), 上传文档: the first upload of a new contract adds its TNB_CONTRACT row and the
' file in use (CTF_IS_USE=1), stored on the service; a later upload takes over as the file in use.
Imports GALRETIX

Public Class DocTests
    Implements IClassFixture(Of ServiceFixture)

    Private ReadOnly mFx As ServiceFixture

    Public Sub New(ByVal fx As ServiceFixture)
        mFx = fx
    End Sub

    ''' <summary>
    ''' Messages is cleared first, so Messages(0) is this upload's answer. The job names the
    ''' contract in mKey and passes the local file in mUrl. Success shows up as a 保存成功 message box,
    ''' which Ui's timer records and closes.
    ''' </summary>
    Private Sub Upload(ByVal f As frmDoc, ByVal sFile As String)
        Ui.Messages.Clear()
        Dim db As New DatabaseBackDo With {.mType = "addNew_frmDoc_TNB_CONTRACT_FILE", .mForm = f, .mKey = "Lease", .mKeyValue = "租赁", .mUrl = sFile, .mSql = "HT-001"}
        db.startRunBGSearch()
        Assert.True(Ui.PumpUntil(Function() Ui.Messages.Count > 0))
        Assert.Contains("保存成功", Ui.Messages(0))
    End Sub

    <Fact>
    Public Sub Upload_AddsContractAndFileInUse_SecondUploadTakesOver()
        Ui.Run(mFx, Sub()
            Dim sDir As String = Path.Combine(mFx.Folder, "client")
            Directory.CreateDirectory(sDir)
            ' The client's document folder is pointed at a per-test folder under the fixture's
            ' folder, and the file is written there before uploading.
            modBas.G_PathUserDocument = sDir & "\"
            Dim sFile As String = Path.Combine(sDir, "lease.docx")
            File.WriteAllText(sFile, "first draft")
            Dim f As New frmDoc With {.mUIID = "contracts"}
            Upload(f, sFile)
            Dim ct As DataRowCollection = Ui.Rows("SELECT CT_ID, CT_NO, CT_CUSER FROM TNB_CONTRACT where CT_NAME='Lease' and CT_UIID='contracts'")
            Assert.Equal(1, ct.Count)
            ' The first upload fills f.mCT_ID with the new contract's id; the file queries below
            ' find the contract's files through it.
            Assert.Equal(f.mCT_ID, ct(0)("CT_ID"))
            Dim sql As String = "SELECT CTF_URL, CTF_IS_USE FROM TNB_CONTRACT_FILE where CTF_CTID='" & f.mCT_ID & "' order by CTF_IS_USE"
            Dim sUrl As String = Ui.Rows(sql)(0)("CTF_URL").ToString
            ' CTF_URL is a backslash path relative to the service's Files folder, so the slashes
            ' are swapped to open the stored copy. It must hold the first text.
            Assert.Equal("first draft", File.ReadAllText(Path.Combine(mFx.Folder, "Files", sUrl.Replace("\", "/"))))
            File.WriteAllText(sFile, "signed copy")
            Upload(f, sFile)
            Dim files As DataRowCollection = Ui.Rows(sql)
            Assert.Equal(2, files.Count)
            ' Ordered by CTF_IS_USE, the first file (now 0) comes before the second (1), and
            ' TNB_CONTRACT still has a single row.
            Assert.Equal({sUrl, "0"}, {files(0)(0).ToString, files(0)(1).ToString})
            Assert.Equal("1", files(1)(1).ToString)
            Assert.Equal(1, Ui.Rows("SELECT CT_ID FROM TNB_CONTRACT").Count)
            f.Dispose()
        End Sub)
    End Sub
End Class
