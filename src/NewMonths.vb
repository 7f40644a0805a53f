' A form for monthly subscription billing. It lists the months already billed in CMonSubs and adds
' a month by inserting one row per PartyDetails record, with the charge prorated by ComputeSubs.
' It can also delete a month's rows. A month is picked in DTPCollMonth or by clicking a grid row.
' Every action reloads the grid through ShowMC. ComputeSubs overwrites cmd, so the insert loop
' keeps its own cmdT.
Option Strict Off

Imports System.Data
Imports System.Data.OleDb

Friend Class NewMonths
	Inherits System.Windows.Forms.Form
    Dim IsNew As Boolean
    Dim mg As String
	Private Sub NewMonths_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        CurDate = Now
        ShowMC()

    End Sub
    Private Sub ShowMC()
        ' DMON keeps the raw date for sorting and is hidden. DCMON is the formatted month-year
        ' text that is shown and read back on a cell click.
        cmd = New OleDbCommand("select distinct(ColMonth) AS DMON, Format([ColMonth],'MM-YYYY') AS DCMON from CMonSubs order by ColMonth desc", cn)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim dt As New System.Data.DataTable
        dt.Load(dr)
        DG.DataSource = dt

        DG.Columns("DMON").Visible = False
        DG.Columns("DCMON").HeaderText = "Month"
        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub
    Private Sub cmdAddNewMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNewMonth.Click
        Dim CurMonth As Date
        Dim PMSubs As Double
        ReOpenCon(cn)

        ' Matches on month and year only, so any day in the picker finds an existing month.
        cmd = New OleDbCommand("Select count(colmonth) from CMonSubs where month(colmonth)=" & Month(DTPCollMonth.Value) & " and Year(ColMonth)=" & Year(DTPCollMonth.Value), cn)
        If cmd.ExecuteScalar > 0 Then
            MsgBox("This month is already added", MsgBoxStyle.Information)
            Exit Sub
        End If

        CurMonth = DTPCollMonth.Value
        ReOpenCon(cn)
        cmd = New OleDbCommand("select * from PartyDetails", cn)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim dt As New DataTable
        dt.Load(dr)
        PB.Minimum = 1
        ' Maximum is the party count because PB.Value is set to i + 1 after each insert.
        PB.Maximum = dt.Rows.Count
        Dim cmdT As OleDbCommand
        For i As Integer = 0 To dt.Rows.Count - 1
            Me.Cursor = Cursors.WaitCursor

            cmdT = New OleDbCommand("INSERT INTO CMonSubs (PartyUniqueId,ColMonth,Subscription)  values(@PartyUniqueId,@ColMonth,@Subscription)", cn)
            PMSubs = ComputeSubs(CurMonth, dt.Rows(i)("PartyUniqueId"), dt.Rows(i)("MonthlyCharges"))
            With cmdT.Parameters
                .AddWithValue("PartyUniqueId", dt.Rows(i)("PartyUniqueId"))
                ' Stores the picked date itself, not the 1st; later queries and ComputeSubs use
                ' only its month and year.
                .AddWithValue("ColMonth", Format(CurMonth, "dd-MMM-yyyy"))
                .AddWithValue("Subscription", PMSubs)
            End With
            cmdT.ExecuteNonQuery()
            PB.Value = i + 1
            Me.Refresh()
            lblStatus.Text = "Work in Progress (" & i & "/" & dt.Rows.Count & ") Please Wait"

        Next
        Me.Cursor = Cursors.Default
        lblStatus.Text = "Finished"
        ShowMC()


    End Sub

    Private Sub cmdDeleteMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteMonth.Click
        ' Removes every party's row for the picked month in one statement.
        cmd = New OleDbCommand("delete from CMonSubs where year(ColMonth)=" & Year(DTPCollMonth.Value) & " and month(colmonth)=" & Month(DTPCollMonth.Value), cn)
        cmd.ExecuteNonQuery()
        ShowMC()
    End Sub
    ''' <summary>
    ''' Counts the connected days in the month and charges that share of PMSubs. A day is connected
    ''' when the party's latest tblCabCon record on or before that day is New or Reconnect.
    ''' </summary>
    Public Function ComputeSubs(ByVal CurMonth As Date, ByVal CUID As Integer, ByVal PMSubs As Integer) As Double
        Dim EndDate As Date, SubsCol As Double, TotDays As Integer, CurDay As Date
        SubsCol = 0

        CurDay = DateSerial(Year(CurMonth), Month(CurMonth), 1)

        ' Day 0 of the next month is the last day of this one, e.g. February 2023 gives 28
        ' February and TotDays 28.
        EndDate = DateSerial(Year(CurMonth), Month(CurMonth) + 1, 0)

        TotDays = 1 + DateDiff(DateInterval.Day, CurDay, EndDate)

        cmd = New OleDbCommand("select min(ConDate) from tblCabCon where PartyUniqueid=" & CUID, cn)
        ReOpenCon(cn)
        ' If the first connection falls after the 1st, days before it are never counted. A
        ' customer with no connection yet gives Null, and no day of the month counts.
        If Not IsDBNull(cmd.ExecuteScalar) AndAlso cmd.ExecuteScalar > CurDay Then
            CurDay = cmd.ExecuteScalar
        End If
        Dim CurState As String
        Dim DiscDays As Integer = 0
        Dim ConDays As Integer = 0

        While CurDay <= EndDate
            ' The highest connectionid dated on or before the day sets its state. Access needs
            ' #MM/dd/yyyy# literals, and Replace turns culture dash separators into slashes.
            cmd = New OleDbCommand("select Top 1 ConType from tblCabCon where PartyUniqueid=" & CUID & " and ConDate<=#" & Replace(Format(CurDay, "MM/dd/yyyy"), "-", "/") & "# order by connectionid desc", cn)
            CurState = cmd.ExecuteScalar
            ' A state other than these four counts as neither connected nor disconnected.
            If CurState = "DisConnected" Then
                DiscDays = DiscDays + 1
            ElseIf CurState = " " Then
                DiscDays = DiscDays + 1
            ElseIf CurState = "New" Then
                ConDays = ConDays + 1
            ElseIf CurState = "Reconnect" Then
                ConDays = ConDays + 1
            End If
            CurDay = DateAdd(DateInterval.Day, 1, CurDay)
        End While
        If (ConDays + DiscDays) > 0 Then
            ' E.g. 300 a month, 20 connected days in a 30-day month gives 300 × 20 / 30 = 200.
            SubsCol = PMSubs * ConDays / TotDays
        End If
        Return Math.Round(SubsCol, 0)

    End Function
    Private Sub DG_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Moves the picker to the clicked month so Add or Delete acts on it.
        DTPCollMonth.Value = DG("DCMON", e.RowIndex).Value
    End Sub
    Private Sub DG_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub
End Class
