Imports System.IO
Imports main
Imports Xunit
Imports tests.mainTests

''' <summary>
''' The User page of the settings: the accounts of this machine and their expiry.
''' </summary>
Public Class userTests
    Inherits pageTests

    <Fact>
    Sub AccountsTheServiceGivesNoExpiryAreNotListed()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "paymentmethod.xml"), Path.Combine(datadir, "paymentmethod.xml"))
        Using f = OpenMain("ann@users.example")
            general.SaveUserInfo(New fb.login.loginFunc.user("1002", "Bob", "bob@users.example", Now.AddDays(30), Nothing, "pw"))
            gen.registry.registryFunc.Write(Of String)("account", "user", "ann@users.example;bob@users.example")
            f.btnSetting.PerformClick()
            WaitFor(Function() f.frmSetting IsNot Nothing AndAlso f.frmSetting.Tag Is Nothing)
            f.frmSetting.btnUser.PerformClick()
            WaitFor(Function() f.frmUser IsNot Nothing AndAlso f.frmUser.Tag Is Nothing AndAlso f.frmUser.btnReload.Enabled)
            ' The stand-in refuses every account an expiry date: the answers leave the list empty.
            Dim answered = Now.AddSeconds(2)
            WaitFor(Function() Now > answered)
            Assert.Equal("User [No Item Loaded]", f.frmUser.lblFormTitle.Text)
            Assert.False(f.frmUser.btnRemoveUser.Enabled)
            ' Extend expiry asks the payment methods for the account logged in.
            Dim account As String = Nothing
            Dim rc As Func(Of frmRequestCode) = Function() Application.OpenForms.OfType(Of frmRequestCode).FirstOrDefault()
            pluginTests.When(Function() rc() IsNot Nothing AndAlso rc().cboPaymentType.Items.Count > 0,
                             Sub()
                                 account = rc().cboFBEmail.Text
                                 rc().Close()
                             End Sub)
            f.frmUser.btnRequestCode.PerformClick()
            Assert.Equal("ann@users.example", account)
        End Using
    End Sub
End Class
