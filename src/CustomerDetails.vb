Imports System.Data.OleDb
Public Class CustomerDetails
    ''' <summary>
    ''' PartyUniqueId of the customer shown; ChangeConDate refreshes its history with it.
    ''' </summary>
    Public CurPartyUniqueId As Double
    ''' <summary>
    ''' IsNew decides whether cmdSave_Click inserts or updates. cmdNew_Click sets it; DisplayRec and
    ''' each save clear it.
    ''' </summary>
    Private IsNew As Boolean

    Private Sub CustomerDetails_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ReOpenCon(cn)
        cmd = New OleDbCommand("select * from AreaDetails", cn)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        Dim dt As DataTable = New DataTable
        dt.Load(dr)
        ' ValueMember is set after the area table is bound. From then on, SelectedValue gives the
        ' AreaCode of the area shown, which DispParty filters on.
        cmbArea.DataSource = dt
        cmbArea.ValueMember = "AreaCode"
        cmbArea.DisplayMember = "AreaName"
        ' Runs after cmbArea is filled, so the grid opens with the customers of the first area
        ' listed.
        DispParty()
    End Sub

    ''' <summary>
    ''' Refills the customer grid for the area in cmbArea. It is called on load, on a user's area
    ''' choice and after each save.
    ''' </summary>
    Private Sub DispParty()
        ReOpenCon(cn)
        ' The alias UID is the column name that DG_CellClick reads the key from.
        cmd = New OleDbCommand("SELECT [PartyUniqueId] as UID, [PartyId], [PartyName], [MonthlyCharges] from PartyDetails where AreaNo=? order by PartyId,PartyUniqueId", cn)
        cmd.Parameters.AddWithValue("@AreaNo", cmbArea.SelectedValue)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        Dim dt As DataTable = New DataTable
        dt.Load(dr)
        DG.DataSource = dt
    End Sub

    ''' <summary>
    ''' Loads one customer into the text boxes and makes it the current customer for saves and
    ''' connection rows. It then shows that customer's history.
    ''' </summary>
    Private Sub DisplayRec(ByVal PartyUniqueId As Double)
        ReOpenCon(cn)
        cmd = New OleDbCommand("select * from PartyDetails where PartyUniqueId=?", cn)
        cmd.Parameters.AddWithValue("@PartyUniqueId", PartyUniqueId)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        ' Only the first row read is used; PartyUniqueId is the key taken from the clicked grid
        ' row.
        dr.Read()
        CurPartyUniqueId = PartyUniqueId
        IsNew = False
        txtUniqueId.Text = dr("PartyUniqueId")
        ' The "" prefix turns a null column into an empty box rather than failing the assignment.
        txtPartyNo.Text = "" & dr("PartyId")
        txtPartyName.Text = "" & dr("PartyName")
        txtMonthlyCharges.Text = "" & dr("MonthlyCharges")
        txtDepositCollected.Text = "" & dr("DepositCollected")
        txtOpeningBalance.Text = "" & dr("OpeningBalance")
        cmdSave.Enabled = True
        ShowConHist(PartyUniqueId)
    End Sub

    ''' <summary>
    ''' Shows the customer's connection history in DGCon, oldest entry first.
    ''' </summary>
    Public Sub ShowConHist(ByVal PartyUniqueId As Double)
        ReOpenCon(cn)
        cmd = New OleDbCommand("select ConnectionId, ConDate, ConType from tblCabCon where PartyUniqueId=? order by ConnectionId", cn)
        cmd.Parameters.AddWithValue("@PartyUniqueId", PartyUniqueId)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        Dim dt As DataTable = New DataTable
        dt.Load(dr)
        DGCon.DataSource = dt
        ' ConnectionId only sets the row order and stays out of view.
        DGCon.Columns("ConnectionId").Visible = False
    End Sub

    ''' <summary>
    ''' Adds a connection history row of the given type on the date picked.
    ''' </summary>
    Private Sub AddConnection(ByVal ConType As String)
        ReOpenCon(cn)
        cmd = New OleDbCommand("INSERT INTO tblCabCon (PartyUniqueId,ConDate,ConType) values (?,?,?)", cn)
        cmd.Parameters.AddWithValue("@PartyUniqueId", CurPartyUniqueId)
        ' Only the date part is stored, so the time held by the picker never reaches tblCabCon.
        cmd.Parameters.AddWithValue("@ConDate", DTPConDate.Value.Date)
        cmd.Parameters.AddWithValue("@ConType", ConType)
        cmd.ExecuteNonQuery()
        ' The history grid is refilled from the table, so the new row appears as soon as it is
        ' inserted.
        ShowConHist(CurPartyUniqueId)
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' After this the next save inserts a new customer instead of updating the one last shown.
        Cleartxt(Me)
        IsNew = True
        cmdSave.Enabled = True
        txtPartyNo.Focus()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ReOpenCon(cn)
        If IsNew Then
            ' The new id is one more than the highest stored id; an empty table starts at 1.
            cmd = New OleDbCommand("select max(PartyUniqueId) from PartyDetails", cn)
            ' An empty table gives DBNull for max. Otherwise the query runs again and one is
            ' added: a highest id of 41 gives 42.
            If IsDBNull(cmd.ExecuteScalar) Then
                CurPartyUniqueId = 1
            Else
                CurPartyUniqueId = cmd.ExecuteScalar + 1
            End If
            cmd = New OleDbCommand("INSERT INTO PartyDetails (PartyId,AreaNo,PartyName,MonthlyCharges,DepositCollected,OpeningBalance,PartyUniqueId) values (?,?,?,?,?,?,?)", cn)
        Else
            cmd = New OleDbCommand("update PartyDetails set PartyId=?,AreaNo=?,PartyName=?,MonthlyCharges=?,DepositCollected=?,OpeningBalance=? where PartyUniqueId=?", cn)
        End If
        ' Both statements take the values in the same order, the key last.
        With cmd.Parameters
            ' Val reads only the leading number, so "12a" saves as 12 and "abc" or an empty box as
            ' 0.
            .AddWithValue("PartyId", Val(txtPartyNo.Text))
            .AddWithValue("AreaNo", cmbArea.SelectedValue)
            .AddWithValue("PartyName", txtPartyName.Text)
            .AddWithValue("MonthlyCharges", Val(txtMonthlyCharges.Text))
            .AddWithValue("DepositCollected", Val(txtDepositCollected.Text))
            .AddWithValue("OpeningBalance", Val(txtOpeningBalance.Text))
            .AddWithValue("PartyUniqueId", CurPartyUniqueId)
        End With
        cmd.ExecuteNonQuery()
        ' A new customer starts with its "New" connection, from which New Months charges it.
        If IsNew Then AddConnection("New")
        IsNew = False
        ' After an insert, the box shows the id just assigned, and later saves update that row.
        txtUniqueId.Text = CurPartyUniqueId
        MsgBox("Customer Details Saved", MsgBoxStyle.Information)
        ' The grid is refilled so a new or changed customer shows in its area's list.
        DispParty()
    End Sub

    Private Sub cmdDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisconnect.Click
        ' Disconnect and reconnect write rows for CurPartyUniqueId, the customer last loaded or
        ' saved, on the date in DTPConDate.
        AddConnection("DisConnected")
    End Sub

    Private Sub cmdReconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReconnect.Click
        AddConnection("Reconnect")
    End Sub

    Private Sub cmdChangeDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeDate.Click
        ' ChangeConDate updates the current row of DGCon.
        PassedDate = DGCon.Item("ConDate", DGCon.CurrentRow.Index).Value
        ChangeConDate.ShowDialog()
    End Sub

    Private Sub cmbArea_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbArea.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only on a user's choice, not when the area list is bound
        ' during load.
        DispParty()
    End Sub

    Private Sub DG_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        ' Header clicks report RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        ' UID is the aliased PartyUniqueId of the clicked customer row.
        DisplayRec(DG.Item("UID", e.RowIndex).Value)
    End Sub
End Class
