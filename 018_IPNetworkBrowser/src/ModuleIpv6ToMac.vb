' Converts between decimal, binary and hexadecimal digit strings, and uses those conversions to
' recover a MAC address from an IPv6 address whose interface identifier was built by EUI-64. Each
' converter first removes a leading minus sign and leading zeros, returns "0" when nothing
' remains, and puts the sign back on the result. hex2dec and hex2bin expand each hex digit into
' four bits, and bin2hex regroups bits in fours. getMACViaIPv6 chains hex2bin and bin2hex to flip
' one bit of the first octet. Values travel as strings and rely on Visual Basic's implicit
' string-to-number conversions in arithmetic and comparisons.
Imports System.Net.NetworkInformation
Module ModuleIpv6ToMac
    ''' <summary>
    ''' Builds the binary form by greedy subtraction: it finds the largest power of two not above
    ''' the value, then for each power emits 1 and subtracts if the power fits, otherwise emits 0.
    ''' Example: "10" steps through 8, 4, 2 and 1, giving bits 1, 0, 1, 0, so "1010".
    ''' </summary>
    Public Function dec2bin(ByVal num As String) As String
        Dim original As Long = 1
        Dim result As String = ""
        Dim neg As Boolean
        Dim tnum As String
        If Microsoft.VisualBasic.Left(num, 1) = "-" Then
            neg = True
            tnum = Microsoft.VisualBasic.Right(num, Len(num) - 1)
        Else
            neg = False
            tnum = num
        End If
        While Microsoft.VisualBasic.Left(tnum, 1) = "0"
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        End While
        If Len(tnum) = 0 Then
            dec2bin = 0
            Exit Function
        End If
        ' tnum is a string here; the comparison and the subtraction convert it to a number
        ' implicitly, and the difference is stored back as text.
        Do Until original * 2 > tnum
            original = original * 2
        Loop
        Do Until original < 1
            If tnum >= original Then
                tnum = tnum - original
                result = result & "1"
            Else
                result = result & "0"
            End If
            ' Halving 1 gives 0.5, which the Long stores as 0 under banker's rounding, so the loop
            ' ends right after the ones bit.
            original = original / 2
        Loop
        If neg Then result = "-" & result
        Return result
    End Function
    ''' <summary>
    ''' Reads bits from the right, adding the current power of two for each 1 and doubling the power
    ''' after every bit. Example: "1010" adds 2 and 8, giving 10.
    ''' </summary>
    Public Function bin2dec(ByVal bin As String) As String
        Dim original As Long = 1
        Dim result As Long = 0
        Dim neg As Boolean
        Dim tbin As String
        If Microsoft.VisualBasic.Left(bin, 1) = "-" Then
            neg = True
            tbin = Microsoft.VisualBasic.Right(bin, Len(bin) - 1)
        Else
            neg = False
            tbin = bin
        End If
        While Microsoft.VisualBasic.Left(tbin, 1) = "0"
            tbin = Microsoft.VisualBasic.Right(tbin, Len(tbin) - 1)
        End While
        If Len(tbin) = 0 Then
            bin2dec = 0
            Exit Function
        End If
        Do While Len(tbin) > 0
            If Microsoft.VisualBasic.Right(tbin, 1) = "1" Then
                result = result + original
            End If
            tbin = Microsoft.VisualBasic.Left(tbin, Len(tbin) - 1)
            original = original * 2
        Loop
        ' Concatenating "-" produces a string such as "-10", which converts back into the Long as
        ' a negative number.
        If neg Then result = "-" & result
        Return result
    End Function
    ''' <summary>
    ''' Applies Hex$ to the digit string after the sign and zeros are stripped, then lowercases the
    ''' result so it matches the lowercase digits that hex2bin accepts. Example: "255" gives "ff".
    ''' </summary>
    Public Function dec2hex(ByVal num As String) As String
        Dim neg As Boolean
        Dim tnum As String
        tnum = num
        If Microsoft.VisualBasic.Left(tnum, 1) = "-" Then
            neg = True
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        Else
            neg = False
        End If
        While Microsoft.VisualBasic.Left(tnum, 1) = "0"
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        End While
        If Len(tnum) = 0 Then
            dec2hex = 0
            Exit Function
        End If
        tnum = Hex$(tnum)
        If neg Then tnum = "-" & tnum
        Return LCase(tnum)
    End Function
    ''' <summary>
    ''' Converts through binary: each hex digit becomes exactly four bits, and the whole bit string
    ''' goes to bin2dec. Example: "1f" gives "0001" and "1111", so "00011111", which is 31.
    ''' </summary>
    Public Function hex2dec(ByVal num As String) As String
        Dim tnum As String
        Dim bnum As String
        Dim letbin As String
        Dim neg As Boolean

        tnum = num
        bnum = ""
        If Microsoft.VisualBasic.Left(tnum, 1) = "-" Then
            neg = True
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        Else
            neg = False
        End If
        While Microsoft.VisualBasic.Left(tnum, 1) = "0"
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        End While
        If Len(tnum) = 0 Then
            hex2dec = 0
            Exit Function
        End If
        Do While Len(tnum) > 0
            Dim temp As String = Microsoft.VisualBasic.Left(tnum, 1)
            letbin = hex2bin(temp)
            ' hex2bin drops leading zeros and returns "0" for "0", so padding restores a full
            ' nibble; without it the later digits would shift into the wrong place values.
            Do While Len(letbin) < 4
                letbin = "0" & letbin
            Loop
            bnum = bnum & letbin
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        Loop
        If neg Then bnum = "-" & bnum
        hex2dec = bin2dec(bnum)
    End Function
    ''' <summary>
    ''' Maps each digit to its value, matching only 0–9 and lowercase a–f. Each value goes through
    ''' dec2bin, is padded to four bits and appended, and then leading zeros are stripped from the
    ''' whole result. Example: "a2" gives "1010" and "0010", so "10100010".
    ''' </summary>
    Public Function hex2bin(ByVal num As String) As String
        Dim tnum As String
        Dim bnum As String
        Dim tempnum As String
        Dim lets As String
        Dim result As String
        Dim neg As Boolean

        tnum = num
        bnum = ""
        tempnum = ""
        lets = ""
        result = ""
        If Microsoft.VisualBasic.Left(tnum, 1) = "-" Then
            neg = True
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        Else
            neg = False
        End If
        While Microsoft.VisualBasic.Left(tnum, 1) = "0"
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        End While
        If Len(tnum) = 0 Then
            hex2bin = 0
            Exit Function
        End If
        Do While Len(tnum) > 0
            tempnum = Microsoft.VisualBasic.Left(tnum, 1)
            Select Case tempnum
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "0"
                    lets = tempnum
                Case "a"
                    lets = 10
                Case "b"
                    lets = 11
                Case "c"
                    lets = 12
                Case "d"
                    lets = 13
                Case "e"
                    lets = 14
                Case "f"
                    lets = 15
            End Select
            bnum = dec2bin(lets)
            Do While Len(bnum) < 4
                bnum = "0" & bnum
            Loop
            result = result & bnum
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        Loop
        While Microsoft.VisualBasic.Left(result, 1) = "0"
            result = Microsoft.VisualBasic.Right(result, Len(result) - 1)
        End While
        If neg Then result = "-" & result
        hex2bin = result
    End Function
    ''' <summary>
    ''' Pads the bit string on the left to a multiple of four, then turns each four-bit group into
    ''' one hex digit by using bin2dec's value as an index into the table. Example: "101" becomes
    ''' "0101", which gives "5".
    ''' </summary>
    Public Function bin2hex(ByVal num As String) As String
        Dim numbers(15) As String
        numbers(0) = "0"
        numbers(1) = "1"
        numbers(2) = "2"
        numbers(3) = "3"
        numbers(4) = "4"
        numbers(5) = "5"
        numbers(6) = "6"
        numbers(7) = "7"
        numbers(8) = "8"
        numbers(9) = "9"
        numbers(10) = "a"
        numbers(11) = "b"
        numbers(12) = "c"
        numbers(13) = "d"
        numbers(14) = "e"
        numbers(15) = "f"
        Dim neg As Boolean
        Dim tnum As String
        Dim hnum As String
        Dim tempnum As String
        tnum = num
        hnum = ""
        tempnum = ""
        If Microsoft.VisualBasic.Left(tnum, 1) = "-" Then
            neg = True
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        Else
            neg = False
        End If
        While Microsoft.VisualBasic.Left(tnum, 1) = "0"
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 1)
        End While
        If Len(tnum) = 0 Then
            bin2hex = 0
            Exit Function
        End If
        Do While Len(tnum) Mod 4 <> 0
            tnum = "0" & tnum
        Loop
        Do While Len(tnum) >= 4
            tempnum = Microsoft.VisualBasic.Left(tnum, 4)

            hnum = hnum & numbers(bin2dec(tempnum))
            tnum = Microsoft.VisualBasic.Right(tnum, Len(tnum) - 4)
        Loop
        If neg Then hnum = "-" & hnum
        Return hnum
    End Function
    ''' <summary>
    ''' Expands the address into eight four-digit groups, then rebuilds six MAC octets from groups 4
    ''' to 7, skipping the ff and fe bytes that EUI-64 inserts. The output is dash-separated and
    ''' uppercase. Example: "fe80::a2bb:ccff:fedd:eeff%3" gives "A0-BB-CC-DD-EE-FF".
    ''' </summary>
    Public Function getMACViaIPv6(ByVal IPv6Add As String) As String
        Dim IPArray As Array = Split(IPv6Add, ":")
        Dim Mac As String = ""
        For count As Integer = 0 To IPArray.Length - 1
            ' Groups are expanded and zone-stripped only when the address has fewer than eight
            ' groups; every group is zero-padded.
            If IPArray.Length < 8 Then
                ' An empty group comes from "::" and is replaced by 9 minus the entry count of
                ' "0000" groups, because the empty entry already takes one slot. Example: six
                ' entries give three zero groups, for eight in total.
                If IPArray(count) = "" Then
                    For count2 As Integer = 0 To 8 - IPArray.Length

                        IPArray(count) = IPArray(count) + "0000:"
                    Next
                    ' Drops the trailing colon left by the last appended "0000:".
                    IPArray(count) = Mid(IPArray(count), 1, (IPArray(count).ToString.Length) - 1)
                Else
                    If (IPArray(count).ToString.Contains("%")) Then
                        Dim spleit As Integer = InStr(IPArray(count).ToString, "%")
                        ' Keeps only the text before "%", which removes a zone index such as "%3".
                        IPArray(count) = Mid(IPArray(count).ToString, 1, spleit - 1)
                        If IPArray(count).ToString.Length < 4 Then
                            For count2 As Integer = 1 To 4 - IPArray(count).ToString.Length
                                IPArray(count) = "0" + IPArray(count).ToString
                            Next
                        End If


                    Else
                        If IPArray(count).ToString.Length < 4 Then
                            For count2 As Integer = 1 To 4 - IPArray(count).ToString.Length
                                IPArray(count) = "0" + IPArray(count).ToString
                            Next
                        End If
                    End If
                End If
            Else
                If IPArray(count).ToString.Length < 4 Then
                    For count2 As Integer = 1 To 4 - IPArray(count).ToString.Length
                        IPArray(count) = "0" + IPArray(count).ToString
                    Next
                End If
            End If
            Mac = Mac + IPArray(count).ToString + ":"
        Next
        ' Removes the final colon; splitting again breaks the expanded "::" into separate entries,
        ' so indices 0–7 hold the eight groups.
        Mac = Mid(Mac, 1, Mac.Length - 1)
        IPArray = Split(Mac, ":")
        Dim macadd As String = ""
        ' Walks the interface identifier from the last group back to group 4 and prepends each
        ' part, so the octets come out in address order.
        For count As Integer = IPArray.Length - 1 To 4 Step -1
            Dim first As String = Mid(IPArray(count), 1, 2)
            Dim secound As String = Mid(IPArray(count), 3, 2)
            ' Group 6 holds "fe" followed by the fourth MAC octet, so only its second byte is
            ' kept; group 5 holds the third octet followed by "ff", so only its first byte is
            ' kept.
            If count = 6 Then
                macadd = "-" & secound & macadd
            Else
                If count = 5 Then
                    macadd = "-" & first & macadd
                Else
                    If count = 4 Then
                        Dim firstbin As String = hex2bin(first)
                        Dim splite, splitewithzero, addzero As String
                        Try
                            ' Takes all but the last two bits. When hex2bin returns a single bit,
                            ' as it does for "00" or "01", the negative length throws and the
                            ' prefix becomes empty.
                            splite = Mid(firstbin, 1, firstbin.Length - 2)
                        Catch ex As Exception
                            splite = ""
                        End Try
                        splitewithzero = Mid(firstbin, firstbin.Length)
                        ' Inverts bit 0x02, the universal/local bit that EUI-64 inverts, so the
                        ' returned first octet has its original value. Example: "a2" is 10100010,
                        ' becomes 10100000, giving "a0".
                        Dim ulbit As String = "1"
                        If firstbin.Length >= 2 AndAlso Mid(firstbin, firstbin.Length - 1, 1) = "1" Then ulbit = "0"
                        addzero = splite + ulbit + splitewithzero
                        Dim treft As String = bin2hex(addzero)
                        ' bin2hex drops leading zeros, so an octet such as "02" would come back as
                        ' "2"; prefixing "0" and keeping the last two characters gives two digits.
                        ' Example: "00" becomes "10", then "2", then "02".
                        treft = "0" + treft.ToString
                        macadd = "-" + Mid(treft, treft.Length - 1) + "-" + secound + macadd.ToString
                    Else
                        macadd = "-" & first & "-" & secound & macadd

                    End If
                End If
            End If
        Next
        ' Removes the leading dash left by the first octet that was prepended.
        macadd = Mid(macadd, 2)
        macadd = UCase(macadd)
        Return macadd
    End Function
End Module
