''' <summary>
''' Converts between raw byte strings, hex text and readable parameter values for a device protocol,
''' and builds checksums and timestamps for its frames. Each character of a byte string holds one
''' byte, read with Asc and written with Chr. Net2Str and Str2Net map the same parameter codes to
''' value formats, with Net2Str also knowing codes 10 to 12. Str2Net calls Str2IP to split dotted
''' addresses, and the formatting helpers Hex2, Byt2StrDec and Byt2StrHex sit underneath both.
''' </summary>
Module kimaldiLib
    ''' <summary>
    ''' Left-pads the hex digits of a byte to at least two characters, so 10 gives "0A".
    ''' </summary>
    Public Function Hex2(ByRef b As Byte) As String
        Hex2 = Hex(b)
        Do While Len(Hex2) < 2
            Hex2 = "0" + Hex2
        Loop
        Return Hex2
    End Function

    ''' <summary>
    ''' Same padding as Hex2 but to at least four characters; longer results are returned whole, not
    ''' cut.
    ''' </summary>
    Public Function Hex4(ByRef b As Integer) As String
        Hex4 = Hex(b)
        Do While Len(Hex4) < 4
            Hex4 = "0" + Hex4
        Loop
        Return Hex4
    End Function

    Public Function Cad_Hex2Bin(ByRef sTrama As String) As String
        Dim i As Short
        Dim sTramaRet As String
        sTramaRet = ""
        For i = 1 To Len(sTrama) Step 2
            ' Takes each pair of hex digits as one byte: "4142" gives "AB". On odd-length input
            ' the last Mid returns one digit, which is read as a single hex digit.
            sTramaRet = sTramaRet & Chr(Val("&h" & Mid(sTrama, i, 2)))
        Next i
        Return (sTramaRet)
    End Function

    ''' <summary>
    ''' Writes each byte as "$" plus two hex digits, so "AB" gives "$41$42".
    ''' </summary>
    Public Function Cad_Bin2Hex(ByRef sTrama As String) As String
        Dim i As Short
        Dim sTramaRet As String
        sTramaRet = ""
        For i = 1 To Len(sTrama)
            sTramaRet = sTramaRet & "$" & Right("00" & Hex(Asc(Mid(sTrama, i, 1))), 2)
        Next i
        Return (sTramaRet)
    End Function

    Public Function Cad_CheckSum(ByRef sTrama As String) As String
        Dim i As Short
        Dim iRet As Short
        For i = 1 To Len(sTrama)
            ' Keeps a running sum of character codes modulo 256: "AB" is 65+66=131, returned as
            ' "83".
            iRet = (iRet + Asc(Mid(sTrama, i, 1))) Mod 256
        Next i
        Return (Right("00" & Hex(iRet), 2))
    End Function

    ''' <summary>
    ''' Builds a 14-digit stamp in the order YYMMDDhhmmss plus a weekday, each part zero-padded to
    ''' two digits with Right.
    ''' </summary>
    Public Function GetTimeInfo() As String
        Dim dFecha As Object
        Dim sTramaRet As String

        sTramaRet = ""
        dFecha = Now
        sTramaRet = sTramaRet & Right("00" & LTrim(Str(Year(dFecha))), 2)
        sTramaRet = sTramaRet & Right("00" & LTrim(Str(Month(dFecha))), 2)
        sTramaRet = sTramaRet & Right("00" & LTrim(Str(Day(dFecha))), 2)
        sTramaRet = sTramaRet & Right("00" & LTrim(Str(Hour(dFecha))), 2)
        sTramaRet = sTramaRet & Right("00" & LTrim(Str(Minute(dFecha))), 2)
        sTramaRet = sTramaRet & Right("00" & LTrim(Str(Second(dFecha))), 2)
        ' The weekday counts from Monday as 1, so Sunday gives "07".
        sTramaRet = sTramaRet & Right("00" & LTrim(Str(Weekday(dFecha, FirstDayOfWeek.Monday))), 2)

        Return (sTramaRet)
    End Function

    ''' <summary>
    ''' Like Cad_Bin2Hex but without the "$" separators, so "AB" gives "4142"; Hex2Bin reverses it.
    ''' </summary>
    Public Function Bin2Hex(ByVal sTrama As String) As String
        Dim i As Short
        Dim sTramaRet As String
        sTramaRet = ""
        For i = 1 To Len(sTrama)
            sTramaRet = sTramaRet & Right("00" & Hex(Asc(Mid(sTrama, i, 1))), 2)
        Next
        Return (sTramaRet)
    End Function


    Public Function Hex2Bin(ByVal sTrama As String) As String
        Dim i As Short
        Dim sTramaRet As String
        sTramaRet = ""
        For i = 1 To Len(sTrama) Step 2
            sTramaRet = sTramaRet & Chr(Val("&H" & Mid(sTrama, i, 2)))
        Next
        Return (sTramaRet)
    End Function

    ''' <summary>
    ''' Computes the same modulo-256 byte sum as Cad_CheckSum, formatted through Hex2.
    ''' </summary>
    Public Function CalcCRC(ByVal sTrama As String) As String
        Dim i As Short
        Dim iRet As Short
        iRet = 0
        For i = 1 To Len(sTrama)
            iRet = (iRet + Asc(Mid(sTrama, i, 1))) Mod 256
        Next i
        Return (Hex2((iRet Mod 256)))
    End Function

    ''' <summary>
    ''' Arg(1) holds the parameter code and Arg(2) onward its value bytes, with nArg counting the
    ''' code byte too. The text goes into sCad. The result is 0 on success and 5 when the code is
    ''' unknown or nArg does not match the format.
    ''' </summary>
    Public Function Net2Str(ByVal Arg As Byte(), ByVal nArg As Byte, ByRef sCad As String) As Byte
        Dim bRet, [Type], j As Byte
        ' Groups codes by value format: 1 is four decimal bytes joined by dots, 2 is two hex
        ' bytes, 3 is one decimal byte, 4 is text, 5 is six dotted hex bytes, and 6 is two dotted
        ' decimal bytes.
        Select Case (Arg(1))
            Case 1 : [Type] = 1
            Case 2 : [Type] = 1
            Case 3 : [Type] = 1
            Case 4 : [Type] = 1
            Case 5 : [Type] = 1
            Case 6 : [Type] = 1
            Case 7 : [Type] = 2
            Case 8 : [Type] = 3
            Case 9 : [Type] = 3
            Case 10 : [Type] = 5
            Case 11 : [Type] = 6
            Case 12 : [Type] = 6
            Case 13 : [Type] = 4
            Case 14 : [Type] = 3
            Case 15 : [Type] = 3
            Case 16 : [Type] = 3
            Case 30 : [Type] = 2
            Case 31 : [Type] = 2
            Case Else : [Type] = 0
        End Select
        ' Cleared first, so on error the caller gets an empty string alongside the code 5.
        sCad = ""
        Select Case ([Type])
            Case 1
                If (nArg = 5) Then
                    sCad = Byt2StrDec(Arg(2)) + "." + Byt2StrDec(Arg(3)) + "." + Byt2StrDec(Arg(4)) + "." + Byt2StrDec(Arg(5))
                Else
                    bRet = 5
                End If
            Case 2
                If (nArg = 3) Then
                    sCad = Byt2StrHex(Arg(2)) + Byt2StrHex(Arg(3))
                Else
                    bRet = 5
                End If
            Case 3
                If (nArg = 2) Then
                    sCad = Byt2StrDec(Arg(2))
                Else
                    bRet = 5
                End If
            Case 4
                ' Text takes 1 to 20 value bytes, each copied as a character.
                If (nArg > 1 And nArg < 22) Then
                    For j = 1 To (nArg - 1)
                        sCad = sCad + Chr(Arg(j + 1))
                    Next j
                Else
                    bRet = 5
                End If
            Case 5
                If (nArg = 7) Then
                    sCad = Byt2StrHex(Arg(2)) + "." + Byt2StrHex(Arg(3)) + "." + Byt2StrHex(Arg(4)) + "." + Byt2StrHex(Arg(5)) + "." + Byt2StrHex(Arg(6)) + "." + Byt2StrHex(Arg(7))
                Else
                    bRet = 5
                End If
            Case 6
                If (nArg = 3) Then
                    sCad = Byt2StrDec(Arg(2)) + "." + Byt2StrDec(Arg(3))
                Else
                    bRet = 5
                End If
            Case Else
                bRet = 5
        End Select
        Return (bRet)
    End Function

    Public Function Byt2StrDec(ByVal iVal As Byte) As String
        Return (LTrim(Str(iVal)))
    End Function

    Public Function Int2StrDec(ByVal iVal As Short) As String
        Return (LTrim(Str(iVal)))
    End Function

    ''' <summary>
    ''' Two hex digits, zero-padded, as used by the hex formats in Net2Str.
    ''' </summary>
    Public Function Byt2StrHex(ByVal iVal As Byte) As String
        Return (Right("00" & Hex(iVal), 2))
    End Function


    ''' <summary>
    ''' Turns user text into the hex digits sent for parameter Param, or "" when the code is unknown
    ''' or the value is out of range. Codes 10 to 12 have no mapping here and always give "".
    ''' </summary>
    Public Function Str2Net(ByVal Param As Byte, ByVal sValPar As String) As String
        Dim sRetPar As String
        Dim iValPar As Short
        Dim bValIP As Byte()
        ' Indices 1 to 4 receive the address parts from Str2IP; index 0 is unused.
        ReDim bValIP(4)
        sRetPar = ""
        Dim [Type] As Short
        Select Case Param
            Case 1 : [Type] = 1
            Case 2 : [Type] = 1
            Case 3 : [Type] = 1
            Case 4 : [Type] = 1
            Case 5 : [Type] = 1
            Case 6 : [Type] = 1
            Case 7 : [Type] = 2
            Case 8 : [Type] = 3
            Case 9 : [Type] = 3
            Case 13 : [Type] = 4
            Case 14 : [Type] = 3
            Case 15 : [Type] = 3
            Case 16 : [Type] = 3
            Case 30 : [Type] = 2
            Case 31 : [Type] = 2
            Case Else : [Type] = 0
        End Select
        Select Case [Type]
            Case 1
                If (Str2IP(sValPar, bValIP) = 0) Then
                    sRetPar = Hex2(bValIP(1)) + Hex2(bValIP(2)) + Hex2(bValIP(3)) + Hex2(bValIP(4))
                End If

            Case 2
                iValPar = Val(sValPar)
                If (iValPar >= 0 And iValPar <= 9999) Then
                    sValPar = Right("0000" + sValPar, 4)
                    ' The four decimal digits pass through unchanged as two bytes: "80" becomes
                    ' "0080", read pairwise as hex 00 and 80, giving "0080".
                    sRetPar = Hex2(Val("&H" + Left(sValPar, 2))) + Hex2(Val("&H" + Right(sValPar, 2)))
                End If
            Case 3
                iValPar = Val(sValPar)
                If (iValPar >= 0 And iValPar <= 255) Then
                    bValIP(1) = iValPar
                    sRetPar = Hex2(bValIP(1))
                End If
            Case 4
                ' Pads with spaces and cuts to exactly 20 characters; the text is returned as is,
                ' not converted to hex.
                sRetPar = sValPar + "                    "
                sRetPar = Left(sRetPar, 20)
            Case Else
                sRetPar = ""
        End Select
        Return (sRetPar)
    End Function

    ''' <summary>
    ''' Fills bValIP(1) to bValIP(4) from a dotted string and returns 0 only when there are exactly
    ''' four parts, else 4. bValIP needs an upper bound of at least 4.
    ''' </summary>
    Public Function Str2IP(ByRef sCad As String, ByRef bValIP() As Byte) As Byte
        Dim bRet As Byte
        Dim index As Short
        Dim j As Short
        Dim strAux As String
        bRet = 0
        index = InStr(1, sCad, ".")
        j = 1
        strAux = sCad
        Do While index
            ' Reaching a fourth dot means more than four parts.
            If j >= 4 Then
                bRet = 4
                GoTo Salir
            End If
            ' The slice still ends with the dot, but Val stops there, so "192." gives 192.
            bValIP(j) = Val(Left(strAux, index))
            strAux = Right(strAux, Len(strAux) - index)
            index = InStr(1, strAux, ".")
            j = j + 1
        Loop
        ' What follows the last dot is the final part; with fewer than three dots j stays below 4
        ' and the result is 4.
        bValIP(j) = Val(strAux)
        If (j <> 4) Then bRet = 4
Salir:
        Return (bRet)
    End Function
End Module
