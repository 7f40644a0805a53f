Imports System.Data.OleDb

''' <summary>
''' Lets the user pick an area and lists the parties in that area that have collection records in
''' the month and year chosen in DTPFrom.
''' </summary>
Public Class CustomerwiseMonthlyCollectionReport
    Private Sub CustomerwiseMonthlyCollectionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared connection is closed first because OleDb will not accept a new
        ' ConnectionString while the connection is open.
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()
        cmd = New OleDbCommand("select * from AreaDetails", cn)
        Dim rsAreaD As OleDbDataReader = cmd.ExecuteReader
        Dim dt As New DataTable
        dt.Load(rsAreaD)
        cmbArea.DataSource = dt
        cmbArea.ValueMember = "AreaCode"
        ' AreaCode, not the displayed name, becomes SelectedValue, which DispParty binds as the
        ' areano parameter.
        cmbArea.DisplayMember = "AreaName"
    End Sub
    Private Sub DispParty()

        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()
        ' The join has no DISTINCT, so a party appears once for each CMCollection row it has in
        ' that month. OleDb binds the ? markers by position, so the year parameter must be added
        ' before areano.
        cmd = New OleDbCommand("SELECT a.[PartyUniqueId] as UID, [PartyId], [PartyName] from PartyDetails a, CMCollection b where Month(ColDate) = " & Month(DTPFrom.Value) & " and Year(ColDate)=? and a.PartyUniqueId=b.PartyUniqueId and areano=? order by PartyId,a.PartyUniqueId", cn)
        cmd.Parameters.AddWithValue("@year", Year(DTPFrom.Value))
        cmd.Parameters.AddWithValue("@areano", cmbArea.SelectedValue)
        Dim rdr As OleDbDataReader = cmd.ExecuteReader()
        Dim dt As New DataTable
        dt.Load(rdr)
        DG.DataSource = dt
        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub
    ''' <summary>
    ''' The grid refreshes only when the user commits an area choice, so changing DTPFrom alone does
    ''' not reload it.
    ''' </summary>
    Private Sub cmbArea_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbArea.SelectionChangeCommitted
        DispParty()
    End Sub
End Class
