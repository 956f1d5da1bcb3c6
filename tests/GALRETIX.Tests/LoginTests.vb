' The client's login window (frmLoginSass) against the data service stand-in: its own query through
' DatabaseBackDo lets the seeded admin in and answers a wrong password with the form's error text; and
' the site list it decrypts.
Imports GALRETIX

Public Class LoginTests
    Implements IClassFixture(Of ServiceFixture)

    Private ReadOnly mFx As ServiceFixture

    Public Sub New(ByVal fx As ServiceFixture)
        mFx = fx
    End Sub

    ''' <summary>Runs the login on the tests' one UI thread (Ui.Run), where the background requests report back.</summary>
    Private Function Login(ByVal sUser As String, ByVal sPwd As String) As frmLoginSass
        Dim r As frmLoginSass = Nothing
        Ui.Run(mFx, Sub() r = Login1(sUser, sPwd))
        Return r
    End Function

    Private Function Login1(ByVal sUser As String, ByVal sPwd As String) As frmLoginSass
        Array.Copy(mFx.SysParams, modBas.sysParams, 10)
        modBas.sysParams(1) = ""
        GALRETIX.Settings.Default.WebService = mFx.Host.Url
        modBas.G_SoftType = "velmeria"
        If modBas.G_Main Is Nothing Then modBas.G_Main = New frmMain
        Dim f As New frmLoginSass
        f.Show()
        ' The form asks the service for its site list itself; its answer sets the database to log in to.
        Ui.PumpUntil(Function() f.CheckEditSite1.Tag IsNot Nothing)
        f.ComboBoxEdit3.Text = sUser
        f.TextEdit1.Text = sPwd
        f.SimpleButton1.PerformClick()
        Dim until As DateTime = Now.AddSeconds(30)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until Now > until OrElse modBas.sysParams(1) <> "" OrElse f.SimpleButton1.Enabled
        Return f
    End Function

    <Fact>
    Public Sub SeededAdmin_LogsIn()
        Login("admin", "admin")
        Assert.Equal("admin", modBas.sysParams(1))
        Assert.True(modBas.G_ADMIN)
        Assert.Contains("database=GALRETIX", modBas.sysParams(2))
        Assert.True(modBas.G_Main.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub WrongPassword_ShowsTheFormsError()
        Dim f As frmLoginSass = Login("admin", "wrong")
        Assert.Equal("", modBas.sysParams(1))
        Assert.Equal("没有这个用户，或者密码不正确，请更换用户再试！", f.DxErrorProvider1.GetError(f.TextEdit1))
    End Sub

    <Fact>
    Public Sub SiteList_RoundTripsThroughTheClientsCipher()
        Dim sList As String = "server=127.0.0.1;uid=sa;pwd=x;database=GALRETIX|27.001|Demo Co;Demo Company Ltd;S0001;velmeria★"
        Dim sSealed As String = modFunction.EncryptContent(sList, "YOUR_DECRYPT_KEY")
        Assert.NotEqual(sList, sSealed)
        Assert.Equal(sList, modFunction.DecryptContent(sSealed, "YOUR_DECRYPT_KEY"))
        Assert.Contains("不正确", modFunction.DecryptContent(sSealed, ""))
    End Sub
End Class
