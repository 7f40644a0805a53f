''' <summary>
''' Builds customers with known balances through MakeRound and the charge and collection helpers,
''' then opens each report window, runs it for a period, area or incharge, and checks the rows it
''' produces. The printed reports are checked two ways. ReportRows reads the form's dtRepMain table
''' through Field, and PrintedAt inspects the print preview inside FifthDigit, an area that the
''' 12000-plus charges are there to fill. Each test passes its own names and year, so lookups by
''' PartyName find only its own customers.
''' </summary>
Public Class ReportTests
    ''' <summary>Two areas of one incharge: balances 150 and 400 in the first, 90 in the second.</summary>
    Private Function MakeRound(ByVal name As String, ByVal year As Integer) As Integer
        Dim staff As Integer = MakeStaff(name)
        Dim a1 As Integer = MakeArea(name & " North", staff)
        Dim a2 As Integer = MakeArea(name & " South", staff)
        ' One and Two go in the north area and Three in the south; only Two starts with an opening
        ' balance, of 100, and the date given to MakeCustomer is used as the connection date.
        Dim parties() As Integer = {MakeCustomer(a1, name & " One", 300, 0, New Date(year, 1, 1)), MakeCustomer(a1, name & " Two", 300, 100, New Date(year, 1, 1)), MakeCustomer(a2, name & " Three", 300, 0, New Date(year, 1, 1))}
        Dim balances() As Integer = {150, 400, 90}
        ' Each customer is charged 300 for January, and collecting 300 minus the target leaves
        ' exactly that balance: One pays 150 on the 10th, Three pays 210 on the 12th, and Two pays
        ' nothing.
        For i As Integer = 0 To 2
            Charge(parties(i), New Date(year, 1, 1), 300)
            ' Two has paid nothing yet: its balance is its opening 100 and the charge.
            If i <> 1 Then Collect(parties(i), New Date(year, 1, 10 + i), 300 - balances(i))
        Next
        ' The incharge's id is returned so the guide reports can be filtered down to these two
        ' areas.
        Return staff
    End Function

    ''' <summary>The fifth digit of a balance in the first customer row of the left column.</summary>
    Private ReadOnly FifthDigit As New Drawing.Rectangle(318, 143, 7, 11)

    ''' <summary>
    ''' Flattens dtRepMain into PartyName:column-3 strings; area header rows carry their code and
    ''' name in PartyName and nothing in column 3, which is why they end in a bare colon.
    ''' </summary>
    Private Function ReportRows(ByVal report As Object) As List(Of String)
        Dim list As New List(Of String)
        For Each r As DataRow In DirectCast(Field(report, "dtRepMain"), DataTable).Rows
            list.Add(r("PartyName") & ":" & r(3).ToString)
        Next
        Return list
    End Function

    ''' <summary>
    ''' One's extra 12000 makes its balance 150 + 12000 = 12150, Two stays at 400, and Three's 90
    ''' falls below the lower bound of 100 while its area header still appears.
    ''' </summary>
    <Fact>
    Public Sub CollectionGuidePreviewsAndPrintsTheIncharge'sCustomersInRange()
        Run(Sub()
                Dim staff As Integer = MakeRound("Guide", 2036)
                Charge(Value("select PartyUniqueId from PartyDetails where PartyName=?", "Guide One"), #2/1/2036#, 12000)
                Forms.Mainfrm.CollReportToolStripButton.PerformClick()
                Dim f = Forms.CollectionGuide
                f.cmbagent.SelectedValue = staff
                f.txtfrom.Text = "100"
                f.txtto.Text = "20000"
                Fire(f, "btnPreview_Click")
                ' The area codes are read in AreaCode order, which matches the order of the
                ' headers in the report.
                Dim areas = Rows("select AreaCode from AreaDetails where Staff_Id=? order by AreaCode", staff)
                ' Area header rows, then that area's customers within 100 to 20000; the south area
                ' keeps its header, its only balance (90) being out of range.
                Assert.Equal({areas.Rows(0)(0) & "-Guide North:", "Guide One:12150", "Guide Two:400", areas.Rows(1)(0) & "-Guide South:"}, ReportRows(f))
                ' Printed from the preview, the rows come again, with all five digits of 12150.
                Assert.True(PrintedAt(f.PPD, FifthDigit))
                ' Printing straight from the button must raise no message.
                Fire(f, "btnPrint_Click")
                Assert.Empty(Messages)
            End Sub)
    End Sub

    ''' <summary>
    ''' Only the north area is picked from the grid; with the lower bound at 200, One's 150 is left
    ''' out and Two's 400 + 12000 = 12400 is the only customer row.
    ''' </summary>
    <Fact>
    Public Sub AreawiseCollectionPreviewsAndPrintsOneArea()
        Run(Sub()
                MakeRound("Areawise", 2037)
                Charge(Value("select PartyUniqueId from PartyDetails where PartyName=?", "Areawise Two"), #2/1/2037#, 12000)
                Forms.Mainfrm.mnuAreawiseCollectionReport.PerformClick()
                Dim f = Forms.AreawiseCollection
                CellClick(f, GridColumn(f.DG, "AreaName").IndexOf("Areawise North"))
                f.txtfrom.Text = "200"
                f.txtto.Text = "20000"
                Fire(f, "btnPreview_Click")
                ' After the cell click, txtAreaId holds the picked area's code, and that code
                ' prefixes the header row.
                Assert.Equal({f.txtAreaId.Text & "-Areawise North:", "Areawise Two:12400"}, ReportRows(f))
                Assert.True(PrintedAt(f.PPD, FifthDigit))
                Fire(f, "btnPrint_Click")
            End Sub)
    End Sub

    ''' <summary>
    ''' The period is February, so One's row shows the 150 brought in from January and the 12300
    ''' charged in the period sits in AddedSubs; no amount bounds are set, so all five rows appear,
    ''' two headers and three customers including Three's 90.
    ''' </summary>
    <Fact>
    Public Sub CollectionGuideWithOpeningBalanceShowsTheBalanceAndThePeriod'sCharges()
        Run(Sub()
                Dim staff As Integer = MakeRound("OpBal", 2038)
                Dim party As Integer = Value("select PartyUniqueId from PartyDetails where PartyName=?", "OpBal One")
                Charge(party, #2/1/2038#, 12300)
                Forms.Mainfrm.CollectionGuideWithOPBalToolStripMenuItem.PerformClick()
                Dim f = Forms.OpeningBalanceStyleColRPT
                f.cmbagent.SelectedValue = staff
                f.DTPFrom.Value = #2/1/2038#
                f.DTPTo.Value = #2/28/2038#
                ' Coming back to the window keeps the period picked.
                Reactivate(f)
                Fire(f, "btnPreview_Click")
                Dim rows = ReportRows(f)
                Assert.Equal(5, rows.Count)
                Assert.Equal("OpBal One:150", rows(1))
                ' Row 1 of dtRepMain is One's row, the first customer after the north header.
                Assert.Equal(12300, DirectCast(Field(f, "dtRepMain"), DataTable).Rows(1)("AddedSubs"))
                Assert.Equal("OpBal Three:90", rows(4))
                Assert.True(PrintedAt(f.PPD, FifthDigit))
                Fire(f, "btnPrint_Click")
            End Sub)
    End Sub

    ''' <summary>
    ''' The opening balance is everything collected before the period less everything spent before
    ''' it; each day then lists collections as debits and expenses as credits, and its closing
    ''' balance becomes the next day's opening.
    ''' </summary>
    <Fact>
    Public Sub CashBookGivesOpeningCollectionsExpensesClosingAndTotals()
        Run(Sub()
                Dim party As Integer = MakeCustomer(MakeArea("Cash Area", MakeStaff("Cash Staff")), "Cash Customer", 300, 0, #1/1/2039#)
                ' Concatenating with an empty string and taking Val turns an empty sum, when no
                ' earlier rows exist, into 0.
                Dim before As Double = Val("" & Value("select sum(ColAmount) from CMCollection where ColDate<?", #3/1/2039#)) - Val("" & Value("select sum(Amt) from Expenses where ExDate<?", #3/1/2039#))
                Collect(party, #3/1/2039#, 500)
                Collect(party, #3/2/2039#, 100)
                Rows("insert into Expenses (ExDate,SNo,BillDet,Amt) values (?,?,?,?)", #3/2/2039#, 1, "Repair", 30)
                Forms.Mainfrm.CashBookToolStripButton.PerformClick()
                Dim f = Forms.cashBookfrm
                f.DTPFrom.Value = #3/1/2039#
                f.DTPTo.Value = #3/2/2039#
                Fire(f, "cmdShowCashBook_Click")
                Dim lines As New List(Of String)
                For Each r As DataGridViewRow In f.DG.Rows
                    If Not r.IsNewRow Then lines.Add(r.Cells("Particulars").Value & "|" & r.Cells("Debit").Value & "|" & r.Cells("Credit").Value)
                Next
                ' Traced: day one closes at before + 500; day two adds 100 and takes off 30,
                ' closing at before + 570; the totals below are 500 + 100 = 600 income and 30
                ' expenses.
                Assert.Equal({"Opening Balance|" & Format(before, "#.00") & "|", "MC  Cash Customer|500|", "Closing Balance|" & Format(before + 500, "#.00") & "|",
                              "Opening Balance|" & Format(before + 500, "#.00") & "|", "MC  Cash Customer|100|", "Repair||30", "Closing Balance|" & Format(before + 570, "#.00") & "|"}, lines)
                Assert.Equal("600", f.txtIncome.Text)
                Assert.Equal("30", f.txtExpenses.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' For the chosen area, only collections dated in DTPFrom's month, year included, are listed:
    ''' the June payment and the May payment of the year before are both left out.
    ''' </summary>
    <Fact>
    Public Sub CustomerwiseMonthlyReportListsThoseWhoPaidInTheMonth()
        Run(Sub()
                Dim area As Integer = MakeArea("Monthly Area", MakeStaff("Monthly Staff"))
                Dim paid As Integer = MakeCustomer(area, "Paid In May", 300, 0, #1/1/2040#)
                Dim other As Integer = MakeCustomer(area, "Paid In June", 300, 0, #1/1/2040#)
                Dim yearBefore As Integer = MakeCustomer(area, "Paid In May A Year Before", 300, 0, #1/1/2039#)
                Collect(paid, #5/4/2040#, 300)
                Collect(other, #6/4/2040#, 300)
                Collect(yearBefore, #5/4/2039#, 300)
                Forms.Mainfrm.CustomerWiseMonthWiseCollectionReportToolStripMenuItem.PerformClick()
                Dim f = Forms.CustomerwiseMonthlyCollectionReport
                f.DTPFrom.Value = #5/1/2040#
                f.cmbArea.SelectedValue = area
                ' The area handler is the one that builds the grid, so it is fired after DTPFrom
                ' is set.
                Fire(f, "cmbArea_SelectionChangeCommitted")
                Assert.Equal({"Paid In May"}, GridColumn(f.DG, "PartyName"))
            End Sub)
    End Sub

    ''' <summary>
    ''' The collections of 1 and 9 August fall in the period and total 120 + 80 = 200; the September
    ''' one is excluded.
    ''' </summary>
    <Fact>
    Public Sub CollectionReportListsThePeriodWithItsTotal()
        Run(Sub()
                Dim party As Integer = MakeCustomer(MakeArea("Report Area", MakeStaff("Report Staff")), "Report Customer", 300, 0, #1/1/2041#)
                Collect(party, #8/1/2041#, 120)
                Collect(party, #8/9/2041#, 80)
                Collect(party, #9/1/2041#, 999)
                Forms.Mainfrm.CollectionReportToolStripMenuItem.PerformClick()
                Dim f = Forms.CollectionReports
                f.DTPFrom.Value = #8/1/2041#
                f.DTPTo.Value = #8/31/2041#
                Fire(f, "cmdShow_Click")
                Assert.Equal({"120", "80"}, GridColumn(f.DG, "ColAmount"))
                Assert.Equal({"Report Area", "Report Area"}, GridColumn(f.DG, "AreaName"))
                Assert.Equal("200", f.txtTotal.Text)
            End Sub)
    End Sub

    ''' <summary>
    ''' Only areas ticked in the second column of DGArea are reported; the 349.5 collection checks
    ''' that fractions come through, and SubMonth is shown as month-year.
    ''' </summary>
    <Fact>
    Public Sub DetailedCollectionReportShowsOnlyTheTickedAreas()
        Run(Sub()
                Dim staff As Integer = MakeStaff("Detail Staff")
                Dim ticked As Integer = MakeCustomer(MakeArea("Detail Ticked", staff), "Ticked Customer", 300, 0, #1/1/2042#)
                Dim unticked As Integer = MakeCustomer(MakeArea("Detail Unticked", staff), "Unticked Customer", 300, 0, #1/1/2042#)
                Dim half As Integer = MakeCustomer(MakeArea("Detail Half", staff), "Half Customer", 300, 0, #1/1/2042#)
                Collect(ticked, #3/3/2042#, 70)
                Collect(unticked, #3/3/2042#, 90)
                Collect(half, #3/4/2042#, 349.5)
                Forms.Mainfrm.DetailedCollectionReportToolStripMenuItem.PerformClick()
                Dim f = Forms.PartyDetailedCollectionReport
                f.DGArea.Rows(GridColumn(f.DGArea, "AreaName").IndexOf("Detail Ticked")).Cells(1).Value = True
                f.DGArea.Rows(GridColumn(f.DGArea, "AreaName").IndexOf("Detail Half")).Cells(1).Value = True
                f.DTPFrom.Value = #3/1/2042#
                f.DTPTo.Value = #3/31/2042#
                Fire(f, "cmdShow_Click")
                Assert.Equal({"Ticked Customer", "Half Customer"}, GridColumn(f.DG, "PartyName"))
                Assert.Equal({"70", "349.5"}, GridColumn(f.DG, "ColAmount"))
                Assert.Equal({"Mar-2042", "Mar-2042"}, GridColumn(f.DG, "SubMonth"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Of the four customers only Still Connected is listed: Disconnected One has a DisConnected
    ''' entry, No Connection Yet is inserted straight into PartyDetails with no connection entry,
    ''' and Other Area lives in an area left unticked.
    ''' </summary>
    <Fact>
    Public Sub CustomerDetailsReportKeepsTickedAreasAndStatuses()
        Run(Sub()
                Dim staff As Integer = MakeStaff("Status Staff")
                Dim area As Integer = MakeArea("Status Area", staff)
                MakeCustomer(area, "Still Connected", 300, 0, #1/1/2043#)
                Dim gone As Integer = MakeCustomer(area, "Disconnected One", 300, 0, #1/1/2043#)
                MakeCustomer(MakeArea("Status Other", staff), "Other Area", 300, 0, #1/1/2043#)
                Rows("insert into PartyDetails (PartyUniqueId,AreaNo,PartyName,MonthlyCharges) values (?,?,?,?)", NewId("PartyDetails", "PartyUniqueId"), area, "No Connection Yet", 300)
                Rows("insert into tblCabCon (PartyUniqueId,ConDate,ConType) values (?,?,?)", gone, #2/1/2043#, "DisConnected")
                Forms.Mainfrm.CustomerDetailsReportToolStripMenuItem.PerformClick()
                Dim f = Forms.Customer_Details_Report
                f.DGArea.Rows(GridColumn(f.DGArea, "AreaName").IndexOf("Status Area")).Cells(1).Value = True
                ' Row 0 of DGStatus is the only status ticked, and Still Connected is the one
                ' customer that passes it.
                f.DGStatus.Rows(0).Cells(0).Value = True
                Fire(f, "cmdShow_Click")
                Assert.Equal({"Still Connected"}, GridColumn(f.DGCust, "PartyName"))
            End Sub)
    End Sub
End Class
