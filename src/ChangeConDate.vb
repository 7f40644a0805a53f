Imports System.Data.OleDb
Public Class ChangeConDate

    ''' <summary>
    ''' Writes the picked date into the selected connection's record, then refreshes the customer's
    ''' connection history and closes.
    ''' </summary>
    Private Sub cmdConDis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConDis.Click
        With cmd
            .Connection = cn
            .Parameters.Clear()
            ' OleDb binds the ? placeholders by position, so the two parameters must be added in
            ' this order; their names are not used for matching.
            .CommandText = "UPDATE tblcabcon  set ConDate=?  where Connectionid=?"
            .Parameters.AddWithValue("@ConDate", Format(DTPCON.Value, "dd-MMM-yyyy"))
            ' Requires a current row in the CustomerDetails grid; its ConnectionId picks the
            ' record to update.
            .Parameters.AddWithValue("@ConnectionId", CustomerDetails.DGCon.Item("ConnectionId", CustomerDetails.DGCon.CurrentRow.Index).Value)
            Try
                .ExecuteNonQuery()
            Finally
                .Parameters.Clear()
            End Try
        End With
        CustomerDetails.ShowConHist(CustomerDetails.CurPartyUniqueId)
        Me.Close()
    End Sub


    Private Sub ChangeConDate_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs each time the dialog is shown, so returning to this window keeps the picked date.
        DTPCON.Value = PassedDate
    End Sub

    Private Sub ChangeConDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
