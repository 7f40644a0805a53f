Imports System.Data.OleDb
Public Class CollectionReports

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        Dim Total As Double
        ReOpenCon(cn)
        ' Both date bounds are inclusive and use only the date part of each picker. Choosing the
        ' same day for From and To therefore lists that day's collections, in date order and then
        ' by collection id.
        cmd = New OleDbCommand("select a.ColDate,a.PartyUniqueId as UID,b.PartyId,b.PartyName,c.AreaName,a.ColAmount from CMCollection a,PartyDetails b,AreaDetails c where a.PartyUniqueId=b.PartyUniqueId and b.AreaNo=c.AreaCode and a.ColDate>=? and a.ColDate<=? order by a.ColDate,a.CollId", cn)
        cmd.Parameters.Add("@From", OleDbType.Date).Value = DTPFrom.Value.Date
        cmd.Parameters.Add("@To", OleDbType.Date).Value = DTPTo.Value.Date
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim dt As New DataTable
        dt.Load(dr)
        DG.DataSource = dt
        DG.Columns("ColAmount").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Total starts at zero, so a range with no collections shows 0 in txtTotal.
        For Each row As DataRow In dt.Rows
            ' ColAmount comes back as an Object and is added to the Double. For example, amounts
            ' 150 and 200.5 give 350.5.
            Total += row("ColAmount")
        Next
        txtTotal.Text = Total
    End Sub
End Class
