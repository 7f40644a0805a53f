''' <summary>
''' Builds a day-by-day cash book in the grid DG for the dates picked in DTPFrom and DTPTo, then
''' shows the period's total collections and expenses. Loading the form only lays out the five named
''' columns. The show button lays them out again and then calls WriteCash. WriteCash finds cells by
''' those column names, so a column renamed in one place must be renamed in all three. Collections
''' from CMCollection count as debits, and expenses from the expenses table count as credits.
''' </summary>
Friend Class cashBookfrm
	''' <summary>
	''' Running sums that hold first the opening and then the closing balance of each day,
	''' overwritten at every step.
	''' </summary>
	Dim OpenCredit, OpenDebit As Double
    Private Sub cmdShowCashBook_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShowCashBook.Click
        ' Clearing columns and rows makes each click start a fresh report instead of adding to the
        ' last one.
        DG.Columns.Clear()
        DG.Rows.Clear()
        DG.Columns.Add("Date", "Date")
        DG.Columns.Add("S.No", "S.No")
        DG.Columns.Add("Particulars", "Particulars")
        DG.Columns.Add("Debit", "Debit")
        DG.Columns.Add("Credit", "Credit")
        WriteCash()
    End Sub


    Private Sub cashBookfrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        DG.Columns.Clear()
        DG.Rows.Clear()
        DG.Columns.Add("Date", "Date")
        DG.Columns.Add("S.No", "S.No")
        DG.Columns.Add("Particulars", "Particulars")
        DG.Columns.Add("Debit", "Debit")
        DG.Columns.Add("Credit", "Credit")
    End Sub

    ''' <summary>
    ''' Each day gets an opening-balance row, one numbered row per collection, one per expense, and
    ''' a closing-balance row; after the loop the grid is styled and totals are summed.
    ''' </summary>
    Private Sub WriteCash()
        Dim dt As Date
        Dim i As Double
        Dim CountS As Short
        Dim NoOfDays As Double
        Dim ClosingDebit, ClosingCredit As Double
        ' The day count is inclusive, so 1st to 3rd gives 3 days. A To before From gives a count
        ' below 1, which is refused with a message.
        NoOfDays = DateDiff(DateInterval.Day, DTPFrom.Value, DTPTo.Value) + 1
        If NoOfDays < 1 Then
            MsgBox("Wrong Selection of Period", MsgBoxStyle.Information)
            Exit Sub
        End If
        dt = DTPFrom.Value
        For i = 1 To NoOfDays
            ' Day i is From plus i-1 days, so the first pass covers From itself.
            dt = DateAdd(DateInterval.Day, i - 1, DTPFrom.Value)
            ' The sum of expenses dated strictly before the day is the credit side of the opening
            ' balance. dt.Date drops the time of day the picker carries, so rows are compared
            ' against midnight; OleDb binds ? by position, so the parameter name is only a label.
            cmd = New OleDb.OleDbCommand("select sum(Amt) as Credit  from expenses where exdate< ?", cn)
            cmd.Parameters.Add("@dt", OleDb.OleDbType.Date).Value = dt.Date

            ' SUM over no matching rows gives DBNull, which is read as 0 here and in the other
            ' sums.
            If Not IsDBNull(cmd.ExecuteScalar) Then
                OpenCredit = cmd.ExecuteScalar()
            Else
                OpenCredit = 0
            End If
            cmd = New OleDb.OleDbCommand("SELECT sum(ColAmount) as 'Debit'  FROM CMCollection where  ColDate< ?", cn)
            cmd.Parameters.Add("@dt", OleDb.OleDbType.Date).Value = dt.Date
            If Not IsDBNull(cmd.ExecuteScalar) Then
                OpenDebit = cmd.ExecuteScalar
            Else
                OpenDebit = 0
            End If
            DG.Rows.Add()
            ' The larger side gets the net difference. Example: collections of 500 and expenses of
            ' 200 before the day give an opening Debit of 300.00. When both sides are equal, the
            ' Debit cell gets Format(0, "#.00"), which is ".00" because # shows no leading zero.
            If OpenDebit > OpenCredit Then
                DG.Rows(DG.Rows.Count - 1).Cells("Date").Value = Format(dt, "dd-MMM-yyyy")
                DG.Rows(DG.Rows.Count - 1).Cells("Particulars").Value = "Opening Balance"
                DG.Rows(DG.Rows.Count - 1).Cells("Debit").Value = Format(OpenDebit - OpenCredit, "#.00")
            ElseIf OpenCredit > OpenDebit Then
                DG.Rows(DG.Rows.Count - 1).Cells("Date").Value = Format(dt, "dd-MMM-yyyy")
                DG.Rows(DG.Rows.Count - 1).Cells("Particulars").Value = "Opening Balance"
                DG.Rows(DG.Rows.Count - 1).Cells("Credit").Value = Format(OpenCredit - OpenDebit, "#.00")
            ElseIf OpenCredit = OpenDebit Then
                DG.Rows(DG.Rows.Count - 1).Cells("Date").Value = Format(dt, "dd-MMM-yyyy")
                DG.Rows(DG.Rows.Count - 1).Cells("Particulars").Value = "Opening Balance"
                DG.Rows(DG.Rows.Count - 1).Cells("Debit").Value = Format(OpenCredit - OpenDebit, "#.00")
            End If
            ' Collections dated exactly this day become debit rows prefixed "MC  ". Each row
            ' carries its party's name, joined in through PartyUniqueId.
            cmd = New OleDb.OleDbCommand("SELECT b.PartyName as Particulars, a.ColAmount as Debit FROM CMCollection a,PartyDetails b where a.PartyUniqueId=b.PartyUniqueId and a.Coldate = ?", cn)
            cmd.Parameters.Add("@dt", OleDb.OleDbType.Date).Value = dt.Date
            Dim dtrCollections As OleDb.OleDbDataReader
            dtrCollections = cmd.ExecuteReader
            ' Serial numbers restart at 1 for each day's collections and again for its expenses.
            CountS = 1
            While dtrCollections.Read
                DG.Rows.Add(1)
                DG.Rows(DG.Rows.Count - 1).Cells("S.No").Value = CountS
                DG.Rows(DG.Rows.Count - 1).Cells("Particulars").Value = "MC  " & dtrCollections("Particulars")
                DG.Rows(DG.Rows.Count - 1).Cells("Debit").Value = dtrCollections("Debit")
                CountS += 1
            End While
            ReOpenCon(cn)

            ' The day's own expenses become credit rows, with BillDet as the particulars and Amt
            ' as the amount.
            cmd = New OleDb.OleDbCommand("select BillDet,Amt from expenses where exdate= ?", cn)
            cmd.Parameters.Add("@dt", OleDb.OleDbType.Date).Value = dt.Date
            Dim dtrExpenses As OleDb.OleDbDataReader
            dtrExpenses = cmd.ExecuteReader
            CountS = 1
            While dtrExpenses.Read
                DG.Rows.Add(1)
                DG.Rows(DG.Rows.Count - 1).Cells("S.No").Value = CountS
                DG.Rows(DG.Rows.Count - 1).Cells("Particulars").Value = dtrExpenses("BillDet")
                DG.Rows(DG.Rows.Count - 1).Cells("Credit").Value = dtrExpenses("Amt")
                CountS += 1
            End While
            dtrExpenses.Close()

            ' Closing uses <= so the day's own entries are included. Continuing the example, 100
            ' collected and 50 spent on the day give a closing Debit of 350.00.
            cmd = New OleDb.OleDbCommand("select sum(Amt) as Credit  from Expenses where Exdate<= ?", cn)
            cmd.Parameters.Add("@dt", OleDb.OleDbType.Date).Value = dt.Date

            If Not IsDBNull(cmd.ExecuteScalar) Then
                OpenCredit = cmd.ExecuteScalar()
            Else
                OpenCredit = 0
            End If
            cmd = New OleDb.OleDbCommand("SELECT sum(ColAmount) as 'Debit'  FROM CMCollection where  Coldate<= ?", cn)
            cmd.Parameters.Add("@dt", OleDb.OleDbType.Date).Value = dt.Date
            If Not IsDBNull(cmd.ExecuteScalar) Then
                OpenDebit = cmd.ExecuteScalar
            Else
                OpenDebit = 0
            End If
            DG.Rows.Add(1)
            If OpenDebit > OpenCredit Then
                DG.Rows(DG.Rows.Count - 1).Cells("Particulars").Value = "Closing Balance"
                DG.Rows(DG.Rows.Count - 1).Cells("Debit").Value = Format(OpenDebit - OpenCredit, "#.00")
            ElseIf OpenCredit > OpenDebit Then
                DG.Rows(DG.Rows.Count - 1).Cells("Particulars").Value = "Closing Balance"
                DG.Rows(DG.Rows.Count - 1).Cells("Credit").Value = Format(OpenCredit - OpenDebit, "#.00")
            ElseIf OpenCredit = OpenDebit Then
                DG.Rows(DG.Rows.Count - 1).Cells("Particulars").Value = "Closing Balance"
                DG.Rows(DG.Rows.Count - 1).Cells("Debit").Value = Format(OpenCredit - OpenDebit, "#.00")
            End If
            dt = DateAdd(DateInterval.Day, 1, dt)
        Next
        ' The totals cover every day in the range, because the grid keeps all days' rows.
        ClosingCredit = 0 : ClosingDebit = 0
        DG.Columns("Debit").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG.Columns("Credit").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG.Columns("Particulars").Width = 300
        DG.Columns("S.No").Width = 50
        Dim row As DataGridViewRow
        For Each row In DG.Rows
            ' Opening and closing rows are skipped so balances are not counted as income or
            ' expenses. Val reads each Debit or Credit cell as a number.
            If DG.Rows(row.Index).Cells("Particulars").Value <> "Opening Balance" And DG.Rows(row.Index).Cells("Particulars").Value <> "Closing Balance" Then
                ClosingDebit += Val(DG.Rows(row.Index).Cells("Debit").Value)
            End If
            If DG.Rows(row.Index).Cells("Particulars").Value <> "Opening Balance" And DG.Rows(row.Index).Cells("Particulars").Value <> "Closing Balance" Then
                ClosingCredit += Val(DG.Rows(row.Index).Cells("Credit").Value)
            End If

        Next row
        ' The Debit total is shown as income and the Credit total as expenses.
        txtIncome.Text = ClosingDebit
        txtExpenses.Text = ClosingCredit
    End Sub

End Class
