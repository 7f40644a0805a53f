''' <summary>
''' Drives the master-data windows through the main menu and their button handlers, then checks grid
''' contents and the texts gathered in Messages. Each test runs inside Run, opens its window from a
''' Mainfrm menu item, fills the controls, fires handlers by name with Fire, and picks grid rows
''' with CellClick before an edit. Deletions are tried first while dependent rows exist, which must
''' be refused. They are tried again after a direct SQL delete through Rows has removed those
''' dependents.
''' </summary>
Public Class MasterTests
    ''' <summary>
    ''' Staff are saved, renamed by selecting their grid row and pressing Edit then Save, and can be
    ''' deleted only once no area names them as incharge.
    ''' </summary>
    <Fact>
    Public Sub CollectionInchargesAddEditAndDeleteOnlyWithoutAreas()
        Run(Sub()
                Forms.Mainfrm.CollectionInchargesToolStripMenuItem.PerformClick()
                Dim f = Forms.CollectionAgents
                Fire(f, "cmdAddNew_Click")
                f.txtStaff_Name.Text = "Ravi Incharge"
                Fire(f, "cmdSave_Click")
                ' The row is found by name because the grid can also hold staff made by other
                ' tests.
                Dim row As Integer = GridColumn(f.DG, "Staff_Name").IndexOf("Ravi Incharge")
                CellClick(f, row)
                f.txtStaff_Name.Text = "Ravi Kumar"
                Fire(f, "cmdEdit_Click")
                Fire(f, "cmdSave_Click")
                Assert.Contains("Ravi Kumar", GridColumn(f.DG, "Staff_Name"))
                Assert.DoesNotContain("Ravi Incharge", GridColumn(f.DG, "Staff_Name"))
                ' An area pointing at this staff member blocks the first delete below; the form
                ' shows the member's id in txtStaffId after the row click.
                Dim area As Integer = MakeArea("Ravi Area", f.txtStaffId.Text)
                Fire(f, "cmdDelete_Click")
                Assert.Contains("Ravi Kumar", GridColumn(f.DG, "Staff_Name"))
                ' Removing the area straight from the database lifts the block, so the second
                ' delete goes through.
                Rows("delete from AreaDetails where AreaCode=?", area)
                Fire(f, "cmdDelete_Click")
                Assert.DoesNotContain("Ravi Kumar", GridColumn(f.DG, "Staff_Name"))
                ' Each delete attempt records its confirmation question first, so the refused
                ' attempt adds both the question and the refusal: five texts in this order.
                Assert.Equal({"New Staff Details Added", "Current Staff Details updated", "Do you want to delete Ravi Kumar", "Ravi Kumar have Collection Areas unable to delete", "Do you want to delete Ravi Kumar"}, Messages)
            End Sub)
    End Sub

    ''' <summary>
    ''' Areas are added with an incharge chosen in cmbagent and renamed with the same Update button,
    ''' and they can be deleted only when no customer lives in them.
    ''' </summary>
    <Fact>
    Public Sub AreaDetailsAddEditAndDeleteButKeepAnAreaWithCustomers()
        Run(Sub()
                Dim staff As Integer = MakeStaff("Area Staff")
                Forms.Mainfrm.AreaDetailsToolStripMenuItem.PerformClick()
                Dim f = Forms.AreaDetails
                Fire(f, "cmdNew_Click")
                f.txtAreaName.Text = "Gandhi Nagar"
                f.cmbagent.SelectedValue = staff
                Fire(f, "cmdUpdate_Click")
                Dim row As Integer = GridColumn(f.DG, "AreaName").IndexOf("Gandhi Nagar")
                ' The grid shows the incharge's name beside the area, not just the id chosen in
                ' the combo.
                Assert.Equal("Area Staff", f.DG.Item("Staff_Name", row).Value)
                CellClick(f, row)
                f.txtAreaName.Text = "Nehru Nagar"
                Fire(f, "cmdUpdate_Click")
                ' After the rename, txtAreaNo still holds the selected area's number, and the
                ' customer below is placed in that area.
                Dim area As Integer = f.txtAreaNo.Text
                MakeCustomer(area, "Kept Customer", 200, 0, #1/1/2020#)
                Fire(f, "cmdDelete_Click")
                Assert.Contains("Nehru Nagar", GridColumn(f.DG, "AreaName"))
                ' With the customer gone from PartyDetails the area has no dependents, so the next
                ' delete removes it.
                Rows("delete from PartyDetails where AreaNo=?", area)
                Fire(f, "cmdDelete_Click")
                Assert.DoesNotContain("Nehru Nagar", GridColumn(f.DG, "AreaName"))
                Assert.Contains("Nehru Nagar Have customers unable to delete", Messages)
                ' An empty name is refused.
                Fire(f, "cmdNew_Click")
                Fire(f, "cmdUpdate_Click")
                Assert.Equal("Area Name cannot be empty", Messages.Last)
            End Sub)
    End Sub

    ''' <summary>
    ''' One Add button both adds a new expense type and, when a list item is selected, renames that
    ''' item to the typed text.
    ''' </summary>
    <Fact>
    Public Sub ExpenseTypesAddRenameAndDelete()
        Run(Sub()
                Forms.Mainfrm.ExpensesMasterToolStripMenuItem.PerformClick()
                Dim f = Forms.ExpensesTypeMaster
                For Each name As String In {"Cable Repair", "Salary"}
                    f.txtExp.Text = name
                    Fire(f, "cmdAddE_Click")
                Next
                Assert.NotEqual(-1, f.lstExp.FindStringExact("Cable Repair"))
                f.txtExp.Text = "Cable Repair"
                ' A second Cable Repair is refused, and the count query confirms that no extra
                ' ExpType row was written.
                Fire(f, "cmdAddE_Click")
                Assert.Equal({"You have entered Duplicate"}, Messages)
                Assert.Equal(1, Value("select count(*) from ExpType where TypeOfExp=?", "Cable Repair"))
                ' Selecting Salary turns the next Add into a rename: Salary leaves the list and
                ' Staff Salary takes its place.
                f.lstExp.SelectedIndex = f.lstExp.FindStringExact("Salary")
                f.txtExp.Text = "Staff Salary"
                Fire(f, "cmdAddE_Click")
                Assert.Equal(-1, f.lstExp.FindStringExact("Salary"))
                f.lstExp.SelectedIndex = f.lstExp.FindStringExact("Staff Salary")
                Fire(f, "cmddelexp_Click")
                Assert.Equal(-1, f.lstExp.FindStringExact("Staff Salary"))
            End Sub)
    End Sub

    ''' <summary>
    ''' A customer picked from the source area's grid is moved to the new area, and afterwards it no
    ''' longer appears in the source grid.
    ''' </summary>
    <Fact>
    Public Sub CustomerAreaTransferMovesTheCustomer()
        Run(Sub()
                Dim staff As Integer = MakeStaff("Transfer Staff")
                Dim source As Integer = MakeArea("Source Area", staff)
                Dim target As Integer = MakeArea("Target Area", staff)
                Dim party As Integer = MakeCustomer(source, "Moving Customer", 250, 0, #1/1/2020#)
                Forms.Mainfrm.CustomerAreaTransferToolStripMenuItem.PerformClick()
                Dim f = Forms.CustomerAreaTransferfrm
                f.cmbSourceArea.SelectedValue = source
                ' SelectionChangeCommitted is fired by hand because setting SelectedValue in code
                ' does not raise it, and this handler is what fills the grid.
                Fire(f, "cmbSourceArea_SelectionChangeCommitted")
                Assert.Equal({"Moving Customer"}, GridColumn(f.DG, "PartyName"))
                CellClick(f, 0)
                Assert.Equal("Moving Customer", f.txtPartyName.Text)
                f.cmbNewArea.SelectedValue = target
                Fire(f, "cmdSave_Click")
                ' The move is checked in PartyDetails itself, not only in the grid.
                Assert.Equal(target, Value("select AreaNo from PartyDetails where PartyUniqueId=?", party))
                Assert.Equal(0, f.DG.Rows.Count)
                ' Save again with no customer picked: nothing moves, and the user is told.
                Fire(f, "cmdSave_Click")
                Assert.Equal("Select a customer of the source area", Messages.Last)
            End Sub)
    End Sub

    ''' <summary>
    ''' A new customer is saved, then disconnected and reconnected on chosen dates; that history
    ''' drives both the prorated charge and the balance Collection Entry shows.
    ''' </summary>
    <Fact>
    Public Sub CustomerDetailsAddsACustomerWithItsConnectionHistory()
        Run(Sub()
                Dim area As Integer = MakeArea("Customer Area", MakeStaff("Customer Staff"))
                Forms.Mainfrm.CustomerToolStripButton.PerformClick()
                Dim f = Forms.CustomerDetails
                f.cmbArea.SelectedValue = area
                Fire(f, "cmbArea_SelectionChangeCommitted")
                Fire(f, "cmdNew_Click")
                f.txtPartyNo.Text = "7"
                f.txtPartyName.Text = "Lakshmi"
                f.txtMonthlyCharges.Text = "310"
                f.txtOpeningBalance.Text = "50"
                f.DTPConDate.Value = #3/1/2030#
                Fire(f, "cmdSave_Click")
                Assert.Equal({"Lakshmi"}, GridColumn(f.DG, "PartyName"))
                Dim party As Integer = f.CurPartyUniqueId
                f.DTPConDate.Value = #3/11/2030#
                Fire(f, "cmdDisconnect_Click")
                f.DTPConDate.Value = #3/21/2030#
                Fire(f, "cmdReconnect_Click")
                ' Each button adds a history entry of its own type dated by DTPConDate, so the
                ' history reads New, DisConnected, Reconnect in that order.
                Assert.Equal({"New", "DisConnected", "Reconnect"}, GridColumn(f.DGCon, "ConType"))
                ' Change Date: the reconnection moves to the 26th.
                f.DGCon.CurrentCell = f.DGCon.Item("ConType", 2)
                ' OnDialog carries out the steps inside the ChangeConDate window while it is open,
                ' so it must be set before the button that opens that window.
                OnDialog = Sub(d)
                               Dim c = DirectCast(d, ChangeConDate)
                               c.DTPCON.Value = #3/26/2030#
                               ' Coming back to the dialog keeps the date picked.
                               Reactivate(c)
                               Fire(c, "cmdConDis_Click")
                           End Sub
                Fire(f, "cmdChangeDate_Click")
                ' With the reconnection moved to the 26th, the customer is connected 10 + 6 = 16
                ' days of March, and 310 × 16 ÷ 31 gives the 160 checked next.
                Assert.Equal(#3/26/2030#, f.DGCon.Item("ConDate", 2).Value)
                ' Connected 1st to 10th and 26th to 31st: 16 of 31 days of 310.
                Assert.Equal(160.0, Forms.NewMonths.ComputeSubs(#3/5/2030#, party, 310))
                ' Collection Entry finds it with its balance.
                Forms.Mainfrm.CollectionToolStripButton.PerformClick()
                ' The customer's unique id is typed as the number and Enter is pressed in the box
                ' to look the customer up.
                Forms.MonthllyCollections.txtPartyNo.Text = party
                Enter(Forms.MonthllyCollections, "txtPartyNo_KeyPress")
                Assert.Equal("Lakshmi", Forms.MonthllyCollections.txtPartyName.Text)
                ' Opening balance with no charges and no collections.
                Assert.Equal("50", Forms.MonthllyCollections.txtBalance.Text)
                Forms.MonthllyCollections.Close()
            End Sub)
    End Sub
End Class
