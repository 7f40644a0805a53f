Imports System.Data.OleDb
Public Class Loginfrm

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ReOpenCon(cn)
        ' Passwords are kept as their HMACSHA256 with commonenckey.
        cmd = New OleDbCommand("select count(*) from Users where UserName=? and Password=?", cn)
        cmd.Parameters.AddWithValue("UserName", txtUserName.Text)
        cmd.Parameters.AddWithValue("Password", GetHMACSHA256(txtPassword.Text, commonenckey))
        If Trim(txtUserName.Text) = "" Or cmd.ExecuteScalar = 0 Then
            MsgBox("Invalid User Name or Password", MsgBoxStyle.Critical)
            Exit Sub
        End If
        UserName = txtUserName.Text
        Password = txtPassword.Text
        CurDate = Today
        ' Hidden, not closed: this is the main form, and closing it would end the program.
        Me.Hide()
        ' Registered where cmdRegisterSoft saved the registration date with its hash.
        isRegistered = GetSetting("cabsysreg", "Anumathi", "encpathivunal", "") = GetHMACSHA256(GetSetting("cabsysreg", "Anumathi", "pathivunal", ""), commonenckey).ToUpper
        If isRegistered Then
            Mainfrm.Show()
        Else
            Registrationfrm.Show()
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
