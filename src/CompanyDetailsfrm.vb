Imports System.Data.OleDb
Public Class CompanyDetailsfrm

    Private Sub CompanyDetailsfrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReOpenCon(cn)
        cmd = New OleDbCommand("select CompanyMailingName from CompanyMaster", cn)
        ' Prefixing "" turns a missing row (Nothing) or a null name into an empty text box.
        txtCompanyName.Text = "" & cmd.ExecuteScalar
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ReOpenCon(cn)
        ' The update has no where clause, so it sets the name on every CompanyMaster row. If the
        ' table has no row, nothing is stored, yet the main window label still takes the new text.
        cmd = New OleDbCommand("update CompanyMaster set CompanyMailingName=?", cn)
        cmd.Parameters.AddWithValue("CompanyMailingName", txtCompanyName.Text)
        cmd.ExecuteNonQuery()
        ' The main window shows the name as Mainfrm_Load does, after a leading space.
        Mainfrm.lblCompanyName.Text = " " & txtCompanyName.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cancel closes without writing, so the stored name and the main window label stay as they
        ' were.
        Me.Close()
    End Sub
End Class
