''' <summary>
''' Exercises the settings windows: user accounts together with the log-in form, the company name
''' shown in the main window, the bulk subscription update, database backup and restore, and the
''' About box. Modal dialogs are driven through OnDialog, which has to be set before the menu click
''' that opens them. Tests write back changes that other tests depend on, such as the company name.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' A user is added, proven by logging in through a separate Loginfrm, given a new password that
    ''' makes the old one fail, and then deleted.
    ''' </summary>
    <Fact>
    Public Sub UserAccountsAddChangeAndDeleteAUserWhoCanLogIn()
        Run(Sub()
                Forms.Mainfrm.UserAccountsToolStripMenuItem.PerformClick()
                Dim f = Forms.UserAccounts
                f.txtUserName.Text = ""
                Fire(f, "cmdAdd_Click")
                Assert.Equal("User Name and Password cannot be empty", Messages.Last)
                f.txtUserName.Text = "clerk"
                f.txtPassword.Text = "one"
                Fire(f, "cmdAdd_Click")
                Assert.Contains("clerk", GridColumn(f.DG, "UserName"))
                Dim login As New Loginfrm
                login.txtUserName.Text = "clerk"
                login.txtPassword.Text = "one"
                Fire(login, "cmdOK_Click")
                Assert.Equal("clerk", UserName)
                f.txtPassword.Text = "two"
                Fire(f, "cmdChangePassword_Click")
                ' Cleared so the check below sees only the refusal of the old password.
                Messages.Clear()
                login.txtPassword.Text = "one"
                Fire(login, "cmdOK_Click")
                Assert.Equal({"Invalid User Name or Password"}, Messages)
                Fire(f, "cmdDelete_Click")
                Assert.DoesNotContain("clerk", GridColumn(f.DG, "UserName"))
                login.Dispose()
                Forms.Registrationfrm.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' The dialog is handled inside OnDialog because the menu click does not return until the
    ''' dialog closes; the main window shows the new name with a leading space.
    ''' </summary>
    <Fact>
    Public Sub CompanyDetailsChangesTheNameInTheMainWindow()
        Run(Sub()
                OnDialog = Sub(d)
                               Dim c = DirectCast(d, CompanyDetailsfrm)
                               Assert.Equal("Cable TV Subscription", c.txtCompanyName.Text)
                               c.txtCompanyName.Text = "Sri Cable Network"
                               Fire(c, "cmdSave_Click")
                           End Sub
                Forms.Mainfrm.CompanyDetailsToolStripMenuItem.PerformClick()
                Assert.Equal(" Sri Cable Network", Forms.Mainfrm.lblCompanyName.Text)
                ' The default name is written back to CompanyMaster and to the label so
                ' MainWindowShowsTheCompanyName still finds it.
                Rows("update CompanyMaster set CompanyMailingName=?", "Cable TV Subscription")
                Forms.Mainfrm.lblCompanyName.Text = " Cable TV Subscription"
            End Sub)
    End Sub

    ''' <summary>
    ''' The grid groups customers by MonthlyCharges with a count; 277 keeps this test's row to its
    ''' own two customers, and one update moves both of them to 288.
    ''' </summary>
    <Fact>
    Public Sub SubscriptionUpdateMovesEveryCustomerOnOneCharge()
        Run(Sub()
                Dim area As Integer = MakeArea("Subs Area", MakeStaff("Subs Staff"))
                MakeCustomer(area, "Subs One", 277, 0, #1/1/2044#)
                MakeCustomer(area, "Subs Two", 277, 0, #1/1/2044#)
                Forms.Mainfrm.SubscriptionUpdateToolStripMenuItem.PerformClick()
                Dim f = Forms.SubsUpdate
                Dim row As Integer = GridColumn(f.DG, "MonthlyCharges").IndexOf("277")
                Assert.Equal(2, f.DG.Item("No of Customers", row).Value)
                CellClick(f, row)
                f.txtNewAmount.Text = ""
                ' An empty new amount is refused before anything is written.
                Fire(f, "btnUpdate_Click")
                Assert.Equal({"Enter the current and the new amount"}, Messages)
                Messages.Clear()
                f.txtNewAmount.Text = "288"
                Fire(f, "btnUpdate_Click")
                Assert.Equal({"2 Subscribtions Updated"}, Messages)
                Assert.Equal(-1, GridColumn(f.DG, "MonthlyCharges").IndexOf("277"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Backup writes a DBBack*.Bak file beside the program, and the new file is found as the single
    ''' one that was not there before.
    ''' </summary>
    <Fact>
    Public Sub BackupAndRestoreGiveBackTheSavedDatabase()
        Run(Sub()
                Dim folder As String = Forms.Mainfrm.GetType.Assembly.Location
                Dim before As New List(Of String)(IO.Directory.GetFiles(IO.Path.GetDirectoryName(folder), "DBBack*.Bak"))
                Forms.Mainfrm.BackupToolStripMenuItem.PerformClick()
                Assert.Equal({"Database Backup Completed"}, Messages)
                Dim backup As String = IO.Directory.GetFiles(IO.Path.GetDirectoryName(folder), "DBBack*.Bak").Except(before).Single()
                ' Staff added after the backup serve as a marker that the restore must remove.
                MakeStaff("After Backup")
                ' The backup is typed as the file name, and Open clicked.
                OnDialog = Sub(d)
                               d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "OpenFileDialog1").Text = backup
                               d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                           End Sub
                Forms.Mainfrm.RestoreToolStripMenuItem.PerformClick()
                Assert.Equal("Database Restore Completed", Messages.Last)
                Assert.Equal(0, Value("select count(*) from Staff_Details where Staff_Name=?", "After Backup"))
                ' Restore again, cancelled: the database stays as it is.
                MakeStaff("After Restore")
                OnDialog = Sub(d) d.Close()
                ' Closing the file dialog without choosing a file cancels the restore, so the
                ' staff added after the first restore remain.
                Forms.Mainfrm.RestoreToolStripMenuItem.PerformClick()
                Assert.Equal(1, Value("select count(*) from Staff_Details where Staff_Name=?", "After Restore"))
                ' The backup file is deleted so backup files do not pile up beside the program.
                IO.File.Delete(backup)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpens()
        Run(Sub()
                Forms.Mainfrm.AboutToolStripMenuItem.PerformClick()
                Assert.True(Forms.AboutBox.Visible)
                Forms.AboutBox.Close()
            End Sub)
    End Sub
End Class
