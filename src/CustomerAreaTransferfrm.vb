' Moves one customer from one area to another. Load fills two area lists from AreaDetails.
' Committing a source area lists its customers in DG, and clicking a row loads that customer into
' the text boxes through DisplayRec. Save changes the customer's Areano, then reloads the grid and
' clears the boxes. All database steps share the cn connection and the cmd command.
Imports System.Data.OleDb
Public Class CustomerAreaTransferfrm


    Private Sub cmbSourceArea_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbSourceArea.SelectedIndexChanged

    End Sub
    Private Sub DispParty()

        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()
        ' The UID alias names the grid column that DG_CellClick reads back. Rows are ordered by
        ' PartyId and then by the unique id, so repeated PartyIds stay in a fixed order.
        cmd = New OleDbCommand("SELECT [PartyUniqueId] as UID, [PartyId], [PartyName] from partydetails where areano=" & cmbSourceArea.SelectedValue & " order by PartyId,PartyUniqueId", cn)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        Dim dt As DataTable = New DataTable
        dt.Load(dr)
        DG.DataSource = dt
        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

    Private Sub CustomerAreaTransferfrm_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter moves focus like Tab, and the key is then swallowed.
        If KeyAscii = Keys.Enter Then
            KeyAscii = 0
            SendKeys.Send("{tab}")
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Opens a fresh connection, reads the single PartyDetails row for the clicked unique id and
    ''' copies its non-null fields into the boxes. Each box is cleared first, so a null field shows
    ''' blank instead of the previous customer's value.
    ''' </summary>
    Private Sub DisplayRec(ByVal PartyUniqueId As Double)
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()
        cmd = New OleDbCommand("select * from PartyDetails where PartyUniqueId=" & PartyUniqueId, cn)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        dr.Read()
        txtPartyNo.Clear()
        txtPartyName.Clear()
        txtMonthlyCharges.Clear()
        txtDepositCollected.Clear()


        If Not IsDBNull(dr("PartyID")) Then txtPartyNo.Text = dr("PartyID")
        ' This overwrites the PartyID set just above, so when both are present txtPartyNo ends up
        ' holding the unique id. For PartyID 12 and PartyUniqueID 345, the box shows 345, which
        ' cmdSave_Click then uses.
        If Not IsDBNull(dr("PartyUniqueID")) Then txtPartyNo.Text = dr("PartyUniqueID")
        If Not IsDBNull(dr("PartyName")) Then txtPartyName.Text = dr("PartyName")
        If Not IsDBNull(dr("MonthlyCharges")) Then txtMonthlyCharges.Text = dr("MonthlyCharges")
        If Not IsDBNull(dr("DepositCollected")) Then txtDepositCollected.Text = dr("DepositCollected")
        dr.Close()

        txtPartyName.Focus()
        txtPartyName.SelectAll()
    End Sub
    ''' <summary>
    ''' Each combo gets its own DataTable so they do not share one binding position; picking a row
    ''' in one list does not move the other.
    ''' </summary>
    Private Sub CustomerAreaTransferfrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ReOpenCon(cn)
        cmd = New OleDbCommand("select * from AreaDetails", cn)
        Dim dr As OleDbDataReader
        dr = cmd.ExecuteReader
        Dim dtt As DataTable = New DataTable
        dtt.Load(dr)
        cmbSourceArea.DataSource = dtt
        cmbSourceArea.ValueMember = "AreaCode"
        cmbSourceArea.DisplayMember = "AreaName"

        cmd = New OleDbCommand("select * from AreaDetails", cn)
        Dim dn As OleDbDataReader
        dn = cmd.ExecuteReader
        Dim dt As DataTable = New DataTable
        dt.Load(dn)
        cmbNewArea.DataSource = dt
        cmbNewArea.ValueMember = "AreaCode"
        cmbNewArea.DisplayMember = "AreaName"
    End Sub

    ''' <summary>
    ''' Enter in the name box jumps to monthly charges with all its text selected, ready to be typed
    ''' over.
    ''' </summary>
    Private Sub txtPartyName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPartyName.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtMonthlyCharges.Focus()
            txtMonthlyCharges.SelectionStart = 0
            txtMonthlyCharges.SelectionLength = Len(txtMonthlyCharges.Text)
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ReOpenCon(cn)
        With cmd
            .Connection = cn
            ' Matching on the old Areano as well as the id means only a customer still in the
            ' source area moves. With source 3, new 5 and id 345, row 345 moves from area 3 to 5;
            ' if that row is no longer in area 3, no row matches.
            .CommandText = "update PartyDetails set Areano=? where Areano=? and PartyUniqueId=?"
            .Parameters.Clear()
            .Parameters.AddWithValue("@NewArea", cmbNewArea.SelectedValue)
            .Parameters.AddWithValue("@SourceArea", cmbSourceArea.SelectedValue)
            ' txtPartyNo holds PartyUniqueId here. It is empty before a row is clicked and after a
            ' save; Val gives 0 then, which matches no customer.
            .Parameters.AddWithValue("@PartyUniqueId", Val(txtPartyNo.Text))
            Dim moved As Integer = .ExecuteNonQuery()
            .Parameters.Clear()
            If moved = 0 Then
                MsgBox("Select a customer of the source area", MsgBoxStyle.Critical)
                Exit Sub
            End If
        End With

        MsgBox("Customer Transfer Complted", MsgBoxStyle.Information)
        ' Reloading the grid removes the moved customer from the source list. Clearing txtPartyNo
        ' means a second Save without a new click matches nothing.
        DispParty()
        txtDepositCollected.Text = ""
        txtPartyNo.Text = ""
        txtMonthlyCharges.Text = ""
        txtPartyName.Text = ""

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user choice, not while Load binds the list, so the
    ''' grid fills only after the user picks an area.
    ''' </summary>
    Private Sub cmbSourceArea_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSourceArea.SelectionChangeCommitted
        DispParty()
    End Sub

    Private Sub cmbNewArea_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNewArea.SelectionChangeCommitted
        cmdSave.Enabled = True
    End Sub

    Private Sub DG_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick

        ' A click on the column header gives row index -1, which has no customer to load.
        If e.RowIndex < 0 Then Exit Sub
        DisplayRec(DG.Item("UID", e.RowIndex).Value)


    End Sub

    Private Sub DG_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub
End Class
