''' <summary>
''' Checks what the program shows at start: log-in refusals, the trial count and the registration
''' key check, and the company name on the main window. The same log-in form is reused after start,
''' so each wrong entry adds its own refusal to Messages.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LogInRefusesEmptyAndWrongAndLetsTheRightUserIn()
        Run(Sub()
                ' Started as the user starts it: logged in as admin, then Continue Trial.
                Assert.False(Forms.Loginfrm.Visible)
                Assert.True(Forms.Mainfrm.Visible)
                Forms.Loginfrm.txtUserName.Text = ""
                Forms.Loginfrm.txtPassword.Text = "admin"
                ' An empty user name is refused even with the right password.
                Fire(Forms.Loginfrm, "cmdOK_Click")
                Forms.Loginfrm.txtUserName.Text = "admin"
                Forms.Loginfrm.txtPassword.Text = "wrong"
                Fire(Forms.Loginfrm, "cmdOK_Click")
                Assert.Equal({"Invalid User Name or Password", "Invalid User Name or Password"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub TrialShowsDaysLeftAndAWrongKeyIsRefused()
        Run(Sub()
                Dim reg As New Registrationfrm
                reg.Show()
                ' The trial counts days, not starts: today's start has used none of the 20.
                Assert.Equal(" Continue &Trail(20)", reg.cmdContTrail.Text)
                Assert.False(isRegistered)
                ' A malformed key is refused.
                reg.Text4.Text = "1-2-3-"
                Fire(reg, "cmdRegisterSoft_Click")
                Assert.Equal({"Invalid Key"}, Messages)
                reg.Dispose()
            End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowShowsTheCompanyName()
        Run(Sub() Assert.Equal(" Cable TV Subscription", Forms.Mainfrm.lblCompanyName.Text))
    End Sub
End Class
