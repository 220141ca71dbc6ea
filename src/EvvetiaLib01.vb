''' <summary>
''' Converts character strings to and from two-digit uppercase hex text. StrByte2StrHex turns each
''' character's Asc code into a Hex2 pair, so "AB" gives "4142". StrHex2StrByte reverses this two
''' digits at a time through StrHex2Byte and Chr.
''' </summary>
Module EvvetiaLib01

    ' Miscellaneous functions to handle hex data


    Public Function Hex2(ByRef bytB As Byte) As String
        Hex2 = Hex(bytB)
        ' Byte 10 gives "A", which is padded to "0A".
        While Len(Hex2) < 2 : Hex2 = "0" & Hex2 : End While
    End Function


    Public Function ChkValHex(ByVal strNum As String, ByVal lngLen As Integer) As Boolean

        Dim j As Integer, strCurChr As String

        ' Any early exit leaves the result at its default False. Only digits and uppercase A-F
        ' pass, so "1f" fails.
        If Len(strNum) <> lngLen Then Exit Function

        For j = 1 To lngLen
            strCurChr = Mid(strNum, j, 1)
            If strCurChr >= "0" And strCurChr <= "9" Then GoTo Sig
            If strCurChr >= "A" And strCurChr <= "F" Then GoTo Sig
            Exit Function
Sig:
        Next j

        ChkValHex = True

    End Function

    Public Function StrByte2StrHex(ByRef sStrByte As String) As String

        Dim j As Int16, bytTmp As Byte

        StrByte2StrHex = ""

        For j = 1 To Len(sStrByte)
            bytTmp = Asc(Mid(sStrByte, j, 1))
            StrByte2StrHex = StrByte2StrHex & Hex2(bytTmp)
        Next

    End Function

    Public Function StrHex2Byte(ByRef sStrHex As String) As Byte
        ' Only the first two characters are read, so "41" gives 65.
        StrHex2Byte = Val("&H" & Mid(sStrHex, 1, 2))
    End Function

    Public Function StrHex2StrByte(ByRef sStrHex As String) As String

        Dim j As Int16

        StrHex2StrByte = ""

        For j = 1 To Len(sStrHex) Step 2
            StrHex2StrByte = StrHex2StrByte & Chr(StrHex2Byte(Mid(sStrHex, j, 2)))
        Next

    End Function

    Public Function StringLen20(ByRef StrString As String) As String

        ' Because the parameter is ByRef, the caller's own string is padded as well. Longer input
        ' is cut to 20 characters.
        While Len(StrString) < 20 : StrString = StrString & " " : End While
        StringLen20 = Left(StrString, 20)
    End Function

End Module
