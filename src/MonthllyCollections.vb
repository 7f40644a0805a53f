''' <summary>
''' A Windows Forms screen that records and edits monthly collection payments ("MC" rows in
''' CMCollection) for a party. Typing a party number and pressing Enter looks up the party's name
''' and computed balance. It then fills the grid with that party's past collections through
''' ShowpaymentInfo. Clicking a grid row copies it into the date and amount controls and remembers
''' its CollId. Update inserts when IsNew was set by New or auto-add, and otherwise rewrites the
''' remembered row. Every handler shares the connection cn and reassigns cmd, and the Enter key
''' walks the user from party number to date, amount and Update.
''' </summary>
Friend Class MonthllyCollections

    ''' <summary>
    ''' Set once at load; Shown uses it to default the subscription month to the month before.
    ''' </summary>
    Private curdate As Date
    Private obj As Control
    Private IsNew As Boolean
    ''' <summary>
    ''' CollId of the grid row last clicked; the update path uses it as its WHERE key, so it keeps
    ''' its old value until another row is clicked.
    ''' </summary>
    Private DisplayedCollId As Double
    Private CurPartyUniqueId As Int16
    'This event handler occurs when you click the delete button
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click

        ' Deletes the grid's current row, then refreshes the grid and disables Update and Delete
        ' until another row is clicked.
        With cmd
            .Connection = cn
            .CommandText = "delete from CMCollection where Collid=@CollId"
            .Parameters.Clear()
            .Parameters.AddWithValue("CollId", DG.Item("CollId", DG.CurrentRow.Index).Value)
            .ExecuteNonQuery()
        End With
        'show the updated record to the user
        ShowpaymentInfo()
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
    End Sub
    Private Sub MonthllyCollections_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' This runs when the form is first shown, after load, so later activations keep the month
        ' the user picked.
        DTPSubsMonth.Value = DateAdd(DateInterval.Month, -1, curdate)
    End Sub

    Private Sub MonthllyCollections_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter is turned into a Tab keystroke; KeyAscii 0 becomes Chr(0) and Handled is set, so
        ' the Enter character itself is swallowed.
        If KeyAscii = Keys.Enter Then
            KeyAscii = 0
            SendKeys.Send("{tab}")
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub
    ' This event occurs when new record button will click.
    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        ' Prepares a blank entry so the next Update inserts instead of updating.
        Cleartxt(Me)
        IsNew = True
        txtPartyNo.Focus()
        cmdUpdate.Enabled = True
        cmdNew.Enabled = False
    End Sub
    Public Sub Cleartxt(ByRef frm As Form)
        Dim ctr As Object

        ' Only walks the form's direct children, so text boxes inside containers are left as they
        ' are, and date pickers keep their values.
        For Each ctr In frm.Controls


            If TypeOf ctr Is TextBox Then
                ctr.Text = ""

            End If
        Next

    End Sub
    ' This event occurs when update button will click.
    Private Sub cmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click

        If IsNew Then
            IsNew = False
            ' Dates are sent as dd-MMM-yyyy strings, and Val turns amount text such as "12abc"
            ' into 12 and empty text into 0.
            cmd = New OleDb.OleDbCommand("INSERT INTO cmcollection (PartyUniqueId,ColType,ColDate,ColAmount,SubsMonth)  values(@PartyUniqueId,@ColType,@ColDate,@ColAmount,@SubsMonth)", cn)
            With cmd.Parameters

                .AddWithValue("PartyUniqueId", txtPartyNo.Text)
                .AddWithValue("ColType", "MC")
                .AddWithValue("ColDate", Format(DTPCollDate.Value, "dd-MMM-yyyy"))
                .AddWithValue("ColAmount", Val(txtCollectedAmt.Text))
                .AddWithValue("SubsMonth", Format(DTPSubsMonth.Value, "dd-MMM-yyyy"))
            End With
        Else
            cmd = New OleDb.OleDbCommand("update cmcollection set PartyUniqueId=@PartyUniqueId,ColType=@ColType,ColDate=@ColDate,ColAmount=@ColAmount,SubsMonth=@SubsMonth  Where CollId=@CollId ", cn)
            With cmd.Parameters
                .AddWithValue("PartyUniqueId", txtPartyNo.Text)
                .AddWithValue("ColType", "MC")
                .AddWithValue("ColDate", Format(DTPCollDate.Value, "dd-MMM-yyyy"))
                .AddWithValue("ColAmount", Val(txtCollectedAmt.Text))
                .AddWithValue("SubsMonth", Format(DTPSubsMonth.Value, "dd-MMM-yyyy"))
                ' OleDb binds parameters by position rather than name, so CollId must be added
                ' last to match the final placeholder in the WHERE clause.
                .AddWithValue("CollId", DisplayedCollId)
            End With
        End If

        ReOpenCon(cn)
        cmd.ExecuteNonQuery()
        MsgBox("Collect Details Updated", MsgBoxStyle.Information)
        'show the updated record to the user
        ShowpaymentInfo()
        cmdUpdate.Enabled = False


        ' With auto-add on, the form is reset straight away for the next new collection; otherwise
        ' New must be pressed first.
        If optEnableAutoAdd.Checked Then  'Check For Enabling Autoadd
            Cleartxt(Me)
            IsNew = True
            txtPartyNo.Focus()
            cmdUpdate.Enabled = True
            cmdNew.Enabled = False
        Else

            cmdNew.Enabled = True
            cmdNew.Focus()
        End If
    End Sub
   
  

    Private Sub MonthllyCollections_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ctr As Object
        curdate = Now
        For Each ctr In Me.Controls


            ' Enables every top-level text box on each load.
            If TypeOf ctr Is TextBox Then
                ctr.Enabled = True

            End If
        Next
    End Sub
  
    Private Sub txtCollectedAmt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtCollectedAmt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Enter Then
            KeyAscii = 0
            ' Enter in the amount box jumps straight to Update instead of tabbing.
            cmdUpdate.Focus()
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub txtPartyNo_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtPartyNo.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Enter Then

            ' Val gives 0 for empty or non-numeric text, so the lookup is skipped for those
            ' entries.
            If Val(txtPartyNo.Text) > 0 Then
                Dim dtrCustomer As OleDb.OleDbDataReader
                ' Balance is the opening balance plus all subscriptions minus all collections,
                ' e.g. 100 + 300 - 250 = 150.
                Dim Sql As String = "select a.PartyUniqueId,a.AreaNo,a.PartyId,a.PartyName,a.OpeningBalance+(select IIf(Count(*)=0,0,Sum(Subscription)) "
                Sql &= " from CMonSubs where PartyUniqueid=a.partyUniqueId)-(select IIf(Count(*)=0,0,Sum(ColAmount)) from CMCollection where PartyUniqueid=a.partyUniqueId) as Balance"
                Sql &= " from PartyDetails a where a.PartyUniqueId=@PartyUniqueId"
                ReOpenCon(cn)
                cmd = New System.Data.OleDb.OleDbCommand(Sql, cn)
                cmd.Parameters.AddWithValue("PartyUniqueId", txtPartyNo.Text)
                dtrCustomer = cmd.ExecuteReader
                If dtrCustomer.Read Then
                    txtPartyName.Text = dtrCustomer.Item("PartyName")
                    txtBalance.Text = dtrCustomer.Item("Balance").ToString
                    txtCollectedAmt.Text = ""
                    ' The grid refresh filters on the same txtPartyNo text that was just looked
                    ' up.
                    ShowpaymentInfo()

                    DTPCollDate.Focus()
                Else
                    MsgBox("No Such Customer Found", MsgBoxStyle.Information)
                End If
                dtrCustomer.Close()

            End If

        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
   

    Private Sub ShowpaymentInfo()

        ' Reopens cn with constr before every refresh, whatever its current state.
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()

        ' mid(SubsMonth,4,11) drops the leading three characters, so a month stored in the
        ' dd-MMM-yyyy form is shown as MMM-yyyy.
        cmd = New OleDb.OleDbCommand("select CollId,PartyUniqueId,Coltype,ColDate,ColAmount,mid(SubsMonth,4,11) as SubMonth from CMCollection where PartyUniqueId=@PartyUniqueId order by  ColDate desc", cn)
        cmd.Parameters.AddWithValue("PartyUniqueId", txtPartyNo.Text)
        Dim reader As OleDb.OleDbDataReader
        reader = cmd.ExecuteReader
        Dim dt As New DataTable
        dt.Load(reader)
        DG.DataSource = dt
        ' The id columns stay in the table so CellClick and Delete can still read CollId, but
        ' users do not see them.
        DG.Columns("CollId").Visible = False
        DG.Columns("PartyUniqueId").Visible = False
        DG.Columns("ColAmount").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

    End Sub

   
    Private Sub DTPCollDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPCollDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCollectedAmt.Focus()
        End If
    End Sub

    Private Sub DG_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        ' Header clicks report RowIndex -1, and an empty grid has no current row.
        If e.RowIndex < 0 Then Exit Sub
        ' Editing an existing row, so Update follows the update path unless New set IsNew.
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        DisplayedCollId = DG("CollId", DG.CurrentRow.Index).Value
        DTPCollDate.Value = DG("ColDate", DG.CurrentRow.Index).Value
        txtCollectedAmt.Text = DG("ColAmount", DG.CurrentRow.Index).Value
        ' The MMM-yyyy text from the SubMonth column is converted implicitly to a Date when
        ' assigned to the picker.
        DTPSubsMonth.Value = DG("SubMonth", DG.CurrentRow.Index).Value
    End Sub
End Class
