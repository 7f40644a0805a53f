' Summarises how many customers pay each monthly charge in PartyDetails and lets the user move
' every customer on one charge to a new one. Clicking a grid row copies its charge into the
' current-amount box, and the update button rewrites the matching rows and then reloads the
' summary. Both routines reuse the shared cn and cmd, closing and reopening cn with constr before
' each use.
Imports System.Data.OleDb

Public Class SubsUpdate
    Private Sub SubsUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowSubsAbstract()
    End Sub

    Private Sub ShowSubsAbstract()
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = constr
        cn.Open()
        ' Gives one row per distinct charge, highest first: three parties at 300 and one at 250
        ' give (3, 300), then (1, 250).
        cmd = New OleDbCommand("SELECT count([PartyUniqueID]) as 'No of Customers' ,[MonthlyCharges] FROM [PartyDetails] group by [MonthlyCharges] order by [MonthlyCharges] desc", cn)

        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim DT As New DataTable
        DT.Load(dr)
        DG.DataSource = DT
        DG.Columns("No of Customers").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG.Columns("MonthlyCharges").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim a, b As Double
        If Not IsNumeric(txtCurrentAmount.Text) Or Not IsNumeric(txtNewAmount.Text) Then
            MsgBox("Enter the current and the new amount", MsgBoxStyle.Critical)
            Exit Sub
        End If
        a = txtCurrentAmount.Text
        b = txtNewAmount.Text
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = constr
        cn.Open()
        ' OleDb binds ? placeholders by position, so the new amount must be added before the
        ' current one.
        cmd = New OleDbCommand("Update PartyDetails set MonthlyCharges= ? where MonthlyCharges= ?", cn)
        cmd.Parameters.AddWithValue("?", b)
        cmd.Parameters.AddWithValue("?", a)
        MsgBox(cmd.ExecuteNonQuery & " Subscribtions Updated", MsgBoxStyle.Information)
        ShowSubsAbstract()
    End Sub

    Private Sub DG_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        ' Header clicks report row -1, which has no charge to copy.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        txtCurrentAmount.Text = DG.Item("MonthlyCharges", e.RowIndex).Value
    End Sub

    Private Sub DG_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub
End Class
