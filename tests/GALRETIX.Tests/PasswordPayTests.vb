' The account screens: frmPassword stores the new password as the login hashes it and refuses a wrong
' old one; frmVelmeriaPay records a purchase as unconfirmed and the quota (frmStartC) grants nothing for it.
Imports GALRETIX

Public Class PasswordPayTests
    Implements IClassFixture(Of ServiceFixture)

    Private ReadOnly mFx As ServiceFixture

    Public Sub New(ByVal fx As ServiceFixture)
        mFx = fx
    End Sub

    ''' <summary>
    ''' No pumping is done: PerformClick returns after the save and any message box, which Ui's
    ''' timer records and closes during the modal loop. USER_PWD is then read back whatever the
    ''' outcome, so callers can check both change and refusal.
    ''' </summary>
    Private Function ChangePassword(ByVal sOld As String, ByVal sNew As String) As String
        Dim f As New frmPassword With {.mUserID = "admin"}
        f.Show()
        f.TextEdit1.Text = sOld
        f.TextEdit2.Text = sNew
        f.TextEdit3.Text = sNew
        f.SimpleButton1.PerformClick()
        f.Dispose()
        Return Ui.Rows("SELECT USER_PWD FROM TNB_USER where USER_ID='admin'")(0)(0).ToString
    End Function

    <Fact>
    Public Sub ChangePassword_StoresUpperHexMd5OfTheNewOne()
        Ui.Run(mFx, Sub()
            Dim sHash As String = ChangePassword("admin", "n3w-Secret")
            ' The expected value is the MD5 of the UTF-8 bytes written as hex without dashes;
            ' BitConverter gives uppercase digits, which the stored value must match exactly.
            Dim md5 As Byte() = Security.Cryptography.MD5.Create.ComputeHash(Text.Encoding.UTF8.GetBytes("n3w-Secret"))
            Assert.Equal(BitConverter.ToString(md5).Replace("-", ""), sHash)
            Assert.Contains(Ui.Messages, Function(m) m.Contains("修改密码成功"))
        End Sub)
    End Sub

    <Fact>
    Public Sub WrongOldPassword_IsRefused()
        Ui.Run(mFx, Sub()
            Dim sHash As String = ChangePassword("not-admin", "other")
            ' After a refused change USER_PWD must still be the hash the database was seeded with.
            Assert.Equal("21232F297A57A5A743894A0E4A801FC3", sHash)
            Assert.Contains(Ui.Messages, Function(m) m.Contains("原密码不正确"))
        End Sub)
    End Sub

    <Fact>
    Public Sub Buying_AddsAnUnconfirmedPayment_AndNoQuota()
        Ui.Run(mFx, Sub()
            ' Registered before the buy button is pressed: when frmVelmeriaPayOK opens, the
            ' handler ticks two options, enters the payment reference and confirms.
            Ui.OnDialog(Of frmVelmeriaPayOK)(Sub(d)
                                                d.CheckEdit2.Checked = True
                                                d.CheckEdit5.Checked = True
                                                d.TextEdit1.Text = "WX-0001"
                                                d.SimpleButton1.PerformClick()
                                            End Sub)
            Dim f As New frmVelmeriaPay
            f.Show()
            f.SimpleButton1.PerformClick()
            Dim pay As DataRowCollection = Ui.Rows("SELECT UP_FLAG, UP_COUNT, UP_BILL, UP_PAY_TYPE FROM TNB_USER_PAY where UP_USER='admin'")
            Assert.Equal(1, pay.Count)
            Assert.Equal("0", pay(0)("UP_FLAG").ToString)
            ' UP_FLAG 0 is the unconfirmed state the grid shows as 待确认; UP_COUNT is 50 without the
            ' test choosing a quantity.
            Assert.Equal("50", pay(0)("UP_COUNT").ToString)
            Assert.Equal("WX-0001", pay(0)("UP_BILL").ToString)
            Assert.Equal("待确认", CType(f.GridControl1.DataSource, DataTable).Rows(0)("STATE"))
            f.Dispose()
            ' The quota the start page computes counts confirmed payments only.
            modBas.G_CA_Count = 7
            Dim s As New frmStartC
            ' getData_03 is not public, so it is invoked through reflection; its result arrives
            ' later, hence the pump. It must end at -1, since the only payment is unconfirmed.
            GetType(frmStartC).GetMethod("getData_03", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(s, Nothing)
            Assert.True(Ui.PumpUntil(Function() modBas.G_CA_Count <> 7))
            Assert.Equal(-1, modBas.G_CA_Count)
        End Sub)
    End Sub
End Class
