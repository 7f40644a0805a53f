''' <summary>
''' Holds a reversible text cipher plus string helpers. encrypt and Rencrypt reverse the text and
''' pick a random key of 12 to 50. They then write the key and each character code minus a key that
''' rises by one per character, with every number followed by a semicolon. decrypt and Rdecrypt
''' parse that format, add the key back and reverse again. For example, "ab" with key 12 becomes
''' "12;86;84;" and decodes back to "ab". Rencrypt appends the current date before encoding, so
''' decoding its output returns the message with that date on the end.
''' </summary>
Module DecEnc
    Public Function FileExists(ByRef FileName As String) As Boolean
        FileExists = Dir(FileName, vbReadOnly Or vbHidden Or vbSystem Or vbArchive) <> vbNullString
    End Function
    Public Function encrypt(ByRef Message As String) As String
        Dim sTemp As String
        Dim iKey As Short
        Dim Computer_String As String
        Dim temp As String

        Randomize()
        ' Message is ByRef, so the caller's variable is left holding the reversed text.
        Message = Reverse_String(Message)

        Computer_String = Message
        iKey = CShort(Int(Rnd() * 75) + 25)
        If iKey < 0 Then
            temp = CStr(iKey)
            temp = Right(temp, Len(temp) - 1)
            iKey = CShort(temp)
        End If
        ' Int(Rnd()*75)+25 gives 25 to 99. Halving with banker's rounding gives 12 (from 25) up to
        ' 50 (from 99).
        iKey = CShort(iKey / 2)
        sTemp = CStr(iKey) & ";"

        For I As Object = 1 To Len(Computer_String)
            ' Asc reads the first character of the remaining text. The result can be negative, for
            ' example a space with key 50 gives -18, and CInt in the decoders accepts that.
            sTemp = sTemp & Asc(Left(Computer_String, I)) - iKey & ";"
            iKey = iKey + 1
            Computer_String = Right(Computer_String, Len(Computer_String) - 1)
        Next I
        encrypt = sTemp
    End Function
    ''' <summary>
    ''' If parsing fails, the error handler returns the characters decoded so far, still in reversed
    ''' order.
    ''' </summary>
    Public Function Rdecrypt(ByVal code As String) As String
        Dim key As Integer
        Dim message As String
        Dim temp As String
        message = String.Empty
        On Error GoTo ErrHandler
        temp = ""
        While (Left(code, 1) <> ";")
            temp = temp & Left(code, 1)
            code = Right(code, Len(code) - 1)
        End While
        key = CInt(temp)
        temp = ""
        code = Right(code, Len(code) - 1)
        While code <> ""
            While (Left(code, 1) <> ";")
                temp = temp & Left(code, 1)
                code = Right(code, Len(code) - 1)
            End While
            ' Adding the key undoes the encoder's subtraction. The key rises by one per character
            ' in step with the encoder.
            message = message & Chr(CInt(temp) + key)
            code = Right(code, Len(code) - 1)
            temp = ""
            key = key + 1
        End While
        Rdecrypt = Reverse_String(message)
        Exit Function
ErrHandler:
        Rdecrypt = message
    End Function
    Public Function Rencrypt(ByVal Message As String) As String
        Dim sTemp As String
        Dim iKey As Int32
        Dim Computer_String As String
        Dim temp As String
        Dim i As Integer
        Randomize()
        On Error GoTo ErrHandler
        ' Decoded output therefore ends with the date in dd-MMM-yyyy form, which callers must
        ' strip off to recover the message.
        Computer_String = Message & Format(Now, "dd-MMM-yyyy")
        Message = Reverse_String(Computer_String)
        Computer_String = Message
        iKey = CInt(Int(Rnd() * 75 + 25))
        If iKey < 0 Then
            temp = CStr(iKey)
            temp = Right(temp, Len(temp) - 1)
            iKey = CInt(temp)
        End If
        iKey = CInt(iKey / 2)
        sTemp = CStr(iKey) & ";"

        For i = 1 To Len(Computer_String)
            sTemp = sTemp & Asc(Left(Computer_String, i)) - iKey & ";"
            iKey = iKey + 1
            Computer_String = Right(Computer_String, Len(Computer_String) - 1)
        Next i
        Rencrypt = sTemp
        Exit Function
ErrHandler:
        Rencrypt = sTemp
    End Function

    Public Function MyReplace(ByVal sMainString As String, ByVal sFind As String, ByVal sReplace As String, ByVal bWW As Boolean, ByVal bMC As Boolean) As String
        Dim nStart As Long
        Dim nFound As Long
        Dim nLen As Long
        Dim nLenMain As Long
        Dim sToken As String

        nLenMain = Len(sMainString)

        For nStart = 1 To nLenMain
            ' The binary comparison makes matching case-sensitive.
            nFound = InStr(CInt(nStart), sMainString, sFind, CompareMethod.Binary)
            nLen = Len(sFind)
            If nFound > 0 Then
                ' Only when bWW is true is the match replaced. Otherwise the match is shown in a
                ' message box and the string is left unchanged.
                If bWW Then
                    sToken = Mid(sMainString, CInt(nFound - 1), 1)
                    sMainString = Mid(sMainString, 1, CInt(nFound - 1)) & sReplace & Mid(sMainString, CInt(nFound + nLen))
                Else
                    MsgBox(Mid(sMainString, CInt(nFound), CInt(nLen)), , nFound)
                End If
            Else
                Exit For
            End If
            nStart = nFound + nLen
        Next

        MyReplace = sMainString
    End Function
    ''' <summary>
    ''' code is ByRef and is consumed one character at a time, so after a full decode the caller's
    ''' variable is empty.
    ''' </summary>
    Public Function decrypt(ByRef code As String) As String
        Dim key As Short
        Dim Computer_String As String
        Dim temp As String
        Computer_String = ""
        On Error GoTo ErrHandler
        temp = ""
        While (Left(code, 1) <> ";")
            temp = temp & Left(code, 1)
            code = Right(code, Len(code) - 1)
        End While
        key = CShort(temp)
        temp = ""
        code = Right(code, Len(code) - 1)
        While code <> ""
            While (Left(code, 1) <> ";")
                temp = temp & Left(code, 1)
                code = Right(code, Len(code) - 1)
            End While
            Computer_String = Computer_String & Chr(CInt(temp) + key)
            code = Right(code, Len(code) - 1)
            temp = ""
            key = CShort(key + 1)
        End While
        decrypt = Reverse_String(Computer_String)
        Exit Function
ErrHandler:
        decrypt = Computer_String
    End Function
    Public Function Reverse_String(ByRef Message As String) As String
        Dim temp As String
        temp = ""
        'revarse the message orders
        For i As Object = 1 To Len(Message)
            ' Right(Message, i) takes the last i characters, and its first character is the i-th
            ' from the end.
            temp = temp & Left(Right(Message, i), 1)
        Next i
        Reverse_String = temp
    End Function

End Module
