' Keeps the Expenses table: on load it fills a pick list with expense types and a grid with every
' expense, then lets the user add, edit and delete rows. State passes between handlers through
' three fields: IsNew chooses insert or update in Save, SNo holds the serial number within a date,
' and CurExId holds the key of the row last clicked in the grid. Pressing New before Save gives an
' insert, while a grid click sets up an update. Every query reuses the shared connection cn and
' command cmd, which are declared outside this class.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Friend Class Expensesfrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Serial number of an expense within its date, counted as the highest SNo for that date plus
    ''' one.
    ''' </summary>
    Dim SNo As Short
    ''' <summary>
    ''' Key of the grid row last clicked, used by Delete and by an update Save; it stays 0 until a
    ''' row is clicked.
    ''' </summary>
    Dim CurExId As Double
    ''' <summary>
    ''' True from New until the next Save, which then inserts instead of updating.
    ''' </summary>
    Dim IsNew As Boolean

    ''' <summary>
    ''' Copies the chosen expense type into the bill detail box and moves on to the amount.
    ''' </summary>
    Private Sub bdlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bdlist.Click
        txtbd.Text = bdlist.Text
        txtamount.Focus()
    End Sub

    Private Sub cmdExit_Click()
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' Only resets the buttons and hides the list; IsNew and the typed fields are left as they
        ' are.
        cmdNew.Enabled = True
        cmdSave.Enabled = False
        bdlist.Visible = False
        cmdDelete.Enabled = True
    End Sub

    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        Try
            Dim Conf As String
            Conf = MsgBox("Sure to delete?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If Conf = MsgBoxResult.Yes Then
                ReOpenCon(cn)
                cmd = New OleDbCommand("delete from Expenses where ExId=@ExId", cn)
                cmd.Parameters.AddWithValue("ExId", CurExId)
                ' ExecuteNonQuery returns the number of rows affected, which the message shows.
                MsgBox(cmd.ExecuteNonQuery & " Row Deleted", vbInformation)

                ShowExpenses()
            End If
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        IsNew = True
        DTPEDate.Value = CurDate
        bdlist.Visible = True
        'find SNo
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = constr
        cn.Open()
        ' For example, if the day's highest SNo is 4 the next is 5; with no rows for that date max
        ' returns DBNull and SNo starts at 1.
        cmd = New OleDbCommand("select max(SNo) from Expenses where Exdate=@Exdate", cn)
        cmd.Parameters.Add("Exdate", OleDbType.Date).Value = DTPEDate.Value.Date
        If Not IsDBNull(cmd.ExecuteScalar) Then
            SNo = cmd.ExecuteScalar + 1
        Else
            SNo = 1
        End If
        cmdSave.Enabled = True
        cmdNew.Enabled = False
        cmdDelete.Enabled = False
        txtbd.Text = ""
        txtamount.Text = ""
        txtdes.Text = ""
    End Sub

    Private Sub cmdsave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        If IsNew Then
            ' The serial number is counted again for the date picked now, which may differ from
            ' the one that New counted for.
            ReOpenCon(cn)
            cmd = New OleDbCommand("select max(SNo) from Expenses where Exdate=@Exdate", cn)
            cmd.Parameters.Add("Exdate", OleDbType.Date).Value = DTPEDate.Value.Date
            ' Joining a DBNull result to "" gives "", and Val("") is 0, so a date with no rows
            ' gets 1; a highest value of 3 gives 4.
            SNo = Val("" & cmd.ExecuteScalar) + 1
            txtsno.Text = SNo
            ' Once this is cleared, a later Save without pressing New again takes the update
            ' branch.
            IsNew = False
            cmd = New OleDbCommand("INSERT INTO Expenses (ExDate,SNo,BillDet,Amt,Descp)  values(@ExDate,@SNo,@BillDet,@Amt,@Descp)", cn)
            With cmd.Parameters
                .AddWithValue("ExDate", DTPEDate.Value.Date)
                .AddWithValue("SNo", SNo)
                .AddWithValue("BillDet", txtbd.Text)
                .AddWithValue("Amt", txtamount.Text)
                .AddWithValue("Descp", txtdes.Text)
            End With
        Else
            ' SNo keeps the value read from the grid, so moving a record to another date does not
            ' renumber it.
            cmd = New OleDbCommand("update Expenses set ExDate=@ExDate,SNo=@SNo,BillDet=@BillDet,Amt=@Amt,Descp=@Descp Where ExId=@ExId", cn)
            With cmd.Parameters
                .AddWithValue("ExDate", DTPEDate.Value.Date)
                .AddWithValue("SNo", SNo)
                .AddWithValue("BillDet", txtbd.Text)
                .AddWithValue("Amt", txtamount.Text)
                .AddWithValue("Descp", txtdes.Text)
                ' OleDb binds parameters by position, not by name, so ExId must be added last to
                ' match its place in the WHERE clause.
                .AddWithValue("ExId", CurExId)
            End With
        End If
        ReOpenCon(cn)
        cmd.ExecuteNonQuery()
        MsgBox("One Record Saved")

        ' Resets to Today, while New and Load use CurDate.
        DTPEDate.Value = Today
        txtbd.Focus() : txtamount.Clear()

        ShowExpenses()
        bdlist.Visible = False
        cmdNew.Enabled = True : cmdDelete.Enabled = True : cmdSave.Enabled = False
        bdlist.Visible = True
    End Sub

    Private Sub Expensesfrm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab, moving focus to the next control.
        If e.KeyChar = vbCr Then
            e.Handled = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub Expensesfrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        bdlist.Visible = False
        DTPEDate.Value = CurDate
        cmdSave.Enabled = False
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If
        cn.ConnectionString = constr
        cn.Open()
        ' Both ValueMember and DisplayMember use the TypeofExp column, so the list shows and
        ' returns the type name.
        cmd = New OleDbCommand("select  * from ExpType order by TypeOfExp asc", cn)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim dt As New DataTable
        dt.Load(dr)
        bdlist.DataSource = dt
        bdlist.ValueMember = "TypeofExp"
        bdlist.DisplayMember = "TypeofExp"
        ShowExpenses()
    End Sub

    Private Sub txtbd_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtbd.Enter
        bdlist.Visible = True
    End Sub

    Private Sub txtbd_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtbd.KeyDown
        If eventArgs.KeyCode = Keys.Down Then
            bdlist.Focus()
            ' Down arrow moves into the list and selects the first type; clicking a type copies it
            ' back through bdlist_Click.
            bdlist.Visible = True : bdlist.SelectedIndex = 0
        End If
    End Sub

    Private Sub ShowExpenses()
        ReOpenCon(cn)
        ' Newest dates come first, and rows within a date are ordered by SNo.
        cmd = New OleDbCommand("select ExId,exdate,Sno,BillDet,Amt,Descp from Expenses order by Exdate desc,sno asc", cn)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim dt As New DataTable
        dt.Load(dr)
        DG.DataSource = dt
        ' ExId is hidden but kept in the grid so that CellClick can read the row's key.
        DG.Columns("ExId").Visible = False
        DG.Columns("Amt").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

    Private Sub txtamount_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtamount.KeyPress
        If e.KeyChar = vbCr Then
            cmdSave.Focus()
        End If
    End Sub

    Private Sub DG_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        ' A click on the column header gives a RowIndex of -1.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        CurExId = DG.Item("ExId", e.RowIndex).Value

        DTPEDate.Value = DG.Item("ExDate", e.RowIndex).Value
        SNo = DG.Item("SNo", e.RowIndex).Value
        txtbd.Text = DG.Item("BillDet", e.RowIndex).Value
        txtamount.Text = DG.Item("Amt", e.RowIndex).Value
        txtdes.Text = DG.Item("Descp", e.RowIndex).Value
        IsNew = False                   'now modify flag: is working as update mode so false
        cmdNew.Enabled = False
        ' New stays disabled until a Save or Cancel enables it again.
        cmdSave.Enabled = True
    End Sub

    Private Sub Frame1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame1.Enter

    End Sub
End Class
