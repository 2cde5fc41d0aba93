' Converts an address typed into the form into every other form and shows each one in its own
' label. The accepted input forms are dotted decimal, octal, hexadecimal, binary and long integer,
' plus several IPv6 forms that embed an IPv4 address. btnConvert_Click detects the input's form
' and turns it into a dotted decimal string, through LongToIP where the form is numeric. It hands
' that string to IpToInteger, which computes the 32-bit value and fills all the result labels. The
' labels are the shared state: copying, file export and printing read their text back, so they
' show what the last conversion left there, or blanks after ClearFields. Most handlers catch
' exceptions and pass them to WriteToErrorLog rather than letting them escape.
Imports System.Net
Imports System.IO
Imports System.Drawing.Printing


Public Class MainForm
    ''' <summary>
    ''' Single print document shared by PrintTool and PrintPreviewTool. Its PrintPage event, handled
    ''' by document_PrintPage, builds the page from the result labels at the moment it is printed or
    ''' previewed.
    ''' </summary>
    Private WithEvents document As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument

    'ConvertIpToInt-----------------------------------------------------------------------------------

    Private Sub IpToInteger(ByVal IPv4Address As String)
        ' Parses a dotted decimal string by hand and checks that its four parts are non-empty.
        ' From the 32-bit value it fills every result label: 6to4, IPv4-mapped and IPv4-compatible
        ' IPv6 forms, decimal, binary, octal, hexadecimal and long. Every other input form reaches
        ' the labels only by being turned into dotted decimal and passed here. Anything that
        ' throws, such as a non-numeric octet, is logged by the Catch, and the labels not yet
        ' reached stay as ClearFields left them.
        Try



            Dim a As String
            Dim b As String
            Dim Lngonly As Long
            Dim strmid As String
            Dim temp375 As String

            Dim dotpositionfirst As Integer
            Dim dotpositionsecond As Integer
            Dim dotpositionthird As Integer
            Dim InputIP As String

            Dim firstoctate As Integer
            Dim secondoctate As Integer
            Dim thirdoctate As Integer
            Dim fourthoctate As Integer


            Dim firstoctatebin As Long
            Dim secondoctatebin As Long
            Dim thirdoctatebin As Long
            Dim fourthoctatebin As Long

            Dim SingleHexString As String

            Dim iparray As System.Array

            ' Each hex variable holds one byte of the value as "0x" plus two hex digits.
            Dim hex1, hex2, hex3, hex4 As String

            InputIP = IPv4Address.ToString

            'get the dot positions and find substrings of numbers between the dots

            dotpositionfirst = InStr(1, InputIP, ".", CompareMethod.Text)

            ' InStr is 1-based and returns 0 when no dot is found, so this test rejects both a
            ' missing dot and a leading dot such as ".1.2.3".
            If dotpositionfirst > 1 Then

                ' Each search starts just past the previous dot. A missing second or third dot
                ' leaves a position of 0, which makes a Mid length below negative; Mid then throws
                ' and the Catch logs it instead of showing the message box.
                dotpositionsecond = InStr(dotpositionfirst + 1, InputIP, ".", CompareMethod.Text)

                dotpositionthird = InStr(dotpositionsecond + 1, InputIP, ".", CompareMethod.Text)

                ' The four length checks reject empty parts, so "1..2.3" or a trailing dot stops
                ' here with a message.
                If Len(Strings.Mid(InputIP, 1, dotpositionfirst - 1)) < 1 Then


                    MsgBox("There is an Error, Please Check your IP Address!", MsgBoxStyle.Exclamation, "Error With IP Address")
                    Return


                End If
                If Len(Strings.Mid(InputIP, dotpositionfirst + 1, dotpositionsecond - dotpositionfirst - 1)) < 1 Then


                    MsgBox("There is an Error, Please Check your IP Address!", MsgBoxStyle.Exclamation, "Error With IP Address")
                    Return


                End If
                If Len(Strings.Mid(InputIP, dotpositionsecond + 1, dotpositionthird - dotpositionsecond - 1)) < 1 Then


                    MsgBox("There is an Error, Please Check your IP Address!", MsgBoxStyle.Exclamation, "Error With IP Address")
                    Return


                End If
                ' The last part is read as at most three characters after the third dot; anything
                ' beyond them is ignored here too.
                If Len(Strings.Mid(InputIP, dotpositionthird + 1, 3)) < 1 Then


                    MsgBox("There is an Error, Please Check your IP Address!", MsgBoxStyle.Exclamation, "Error With IP Address")
                    Return


                End If

                ' The part strings are converted implicitly to Integer; text that is not a number
                ' throws and is logged by the Catch.
                firstoctate = Strings.Mid(InputIP, 1, dotpositionfirst - 1)
                secondoctate = Strings.Mid(InputIP, dotpositionfirst + 1, dotpositionsecond - dotpositionfirst - 1)
                thirdoctate = Strings.Mid(InputIP, dotpositionsecond + 1, dotpositionthird - dotpositionsecond - 1)
                fourthoctate = Strings.Mid(InputIP, dotpositionthird + 1, 3)

                firstoctatebin = CDbl(firstoctate.ToString) * 16777216

                secondoctatebin = CDbl(secondoctate.ToString) * 65536

                thirdoctatebin = CDbl(thirdoctate.ToString) * 256

                fourthoctatebin = CLng(fourthoctate.ToString)

                Lngonly = firstoctatebin + secondoctatebin + thirdoctatebin + fourthoctatebin

                '*** convert long whole number to hex

                SingleHexString = Hex(Lngonly)

                temp375 = "00000000" & SingleHexString.ToString

                ' Mid starting at Length - 7 returns exactly the final eight characters.
                strmid = Strings.Mid(temp375.ToString, temp375.Length - 7)

                a = Strings.Mid(strmid, 1, 4)
                b = Strings.Mid(strmid, 5, 4)

                Dim finalhex As String

                finalhex = a & ":" & b

                ' Each IPv6 label lists the same address in full, zero-compressed and shortest
                ' notation, one per line; the 6to4 form puts the 32 bits right after the 2002
                ' prefix.
                lbl6to4.Text = "2002:" & finalhex & ":0000:0000:0000:0000:0000" & vbNewLine & "2002:" & finalhex & _
                ":0:0:0:0:0" & vbNewLine & "2002:" & finalhex & "::"


                ' The mapped and compatible forms place the address in the last 32 bits, first as
                ' dotted decimal text and on the final line as the two hex groups.
                lblIpv4mapped.Text = "0000:0000:0000:0000:0000:FFFF:" & IPv4Address.ToString & vbNewLine & "0:0:0:0:0:FFFF:" & _
                IPv4Address.ToString & vbNewLine & "::FFFF:" & IPv4Address.ToString & vbNewLine & "::FFFF:" & finalhex.ToString

                lblIPv4Compatibility.Text = "0000:0000:0000:0000:0000:0000:" & IPv4Address.ToString & vbNewLine & "0:0:0:0:0:0:" & _
                IPv4Address.ToString & vbNewLine & "::" & IPv4Address.ToString & vbNewLine & "::" & finalhex

                lblDecimal.Text = IPv4Address.ToString

                lblBinary.Text = IntToBin(Lngonly).ToString

                ' The octal text re-splits the original string rather than reusing the octets
                ' above; each part is written in base 8 with a leading 0, so 192 becomes 0300.
                iparray = Strings.Split(IPv4Address.ToString, ".")

                lbloctal.Text = "0" & Convert.ToString(CInt(iparray(0).ToString), 8) & ".0" & _
                Convert.ToString(CInt(iparray(1).ToString), 8) & ".0" & _
                Convert.ToString(CInt(iparray(2).ToString), 8) & ".0" & _
                Convert.ToString(CInt(iparray(3).ToString), 8)

                ' Repeats the eight-digit padding of the 6to4 step and cuts the result into four
                ' two-digit bytes, giving 0xC0.0x00.0x02.0x0A for 192.0.2.10.
                Dim strmin375 As String, temp As String

                strmin375 = Hex(Lngonly)

                temp = "00000000" & strmin375.ToString

                strmin375 = Strings.Mid(temp.ToString, temp.Length - 7)

                hex1 = "0x" & Strings.Mid(strmin375, 1, 2)
                hex2 = "0x" & Strings.Mid(strmin375, 3, 2)
                hex3 = "0x" & Strings.Mid(strmin375, 5, 2)
                hex4 = "0x" & Strings.Mid(strmin375, 7, 2)

                lblHexadecimal.Text = hex1.ToString & "." & hex2.ToString & "." & hex3.ToString & "." & hex4.ToString

                ' Shows the computed sum, not the input text.
                lblLong.Text = Lngonly

            Else

                MsgBox("There is an Error, Please Check your IP Address!", MsgBoxStyle.Exclamation, "Error With IP Address")

                Return

            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try


    End Sub


    ''' <summary>
    ''' Builds binary text by repeated division by 2, prepending each remainder; the variables are
    ''' Object, so the arithmetic is late-bound and the result is a String inside an Object. The
    ''' body runs once before the loop test, so 0 gives "0" rather than an empty string. Example: 10
    ''' leaves remainders 0, 1, 0, 1, built up as "0", "10", "010", "1010".
    ''' </summary>
    Public Function IntToBin(ByVal IntegerNumber As Long)

        Dim Reminder As Object
        Dim NewNumber As Object
        Dim MainNumber As Object
        Dim BinaryNumber As Object

        NewNumber = Nothing
        MainNumber = Nothing
        BinaryNumber = Nothing

        MainNumber = IntegerNumber
        Do
            Reminder = MainNumber Mod 2
            NewNumber = CStr(Reminder) + NewNumber
            MainNumber = MainNumber \ 2
        Loop While MainNumber <> 0

        BinaryNumber = NewNumber

        Return BinaryNumber

    End Function

    ''' <summary>
    ''' Reads the string right to left, adding each digit's Val times 2^(position-1): "101" gives 1
    ''' + 0 + 4 = 5. total starts as Nothing, which the first addition treats as 0. The ^ operator
    ''' makes the result a Double, and an empty string returns Nothing because the loop never runs.
    ''' </summary>
    Public Function BinToInt(ByVal BinaryNumber As String)

        Dim num As Object
        Dim num1 As Object

        Dim total As Object
        Dim I

        total = Nothing
        I = Nothing

        num = Len(BinaryNumber)
        For I = 1 To num
            total = total + Val(Mid(BinaryNumber, num - I + 1, 1)) * 2 ^ (I - 1)
        Next I

        num1 = total

        Return num1

    End Function


    ''' <summary>
    ''' The order of tests decides the input's form: a colon means IPv6. Otherwise a dot means IPv4,
    ''' which is hex if it contains 0x, octal if it starts with 0, and decimal otherwise. With
    ''' neither, the text is binary if it holds only 0s and 1s, else a long integer.
    ''' </summary>
    Private Sub btnConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvert.Click
        Try


            Dim temp As String

            ' Clearing first keeps the results of an earlier address from staying on screen when
            ' this one fails.
            ClearFields()

            'if text field is empty, reset it to 000.000.000.000 and convert it.
            If txtIPaddress.Text = "" Then
                ' If this default passes the detectIPversion test, its leading 0 sends it to the
                ' octal branch, which yields 0.0.0.0.
                txtIPaddress.Text = "000.000.000.000"
            End If

            Dim testresults As AddressType
            testresults = detectIPversion(txtIPaddress.Text)

            ' Hex digits and the "0x" prefix are letters, which detectIPversion reports as Host.
            If testresults = AddressType.Host And Not UCase(txtIPaddress.Text).Contains("0X") Then
                'this routine detects formatting ':::' or '.....'
                'not enough parts, hence an invalid address
                MessageBox.Show("The IP Address you entered appears to be invalid. Please verify the IP Address and try again.", "Invalid IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            'catch a special case, native ipv6 loopback address
            If txtIPaddress.Text.ToString = "::1" Then
                'special 'native' ipv6 loopback address
                'not supported by ipv4 apps
                'so connect ipv4 address to ipv4 loopback address instead (same thing)
                lblStatus.Text = "Native IPv6 loopback detected (unsupported)."
                MessageBox.Show("Native IPv6 loopback detected.  Alternate value used will be native IPv4 loopback 127.0.0.1", "Unsupported Address Format")
                IpToInteger("127.0.0.1")
                Exit Sub
            End If


            ' Inside the IPv6 branch the tests run in order: any dot, then "2002:", then ":FFFF:",
            ' then a plain four-part form. An address that matches several of them is handled by
            ' the first.
            If txtIPaddress.Text.ToString.Contains(":") Then
                'IPv6 format
                '_____________________________________________________________________________________________________________

                Try
                    ' ::ffff:192.0.2.10
                    ' [string is up to the last : ]
                    '::ffff:c000:020a
                    '[LeftmostBit32 is up to the first :]
                    '[RightmostBit32 is up to the last :]


                    '::192.0.2.10
                    'FE80::202:B3FF:FE1E:8329
                    '::FFFF:129.144.52.38


                    Dim i As Integer
                    Dim strmid, lng23 As String
                    Dim iparr As System.Array
                    Dim LeftmostBit32, RightmostBit32 As String
                    Dim y1, y2 As Long
                    Dim xsub, leftPart, rightPart As String
                    Dim IPv6 As String

                    Dim tempHex, unstrApp, strToLng As String, temp195 As String

                    If txtIPaddress.Text.ToString.Contains(".") Then

                        lblStatus.Text = "IPv4 Address Detected in IPv6 Address"


                        '[last hextet]
                        i = InStrRev(txtIPaddress.Text, ":", -1, CompareMethod.Binary)
                        If i <> -1 Then
                            ' InStrRev with start -1 searches from the end and returns the 1-based
                            ' position of the last colon, so Mid takes everything after it.
                            temp195 = Strings.Mid(txtIPaddress.Text, i + 1)
                            IpToInteger(temp195)
                        End If

                    ElseIf txtIPaddress.Text.ToString.Contains("2002:") Then
                        '2002:hhhh:hhhh:0000:0000:...  becomes hhhh:hhhh
                        lblStatus.Text = "IPv4 Address Detected in IPv6 Address"
                        ' Contains matches "2002:" anywhere in the text. Parts 1 and 2 are padded
                        ' to four digits and joined: "2002:c000:20a::" gives "c000020a".
                        iparr = Strings.Split(txtIPaddress.Text, ":", -1, CompareMethod.Binary)
                        'e.g. 193.0.10.210 becomes "c100"& ":" &"0ad2"
                        strmid = iparr(1).ToString.PadLeft(4, "0"c) & iparr(2).ToString.PadLeft(4, "0"c)
                        ' hextoint's result is turned into dotted decimal text by LongToIP before
                        ' IpToInteger sees it; a value LongToIP cannot represent comes back as an
                        ' empty string.
                        y1 = hextoint(strmid)
                        'create a long ipv4 for display purposes
                        xsub = LongToIP(y1)
                        IpToInteger(xsub)

                    ElseIf UCase(txtIPaddress.Text.ToString).ToString.Contains(":FFFF:") Then
                        'handle ::ffff:827e:0868<<suffix hextets
                        lblStatus.Text = "IPv4 Address Detected in IPv6 Address"
                        ' The text after ":FFFF:" holds the two trailing groups, e.g. "827E:868";
                        ' each group is padded to four digits and the two are joined.
                        iparr = Strings.Split(UCase(txtIPaddress.Text), ":FFFF:", -1, CompareMethod.Binary)
                        tempHex = String.Join("", Array.ConvertAll(Split(iparr(1).ToString, ":"), Function(g) g.PadLeft(4, "0"c)))
                        y2 = hextoint(tempHex)
                        'create a long ipv4 for display purposes
                        xsub = LongToIP(y2)
                        IpToInteger(xsub)

                    Else

                        lblStatus.Text = "IPv4 Address Detected in IPv6 Address"
                        ' Splitting on every colon turns "::c000:20a" into "", "", "c000", "20a".
                        ' A compressed address with two trailing groups therefore has exactly four
                        ' parts, and those groups join to "c000020a".
                        iparr = Strings.Split(txtIPaddress.Text.ToString, ":", -1, CompareMethod.Binary)
                        'e.g. 193.0.10.210 becomes "c100"& ":" &"0ad2"

                        If iparr.Length = 4 Then

                            strToLng = iparr(2).ToString.PadLeft(4, "0"c) & iparr(3).ToString.PadLeft(4, "0"c)
                            y2 = hextoint(strToLng)
                            'create a long ipv4 for display purposes
                            xsub = LongToIP(y2)
                            IpToInteger(xsub)

                        Else
                            ' Any other part count is thrown so that the Catch below shows the
                            ' list of supported formats.
                            Throw New ApplicationException("Invalid Address")
                        End If
                    End If
                    Exit Sub

                Catch ex As Exception

                    ' Any exception in the IPv6 branch, such as an index past the split parts,
                    ' ends here with the format list rather than in the outer log.
                    lblStatus.Text = "Unsupported Address Format"
                    temp = ""
                    temp = temp & "Please enter one of the following formats:" & vbCrLf & vbCrLf
                    temp = temp & "IPv6 address in " & ControlChars.Quote & "IPv4-Compatible" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv6 address in " & ControlChars.Quote & "IPv4-Mapped" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv6 address in " & ControlChars.Quote & "6to4" & ControlChars.Quote & " format" & vbCrLf & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Dotted Decimal" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Binary" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Octal" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Hexadecimal" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Long Integer" & ControlChars.Quote & " format" & vbCrLf & vbCrLf
                    temp = temp & "This application will then convert the IPv6 or IPv4 address into all types and formats listed." & vbCrLf

                    MessageBox.Show(temp, "Unsupported Address Format", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try


            ElseIf txtIPaddress.Text.ToString.Contains(".") Then
                'IPv4 format
                '_____________________________________________________________________________________________________________

                If UCase(txtIPaddress.Text.ToString).ToString.Contains("0X") Then
                    'if hex
                    lblStatus.Text = "Hexadecimal IPv4 Address Detected"
                    Dim strvalue, newstr, ipstring As String

                    ' CompareMethod.Text removes "0x" in either case. Each byte is padded to two
                    ' digits and the four are joined: "0xC0.0x0.0x02.0xA" joins to "C000020A".
                    strvalue = Replace(txtIPaddress.Text.ToString, "0X", "", 1, -1, CompareMethod.Text)
                    ' Four dot-separated parts are expected; with fewer, the indexing below throws
                    ' into the outer Catch, which logs it.
                    Dim ipv4array As System.Array = Split(strvalue, ".")
                    newstr = ipv4array(0).ToString.PadLeft(2, "0"c) & ipv4array(1).ToString.PadLeft(2, "0"c) & ipv4array(2).ToString.PadLeft(2, "0"c) & ipv4array(3).ToString.PadLeft(2, "0"c)

                    ' The eight joined hex digits become a number through hextoint and then dotted
                    ' decimal through LongToIP.
                    ipstring = LongToIP(hextoint(newstr))
                    IpToInteger(ipstring.ToString)

                ElseIf InStr(txtIPaddress.Text.ToString, "0", CompareMethod.Binary) = 1 Then
                    'if first character is zero, it is probably an Octal 
                    lblStatus.Text = "Octal IPv4 Address Detected"
                    Dim octalstring As Array

                    ' Each part is parsed with the &O prefix, so "0300" becomes 192; fewer than
                    ' four parts throws into the outer Catch.
                    octalstring = Strings.Split(txtIPaddress.Text, ".")
                    'assumes octal ascii math
                    'gotta keep track of these things
                    Dim a1, a2, a3, b As Integer
                    'the dotted decimal string passed on for conversion
                    Dim MsgStringHere As String

                    MsgStringHere = CInt("&O" & octalstring(0).ToString()).ToString() & "." & _
                    CInt("&O" & octalstring(1).ToString()).ToString() & "." & _
                    CInt("&O" & octalstring(2).ToString()).ToString() & "." & _
                    CInt("&O" & octalstring(3).ToString()).ToString()

                    IpToInteger(MsgStringHere.ToString)

                Else
                    'auto-assume dotted decimal
                    lblStatus.Text = "Dotted Decimal IPv4 Address Detected"
                    ' Any other dotted text is passed on as typed; IpToInteger does the
                    ' validation.
                    IpToInteger(txtIPaddress.Text.ToString)
                End If
                Exit Sub

            Else
                'long integer or binary
                '_____________________________________________________________________________________________________________
                Try
                    Dim strval As String, IP As String, l As Long
                    'strip the string or char values
                    strval = (txtIPaddress.Text)
                    strval = Replace(strval, "0", "")
                    strval = Replace(strval, "1", "")
                    'if no non-binary digits remain, then likely a binary number
                    If strval = "" Then
                        lblStatus.Text = "Binary IPv4 Address Detected"
                        IP = BintoLong(txtIPaddress.Text.ToString)
                        ' BintoLong returns the Long -1 for rejected input; IP is a String, so the
                        ' comparison is made on the converted text.
                        If IP = "-1" Then
                            Throw New ApplicationException("Binary conversion exception")
                        End If
                        ' The String IP is converted back to Long implicitly for LongToIP.
                        temp = LongToIP(IP)
                        IpToInteger(temp.ToString)
                    Else
                        lblStatus.Text = "Long Integer IPv4 Address Detected"
                        'otherwise should be a long integer
                        l = CLng(txtIPaddress.Text.ToString)
                        IP = LongToIP(txtIPaddress.Text.ToString)
                        IpToInteger(IP.ToString)
                    End If
                Catch ex As Exception
                    lblStatus.Text = "Unsupported Address Format"
                    temp = ""
                    temp = temp & "Please enter one of the following formats:" & vbCrLf & vbCrLf
                    temp = temp & "IPv6 address in " & ControlChars.Quote & "IPv4-Compatible" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv6 address in " & ControlChars.Quote & "IPv4-Mapped" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv6 address in " & ControlChars.Quote & "6to4" & ControlChars.Quote & " format" & vbCrLf & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Dotted Decimal" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Binary" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Octal" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Hexadecimal" & ControlChars.Quote & " format" & vbCrLf
                    temp = temp & "IPv4 address in " & ControlChars.Quote & "Long Integer" & ControlChars.Quote & " format" & vbCrLf & vbCrLf
                    temp = temp & "This application will then convert the IPv6 or IPv4 address into all types and formats listed." & vbCrLf

                    MessageBox.Show(temp, "Unsupported Address Format", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Converts a string of 0s and 1s by reversing it and adding 2^(pos-1) for each "1": "1010"
    ''' reverses to "0101", so positions 2 and 4 give 2 + 8 = 10. Returns -1 when the string has
    ''' neither a 0 nor a 1, or is longer than 64 characters. Each ^ yields a Double, which is
    ''' converted back to Long on assignment.
    ''' </summary>
    Private Function BintoLong(ByVal binvalue As String) As Long

        ' convert 1101110001 to long
        'work from right to left
        Dim intvalue As String
        Dim digit As String
        Dim pos As Long
        Dim total As Long
        'make sure there are only ones and zeroes
        'if the string doesn't contain them, return
        If InStr(1, binvalue, "0") = 0 And InStr(1, binvalue, "1") = 0 Then Return -1
        'if bitsremainig > 64 then this will overrun max long
        If Len(binvalue) > 64 Then Return -1

        intvalue = binvalue
        intvalue = StrReverse(intvalue)
        For pos = 1 To Len(intvalue)
            digit = Mid(intvalue, pos, 1)
            If digit = "1" Then total = total + 2 ^ (pos - 1)
        Next
        Return total
    End Function

    ''' <summary>
    ''' Pressing Enter marks the key handled and runs the same conversion as the Convert button.
    ''' </summary>
    Private Sub txtIPaddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try

            If e.KeyChar = vbCr Then
                e.Handled = True
                btnConvert_Click(sender, e)
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the input box and all result labels, and restores the status prompt.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try

            txtIPaddress.Text = ""

            ClearFields()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks each result label and restores the input prompt. btnConvert_Click calls it before
    ''' every conversion, and btnReset_Click calls it after clearing the input.
    ''' </summary>
    Public Sub ClearFields()

        lbl6to4.Text = ""
        lblBinary.Text = ""
        lblDecimal.Text = ""
        lblHexadecimal.Text = ""
        lblIPv4Compatibility.Text = ""
        lblIpv4mapped.Text = ""
        lblLong.Text = ""
        lbloctal.Text = ""
        lblStatus.Text = "Please Input an IP Address"

    End Sub

    ''' <summary>
    ''' Builds a plain-text report from the input box and result labels, replaces the clipboard
    ''' content with it and shows the same text in a message box.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click

        Try

            Dim copyText As String

            copyText = ""
            'copy values to clipboard
            copyText = copyText & "Input Address - " & (txtIPaddress.Text.ToString) & vbCrLf & vbCrLf

            copyText = copyText & "IPv4 Conversions:" & vbCrLf
            copyText = copyText & "Dotted Decimal - " & (lblDecimal.Text.ToString) & vbCrLf
            copyText = copyText & "Binary - " & (lblBinary.Text.ToString) & vbCrLf
            copyText = copyText & "Octal - " & (lbloctal.Text.ToString) & vbCrLf
            copyText = copyText & "Hexadecimal - " & (lblHexadecimal.Text.ToString) & vbCrLf
            copyText = copyText & "Long Integer - " & (lblLong.Text.ToString) & vbCrLf & vbCrLf

            copyText = copyText & "IPv6 Conversions:" & vbCrLf
            copyText = copyText & "IPv4-Compatible Ipv6 Addresses: " & vbCrLf & (lblIPv4Compatibility.Text.ToString) & vbCrLf & vbCrLf
            copyText = copyText & "IPv4-Mapped Ipv6 Addresses: " & vbCrLf & (lblIpv4mapped.Text.ToString) & vbCrLf & vbCrLf
            copyText = copyText & "6to4 Ipv6 Addresses: " & vbCrLf & (lbl6to4.Text.ToString) & vbCrLf & vbCrLf

            Clipboard.Clear()
            Clipboard.SetText(copyText)
            'display the text body

            MsgBox(copyText, MsgBoxStyle.OkOnly, "Info Below Copied to Clipboard.")

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Public Function IPToLong(ByVal ipAddress As String) As Long
        Try
            Try

                Dim tempIp As System.Net.IPAddress = System.Net.IPAddress.Parse(ipAddress)
                Return (CType(tempIp.GetAddressBytes()(0), Long) << 24) Or (CType(tempIp.GetAddressBytes()(1), Long) << 16) Or (CType(tempIp.GetAddressBytes()(2), Long) << 8) Or CType(tempIp.GetAddressBytes()(3), Long)

            Catch ex As Exception
                Return CLng(ipAddress)
            End Try

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Function

    ''' <summary>
    ''' Turns a 32-bit value into dotted decimal text. IPAddress(Long) treats the value's lowest
    ''' byte as the first octet, so the bytes are reversed and read back with BitConverter to put
    ''' the highest byte first. For example, 3221225994 (hex C000020A) yields 192.0.2.10. A negative
    ''' value or one above 4294967295 makes the constructor throw.
    ''' </summary>
    Public Function LongToIP(ByVal ipAddress As Long) As String
        Try
            Try
                Dim ipAddr As Long
                Dim bytes As Byte()
                Dim temp As New System.Net.IPAddress(ipAddress)
                bytes = temp.GetAddressBytes()
                Array.Reverse(bytes)
                ipAddr = BitConverter.ToUInt32(bytes, 0)
                Return (New System.Net.IPAddress(ipAddr)).ToString

            Catch ex As Exception
                ' No address: IpToInteger then shows its error box.
                Return ""
            End Try

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Function

    ''' <summary>
    ''' End stops the program at once without raising FormClosing, so FormClosingCode is called here
    ''' first.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            FormClosingCode()
            End

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the clipboard report wrapped in a Body element, with &lt;br&gt; tags for line breaks,
    ''' to the file chosen in SaveFileDialog1. Cancelling the dialog writes nothing, and an existing
    ''' file is overwritten.
    ''' </summary>
    Private Sub HTMLFile()
        Try

            Dim copyText As String

            copyText = "<Body>"
            copyText = copyText & "Input Address - " & (txtIPaddress.Text.ToString) & vbCrLf & vbCrLf & "<br><br>"

            copyText = copyText & "IPv4 Conversions:" & vbCrLf & "<br>"
            copyText = copyText & "Dotted Decimal - " & (lblDecimal.Text.ToString) & vbCrLf & "<br>"
            copyText = copyText & "Binary - " & (lblBinary.Text.ToString) & vbCrLf & "<br>"
            copyText = copyText & "Octal - " & (lbloctal.Text.ToString) & vbCrLf & "<br>"
            copyText = copyText & "Hexadecimal - " & (lblHexadecimal.Text.ToString) & vbCrLf & "<br>"
            copyText = copyText & "Long Integer - " & (lblLong.Text.ToString) & vbCrLf & vbCrLf & "<br><br>"

            copyText = copyText & "IPv6 Conversions:" & vbCrLf & "<br>"
            copyText = copyText & "IPv4-Compatible Ipv6 Addresses: " & vbCrLf & "<br>" & (lblIPv4Compatibility.Text.ToString) & vbCrLf & "<br>"
            copyText = copyText & "IPv4-Mapped Ipv6 Addresses: " & vbCrLf & "<br>" & (lblIpv4mapped.Text.ToString) & vbCrLf & "<br>"
            copyText = copyText & "6to4 Ipv6 Addresses: " & vbCrLf & "<br>" & (lbl6to4.Text.ToString) & vbCrLf & "<br>"

            copyText = copyText & "</Body>"

            SaveFileDialog1.FilterIndex = 0
            SaveFileDialog1.RestoreDirectory = True

            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

                Dim sw As New StreamWriter(SaveFileDialog1.FileName)
                sw.Write(copyText)
                sw.Close()

            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the same report as plain text through SaveFileDialog2; an existing file is
    ''' overwritten.
    ''' </summary>
    Private Sub TextFile()
        Try

            Dim copyText As String

            copyText = ""
            copyText = copyText & "Input Address - " & (txtIPaddress.Text.ToString) & vbCrLf & vbCrLf

            copyText = copyText & "IPv4 Conversions:" & vbCrLf
            copyText = copyText & "Dotted Decimal - " & (lblDecimal.Text.ToString) & vbCrLf
            copyText = copyText & "Binary - " & (lblBinary.Text.ToString) & vbCrLf
            copyText = copyText & "Octal - " & (lbloctal.Text.ToString) & vbCrLf
            copyText = copyText & "Hexadecimal - " & (lblHexadecimal.Text.ToString) & vbCrLf
            copyText = copyText & "Long Integer - " & (lblLong.Text.ToString) & vbCrLf & vbCrLf

            copyText = copyText & "IPv6 Conversions:" & vbCrLf
            copyText = copyText & "IPv4-Compatible Ipv6 Addresses: " & vbCrLf & (lblIPv4Compatibility.Text.ToString) & vbCrLf
            copyText = copyText & "IPv4-Mapped Ipv6 Addresses: " & vbCrLf & (lblIpv4mapped.Text.ToString) & vbCrLf
            copyText = copyText & "6to4 Ipv6 Addresses: " & vbCrLf & (lbl6to4.Text.ToString) & vbCrLf

            SaveFileDialog2.FilterIndex = 0
            SaveFileDialog2.RestoreDirectory = True

            If SaveFileDialog2.ShowDialog() = DialogResult.OK Then

                Dim sw As New StreamWriter(SaveFileDialog2.FileName)
                sw.Write(copyText)
                sw.Close()

            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Saves each caption and its value as a comma-separated pair through SaveFileDialog3.
    ''' </summary>
    Private Sub ExcelCSV()
        Try

            Dim copyText As String

            copyText = ""
            copyText = copyText & "Input Address , " & (txtIPaddress.Text.ToString) & vbCrLf & vbCrLf

            copyText = copyText & "IPv4 Conversions:" & vbCrLf
            copyText = copyText & "Dotted Decimal , " & (lblDecimal.Text.ToString) & vbCrLf
            copyText = copyText & "Binary , " & (lblBinary.Text.ToString) & vbCrLf
            copyText = copyText & "Octal , " & (lbloctal.Text.ToString) & vbCrLf
            copyText = copyText & "Hexadecimal , " & (lblHexadecimal.Text.ToString) & vbCrLf
            copyText = copyText & "Long Integer , " & (lblLong.Text.ToString) & vbCrLf & vbCrLf

            copyText = copyText & "IPv6 Conversions:" & vbCrLf
            ' The IPv6 labels hold one form per line, so turning each line break into a comma puts
            ' all the forms of one kind on a single CSV row.
            copyText = copyText & "IPv4-Compatible Ipv6 Addresses: ," & Replace(lblIPv4Compatibility.Text.ToString, vbCrLf, ",") & vbCrLf
            copyText = copyText & "IPv4-Mapped Ipv6 Addresses: ," & Replace(lblIpv4mapped.Text.ToString, vbCrLf, ",") & vbCrLf
            copyText = copyText & "6to4 Ipv6 Addresses: ," & Replace(lbl6to4.Text.ToString, vbCrLf, ",") & vbCrLf

            SaveFileDialog3.FilterIndex = 0
            SaveFileDialog3.RestoreDirectory = True

            If SaveFileDialog3.ShowDialog() = DialogResult.OK Then

                Dim sw As New StreamWriter(SaveFileDialog3.FileName)
                sw.Write(copyText)
                sw.Close()

            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' The page content comes from the document's PrintPage event; printing starts only when the
    ''' user confirms the dialog.
    ''' </summary>
    Private Sub PrintTool()
        Try
            PrintDialog1.Document = document
            If PrintDialog1.ShowDialog() = DialogResult.OK Then
                document.Print()
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' The preview raises the same PrintPage event, so it shows what PrintTool would print.
    ''' </summary>
    Private Sub PrintPreviewTool()
        Try
            PrintPreviewDialog1.Document = document
            PrintPreviewDialog1.ShowDialog(Me)

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a single page holding the report text, a title, a border image and a header line;
    ''' HasMorePages stays False. The report is also written to print\Current.txt under the user's
    ''' application data folder, and FileMode.Create replaces that file on each page event.
    ''' </summary>
    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles document.PrintPage
        Try

            ' The same folder, in the same case, as the file below.
            If Not System.IO.Directory.Exists(Application.UserAppDataPath & "\print\") Then
                System.IO.Directory.CreateDirectory(Application.UserAppDataPath & "\print\")
            End If

            Dim fs As New FileStream(Application.UserAppDataPath & "\print\Current.txt", FileMode.Create, FileAccess.ReadWrite)
            Dim sw As New StreamWriter(fs)

            Dim copyText As String

            copyText = ""
            copyText = copyText & "Input Address - " & (txtIPaddress.Text.ToString) & vbCrLf & vbCrLf

            copyText = copyText & "------ IPv4 Conversions ------" & vbCrLf & vbCrLf
            copyText = copyText & "Dotted Decimal - " & (lblDecimal.Text.ToString) & vbCrLf
            copyText = copyText & "Binary - " & (lblBinary.Text.ToString) & vbCrLf
            copyText = copyText & "Octal - " & (lbloctal.Text.ToString) & vbCrLf
            copyText = copyText & "Hexadecimal - " & (lblHexadecimal.Text.ToString) & vbCrLf
            copyText = copyText & "Long Integer - " & (lblLong.Text.ToString) & vbCrLf & vbCrLf

            copyText = copyText & "------ IPv6 Conversions ------" & vbCrLf & vbCrLf
            copyText = copyText & "IPv4-Compatible Ipv6 Addresses: " & vbCrLf & (lblIPv4Compatibility.Text.ToString) & vbCrLf & vbCrLf
            copyText = copyText & "IPv4-Mapped Ipv6 Addresses: " & vbCrLf & (lblIpv4mapped.Text.ToString) & vbCrLf & vbCrLf
            copyText = copyText & "6to4 Ipv6 Addresses: " & vbCrLf & (lbl6to4.Text.ToString) & vbCrLf


            sw.Write(copyText)
            sw.Close()

            fs.Close()

            Dim PrintBorderImage As System.Drawing.Image = My.Resources.PrintBoarder
            Dim PrintHeaderImage As System.Drawing.Image = My.Resources.PrintHeader
            Dim PrintString As String = copyText.ToString
            Dim PrintStringHeader As String = "IP Conversions"
            Dim PrintStringFooter As String = "GARLAVO"
            Dim normfont As New Font("Arial", 12, FontStyle.Regular)
            Dim boldfont As New Font("Arial", 16, FontStyle.Bold)


            ' The border image runs down the left edge, the title sits at the top, the header
            ' image is a thin line below it, and the report text starts at 80,80.
            e.Graphics.DrawImage(PrintBorderImage, 0, 0, 100, 1500)
            e.Graphics.DrawImage(PrintHeaderImage, 120, 60, 600, 3)
            e.Graphics.DrawString(PrintStringHeader, boldfont, Brushes.Black, 300, 0)
            e.Graphics.DrawString(PrintString, normfont, Brushes.Black, 80, 80)
            e.Graphics.DrawString(PrintStringFooter, normfont, Brushes.Black, 0, 0)
            ' Fonts are created anew for each page event and disposed once drawn, as are the
            ' images.
            normfont.Dispose()
            boldfont.Dispose()
            PrintBorderImage.Dispose()
            PrintHeaderImage.Dispose()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs FormClosingCode on a normal close; the Exit paths call it themselves because End skips
    ''' this event.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            FormClosingCode()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' A stored Ipv6Installed of 0 means IPv6 has not yet been found, so detect() runs on each
    ''' start until it succeeds.
    ''' </summary>
    Private Sub IPConverter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim Ipv6enabled As Integer

            Ipv6enabled = My.Settings.Ipv6Installed

            If Ipv6enabled = 0 Then

                ' Once IPv6 is found, the answer is saved and the check is not run again.
                If detect() Then
                    My.Settings.Ipv6Installed = 1
                    My.Settings.Save()
                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by the tool's Key string; a key must match one of these literals
    ''' exactly, and any other key is ignored.
    ''' </summary>
    Private Sub ToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles ToolbarsManager1.ToolClick

        Try


            Select Case e.Tool.Key
                Case "Submit Feedback"
                    SubmitFeedback()

                Case "HTML File"
                    HTMLFile()

                Case "About"
                    About.Show()

                Case "Excel (CSV) File"
                    ExcelCSV()

                Case "Text File"
                    TextFile()

                Case "Print"
                    PrintTool()

                Case "Print Preview"
                    PrintPreviewTool()

                Case "Exit"
                    ' FormClosingCode comes before End because End terminates without raising
                    ' FormClosing.
                    FormClosingCode()
                    End

                Case "Contents"
                    LoadHelpFile()

                Case Else

            End Select


        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the address box runs the same conversion as the Convert button; other keys pass
    ''' through untouched.
    ''' </summary>
    Private Sub txtIPaddress_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIPaddress.KeyPress
        Select Case e.KeyChar
            Case vbCr
                btnConvert_Click(sender, e)
            Case Else

        End Select
    End Sub

  
    Private Sub UltraLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraLabel3.Click

    End Sub

    ''' <summary>
    ''' Clicking the status label has no effect; its text comes from ClearFields and
    ''' btnConvert_Click.
    ''' </summary>
    Private Sub lblStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStatus.Click

    End Sub
End Class
