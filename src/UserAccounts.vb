Imports System.Data.OleDb
Public Class UserAccounts

    Private Sub UserAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ShowUsers()
    End Sub

    ''' <summary>
    ''' Refills the user list by name. It runs on load and after every add, password change or
    ''' delete.
    ''' </summary>
    Private Sub ShowUsers()
        ReOpenCon(cn)
        cmd = New OleDbCommand("select UserName from Users order by UserName", cn)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim dt As New DataTable
        dt.Load(dr)
        DG.DataSource = dt
    End Sub

    ''' <summary>
    ''' Adds a user or changes its password. Both statements take the password first and the
    ''' user name second, stored as Loginfrm checks them.
    ''' </summary>
    Private Sub SaveUser(ByVal sql As String, ByVal msg As String)
        ' Trim makes a name or password of blanks alone count as empty, but the text is saved as
        ' typed.
        If Trim(txtUserName.Text) = "" Or Trim(txtPassword.Text) = "" Then
            MsgBox("User Name and Password cannot be empty", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ReOpenCon(cn)
        cmd = New OleDbCommand(sql, cn)
        ' The HMACSHA256 of the password is stored, not the typed text. Loginfrm hashes the
        ' entered password the same way and compares the two.
        cmd.Parameters.AddWithValue("Password", GetHMACSHA256(txtPassword.Text, commonenckey))
        cmd.Parameters.AddWithValue("UserName", txtUserName.Text)
        cmd.ExecuteNonQuery()
        ' Only the password box is cleared; the user name stays, so a following change or delete
        ' acts on the same user.
        txtPassword.Text = ""
        ShowUsers()
        MsgBox(msg, MsgBoxStyle.Information)
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        SaveUser("INSERT INTO Users (Password,UserName) values (?,?)", "User Added")
    End Sub

    Private Sub cmdChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangePassword.Click
        ' If the name is not in Users, no row changes, yet the same message is still shown.
        SaveUser("update Users set Password=? where UserName=?", "Password Changed")
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Deleting needs an OK answer and removes every Users row with that exact name.
        If MsgBox("Do you want to delete " & txtUserName.Text, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            ReOpenCon(cn)
            cmd = New OleDbCommand("delete from Users where UserName=?", cn)
            cmd.Parameters.AddWithValue("UserName", txtUserName.Text)
            cmd.ExecuteNonQuery()
            txtUserName.Text = ""
            ShowUsers()
        End If
    End Sub

    Private Sub DG_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Clicking a row puts its name in the box for the next change or delete. Header clicks
        ' (RowIndex -1) are ignored above.
        txtUserName.Text = DG.Item("UserName", e.RowIndex).Value
    End Sub
End Class
