' Main MDI window that opens the program's child forms from its menu and toolbar and runs database
' maintenance. On load it opens the shared OleDb connection cn from constr and shows the company
' name read from CompanyMaster. The backup and restore handlers then reuse that connection and the
' shared command cmd, sending BACKUP and RESTORE statements built at run time. The other handlers
' attach a form's default instance as an MDI child of this window and show it.
Imports System.Data.OleDb

Public Class Mainfrm

    ''' <summary>
    ''' Forms are reached through their VB default instances, so a repeat click shows the same
    ''' instance again, and a form that was closed is recreated on next access.
    ''' </summary>
    Private Sub AreaDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AreaDetailsToolStripMenuItem.Click
        AreaDetails.MdiParent = Me
        AreaDetails.Show()
    End Sub

    Private Sub CollectionInchargesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollectionInchargesToolStripMenuItem.Click
        CollectionAgents.MdiParent = Me
        CollectionAgents.Show()
    End Sub

    Private Sub CustomerDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerDetailsToolStripMenuItem.Click
        CustomerDetails.MdiParent = Me
        CustomerDetails.Show()
    End Sub

    Private Sub CollectionEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollectionEntryToolStripMenuItem.Click
        ' Only this handler traps failures raised while the form is loaded and shown, reporting
        ' them in a message box instead of letting them reach the caller.
        Try
            MonthllyCollections.MdiParent = Me
            MonthllyCollections.Show()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub NewMonthsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMonthsToolStripMenuItem.Click
        NewMonths.MdiParent = Me
        NewMonths.Show()
    End Sub

    Private Sub CollectionGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollectionGuideToolStripMenuItem.Click
        CollectionGuide.MdiParent = Me
        CollectionGuide.Show()
    End Sub

    ''' <summary>
    ''' End stops the whole process as soon as this main form is disposed, so child forms and open
    ''' connections go with it.
    ''' </summary>
    Private Sub Mainfrm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        End
    End Sub

    Private Sub Mainfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting ConnectionString on an open OleDbConnection throws, so any open connection is
        ' closed before constr is assigned.
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = constr
        cn.Open()
        ' ExecuteScalar returns the first column of the first row. With no company row it yields
        ' Nothing, and the label shows just the leading space.
        cmd = New OleDbCommand("select CompanyMailingName from CompanyMaster", cn)
        lblCompanyName.Text = " " & cmd.ExecuteScalar
    End Sub


    ''' <summary>
    ''' The menu handlers below all follow the same pattern of setting MdiParent and then calling
    ''' Show on a default instance.
    ''' </summary>
    Private Sub UserAccountsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserAccountsToolStripMenuItem.Click
        UserAccounts.MdiParent = Me
        UserAccounts.Show()
    End Sub

    ''' <summary>
    ''' Exit ends the process directly with End, so form closing events are not raised for open
    ''' windows.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.MdiParent = Me
        AboutBox.Show()

    End Sub

    ''' <summary>
    ''' No Try block surrounds this handler, so the success message appears only if ExecuteNonQuery
    ''' returns without throwing.
    ''' </summary>
    Private Sub BackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupToolStripMenuItem.Click
        Dim BackUpFileName As String
        With cmd
            .Connection = cn
            ' The backup file name follows the pattern DBBack + dd-MMM-yyyy + "_" + HH-mm-ss, with
            ' a .Bak extension added below.
            BackUpFileName = "DBBack" & _
             Format(Today, "dd-MMM-yyyy") & _
             "_" & Format(TimeOfDay, "HH-mm-ss")

            ' BACKUP TO DISK paths are resolved by the database server, so this names the
            ' application folder as the server sees it. Single quotes are doubled to keep the path
            ' inside the T-SQL literal. A time of 14:05:09 gives the name part _14-05-09, since
            ' colons are not allowed in file names. WITH FORMAT writes a new media header over any
            ' existing one.
            .CommandText = "BACKUP DATABASE CableCustDB " & _
                  "TO DISK = '" & My.Application.Info.DirectoryPath.Replace("'", "''") & "\" & BackUpFileName & ".Bak'" & _
                   "    WITH FORMAT, MEDIANAME = 'Z_SQLServerBackups', NAME = 'Full Backup of TestDB ';"
            .ExecuteNonQuery()
        End With

        MsgBox("Database Backup Completed", vbInformation)
    End Sub

    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        Try
            ' The old connection is closed and replaced with a new object, so the restore runs on
            ' a connection that holds nothing left over from earlier work in this window.
            cn.Close()
            cn = New OleDb.OleDbConnection
            CD.Title = " Select Your Backup File"
            CD.InitialDirectory = My.Application.Info.DirectoryPath
            ' Cancel, or an empty file name, ends the handler before anything is sent to the server.
            If CD.ShowDialog() <> DialogResult.OK Then Exit Sub
            If CD.FileName = "" Then Exit Sub
            ' ReOpenCon receives the new connection before cmd is pointed at it.
            ReOpenCon(cn)
            With cmd
                .Connection = cn
                ' WITH REPLACE lets the chosen backup overwrite the existing CableCustDB. The
                ' selected file path has its single quotes doubled, as in the backup statement.
                .CommandText = "RESTORE DATABASE CableCustDB " & _
                "FROM DISK = '" & CD.FileName.Replace("'", "''") & "' WITH REPLACE;"
                .ExecuteNonQuery()
            End With

            MsgBox("Database Restore Completed")
            ' The connection is closed again once the restore completes. It is left closed when
            ' this handler finishes.
            cn.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' After the error message, the SQL that was sent is shown pre-filled in an input box
            ' so the exact statement can be read or copied.
            InputBox("asdf", "sdf", cmd.CommandText)
        End Try

    End Sub

    Private Sub SubscriptionUpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubscriptionUpdateToolStripMenuItem.Click
        SubsUpdate.MdiParent = Me
        SubsUpdate.Show()
    End Sub

    Private Sub ExpensesMasterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesMasterToolStripMenuItem.Click
        ExpensesTypeMaster.MdiParent = Me
        ' StartPosition is set before Show because it only affects where a form appears when it is
        ' first displayed.
        ExpensesTypeMaster.StartPosition = FormStartPosition.CenterScreen
        ExpensesTypeMaster.Show()
    End Sub


    Private Sub ExpensesEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesEntryToolStripMenuItem.Click
        Expensesfrm.MdiParent = Me
        Expensesfrm.StartPosition = FormStartPosition.CenterScreen
        Expensesfrm.Show()
    End Sub

    Private Sub CashBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashBookToolStripMenuItem.Click
        cashBookfrm.MdiParent = Me
        cashBookfrm.StartPosition = FormStartPosition.CenterScreen
        cashBookfrm.Show()
    End Sub

    Private Sub CollectionReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollectionReportToolStripMenuItem.Click
        CollectionReports.MdiParent = Me
        CollectionReports.Show()
    End Sub

    Private Sub CompanyDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompanyDetailsToolStripMenuItem.Click
        ' Company details open modally with ShowDialog and no MdiParent, because an MDI child
        ' cannot be shown as a modal dialog.
        CompanyDetailsfrm.ShowDialog()
    End Sub

    Private Sub CustomerWiseMonthWiseCollectionReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerWiseMonthWiseCollectionReportToolStripMenuItem.Click
        CustomerwiseMonthlyCollectionReport.MdiParent = Me
        CustomerwiseMonthlyCollectionReport.Show()
    End Sub

    Private Sub CustomerAreaTransferToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerAreaTransferToolStripMenuItem.Click
        CustomerAreaTransferfrm.MdiParent = Me
        CustomerAreaTransferfrm.StartPosition = FormStartPosition.CenterScreen
        CustomerAreaTransferfrm.Show()
    End Sub

    Private Sub DetailedCollectionReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailedCollectionReportToolStripMenuItem.Click
        PartyDetailedCollectionReport.MdiParent = Me
        PartyDetailedCollectionReport.Show()
    End Sub


    Private Sub CustomerDetailsReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerDetailsReportToolStripMenuItem.Click
        Customer_Details_Report.MdiParent = Me
        Customer_Details_Report.StartPosition = FormStartPosition.CenterScreen
        Customer_Details_Report.Show()
    End Sub

    ''' <summary>
    ''' Toolbar buttons open the same default instances as the matching menu items. Any position set
    ''' here also applies when the menu item later shows that form.
    ''' </summary>
    Private Sub CustomerToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerToolStripButton.Click
        CustomerDetails.MdiParent = Me
        CustomerDetails.StartPosition = FormStartPosition.CenterScreen
        CustomerDetails.Show()
    End Sub

    Private Sub CollectionToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollectionToolStripButton.Click
        MonthllyCollections.MdiParent = Me
        MonthllyCollections.StartPosition = FormStartPosition.CenterScreen
        MonthllyCollections.Show()
    End Sub

    ''' <summary>
    ''' This button opens CollectionGuide, the same form as the Collection Guide menu item, not
    ''' CollectionReports.
    ''' </summary>
    Private Sub CollReportToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollReportToolStripButton.Click
        CollectionGuide.MdiParent = Me
        CollectionGuide.Show()
    End Sub

    Private Sub CashBookToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashBookToolStripButton.Click
        cashBookfrm.MdiParent = Me
        cashBookfrm.StartPosition = FormStartPosition.CenterScreen
        cashBookfrm.Show()
    End Sub

    Private Sub ExpensesToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesToolStripButton.Click
        Expensesfrm.MdiParent = Me
        Expensesfrm.StartPosition = FormStartPosition.CenterScreen
        Expensesfrm.Show()
    End Sub

    Private Sub mnuAreawiseCollectionReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAreawiseCollectionReport.Click
        AreawiseCollection.MdiParent = Me
        AreawiseCollection.StartPosition = FormStartPosition.CenterScreen
        AreawiseCollection.Show()
    End Sub

    ''' <summary>
    ''' This handler opens the opening-balance style collection report centered as an MDI child,
    ''' following the same pattern as the other report handlers.
    ''' </summary>
    Private Sub CollectionGuideWithOPBalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CollectionGuideWithOPBalToolStripMenuItem.Click
        OpeningBalanceStyleColRPT.MdiParent = Me
        OpeningBalanceStyleColRPT.StartPosition = FormStartPosition.CenterScreen
        OpeningBalanceStyleColRPT.Show()
    End Sub

    Private Sub EditAddedSubscriptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditAddedSubscriptionsToolStripMenuItem.Click
        EditSubscriptionsfrm.MdiParent = Me
        EditSubscriptionsfrm.StartPosition = FormStartPosition.CenterScreen
        EditSubscriptionsfrm.Show()
    End Sub
End Class
