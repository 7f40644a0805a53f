Imports System.Data.OleDb
Public Class PartyDetailedCollectionReport
    ''' <summary>
    ''' The tick-box column is added without a name, so cmdShow_Click finds its cells through this
    ''' field's Index.
    ''' </summary>
    Private chkArea As DataGridViewCheckBoxColumn

    Private Sub PartyDetailedCollectionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReOpenCon(cn)
        cmd = New OleDbCommand("select AreaCode,AreaName from AreaDetails order by AreaCode", cn)
        Dim rs As OleDbDataReader = cmd.ExecuteReader
        ' Columns go in the order AreaCode, Select, AreaName, matching the three values given to
        ' Rows.Add.
        DGArea.Columns.Add("AreaCode", "AreaCode")
        chkArea = New DataGridViewCheckBoxColumn
        chkArea.HeaderText = "Select"
        DGArea.Columns.Add(chkArea)
        DGArea.Columns.Add("AreaName", "AreaName")
        ' AreaCode stays hidden as the query key; AreaName is read-only, so only the tick box can
        ' be changed.
        DGArea.Columns("AreaCode").Visible = False
        DGArea.Columns("AreaName").ReadOnly = True
        While rs.Read
            ' Every area starts unticked, so Show lists nothing until an area is chosen.
            DGArea.Rows.Add(rs("AreaCode"), False, rs("AreaName"))
        End While
        DGArea.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

    ''' <summary>
    ''' Each ticked area's collections of the period are loaded into the one table, area by area.
    ''' </summary>
    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        Dim dt As New DataTable
        ReOpenCon(cn)
        For Each row As DataGridViewRow In DGArea.Rows
            If row.Cells(chkArea.Index).Value = True Then
                ' mid(a.SubsMonth,4,11) keeps up to 11 characters of SubsMonth, starting from its
                ' fourth.
                cmd = New OleDbCommand("select a.PartyUniqueId as UID,b.PartyId,b.PartyName,c.AreaName,a.ColDate,a.ColAmount,mid(a.SubsMonth,4,11) as SubMonth from CMCollection a,PartyDetails b,AreaDetails c where a.PartyUniqueId=b.PartyUniqueId and b.AreaNo=c.AreaCode and b.AreaNo=? and a.ColDate>=? and a.ColDate<=? order by b.PartyId,a.ColDate", cn)
                cmd.Parameters.AddWithValue("@AreaNo", row.Cells("AreaCode").Value)
                cmd.Parameters.Add("@From", OleDbType.Date).Value = DTPFrom.Value.Date
                cmd.Parameters.Add("@To", OleDbType.Date).Value = DTPTo.Value.Date
                ' Each Load appends to the same table; the first one sets the columns. Rows then
                ' come area by area in grid order, each area sorted by party number and date.
                dt.Load(cmd.ExecuteReader)
            End If
        Next
        ' With no area ticked, the table has no columns and the grid shows nothing.
        DG.DataSource = dt
    End Sub
End Class
