Imports System.Data.OleDb

Module ModCableCollection
    ''' <summary>
    ''' Encodes both text and key as UTF-8, computes HMAC-SHA256 and returns the 32-byte digest as
    ''' 64 lowercase hex characters, two per byte via the "x2" format.
    ''' </summary>
    Public Function GetHMACSHA256(ByVal text As String, ByVal key As String) As String
        Dim encoding As New System.Text.UTF8Encoding()
        Dim textBytes() As Byte = encoding.GetBytes(text)
        Dim keyBytes() As Byte = encoding.GetBytes(key)

        Dim hashBytes() As Byte

        Dim hash As New System.Security.Cryptography.HMACSHA256(keyBytes)
        hashBytes = hash.ComputeHash(textBytes)

        Dim hashString As String = ""
        For Each x As Byte In hashBytes
            hashString += String.Format("{0:x2}", x)
        Next
        Return hashString

    End Function

    ''' <summary>
    ''' Builds uppercase hex, two characters per byte; for example bytes {10, 255} give "0AFF".
    ''' </summary>
    Private Function ByteToString(ByVal buff() As Byte) As String
        Dim sbinary As String = ""
        Dim i As Integer

        For i = 0 To buff.Length - 1
            '// Hex format
            sbinary += buff(i).ToString("X2")
        Next
        Return (sbinary)
    End Function
    ''' <summary>
    ''' Substitutes each "@"-prefixed parameter name in the command text with its value in single
    ''' quotes, doubling embedded quotes, so a value of O'Brien becomes 'O''Brien'; the command
    ''' itself is not changed.
    ''' </summary>
    Public Function GetQuery(ByVal cmd As OleDbCommand) As String
        Dim query As String = cmd.CommandText
        For Each p As OleDbParameter In cmd.Parameters
            query = query.Replace("@" + p.ParameterName, "'" + p.Value.ToString().Replace("'", "''") + "'")
        Next
        Return query
    End Function
    Public UserName As String, Password As String
    Public ReportArea As String, CurDate As Date
    ''' <summary>
    ''' Shared connection and command objects for the whole program; ReOpenCon points a connection
    ''' at constr.
    ''' </summary>
    Public cn As New OleDbConnection, cmd As New OleDbCommand
    Public constr As String = _
        "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=CSMMDB.accdb;Persist Security Info=True;Jet OLEDB:Database Password=PLACEHOLDER_PASSWORD"
    Public commonenckey As String = "PLACEHOLDER_PASSWORD"
    Public ReportDate As Date, lRet As Integer
    Public PassedDate As Date, OPFromMore As Boolean
    Public po As Short, j As Short, i As Short, op As Short, lngseed As Short
    Public strtbl As String, msg As String, myval As String
    Public AreaNo As String, mFnt As Font = CType(Control.DefaultFont.Clone(), Font)
    Public stat As String, strcol As String

    ''' <summary>
    ''' Closes the connection first if it is open, because OleDbConnection accepts a new
    ''' ConnectionString only while closed.
    ''' </summary>
    Public Sub ReOpenCon(ByVal cn As OleDbConnection)
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

        cn.ConnectionString = constr
        cn.Open()
    End Sub
    ''' <summary>
    ''' Clears only TextBoxes that are direct children of the form; TextBoxes inside panels or group
    ''' boxes keep their text.
    ''' </summary>
    Public Sub Cleartxt(ByRef frm As Form)
        Dim o As Object
        For Each o In frm.Controls
            If TypeOf (o) Is TextBox Then o.Text = ""
        Next
    End Sub
    ''' <summary>
    ''' Dir returns an empty string when nothing matches; the attribute flags let read-only, hidden,
    ''' system and archive files count as existing.
    ''' </summary>
    Public Function FileExists(ByRef FileName As String) As Boolean
        FileExists = Not (Dir(FileName, FileAttribute.ReadOnly Or FileAttribute.Hidden Or FileAttribute.System Or FileAttribute.Archive) = "")
    End Function
    ''' <summary>
    ''' Message is ByRef and is reversed in place, so the caller's variable is also reversed.
    ''' </summary>
    Public Function encrypt(ByRef Message As String) As String

        Dim lngseed As Short, i As Object, lngnewseed As String, lngnewcode As String
        Randomize()
        On Error GoTo hell
        Message = Reverse_String(Message)
        Dim strMessage As String = Message
        ' Int(Rnd() * 75) + 25 gives 25 to 99, so the negative branch below is never taken.
        lngseed = Int(Rnd() * 75) + 25

        If lngseed < 0 Then
            lngnewseed = CStr(lngseed)
            lngnewseed = Right(lngnewseed, Len(lngnewseed) - 1)
            lngseed = CShort(lngnewseed)
        End If

        ' Halving rounds to even, so the seed ends up between 12 and 50; for example 25 / 2 = 12.5
        ' becomes 12.
        lngseed = CShort(lngseed / 2)
        lngnewcode = "" & CStr(lngseed) & ";"
        ' Writes the seed, then each character code minus a seed that rises by one per character.
        ' "ab" reversed is "ba", and with seed 20 the output is "20;78;76;".
        For i = 1 To Len(strMessage)
            lngnewcode = lngnewcode & "" & CStr(Asc(Left(strMessage, i)) - lngseed) & ";"
            lngseed = lngseed + 1
            strMessage = Right(strMessage, Len(strMessage) - 1)
        Next
hell:
        encrypt = lngnewcode
    End Function
    ''' <summary>
    ''' Reads the digits before the first ";" as the seed, then adds the rising seed back to each
    ''' field. "20;78;76;" gives "ba", which is reversed to "ab". code is ByRef and is consumed to
    ''' an empty string.
    ''' </summary>
    Public Function decrypt(ByRef code As String) As String

        Dim lngseed As Short, lngnewcode As String = ""
        Dim lngholdseed As String
        On Error GoTo hell
        lngholdseed = ""
        Do Until Left(code, 1) = ";"
            lngholdseed = lngholdseed & Left(code, 1)
            code = Right(code, Len(code) - 1)
        Loop
        lngseed = CShort(lngholdseed)
        lngholdseed = ""
        code = Right(code, Len(code) - 1)
        Do Until code = ""
            Do Until Left(code, 1) = ";"
                lngholdseed = lngholdseed & Left(code, 1)
                code = Right(code, Len(code) - 1)
            Loop
            lngnewcode = lngnewcode & Chr(CInt(lngholdseed) + lngseed)
            code = Right(code, Len(code) - 1)
            lngholdseed = ""
            lngseed = lngseed + 1
        Loop
        decrypt = Reverse_String(lngnewcode)
        Exit Function
' On an error, returns the characters decoded so far, without reversing them.
hell:
        decrypt = lngnewcode
    End Function
    Public CurStaffid As Double, isAdminLogin As Boolean, isLoginOK As Boolean, isAuth As Boolean
    ''' <summary>
    ''' Right(Message, i) followed by Left(…, 1) takes the i-th character from the end, so the
    ''' characters are appended in reverse order.
    ''' </summary>
    Public Function Reverse_String(ByRef Message As String) As String
        Dim i As Object, Retval As String = ""

        For i = 1 To Len(Message)
            Retval = CStr(Retval & Left(Microsoft.VisualBasic _
                     .Right(Message, i), 1))
        Next i
        Reverse_String = Retval
    End Function
    Public RegInterestRate As Double, isRegistered As Boolean, PassedConnectionId As Double
    Public SystemId As String
End Module
