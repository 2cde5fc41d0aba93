Imports System.Text

Namespace TFTPServ

    ''' <summary>Builds and reads TFTP packets: opcode and block in network order, strings ended by a zero byte.</summary>
    Friend Module Packets
        Public Function Opcode(ByVal d As Byte()) As Integer
            Return If(d.Length < 2, 0, d(0) * 256 + d(1))
        End Function

        Public Function Block(ByVal d As Byte()) As Integer
            Return If(d.Length < 4, -1, d(2) * 256 + d(3))
        End Function

        Private Function Head(ByVal op As Integer, ByVal number As Integer, ByVal size As Integer) As Byte()
            Dim p(3 + size) As Byte
            p(1) = CByte(op)
            p(2) = CByte(number >> 8 And &HFF)
            p(3) = CByte(number And &HFF)
            Return p
        End Function

        Public Function Data(ByVal blockNo As Integer, ByVal buf As Byte(), ByVal count As Integer) As Byte()
            Dim p As Byte() = Head(3, blockNo, count)
            Array.Copy(buf, 0, p, 4, count)
            Return p
        End Function

        Public Function Ack(ByVal blockNo As Integer) As Byte()
            Return Head(4, blockNo, 0)
        End Function

        Public Function ErrorPacket(ByVal code As Integer, ByVal message As String) As Byte()
            Dim text As Byte() = Encoding.ASCII.GetBytes(message & vbNullChar)
            Dim p As Byte() = Head(5, code, text.Length)
            text.CopyTo(p, 4)
            Return p
        End Function

        ''' <summary>RRQ (1), WRQ (2) or OACK (6): the strings given, each ended by a zero byte.</summary>
        Public Function Strings(ByVal op As Integer, ByVal parts As IEnumerable(Of String)) As Byte()
            Dim text As Byte() = Encoding.ASCII.GetBytes(String.Concat(parts.Select(Function(s) s & vbNullChar)))
            Dim p(1 + text.Length) As Byte
            p(1) = CByte(op)
            text.CopyTo(p, 2)
            Return p
        End Function

        ''' <summary>The zero-ended strings from offset start on.</summary>
        Public Function ReadStrings(ByVal d As Byte(), ByVal start As Integer) As List(Of String)
            Dim text As String = Encoding.ASCII.GetString(d, start, d.Length - start)
            Dim parts As List(Of String) = text.Split(ChrW(0)).ToList()
            If text.EndsWith(vbNullChar) Then parts.RemoveAt(parts.Count - 1)
            Return parts
        End Function

        ''' <summary>Option name (lower case) and value pairs from index first on (after file and mode of a request; all of an OACK).</summary>
        Public Function ReadOptions(ByVal parts As List(Of String), ByVal first As Integer) As Dictionary(Of String, String)
            Dim opts As New Dictionary(Of String, String)
            For i As Integer = first To parts.Count - 2 Step 2
                opts(parts(i).ToLowerInvariant()) = parts(i + 1)
            Next
            Return opts
        End Function
    End Module

End Namespace
