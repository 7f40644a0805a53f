Option Strict Off
Option Explicit On
Friend Class Registrationfrm
	Inherits System.Windows.Forms.Form
	
	Dim TP As String
	Private Sub cmdCancelNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelNew.Click
		Me.Close()
		End
	End Sub
	
	Private Sub cmdPrepareRegKey_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrepareRegKey.Click
		Try
			Text2.Text = Rdecrypt(MyReplace(txtSystemId.Text, "-", ";", True, True))
			Text3.Text = Mid(Text2.Text, 1, Len(Text2.Text) - 11)
			Text4.Text = MyReplace(Rencrypt("KeyPrefixHolder1" & Text3.Text & "KeySuffixHld"), ";", "-", True, True)
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try
	End Sub
	
	Private Sub cmdRegisterSoft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRegisterSoft.Click
		Dim x, y, z, status As String
		Dim objWMIService, colItems, objItem As Object

		x = Rdecrypt(MyReplace(Text4.Text, "-", ";", True, True))

		If Microsoft.VisualBasic.Left(x, 16) <> "KeyPrefixHolder1" Then
			MsgBox("Invalid Key", MsgBoxStyle.Critical)
			Exit Sub
		End If
		If Microsoft.VisualBasic.Right(x, 23) <> "KeySuffixHld" & Format(Now, "dd-MMM-yyyy") Then
			MsgBox("Invalid Key", MsgBoxStyle.Critical)
			Exit Sub
		End If
		status = String.Empty
		objWMIService = GetObject("Winmgmts:")
		colItems = objWMIService.ExecQuery("SELECT SerialNumber, Product FROM Win32_Processor")
		For Each objItem In colItems
			status = Trim(objItem.SerialNumber)
			GoTo CheckKey
		Next objItem
		If status = String.Empty Then
			objWMIService = GetObject("Winmgmts:")
			colItems = objWMIService.ExecQuery("SELECT SerialNumber, Product FROM Win32_baseboard")
			For Each objItem In colItems
				status = Trim(objItem.SerialNumber)
				GoTo CheckKey
			Next objItem
		End If
		If status = String.Empty Then
			objWMIService = GetObject("Winmgmts:")
			colItems = objWMIService.ExecQuery("SELECT SerialNumber, Product FROM Win32_DiskDrive ")
			For Each objItem In colItems
				status = Rencrypt(Trim(objItem.SerialNumber))
			Next objItem
		End If
CheckKey:
		If Mid(x, 17, Len(x) - 39) <> Trim(status) Then
			MsgBox("Invalid Key", MsgBoxStyle.Critical)
			Exit Sub
		End If
		SaveSetting("cabsysreg", "Anumathi", "FINPalagaiN", Text4.Text)
		SaveSetting("cabsysreg", "Anumathi", "urimaikarar", txtUserName.Text)
		SaveSetting("cabsysreg", "Anumathi", "kadaiperu", txtCompanyName.Text)
		SaveSetting("cabsysreg", "Anumathi", "pathivunal", Format(Now, "dd-MMM-yyyy"))

		z = Format(Now, "dd-MMM-yyyy")
		y = String.Empty
		y = GetHMACSHA256(z, commonenckey)
		y = y.ToUpper
		SaveSetting("cabsysreg", "Anumathi", "encpathivunal", y)
		MsgBox("Registration Succeded" & Chr(13) & " Application will close itself", MsgBoxStyle.Information)

		End
	End Sub
	
	Private Sub cmdTrail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdContTrail.Click
		Dim y As Integer
		If Format(Now, "dd-MMM-yyyy") = DecEnc.decrypt(GetSetting("cabsysreg", "Anumathi", "kadasithathi", DecEnc.encrypt(Format(Now, "dd-MMM-yyyy")))) Then
			SaveSetting("cabsysreg", "Anumathi", "kadasithathi", DecEnc.encrypt(Format(Now, "dd-MMM-yyyy")))
		Else
			y = DecEnc.decrypt(GetSetting("cabsysreg", "Anumathi", "LDBMathirikalamN", DecEnc.encrypt(0)))
			SaveSetting("cabsysreg", "Anumathi", "LDBMathirikalamN", DecEnc.encrypt(y + 1))
			SaveSetting("cabsysreg", "Anumathi", "kadasithathi", DecEnc.encrypt(Format(Now, "dd-MMM-yyyy")))
		End If
		SaveSetting("cabsysreg", "Anumathi", "urimaikarar", "சோதனை உரிமம்")
		SaveSetting("cabsysreg", "Anumathi", "kadaiperu", "பதிவு செய்யப்படாதது")
		Me.Close()
		Mainfrm.Show()
	End Sub
	
	Private Sub Registrationfrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim status, comp, objWMIService, colItems, objItem As Object
		comp = GetSetting("cabsysreg", "Anumathi", "FINPalagaiN", "Unregistered")
		isRegistered = False
		status = String.Empty
		objWMIService = GetObject("Winmgmts:")
		colItems = objWMIService.ExecQuery("SELECT SerialNumber, Product FROM Win32_Processor")
		For Each objItem In colItems
			status = Rencrypt(Trim(objItem.SerialNumber))
		Next objItem
		If status = String.Empty Then
			objWMIService = GetObject("Winmgmts:")
			colItems = objWMIService.ExecQuery("SELECT SerialNumber, Product FROM Win32_baseboard")
			For Each objItem In colItems
				status = Rencrypt(Trim(objItem.SerialNumber))
			Next objItem
		End If

		txtSystemId.Text = MyReplace(status, ";", "-", True, True)
		Try
			TP = GetSetting("cabsysreg", "Anumathi", "LDBMathirikalamN", 0)


			If DecEnc.decrypt(GetSetting("cabsysreg", "Anumathi", "LDBMathirikalamN", DecEnc.encrypt(20))) <= 20 Then
				cmdContTrail.Text = " Continue &Trail(" & 20 - DecEnc.decrypt(GetSetting("cabsysreg", "Anumathi", "LDBMathirikalamN", DecEnc.encrypt(0))) & ")"
			Else
				cmdContTrail.Enabled = False
			End If
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try

	End Sub
	
	Private Sub cmdOK_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
	End Sub
	
End Class
