Imports System.Data.OleDb
Public Class Customer_Details_Report
    ''' <summary>
    ''' Kept as fields so IsTicked can find each grid's tick column by its index.
    ''' </summary>
    Private chkArea As DataGridViewCheckBoxColumn
    Private chkStatus As DataGridViewCheckBoxColumn

    Private Sub Customer_Details_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReOpenCon(cn)
        cmd = New OleDbCommand("select AreaCode,AreaName from AreaDetails order by AreaCode", cn)
        Dim rs As OleDbDataReader = cmd.ExecuteReader
        DGArea.Columns.Add("AreaCode", "AreaCode")
        chkArea = New DataGridViewCheckBoxColumn
        chkArea.HeaderText = "Select"
        DGArea.Columns.Add(chkArea)
        DGArea.Columns.Add("AreaName", "AreaName")
        ' AreaCode stays hidden but is the key that IsTicked compares with each customer's AreaNo.
        DGArea.Columns("AreaCode").Visible = False
        While rs.Read
            ' Adds one blank row and fills the last one, so its tick cell starts empty and counts
            ' as not ticked.
            DGArea.Rows.Add(1)
            DGArea.Item("AreaCode", DGArea.Rows.Count - 1).Value = rs("AreaCode")
            DGArea.Item("AreaName", DGArea.Rows.Count - 1).Value = rs("AreaName")
        End While
        DGArea.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' The connection statuses that tblCabCon holds, each with its own tick.
        chkStatus = New DataGridViewCheckBoxColumn
        chkStatus.HeaderText = "Select"
        DGStatus.Columns.Add(chkStatus)
        DGStatus.Columns.Add("Status", "Status")
        DGStatus.Columns("Status").ReadOnly = True
        ' IsTicked matches these texts against ConType, so a customer is kept only if its ConType
        ' equals one of them.
        DGStatus.Rows.Add(False, "New")
        DGStatus.Rows.Add(False, "Reconnect")
        DGStatus.Rows.Add(False, "DisConnected")
        DGStatus.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        With cmd
            .Connection = cn
            .CommandText = "exec PreparePartyList"
        End With
    End Sub
    ''' <summary>
    ''' Runs the saved query PreparePartyList and keeps the customers whose area and status are
    ''' both ticked. A customer with no connection yet has no status, and is not kept.
    ''' </summary>
    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        ReOpenCon(cn)
        cmd = New OleDbCommand("exec PreparePartyList", cn)
        Dim dt As New DataTable
        ' Loads the whole result first, so the area and status filters are applied in memory.
        dt.Load(cmd.ExecuteReader)
        ' Select() gives a separate array, so rows can be deleted while the loop runs.
        For Each r As DataRow In dt.Select()
            ' Both tests always run because And does not short-circuit; for example, a row with
            ' AreaNo 3 ticked but ConType "New" unticked is deleted.
            If Not (IsTicked(DGArea, chkArea, "AreaCode", r("AreaNo")) And IsTicked(DGStatus, chkStatus, "Status", "" & r("ConType"))) Then r.Delete()
        Next
        ' Turns the rows marked deleted into actual removals before the table is bound.
        dt.AcceptChanges()
        DGCust.DataSource = dt
    End Sub

    Private Function IsTicked(ByVal DGV As DataGridView, ByVal chk As DataGridViewCheckBoxColumn, ByVal Col As String, ByVal Value As Object) As Boolean
        For Each row As DataGridViewRow In DGV.Rows
            ' Returns on the first ticked row with an equal value, so an empty grid or no ticks
            ' gives False.
            If row.Cells(chk.Index).Value = True AndAlso row.Cells(Col).Value = Value Then Return True
        Next
        Return False
    End Function

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub
End Class
