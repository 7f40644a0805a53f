' Keeps the ExpType table of expense type names editable through one list box, one text box and
' Add, Cancel and Delete buttons. The Add button's caption is the form's mode: selecting a list
' item switches it to Update, and Cancel, Delete and each reload put it back to Add to List. Every
' change runs through the shared cn connection and cmd command, then LoadExpData rereads the table
' sorted by name and rebinds the list.
Option Strict Off
Option Explicit On
Friend Class ExpensesTypeMaster
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Index saved on selection, so that Update can reselect that row and use its old name in the
	''' where clause.
	''' </summary>
	Dim currow As Short
	Dim IsNew As Boolean
	
	Private Sub cmdAddE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddE.Click
		' A name that is already in ExpType fails the insert or update; the check at the end
		' reports it.
		On Error Resume Next
		' The caption is compared as the mode flag, so any new caption text must match these
		' strings.
		If cmdAddE.Text = "Add to List" Then
			With cmd
				.Connection = cn
				.Parameters.Clear()
				.CommandText = "insert into ExpType values(?)"
				.Parameters.AddWithValue("?", txtExp.Text)
				.ExecuteNonQuery()
			End With
			
			LoadExpData()
			txtExp.Text = ""
			
		ElseIf cmdAddE.Text = "Update" Then
			With cmd
				.Connection = cn
				.Parameters.Clear()
				' Reselects the saved row so that lstExp.Text holds the name being replaced.
				lstExp.SelectedIndex = currow
				.CommandText = "update ExpType set TypeOfExp=? where TypeOfExp=?"
				.Parameters.AddWithValue("?", txtExp.Text)
				.Parameters.AddWithValue("?", lstExp.Text)
				.ExecuteNonQuery()
				cmdAddE.Text = "Add to List"
				cmdCancelExp.Enabled = False
			End With
			
			LoadExpData()
			txtExp.Text = ""
			
		End If
		
		' With Resume Next, an error from any statement above lands here; the form goes back to
		' Add mode and the list is reloaded.
		If Err.Number <> 0 Then
			MsgBox("You have entered Duplicate", MsgBoxStyle.Critical)
			cmdAddE.Text = "Add to List"
			cmdCancelExp.Enabled = False
			LoadExpData()
			txtExp.Text = ""
		End If
	End Sub
	
	Private Sub cmdCancelExp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelExp.Click
		txtExp.Text = ""
		cmdAddE.Text = "Add to List"
		cmdCancelExp.Enabled = False
	End Sub
	
	Private Sub cmddelexp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmddelexp.Click
		
		With cmd
			.Connection = cn
			.Parameters.Clear()
			' Deletes by the selected item's displayed name.
			.CommandText = "delete from exptype where typeofexp=?"
			.Parameters.AddWithValue("?", lstExp.Text)
			.ExecuteNonQuery()
			cmdAddE.Text = "Add to List"
			cmdCancelExp.Enabled = False
		End With
		
		LoadExpData()
		
	End Sub
	
	Private Sub ExpensesTypeMaster_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		fraExp.Visible = True
		LoadExpData()
	End Sub
	
	Private Sub lstExp_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstExp.SelectedIndexChanged
		txtExp.Text = lstExp.Text
		cmdAddE.Text = "Update"
		currow = lstExp.SelectedIndex
		cmdCancelExp.Enabled = True
		
	End Sub
	
	Private Sub LoadExpData()
		' Closes the connection first so that each load reopens it with constr.
		If cn.State = ConnectionState.Open Then
			cn.Close()
		End If
		cn.ConnectionString = constr
		cn.Open()
		
		' Replaces the shared cmd, which is why the handlers set Connection and clear Parameters
		' before each use.
		cmd = New OleDb.OleDbCommand("select  * from ExpType order by TypeOfExp asc", cn)
		Dim dr As OleDb.OleDbDataReader
		dr = cmd.ExecuteReader
		
		Dim dt As New DataTable
		dt.Load(dr)

		lstExp.DataSource = dt
		lstExp.ValueMember = "TypeofExp"
		lstExp.DisplayMember = "TypeofExp"
		' Comes after binding, which can select a row and raise SelectedIndexChanged, enabling
		' Cancel and setting the button to Update.
		cmdAddE.Text = "Add to List"
		cmdCancelExp.Enabled = False
		
	End Sub
	
	Private Sub fraExp_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fraExp.Enter
		
	End Sub
End Class
