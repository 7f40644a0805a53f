' Lets a user look up a customer by number, see their balance and delete single monthly
' subscription entries. Pressing Enter in the party number box reads the customer from
' PartyDetails, and ShowAddedSubsInfo then fills the grid with that customer's CMonSubs rows,
' newest month first. The delete button removes the selected grid row by its PartyUniqueId and
' ColMonth, then reloads the grid. Every query goes through the shared connection cn and command
' cmd.
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Public Class EditSubscriptionsfrm
    Inherits System.Windows.Forms.Form
    '************************************************
    '----------Private Event Handlers---------------
    '************************************************
    Private Sub txtPartyNo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPartyNo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Enter Then
            ' Val gives 0 for empty or non-numeric text, so such input skips the lookup.
            If Val(txtPartyNo.Text) > 0 Then
                Dim CustInfoQuery, CustInfoQuery1 As String
                ' Balance is OpeningBalance plus all billed subscriptions minus all collections.
                CustInfoQuery = "select a.PartyUniqueId,a.AreaNo,a.PartyId,a.PartyName,a.OpeningBalance+" & _
                                "(select IIf(Count(*)=0,0,Sum(Subscription)) from CMonSubs "
                ' IIf(Count(*)=0,0,Sum(...)) yields 0 rather than Null when no rows exist. For
                ' example, an opening balance of 500 with 300 in subscriptions and no collections
                ' gives 800.
                CustInfoQuery1 = " where PartyUniqueid=a.partyUniqueId)-(select IIf(Count(*)=0,0,Sum(ColAmount)) from CMCollection where PartyUniqueid=a.partyUniqueId) as Balance"
                CustInfoQuery = CustInfoQuery & CustInfoQuery1 & " from PartyDetails a where a.PartyUniqueId=?"

                ReOpenCon(cn)

                cmd = New OleDbCommand(CustInfoQuery, cn)
                ' OleDb binds ? placeholders by position, so parameters must be added in query
                ' order.
                cmd.Parameters.AddWithValue("?", Val(txtPartyNo.Text))
                Dim rr As OleDbDataReader = cmd.ExecuteReader()

                '-- When the customer is found the name and balance will be shown

                If rr.Read() Then
                    txtPartyName.Text = rr("PartyName")
                    txtBalance.Text = rr("Balance").ToString
                    '-----Now Show the currently added subscriptions
                    ShowAddedSubsInfo()


                Else

                    MsgBox("No Such Customer Found", MsgBoxStyle.Information)
                End If


            End If
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub ShowAddedSubsInfo()
        ' Closing cn before reopening it with constr also frees it from the reader still open in
        ' the KeyPress handler, which would otherwise block this second command.
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

        cn.ConnectionString = constr
        cn.Open()


        ' CMonth joins the month number and year with " - " for display. The raw ColMonth is kept
        ' as the exact key for deletes.
        cmd = New OleDbCommand("select PartyUniqueId,ColMonth,month(ColMonth) & ' - '& year(ColMonth) as CMonth, Subscription from CMonSubs " & _
                               " where PartyUniqueId=? order by  ColMonth desc", cn)
        cmd.Parameters.AddWithValue("?", Val(txtPartyNo.Text))

        Dim r As OleDbDataReader = cmd.ExecuteReader()
        Dim showTable As New DataTable()
        showTable.Load(r)
        DG.DataSource = showTable
        ' The hidden columns still hold the values that cmdRemoveSubs_Click reads to build its
        ' delete.
        DG.Columns("PartyUniqueId").Visible = False
        DG.Columns("ColMonth").Visible = False
        DG.Columns("Subscription").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

    End Sub

 
    Private Sub cmdRemoveSubs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveSubs.Click
        Try
            Dim choice As MsgBoxResult
            ' If the grid has no current row, this line throws, and the Catch block shows the
            ' message.
            choice = MsgBox("Sure to delete," & txtPartyName.Text & "'s " & DG.Item("CMonth", DG.CurrentRow.Index).Value & " Month Subs?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If choice = MsgBoxResult.Yes Then
                Dim iRow As Integer

                ReOpenCon(cn)

                cmd = New OleDbCommand("delete from CMonSubs where PartyUniqueId=? and ColMonth=?", cn)
                cmd.Parameters.AddWithValue("?", DG.Item("PartyUniqueId", DG.CurrentRow.Index).Value)
                cmd.Parameters.AddWithValue("?", DG.Item("ColMonth", DG.CurrentRow.Index).Value)
                ' ExecuteNonQuery returns how many rows matched the party and month.
                iRow = cmd.ExecuteNonQuery()

                MsgBox(iRow & " Row Deleted", MsgBoxStyle.Information)
                ' Reloads the grid so the deleted month disappears.
                ShowAddedSubsInfo()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

   
    Private Sub EditSubscriptionsfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
