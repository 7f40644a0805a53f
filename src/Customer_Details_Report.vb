Imports System.Data.OleDb
Public Class Customer_Details_Report
    Private chkArea As DataGridViewCheckBoxColumn
    Private chkStatus As DataGridViewCheckBoxColumn

    Private Sub PartyDetailedCollectionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReOpenCon(cn)
        cmd = New OleDbCommand("select AreaCode,AreaName from AreaDetails order by AreaCode", cn)
        Dim rs As OleDbDataReader = cmd.ExecuteReader
        DGArea.Columns.Add("AreaCode", "AreaCode")
        chkArea = New DataGridViewCheckBoxColumn
        chkArea.HeaderText = "Select"
        DGArea.Columns.Add(chkArea)
        DGArea.Columns.Add("AreaName", "AreaName")
        ' The code column stays hidden but keeps each row's area key, read back by column name.
        DGArea.Columns("AreaCode").Visible = False
        While rs.Read
            ' AllowUserToAddRows is False, so the grid has no blank new row and Rows.Count - 1 is
            ' always the row just added.
            DGArea.Rows.Add(1)
            DGArea.Item("AreaCode", DGArea.Rows.Count - 1).Value = rs("AreaCode")
            DGArea.Item("AreaName", DGArea.Rows.Count - 1).Value = rs("AreaName")
        End While
        DGArea.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        With cmd
            .Connection = cn
            .CommandText = "exec PreparePartyList"
        End With
    End Sub
    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub
End Class
