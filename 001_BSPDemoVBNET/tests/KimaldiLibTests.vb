Imports System
Imports BSPDemoVBNET
Imports Xunit

' The rules that kimaldiLib's comments give for its public helpers.
Public Class KimaldiLibTests

    <Fact>
    Public Sub Hex2_y_Hex4_rellenan_con_ceros()
        ' Hex2 pads to two digits. Hex4 pads to at least four but never truncates: &H12345 keeps
        ' all five digits, and -1 gives eight F's, its 32-bit two's complement.
        Assert.Equal("0A", Hex2(10))
        Assert.Equal("FF", Hex2(255))
        Assert.Equal("000A", Hex4(10))
        Assert.Equal("12345", Hex4(&H12345))
        Assert.Equal("FFFFFFFF", Hex4(-1))
    End Sub

    <Fact>
    Public Sub Hex2Bin_y_Bin2Hex()
        ' Each hex pair becomes one character. An odd trailing digit is read on its own, so "414"
        ' gives "A" followed by Chr(4). Hex2Bin gives the same result for even input.
        Assert.Equal("AB", Cad_Hex2Bin("4142"))
        Assert.Equal("A" & Chr(4), Cad_Hex2Bin("414"))
        Assert.Equal("AB", Hex2Bin("4142"))
        ' Cad_Bin2Hex puts $ before each byte, while Bin2Hex gives bare uppercase pairs. Chr(10)
        ' becomes 0A in both.
        Assert.Equal("$41$42", Cad_Bin2Hex("AB"))
        Assert.Equal("$0A", Cad_Bin2Hex(Chr(10)))
        Assert.Equal("41420A", Bin2Hex("AB" & Chr(10)))
    End Sub

    <Fact>
    Public Sub CheckSum_y_CalcCRC_suman_modulo_256()
        ' The sum of character codes mod 256, as two hex digits. "AB" is &H41+&H42 = &H83. "zzz"
        ' is 3×&H7A = &H16E, which wraps to &H6E. An empty string sums to 00. CalcCRC gives the
        ' same values.
        Assert.Equal("83", Cad_CheckSum("AB"))
        Assert.Equal("00", Cad_CheckSum(""))
        Assert.Equal("6E", Cad_CheckSum("zzz"))
        Assert.Equal("05", Cad_CheckSum(Chr(5)))
        Assert.Equal("83", CalcCRC("AB"))
        Assert.Equal("6E", CalcCRC("zzz"))
        Assert.Equal("05", CalcCRC(Chr(5)))
    End Sub

    <Fact>
    Public Sub GetTimeInfo_da_14_digitos_con_el_dia_de_la_semana()
        ' Times are taken on both sides of the call, so a second boundary crossed during it still
        ' matches one of the two expected strings.
        Dim antes As DateTime = Now
        Dim s As String = GetTimeInfo()
        Dim despues As DateTime = Now
        ' yyMMddHHmmss, then "0", then a weekday from 1 for Monday to 7 for Sunday. Sunday's
        ' DayOfWeek of 0 gives (0+6) Mod 7 + 1 = 7, and Monday's 1 gives 6+1 = 7 Mod 7 = 0, then
        ' 0+1 = 1.
        Dim esperado = Function(d As DateTime) d.ToString("yyMMddHHmmss") & "0" & (((CInt(d.DayOfWeek) + 6) Mod 7) + 1)
        Assert.Equal(14, s.Length)
        Assert.Contains(s, {esperado(antes), esperado(despues)})
    End Sub

    <Fact>
    Public Sub Net2Str_por_tipo_de_parametro()
        Dim s As String = Nothing
        ' The byte at index 1 selects the type, and the length counts bytes from that index on.
        ' Type 1 gives four dotted decimals, 7 two bytes as hex, 8 one byte in decimal, 13
        ' characters, 10 six dotted hex bytes, and 11 two dotted decimals.
        Assert.Equal(0, Net2Str({0, 1, 192, 168, 1, 10}, 5, s)) : Assert.Equal("192.168.1.10", s)
        Assert.Equal(0, Net2Str({0, 7, &H12, &H34}, 3, s)) : Assert.Equal("1234", s)
        Assert.Equal(0, Net2Str({0, 8, 200}, 2, s)) : Assert.Equal("200", s)
        Assert.Equal(0, Net2Str({0, 13, 65, 66}, 3, s)) : Assert.Equal("AB", s)
        Assert.Equal(0, Net2Str({0, 10, 0, &H1A, &H2B, &H3C, &H4D, &H5E}, 7, s)) : Assert.Equal("00.1A.2B.3C.4D.5E", s)
        Assert.Equal(0, Net2Str({0, 11, 1, 2}, 3, s)) : Assert.Equal("1.2", s)
    End Sub

    <Fact>
    Public Sub Net2Str_da_error_5_con_longitud_mala_o_codigo_desconocido()
        Dim s As String = "x"
        ' A length that does not fit the type returns 5 and clears the output, e.g. type 1 with 4
        ' instead of 5. Type 13 rejects both 1 and 22.
        Assert.Equal(5, Net2Str({0, 1, 192, 168, 1, 10}, 4, s)) : Assert.Equal("", s)
        Assert.Equal(5, Net2Str({0, 7, &H12, &H34}, 2, s))
        Assert.Equal(5, Net2Str({0, 8, 200}, 3, s))
        Assert.Equal(5, Net2Str({0, 13, 65}, 1, s))
        Assert.Equal(5, Net2Str({0, 13, 65}, 22, s))
        Assert.Equal(5, Net2Str({0, 10, 0}, 3, s))
        Assert.Equal(5, Net2Str({0, 12, 1, 2}, 2, s))
        s = "x"
        ' s is reset first, so the empty result shows the clear also happens for an unknown code.
        Assert.Equal(5, Net2Str({0, 20, 1}, 2, s)) : Assert.Equal("", s)
    End Sub

    <Fact>
    Public Sub Str2Net_por_tipo_de_parametro()
        ' The address comes back as its four bytes in hex. Type 7 keeps the digits as given, and
        ' type 30 zero-pads to four, "12" becoming "0012".
        Assert.Equal("C0A8010A", Str2Net(1, "192.168.1.10"))
        Assert.Equal("1234", Str2Net(7, "1234"))
        Assert.Equal("0012", Str2Net(30, "12"))
        ' Out-of-range text gives "" for types 7 and 8. "40000" for type 7 raises an overflow
        ' instead. Type 8 turns 200 into hex C8.
        Assert.Equal("", Str2Net(7, "10000"))
        Assert.Equal("", Str2Net(7, "-1"))
        Assert.Throws(Of OverflowException)(Function() Str2Net(7, "40000"))
        Assert.Equal("C8", Str2Net(8, "200"))
        Assert.Equal("", Str2Net(8, "256"))
        ' Type 13 is padded with spaces or cut to exactly 20 characters. Type 10 does not accept
        ' the dotted hex form.
        Assert.Equal("AB" & Space(18), Str2Net(13, "AB"))
        Assert.Equal(New String("x"c, 20), Str2Net(13, New String("x"c, 25)))
        Assert.Equal("", Str2Net(10, "00.1A.2B.3C.4D.5E"))
    End Sub

    <Fact>
    Public Sub Str2IP_exige_cuatro_partes()
        ' b(4) holds five bytes. The address fills indices 1 to 4 and b(0) stays 0. Three or five
        ' parts return 4, while a part above 255 throws an overflow.
        Dim b(4) As Byte
        Assert.Equal(0, Str2IP("10.0.0.1", b))
        Assert.Equal(New Byte() {0, 10, 0, 0, 1}, b)
        Assert.Equal(4, Str2IP("1.2.3", b))
        Assert.Equal(4, Str2IP("1.2.3.4.5", b))
        Assert.Throws(Of OverflowException)(Function() Str2IP("256.1.1.1", b))
    End Sub
End Class
