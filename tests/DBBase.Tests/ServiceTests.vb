' DBBase's calls, FileServer and DREngine against the data service stand-in, which each test class
' starts on a free loopback port with its own data and file folders.
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The fixture, one running service, is shared by all tests of this class.
''' </summary>
Public Class ServiceTests
    Implements IClassFixture(Of ServiceFixture)

    Private ReadOnly mFx As ServiceFixture

    Public Sub New(ByVal fx As ServiceFixture)
        mFx = fx
    End Sub

    <Fact>
    Public Sub AppDB_AddUpdateReadDelete_RoundTripThroughTheService()
        ' sp is read once because each SysParams call names a new database, and the calls below
        ' must all use the same one.
        Dim sp() As String = mFx.SysParams
        ' Each value is "field〓value"; with NR_ID as the key field, AddNew returns the new row,
        ' which carries the generated ID.
        Dim dsNew As DataSet = AppDB.AddNew(sp, "TNB_REMIND", "NR_ID", {"NR_NAME〓first", "NR_CONTENT〓text"})
        Dim sID As String = dsNew.Tables(0).Rows(0)("NR_ID").ToString
        AppDB.UpdateData(sp, "TNB_REMIND", "NR_ID", sID, False, {"NR_NAME〓second"})
        Dim ds As DataSet = AppDB.getDataSet(sp, "select NR_NAME, NR_FLAG, NR_UPDATE from TNB_REMIND where NR_ID='" & sID.ToUpper & "'", Nothing)
        Assert.Equal("second", ds.Tables(0).Rows(0)("NR_NAME"))
        ' NR_FLAG and NR_UPDATE were never passed, yet they are expected as 0 and the current time
        ' within five minutes.
        Assert.Equal(0, CInt(ds.Tables(0).Rows(0)("NR_FLAG")))
        Assert.True(Math.Abs((CDate(ds.Tables(0).Rows(0)("NR_UPDATE")) - Now).TotalMinutes) < 5)

        ' The queries are split on "|", and "0|1" names the result tables. The second query
        ' returns no rows but still brings its column.
        Dim dsMul As DataSet = AppDB.getMulDataSet(sp, "select NR_ID from TNB_REMIND|select USER_ID from TNB_USER where 1=2", "0|1")
        ' One row, because this test's database holds only the row added above.
        Assert.Equal(1, dsMul.Tables("0").Rows.Count)
        Assert.Equal("USER_ID", dsMul.Tables("1").Columns(0).ColumnName)

        Dim dsRow As DataSet = AppDB.GetStruct(sp, "TNB_REMIND", "select * from TNB_REMIND where NR_ID='" & sID & "'")
        dsRow.Tables(0).Rows(0).Delete()
        ' The row marked deleted in the DataSet from GetStruct is sent back, and the table ends
        ' empty.
        AppDB.CommonManipulate(sp, dsRow)
        Assert.Equal(0, AppDB.getDataSet(sp, "select * from TNB_REMIND", Nothing).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub AppDB_TSqlForms_AreTranslated()
        Dim sp() As String = mFx.SysParams
        ' Each + here is beside a text literal, so it becomes ||, and USER_NAME || ' (' ||
        ' USER_CODE || ')' gives "admin (admin)". TOP 1 becomes LIMIT 1 after the order by, and
        ' 'ADMIN' still finds the lower-case user.
        Dim ds As DataSet = AppDB.getDataSet(sp, "select top 1 USER_NAME + ' (' + USER_CODE + ')' as N, GETDATE() as D, DATEADD(d, 1, getdate()) as T from TNB_USER where USER_NAME='ADMIN' order by USER_NAME", Nothing)
        Assert.Equal("admin (admin)", ds.Tables(0).Rows(0)("N"))
        Assert.True(Math.Abs((CDate(ds.Tables(0).Rows(0)("D")) - Now).TotalMinutes) < 5)
        ' T comes from datetime(datetime('now','localtime'), (1) || ' day') in the same query as
        ' D, so it is expected exactly one day later.
        Assert.Equal(CDate(ds.Tables(0).Rows(0)("D")).AddDays(1), CDate(ds.Tables(0).Rows(0)("T")))
        ' object_id('TNB_USER') becomes the quoted name, which the sysobjects view holds as the
        ' id.
        Assert.Equal(1, CInt(AppDB.getDataSet(sp, "select count(*) from sysobjects where id = object_id('TNB_USER')", Nothing).Tables(0).Rows(0)(0)))
        ' "delete TNB_ROLE where" gets "from" inserted; getDataSet also runs statements that
        ' return no rows.
        AppDB.getDataSet(sp, "delete TNB_ROLE where ROLE_NAME='DEFAULT'", Nothing)
        ' With no roles left, DEFAULT must have been the only seeded role.
        Assert.Equal(0, AppDB.getDataSet(sp, "select * from TNB_ROLE", Nothing).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub SeededAdmin_IsFoundByTheLoginQuery()
        ' The password is compared as the MD5 of its UTF-8 bytes in upper-case hex, with the
        ' dashes of BitConverter removed.
        Dim sHash As String = BitConverter.ToString(System.Security.Cryptography.MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes("admin"))).Replace("-", "")
        Dim ds As DataSet = AppDB.getDataSet(mFx.SysParams, "SELECT * FROM TNB_USER WHERE USER_PWD='" & sHash & "' and  USER_ACTIVE='Y' AND (USER_NAME = 'admin' or USER_MOBIL='admin') and (USER_TYPE ='online' or USER_CODE like 'vip%')", Nothing)
        Assert.Equal("admin", ds.Tables(0).Rows(0)("USER_ID"))
    End Sub

    <Fact>
    Public Sub AppDB_BadSql_ThrowsACExceptionWithTheServerMessage()
        ' A server-side SQL error reaches the client as an ACException whose message names the
        ' missing table.
        Dim ex As ACException = Assert.Throws(Of ACException)(Sub() AppDB.getDataSet(mFx.SysParams, "select * from TNB_NOTHING", Nothing))
        Assert.Contains("TNB_NOTHING", ex.Message)
    End Sub

    <Fact>
    Public Sub FileServer_UploadThenDownload_AndPlainGet()
        Dim sp() As String = mFx.SysParams
        Dim sLocal As String = Path.Combine(mFx.Folder, "up.txt")
        Directory.CreateDirectory(mFx.Folder)
        File.WriteAllText(sLocal, "file content 文件")
        ' The upload path uses "\" under the root; the download goes into a down folder that does
        ' not exist yet.
        Assert.True(FileServer.uploadFileFromWS(sp, "root", "S0001\Contract\a1.txt", sLocal, Nothing, ""))
        Dim sBack As String = Path.Combine(mFx.Folder, "down", "a1.txt")
        Assert.Equal(sBack, FileServer.getFileFromWS(sp, "root", "S0001\Contract\a1.txt", sBack, Nothing))
        Assert.Equal(computeMD5andSHA1.SHA1File(sLocal), computeMD5andSHA1.SHA1File(sBack))
        Using wc As New WebClient
            ' sp(7) is the service URL, and the same file is served at that path with "/" by a
            ' plain GET.
            Assert.Equal(File.ReadAllBytes(sLocal), wc.DownloadData(sp(7) & "S0001/Contract/a1.txt"))
        End Using
        ' A file that is not on the server gives an empty string rather than an exception.
        Assert.Equal("", FileServer.getFileFromWS(sp, "root", "S0001\none.txt", sBack & ".2", Nothing))
    End Sub

    <Fact>
    Public Sub FileServer_SiteList_DecryptsAndSplitsAsTheLoginFormDoes()
        Dim sResult As String = FileServer.getDatabaseConnetString(mFx.SysParams, Nothing)
        ' The list is encrypted with the site key; once decrypted, its entries are separated by ★.
        Dim s1 As String = DecryptContent(sResult, "YOUR_DECRYPT_KEY")
        Assert.Contains("★", s1)
        Dim ss As String = DecryptContent(s1, "")
        ' Decrypting with an empty key does not give the list: it gives either an error text or a
        ' short string.
        Assert.True(ss.IndexOf("不正确") > -1 Or ss.Length < 50)
        Dim sEntry As String = s1.Split("★".ToCharArray).First(Function(s) s.Trim <> "")
        Dim c() As String = sEntry.Split("|".ToCharArray)(0).Split(";".ToCharArray)
        ' The first "|" field is split on ";" and rebuilt with Enlist=False inserted after the
        ' server part, in the same way the login form builds its connection string.
        Assert.Equal("server=127.0.0.1;Enlist=False;uid=sa;pwd=sa;database=GALRETIX", c(0).Trim & ";Enlist=False;" & c(1).Trim & ";" & c(2).Trim & ";" & c(3).Trim)
        ' The third field matches the fixture's site entry, whose item at index 2 is the site code
        ' S0001.
        Assert.Equal("S0001", sEntry.Split("|".ToCharArray)(2).Split(";".ToCharArray)(2))
    End Sub

    <Fact>
    Public Sub FileServer_SiteList_AnswersErrorPrefixWhenNoService()
        Dim sp() As String = mFx.SysParams
        ' Nothing listens on loopback port 1, so the call fails and answers with the "error:|"
        ' prefix instead of throwing.
        sp(7) = "http://127.0.0.1:1/"
        Assert.StartsWith("error:|", FileServer.getDatabaseConnetString(sp, Nothing))
    End Sub

    <Fact>
    Public Sub Engine_MakeTaskList_TurnsANewBillIntoTasks()
        Dim sp() As String = mFx.SysParams
        Dim sWF As String = GetNewGUID(), sPC1 As String = GetNewGUID(), sPC2 As String = GetNewGUID(), sBill As String = GetNewGUID()
        ' Two steps of one process, with indexes 1 and 2; only the first step gets a team, the
        ' user admin of type US.
        AppDB.AddNew(sp, "TNB_WF_PCONTENT", "", {"PC_ID〓" & sPC1, "PC_PROCESS_ID〓" & sWF, "PC_NAME〓审核", "PC_INDEX〓1", "PC_TYPE〓1", "PC_TASK_TYPE〓0"})
        AppDB.AddNew(sp, "TNB_WF_PCONTENT", "", {"PC_ID〓" & sPC2, "PC_PROCESS_ID〓" & sWF, "PC_NAME〓批准", "PC_INDEX〓2", "PC_TYPE〓1", "PC_TASK_TYPE〓0"})
        AppDB.AddNew(sp, "TNB_WF_TEAMS", "", {"PCH_ID〓" & GetNewGUID(), "PCH_PCID〓" & sPC1, "PCH_TYPE〓US", "PCH_VALUE〓admin"})
        AppDB.AddNew(sp, "TNB_BASE_BILL", "", {"NBB_ID〓" & sBill, "NBB_UIID〓" & GetNewGUID(), "NBB_WFID〓" & sWF, "NBB_FLAG〓0", "NBB_CREATER〓admin"})

        ' An empty string from makeTaskList means the bill was processed.
        Assert.Equal("", New DREngine.Engine().makeTaskList(sp, sBill))

        Dim dsTask As DataSet = AppDB.getDataSet(sp, "select TL_ID, TL_WC_ID, TL_FLAG from TNB_TASK_LIST where TL_BILL_ID='" & sBill & "' order by TL_INDEX", Nothing)
        Assert.Equal({sPC1, sPC2}, dsTask.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("TL_WC_ID").ToString).ToArray)
        ' One task per step in TL_INDEX order: the first step is open with flag 1, and the later
        ' one waits with -1.
        Assert.Equal({1, -1}, dsTask.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("TL_FLAG"))).ToArray)
        Dim dsUser As DataSet = AppDB.getDataSet(sp, "select TU_USER_ID, TU_FLAG from TNB_TASK_USER where TU_TL_ID='" & dsTask.Tables(0).Rows(0)("TL_ID").ToString & "'", Nothing)
        Assert.Equal("admin", dsUser.Tables(0).Rows(0)("TU_USER_ID"))
        ' After the tasks are made, the bill's flag moves from 0 to 1.
        Assert.Equal(1, CInt(AppDB.getDataSet(sp, "select NBB_FLAG from TNB_BASE_BILL where NBB_ID='" & sBill & "'", Nothing).Tables(0).Rows(0)(0)))
    End Sub
End Class
