' Maintains the Staff_Details table of collection agents through a grid and a set of text boxes.
' ShowAgentList fills the grid, and a row click passes that row's hidden Staff_Id to
' DispStaffData, which loads the record into the fields and into CurStaffId. Add New and Edit set
' IsNew to choose between insert and update mode, Save writes the fields back and returns the form
' to browsing, and Cancel leaves the mode. Delete removes the record unless AreaDetails still
' references it. Enter-key handlers move focus through the fields in order and end on the Save
' button.
Imports System.Data.OleDb
Public Class CollectionAgents
    ''' <summary>
    ''' True only from Add New until Save or Cancel; Save reads it to choose INSERT or UPDATE and to
    ''' decide where the Staff_Id parameter goes.
    ''' </summary>
    Private IsNew As Boolean
    ''' <summary>
    ''' Key of the record on screen: set by DispStaffData from the loaded row, or by Save to the
    ''' newly generated id, and used as the WHERE key of an update.
    ''' </summary>
    Private CurStaffId As Integer

    Private Sub CollectionAgents_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowAgentList()
    End Sub
    ''' <summary>
    ''' Expects PStaffid to match a row; the result of Read is not checked before the columns are
    ''' read, and each column is assigned straight into its text box.
    ''' </summary>
    Private Sub DispStaffData(ByVal PStaffid As Double)
        Dim sd As OleDbDataReader
        ' Every database method here closes cn if it is open, then sets constr and reopens it, so
        ' each one starts on a freshly opened connection.
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()
        cmd = New OleDbCommand("select * from Staff_Details where Staff_id =" & PStaffid, cn)
        sd = cmd.ExecuteReader
        sd.Read()
        CurStaffId = sd.Item("Staff_Id")
        txtStaffId.Text = sd("Staff_Id")
        txtStaff_Name.Text = sd.Item("Staff_Name")
        txtSex.Text = sd.Item("Sex")
        txtGuardianName.Text = sd.Item("Guardian_name")
        txtQualification.Text = sd.Item("Qualification")
        txtAdd1.Text = sd.Item("Add1")
        txtAdd2.Text = sd.Item("Add2")
        txtCity.Text = sd.Item("city")
        txtPincode.Text = sd.Item("Pincode")
        txtContactNo.Text = sd.Item("Conduct_No")
        txtMaritialStatus.Text = sd.Item("Martial_Status")

        ' IsActive is read as a Boolean into RBYes; RBNo is then checked explicitly when it is
        ' False, so one button of the pair shows as selected.
        RBYes.Checked = sd.Item("IsActive")
        If RBYes.Checked = False Then RBNo.Checked = True
        sd.Close()

    End Sub
    ''' <summary>
    ''' Loads id, name and contact number, sorted by name, into a DataTable bound to DG, so each
    ''' call replaces the grid's whole contents.
    ''' </summary>
    Private Sub ShowAgentList()
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr
        cn.Open()
        cmd = New OleDbCommand("select Staff_Id ,Staff_Name ,Conduct_No from Staff_Details  order by Staff_Name asc", cn)
        Dim sd As OleDbDataReader = cmd.ExecuteReader
        Dim dt As New DataTable
        dt.Load(sd)
        DG.DataSource = dt
        ' The column is hidden but must stay in the table, because DG_CellClick reads Staff_Id
        ' from it by name.
        DG.Columns("Staff_Id").Visible = False
        DG.Columns("Staff_Name").HeaderText = "Name"
        DG.Columns("Conduct_No").HeaderText = "Conduct No"

        DG.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End Sub

    ''' <summary>
    ''' OleDb binds parameters by position, not by name, so the order of the AddWithValue calls
    ''' below must match the order of the placeholders in whichever statement was built.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim msg As String
        If IsNew = True Then
            msg = "New Staff Details Added"
            If cn.State = ConnectionState.Open Then cn.Close()
            cn.ConnectionString = constr
            cn.Open()
            ' The new id is one above the current maximum: with a maximum of 17 the record gets
            ' 18. On an empty table Max returns DBNull, and the id starts at 1.
            cmd = New OleDbCommand("select max(Staff_Id) from staff_Details", cn)
            If IsDBNull(cmd.ExecuteScalar) = False Then
                CurStaffId = cmd.ExecuteScalar + 1
            Else
                CurStaffId = 1
            End If
            cmd = New OleDbCommand("INSERT INTO staff_Details (Staff_Id,Staff_name,Sex,Martial_Status,Qualification,Guardian_name,Add1,Add2,City,Pincode,Conduct_No,IsActive)  values(@Staff_Id,@Staff_name,@Sex,@Martial_Status,@Qualification,@Guardian_name,@Add1,@Add2,@City,@Pincode,@Conduct_No,@IsActive)", cn)
        Else
            cmd = New OleDbCommand("update staff_Details set Staff_name=@Staff_name,Sex=@Sex,Martial_Status=@Martial_Status,Qualification=@Qualification,Guardian_name=@Guardian_name,Add1=@Add1,Add2=@Add2,City=@City,Pincode=@Pincode,Conduct_No=@Conduct_No,IsActive=@IsActive  Where Staff_Id=@Staff_Id", cn)
            msg = "Current Staff Details updated"
        End If
        With cmd.Parameters
            ' In the INSERT, Staff_Id is the first placeholder, so it is added before the other
            ' fields only in insert mode.
            If IsNew Then .AddWithValue("Staff_Id", CurStaffId)
            .AddWithValue("Staff_name", txtStaff_Name.Text)
            .AddWithValue("Sex", txtSex.Text)
            .AddWithValue("Martial_Status", txtMaritialStatus.Text)
            .AddWithValue("Qualification", txtQualification.Text)
            .AddWithValue("Guardian_name", txtGuardianName.Text)
            .AddWithValue("Add1", txtAdd1.Text)
            .AddWithValue("Add2", txtAdd2.Text)
            .AddWithValue("City", txtCity.Text)
            .AddWithValue("Pincode", txtPincode.Text)
            .AddWithValue("Conduct_No", txtContactNo.Text)
            .AddWithValue("IsActive", RBYes.Checked)
            ' In the UPDATE, Staff_Id is the last placeholder (the WHERE key), so it is added
            ' after IsActive only in update mode.
            If Not IsNew Then .AddWithValue("Staff_Id", CurStaffId)
        End With
        cmd.ExecuteNonQuery()
        MsgBox(msg, MsgBoxStyle.Information)
        ' After a save the form returns to browse mode: Add New, Edit and Cancel are enabled, Save
        ' is disabled, and the grid is reloaded to show the change.
        cmdAddNew.Enabled = True
        cmdSave.Enabled = False
        IsNew = False
        cmdCancel.Enabled = True
        cmdEdit.Enabled = True
        ShowAgentList()
    End Sub

    ''' <summary>
    ''' Enters insert mode and blanks the data fields; txtStaffId and the active radio buttons keep
    ''' their current values, and the new id is only assigned when Save runs.
    ''' </summary>
    Private Sub cmdAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNew.Click
        IsNew = True
        cmdAddNew.Enabled = False
        cmdSave.Enabled = True
        txtStaff_Name.Text = Nothing
        txtSex.Text = Nothing
        txtGuardianName.Text = Nothing
        txtQualification.Text = Nothing
        txtAdd1.Text = Nothing
        txtAdd2.Text = Nothing
        txtCity.Text = Nothing
        txtPincode.Text = Nothing
        txtContactNo.Text = Nothing
        txtMaritialStatus.Text = Nothing
        txtStaff_Name.Focus()
        txtStaff_Name.SelectionStart = 0
        txtStaff_Name.SelectionLength = Len(txtStaff_Name.Text)
    End Sub

    ''' <summary>
    ''' Only resets the mode and the buttons; the text boxes keep whatever they currently hold and
    ''' are not reloaded from the database.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        IsNew = False
        cmdAddNew.Enabled = True
        cmdSave.Enabled = False
        cmdDelete.Enabled = True
    End Sub

    ''' <summary>
    ''' MsgBox's result is stored in a String and then compared with vbOK, so only an OK answer
    ''' leads to the database work.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim msg As String
        msg = MsgBox("Do you want to delete " & txtStaff_Name.Text, MsgBoxStyle.Question + MsgBoxStyle.OkCancel)
        If msg = vbOK Then
            If cn.State = ConnectionState.Open Then cn.Close()
            cn.ConnectionString = constr
            cn.Open()
            ' Looks up the id from txtStaffId rather than CurStaffId; Val turns the text into a
            ' number, so "12" becomes 12 and blank text becomes 0.
            cmd = New OleDbCommand("select count(*) from AreaDetails where Staff_Id=?", cn)
            cmd.Parameters.AddWithValue("Staff_Id", Val(txtStaffId.Text))
            ' Any AreaDetails row with this Staff_Id blocks the delete, so areas must be
            ' reassigned or removed before their agent can go.
            If cmd.ExecuteScalar > 0 Then
                msg = txtStaff_Name.Text & " have Collection Areas unable to delete"
                MsgBox(msg, MsgBoxStyle.Critical)
            Else
                cmd = New OleDbCommand("delete from staff_Details  where Staff_Id=?", cn)
                cmd.Parameters.AddWithValue("Staff_Id", Val(txtStaffId.Text))
                cmd.ExecuteNonQuery()
                ' On success the grid is refreshed first, and then the form's fields are cleared
                ' by Cleartxt.
                ShowAgentList()
                Cleartxt(Me)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enters update mode for the record last loaded by DispStaffData; Save will use CurStaffId as
    ''' the key. Delete stays disabled until Cancel is pressed.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        IsNew = False
        cmdSave.Enabled = True
        cmdAddNew.Enabled = False
        cmdDelete.Enabled = False
        txtStaff_Name.Focus()
        txtStaff_Name.SelectionStart = 0
        txtStaff_Name.SelectionLength = Len(txtStaff_Name.Text)
    End Sub

    ''' <summary>
    ''' Enter moves focus through the fields in a fixed order: name, sex, marital
    ''' status, qualification, guardian, address lines, city, pincode, contact. Each field's text is
    ''' selected so typing replaces it.
    ''' </summary>
    Private Sub txtStaff_Name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStaff_Name.KeyPress
        ' Asc of the pressed Enter key is 13, which is the value of Keys.Enter, so this test
        ' catches the Enter key press.
        If Asc(e.KeyChar) = Keys.Enter Then
            txtSex.Focus()
            txtSex.SelectionStart = 0
            txtSex.SelectionLength = Len(txtSex.Text)

        End If
    End Sub

    Private Sub txtStaff_Name_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStaff_Name.TextChanged

    End Sub

    Private Sub txtSex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSex.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtMaritialStatus.Focus()
            txtMaritialStatus.SelectionStart = 0
            txtMaritialStatus.SelectionLength = Len(txtMaritialStatus.Text)
        End If
    End Sub

    Private Sub txtSex_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSex.TextChanged

    End Sub
    Private Sub txtMaritialStatus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaritialStatus.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtQualification.Focus()
            txtQualification.SelectionStart = 0
            txtQualification.SelectionLength = Len(txtQualification.Text)
        End If
    End Sub
    Private Sub txtQualification_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQualification.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtGuardianName.Focus()
            txtGuardianName.SelectionStart = 0
            txtGuardianName.SelectionLength = Len(txtGuardianName.Text)
        End If
    End Sub
    Private Sub txtQualification_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQualification.TextChanged

    End Sub

    Private Sub txtGuardianName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGuardianName.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtAdd1.Focus()
            txtAdd1.SelectionStart = 0
            txtAdd1.SelectionLength = Len(txtAdd1.Text)
        End If
    End Sub

    Private Sub txtGuardianName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGuardianName.TextChanged

    End Sub

    Private Sub txtAdd1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd1.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtAdd2.Focus()
            txtAdd2.SelectionStart = 0
            txtAdd2.SelectionLength = Len(txtAdd2.Text)
        End If
    End Sub

    Private Sub txtAdd1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd1.TextChanged

    End Sub

    Private Sub txtAdd2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdd2.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtCity.Focus()
            txtCity.SelectionStart = 0
            txtCity.SelectionLength = Len(txtCity.Text)
        End If
    End Sub

    Private Sub txtAdd2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdd2.TextChanged

    End Sub

    Private Sub txtCity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCity.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtPincode.Focus()
            txtPincode.SelectionStart = 0
            txtPincode.SelectionLength = Len(txtPincode.Text)
        End If
    End Sub

    Private Sub txtCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCity.TextChanged

    End Sub

    Private Sub txtPincode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPincode.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            txtContactNo.Focus()
            txtContactNo.SelectionStart = 0
            txtContactNo.SelectionLength = Len(txtContactNo.Text)
        End If
    End Sub

    Private Sub txtPincode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPincode.TextChanged

    End Sub

    ''' <summary>
    ''' The last field in the chain sends focus to the Save button, so a following Enter press
    ''' activates Save.
    ''' </summary>
    Private Sub txtContactNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtContactNo.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            cmdSave.Focus()
        End If
    End Sub

    Private Sub txtContactNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContactNo.TextChanged

    End Sub
    ''' <summary>
    ''' A click on the column header gives RowIndex -1 and is ignored. Otherwise the hidden Staff_Id
    ''' cell value is converted to the Double parameter of DispStaffData.
    ''' </summary>
    Private Sub DG_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        If e.RowIndex < 0 Then Exit Sub
        DispStaffData(DG.Item("Staff_Id", e.RowIndex).Value)

    End Sub

    Private Sub DG_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub
End Class
