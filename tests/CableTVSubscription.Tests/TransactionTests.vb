''' <summary>
''' Covers the transaction windows: collection entry, adding and deleting a subscription month, the
''' prorating in ComputeSubs, expense entry, and removing a charged month. Data is set up with the
''' helpers and the windows are driven through their handlers. Results are read back both from the
''' grids and straight from the tables with Value, so a grid that looks right over wrong stored data
''' still fails.
''' </summary>
Public Class TransactionTests
    ''' <summary>
    ''' When Murugan is looked up, the balance is 100 opening + 300 charged - 250 collected = 150.
    ''' </summary>
    <Fact>
    Public Sub CollectionEntryFindsTheCustomerAndAddsEditsAndDeletesCollections()
        Run(Sub()
                Dim party As Integer = MakeCustomer(MakeArea("Entry Area", MakeStaff("Entry Staff")), "Murugan", 300, 100, #1/1/2031#)
                Charge(party, #1/1/2031#, 300)
                Collect(party, #1/5/2031#, 250)
                Forms.Mainfrm.CollectionEntryToolStripMenuItem.PerformClick()
                Dim f = Forms.MonthllyCollections
                ' A header click on the empty grid does nothing.
                CellClick(f, -1)
                f.txtPartyNo.Text = party
                Enter(f, "txtPartyNo_KeyPress")
                Assert.Equal("Murugan", f.txtPartyName.Text)
                Assert.Equal("150", f.txtBalance.Text)
                Fire(f, "cmdNew_Click")
                f.txtPartyNo.Text = party
                f.DTPCollDate.Value = #2/3/2031#
                f.DTPSubsMonth.Value = #1/1/2031#
                ' Coming back to the window keeps the month picked.
                Reactivate(f)
                f.txtCollectedAmt.Text = "100"
                Fire(f, "cmdUpdate_Click")
                ' The grid now holds the earlier 250 collection and the new 100 one.
                Assert.Equal(2, f.DG.Rows.Count)
                ' The subscription month is stored as dd-MMM-yyyy text taken from DTPSubsMonth.
                Assert.Equal("01-Jan-2031", Value("select SubsMonth from CMCollection where PartyUniqueId=? and ColDate=?", party, #2/3/2031#))
                ' Row 0 is the collection of the 3rd, as the checks below confirm; making it
                ' current lets the click and later the delete act on it.
                f.DG.CurrentCell = f.DG.Item("ColAmount", 0)
                CellClick(f, 0)
                f.txtPartyNo.Text = party
                f.txtCollectedAmt.Text = "120"
                Fire(f, "cmdUpdate_Click")
                Assert.Equal(120, Value("select ColAmount from CMCollection where PartyUniqueId=? and ColDate=?", party, #2/3/2031#))
                f.DG.CurrentCell = f.DG.Item("ColAmount", 0)
                Fire(f, "cmdDelete_Click")
                Assert.Equal(1, f.DG.Rows.Count)
                f.Close()
            End Sub)
    End Sub

    ''' <summary>
    ''' The 10th picks April; the customer, connected since January, is charged the full 300, and
    ''' adding the same month again is refused without writing a second row.
    ''' </summary>
    <Fact>
    Public Sub NewMonthsChargesEveryCustomerOnceAndDeletesTheMonth()
        Run(Sub()
                Dim party As Integer = MakeCustomer(MakeArea("Months Area", MakeStaff("Months Staff")), "Months Customer", 300, 0, #1/1/2032#)
                Forms.Mainfrm.NewMonthsToolStripMenuItem.PerformClick()
                Dim f = Forms.NewMonths
                f.DTPCollMonth.Value = #4/10/2032#
                Fire(f, "cmdAddNewMonth_Click")
                Assert.Equal(300, Value("select Subscription from CMonSubs where PartyUniqueId=?", party))
                Fire(f, "cmdAddNewMonth_Click")
                Assert.Equal({"This month is already added"}, Messages)
                Assert.Equal(1, Value("select count(*) from CMonSubs where PartyUniqueId=?", party))
                ' The month list shows months as MM-yyyy.
                Assert.Contains("04-2032", GridColumn(f.DG, "DCMON"))
                Fire(f, "cmdDeleteMonth_Click")
                Assert.Equal(0, Value("select count(*) from CMonSubs where PartyUniqueId=?", party))
            End Sub)
    End Sub

    ''' <summary>
    ''' Any day passed picks its month, here June with 30 days: Whole Month, connected in May, pays
    ''' all 300, and Mid Month, connected on the 16th, pays 15 of 30 days, 300 × 15 ÷ 30 = 150.
    ''' </summary>
    <Fact>
    Public Sub ComputeSubsProratesByTheDaysConnected()
        Run(Sub()
                Dim area As Integer = MakeArea("Prorate Area", MakeStaff("Prorate Staff"))
                Dim whole As Integer = MakeCustomer(area, "Whole Month", 300, 0, #5/20/2033#)
                Dim midMonth As Integer = MakeCustomer(area, "Mid Month", 300, 0, #6/16/2033#)
                Dim broken As Integer = MakeCustomer(area, "Broken", 300, 0, #6/1/2033#)
                ' A disconnection on the 11th and a reconnection on the 21st leave Broken
                ' unconnected for ten days.
                Rows("insert into tblCabCon (PartyUniqueId,ConDate,ConType) values (?,?,?)", broken, #6/11/2033#, "DisConnected")
                Rows("insert into tblCabCon (PartyUniqueId,ConDate,ConType) values (?,?,?)", broken, #6/21/2033#, "Reconnect")
                Dim f As New NewMonths
                Assert.Equal(300.0, f.ComputeSubs(#6/15/2033#, whole, 300))
                Assert.Equal(150.0, f.ComputeSubs(#6/15/2033#, midMonth, 300))
                ' Connected 1st to 10th and 21st to 30th: 20 of 30 days.
                Assert.Equal(200.0, f.ComputeSubs(#6/15/2033#, broken, 300))
                ' A customer with no connection yet is not charged.
                Dim unconnected As Integer = NewId("PartyDetails", "PartyUniqueId")
                ' Inserted directly so the customer has no connection entry at all.
                Rows("insert into PartyDetails (PartyUniqueId,PartyId,AreaNo,PartyName,MonthlyCharges) values (?,?,?,?,?)", unconnected, unconnected, area, "Not Yet", 300)
                Assert.Equal(0.0, f.ComputeSubs(#6/15/2033#, unconnected, 300))
            End Sub)
    End Sub

    ''' <summary>
    ''' Two expenses saved on one day get serial numbers 1 and 2; an edit keeps the same row, and a
    ''' delete needs its confirmation answered.
    ''' </summary>
    <Fact>
    Public Sub ExpensesEntryNumbersEachDayAndEditsAndDeletes()
        Run(Sub()
                ' New Months sets the date that New puts in the picker to Now, time of day and all.
                Forms.Mainfrm.NewMonthsToolStripMenuItem.PerformClick()
                Forms.NewMonths.Close()
                Forms.Mainfrm.ExpensesToolStripButton.PerformClick()
                Dim f = Forms.Expensesfrm
                For Each amount As String In {"40", "60"}
                    Fire(f, "cmdNew_Click")
                    f.txtbd.Text = "Cable"
                    f.txtamount.Text = amount
                    Fire(f, "cmdsave_Click")
                Next
                Dim dt As DataTable = Rows("select SNo,Amt,ExId from Expenses where ExDate=? order by SNo", Today)
                Assert.Equal(2, dt.Rows.Count)
                Assert.Equal(2, dt.Rows(1)("SNo"))
                Dim row As Integer = GridColumn(f.DG, "ExId").IndexOf(dt.Rows(1)("ExId").ToString)
                CellClick(f, row)
                f.txtamount.Text = "65"
                Fire(f, "cmdsave_Click")
                Assert.Equal(65, Value("select Amt from Expenses where ExId=?", dt.Rows(1)("ExId")))
                ' Answer supplies Yes to the delete confirmation.
                Answer = "Yes"
                Fire(f, "cmdDelete_Click")
                Assert.Equal(1, Value("select count(*) from Expenses where ExDate=?", Today))
                Assert.Equal("1 Row Deleted", Messages.Last)
                ' A date picked after New gets that day's own serial number: the day's first is 1.
                Fire(f, "cmdNew_Click")
                f.DTPEDate.Value = #5/5/2045#
                Fire(f, "cmdsave_Click")
                Assert.Equal(1, Value("select SNo from Expenses where ExDate=?", #5/5/2045#))
            End Sub)
    End Sub

    ''' <summary>
    ''' The balance is the two charges, 300 + 280 = 580; months are listed newest first, so row 0 is
    ''' February, the month removed.
    ''' </summary>
    <Fact>
    Public Sub EditAddedSubscriptionsDeletesOneMonth()
        Run(Sub()
                Dim party As Integer = MakeCustomer(MakeArea("Edit Area", MakeStaff("Edit Staff")), "Edit Customer", 300, 0, #1/1/2035#)
                Charge(party, #1/1/2035#, 300)
                Charge(party, #2/1/2035#, 280)
                Forms.Mainfrm.EditAddedSubscriptionsToolStripMenuItem.PerformClick()
                Dim f = Forms.EditSubscriptionsfrm
                f.txtPartyNo.Text = party
                Enter(f, "txtPartyNo_KeyPress")
                Assert.Equal("580", f.txtBalance.Text)
                Assert.Equal({"2 - 2035", "1 - 2035"}, GridColumn(f.DG, "CMonth"))
                f.DG.CurrentCell = f.DG.Item("CMonth", 0)
                Answer = "Yes"
                Fire(f, "cmdRemoveSubs_Click")
                Assert.Equal({"1 - 2035"}, GridColumn(f.DG, "CMonth"))
                Assert.Equal("1 Row Deleted", Messages.Last)
            End Sub)
    End Sub
End Class
