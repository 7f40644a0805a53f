' Keeps the list of areas, each tied to an active staff member as its collection incharge, and
' shows them all in the DG grid. Load fills the staff combo and the grid. Clicking a grid row
' copies that area into the text boxes and combo for editing. New proposes the next area code and
' sets IsNew, and Save then inserts or updates according to IsNew before reloading the grid.
' Delete refuses while any PartyDetails row still refers to the area. Every database step closes
' and reopens the shared connection cn from constr before building its command in the shared Cmd.
Imports System.Data.OleDb
Friend Class AreaDetails
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Starts False, so a Save after picking a grid row updates that row.
    ''' </summary>
    Dim IsNew As Boolean
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click

        Dim N As String

        N = MsgBox("Do you want to delete " & Me.txtAreaName.Text, MsgBoxStyle.OkCancel + MsgBoxStyle.Question)
        ' Cancel leaves the area untouched.
        If N = MsgBoxResult.Ok Then
            ' Calling Open on a connection that is already open throws, so the connection is
            ' closed first whenever it was left open.
            If cn.State = ConnectionState.Open Then cn.Close()
            cn.ConnectionString = constr
            cn.Open()
            Cmd = New OleDbCommand("select count(*) from PartyDetails where areaNo=@areaNo", cn)
            Cmd.Parameters.AddWithValue("areaNo", Me.txtAreaNo.Text)
            ' ExecuteScalar returns the number of parties in this area, so the delete runs only
            ' when that count is zero.
            If Cmd.ExecuteScalar > 0 Then
                N = Me.txtAreaName.Text & " Have customers unable to delete"
                MsgBox(N, MsgBoxStyle.Critical)
            Else
                Cmd = New OleDbCommand("delete from AreaDetails  where areaNo=@areaNo", cn)
                Cmd.Parameters.AddWithValue("areaNo", txtAreaNo.Text)
                Cmd.ExecuteNonQuery()
                ' The grid is reloaded so the deleted row disappears, and the fields are blanked.
                ShowAreaList()
                Cleartxt(Me)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only the form's direct child controls are visited, so text boxes inside containers such as
    ''' panels keep their text, and the combo is not touched.
    ''' </summary>
    Sub Cleartxt(ByRef frm As Form)
        Dim oControl As Object

        For Each oControl In frm.Controls
            If TypeOf (oControl) Is TextBox Then
                oControl.Text = ""
            End If
        Next
    End Sub
    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        Cleartxt(Me)
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()
        ' Proposes one past the highest code, so a highest code of 7 gives 8; an empty table makes
        ' MAX return NULL, giving 1.
        Cmd = New OleDbCommand("select max(Areacode) from AreaDetails", cn)
        If Not IsDBNull(Cmd.ExecuteScalar) Then
            Me.txtAreaNo.Text = Cmd.ExecuteScalar + 1
        Else
            Me.txtAreaNo.Text = 1
        End If
        IsNew = True
        txtAreaName.Focus()
        AddNewMode()
    End Sub
    ''' <summary>
    ''' While a new area is pending only Save and Cancel stay enabled.
    ''' </summary>
    Private Sub AddNewMode()
        cmdNew.Enabled = False
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = False
        cmdCancel.Enabled = True
    End Sub

    Private Sub cmdUpdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        If Trim(txtAreaName.Text) = "" Or Trim(txtAreaName.Text) = " " Then
            MsgBox("Area Name cannot be empty", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' IsNew chooses between insert and update. cmdNew sets it; a save and cmdCancel clear it.
        If IsNew = True Then
            Cmd = New OleDbCommand("INSERT INTO areadetails (AreaCode,AreaName,Staff_id)  values(@AreaCode,@AreaName,@Staff_id)", cn)
        Else

            Cmd = New OleDbCommand("update areadetails set AreaName=@AreaName,Staff_id=@Staff_id  Where AreaCode=@AreaCode", cn)

        End If
        ' OleDb matches parameters by position, not by name, so AreaCode is added first for the
        ' insert and last for the update to follow each statement's placeholder order.
        With Cmd.Parameters
            If IsNew = True Then .AddWithValue("AreaCode", Me.txtAreaNo.Text)
            .AddWithValue("AreaName", Me.txtAreaName.Text)
            .AddWithValue("Staff_id", Me.cmbagent.SelectedValue)
            If IsNew = False Then .AddWithValue("AreaCode", Me.txtAreaNo.Text)
        End With
        Cmd.ExecuteNonQuery()
        ' Clearing IsNew makes a second Save update the row just inserted rather than insert the
        ' same code again.
        IsNew = False

        ShowAreaList()
        MsgBox("Updated", MsgBoxStyle.Information)
        Me.cmdNew.Focus()
        cmdUpdate.Enabled = False
        cmdNew.Enabled = True
        cmdCancel.Enabled = False
        cmdDelete.Enabled = True
    End Sub


    Private Sub AreaDetails_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Dr As OleDbDataReader
        Dim DT As DataTable

        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()

        ' Only active staff are offered, and SelectedValue gives the Staff_id that Save stores.
        Cmd = New OleDbCommand("select Staff_id, Staff_Name from Staff_Details where isActive=1 order by Staff_Name ", cn)
        Dr = Cmd.ExecuteReader
        DT = New DataTable
        DT.Load(Dr)
        cmbagent.DataSource = DT
        cmbagent.ValueMember = "Staff_id"
        cmbagent.DisplayMember = "Staff_Name"
        Call ShowAreaList()
    End Sub

    Private Sub ShowAreaList()
        Dim Dr As OleDbDataReader
        Dim DT As DataTable

        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()

        ' The left join keeps areas whose Staff_Id has no staff row, showing a blank incharge;
        ' Staff_Id stays as a hidden column so DG_CellClick can read it.
        Cmd = New OleDbCommand("select a.Staff_Id,AreaCode ,AreaName,b.Staff_Name from AreaDetails a left join Staff_Details b on a.Staff_Id=b.Staff_Id order by AreaCode asc", cn)
        Dr = Cmd.ExecuteReader
        DT = New DataTable
        DT.Load(Dr)
        Me.DG.DataSource = DT
        Me.DG.Columns("Staff_Id").Visible = False

        Me.DG.Columns("AreaName").HeaderText = "Area Name"
        Me.DG.Columns("Staff_Name").HeaderText = "Collection Incharge"

        Me.DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

    End Sub

    Private Sub txtAreaName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAreaName.KeyPress
        ' Enter moves focus on to the agent list, then on to Save.
        If Asc(e.KeyChar) = Keys.Enter Then
            cmbagent.Focus()
        End If

    End Sub

    Private Sub cmbagent_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbagent.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            cmdUpdate.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Cancel restores the browsing buttons but leaves the typed or proposed values in the fields.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        IsNew = False
        cmdNew.Enabled = True
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = True
        cmdCancel.Enabled = False

    End Sub

    ''' <summary>
    ''' Sets the same buttons as AddNewMode but leaves IsNew alone, so a Save from here updates.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        cmdNew.Enabled = False
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = False
        cmdCancel.Enabled = True
    End Sub

    Private Sub DG_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        ' Header clicks give a RowIndex of -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        txtAreaName.Text = Me.DG.Item("AreaName", e.RowIndex).Value
        txtAreaNo.Text = Me.DG.Item("AreaCode", e.RowIndex).Value
        cmbagent.SelectedValue = Me.DG.Item("Staff_Id", e.RowIndex).Value
    End Sub

    Private Sub DG_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub
End Class
