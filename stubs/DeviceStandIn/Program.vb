Imports System.IO
Imports System.IO.Ports

''' <summary>
''' Stand-in for the transfer-switch controller on the serial line. Answers Modbus RTU requests
''' addressed to 0 or 1 as Common.ReadWriteData sends them (8 bytes, CRC low byte first, words high
''' byte first): function 3 reads registers, 6 writes one, 5 sets a remote-control coil, 1 reads
''' coils.
''' Usage: mono DeviceStandIn.exe PORT REGISTERS_FILE
''' </summary>
Module Program
    ReadOnly Registers As New Dictionary(Of Integer, Integer)

    Sub Main(args As String())
        For Each line In File.ReadAllLines(args(1))
            Dim fields = line.Split("#"c)(0).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If fields.Length >= 2 Then Registers(CInt(fields(0))) = CInt(fields(1))
        Next

        Dim port As New SerialPort(args(0), 9600, Parity.None, 8, StopBits.One)
        port.ReadTimeout = 50
        port.Open()
        Say("ready")

        Dim frame As New List(Of Byte)
        Dim buffer(255) As Byte
        Do
            Dim n As Integer
            Try
                n = port.Read(buffer, 0, buffer.Length)
            Catch ex As TimeoutException
                ' A pause on the line ends a frame: drop what came so far.
                frame.Clear()
                Continue Do
            End Try
            For i = 0 To n - 1
                frame.Add(buffer(i))
            Next
            If frame.Count >= 8 Then
                Dim reply = Answer(frame.GetRange(0, 8).ToArray())
                frame.Clear()
                If reply IsNot Nothing Then port.Write(reply, 0, reply.Length)
            End If
        Loop
    End Sub

    ''' <summary>The reply to one request, or Nothing when it gets no answer.</summary>
    Function Answer(request As Byte()) As Byte()
        If request(0) > 1 Then Return Nothing
        If Crc(request, 6) <> (request(6) Or (CInt(request(7)) << 8)) Then Return Nothing
        Dim address = CInt(request(2)) << 8 Or request(3)
        Dim value = CInt(request(4)) << 8 Or request(5)
        Select Case request(1)
            Case 3
                ' value is the number of registers asked for.
                Dim reply(value * 2 + 4) As Byte
                reply(0) = request(0) : reply(1) = 3 : reply(2) = (value * 2) And &HFF
                For i = 0 To value - 1
                    Dim word As Integer = 0
                    Registers.TryGetValue(address + i, word)
                    reply(3 + i * 2) = (word >> 8) And &HFF
                    reply(4 + i * 2) = word And &HFF
                Next
                Return Sealed(reply)
            Case 1
                ' value is the number of coils asked for, eight to a byte from bit 0; a coil is on
                ' when its register is not 0.
                Dim reply((value + 7) \ 8 + 4) As Byte
                reply(0) = request(0) : reply(1) = 1 : reply(2) = (value + 7) \ 8
                For i = 0 To value - 1
                    Dim word As Integer = 0
                    If Registers.TryGetValue(address + i, word) AndAlso word <> 0 Then reply(3 + i \ 8) = reply(3 + i \ 8) Or CByte(1 << (i Mod 8))
                Next
                Return Sealed(reply)
            Case 6
                Registers(address) = value
                Say("write " & address & " " & value)
                Return request
            Case 5
                Registers(address) = value
                Say("coil " & address & " " & value)
                Return request
        End Select
        Return Nothing
    End Function

    ''' <summary>The reply with its CRC in the last two bytes, low byte first.</summary>
    Function Sealed(reply As Byte()) As Byte()
        Dim c = Crc(reply, reply.Length - 2)
        reply(reply.Length - 2) = c And &HFF
        reply(reply.Length - 1) = c >> 8
        Return reply
    End Function

    ''' <summary>Modbus CRC-16 (reflected, polynomial &amp;HA001, start &amp;HFFFF) of the first count bytes.</summary>
    Function Crc(data As Byte(), count As Integer) As Integer
        Dim c = &HFFFF
        For i = 0 To count - 1
            c = c Xor data(i)
            For b = 1 To 8
                If (c And 1) = 1 Then
                    c = (c >> 1) Xor &HA001
                Else
                    c >>= 1
                End If
            Next
        Next
        Return c
    End Function

    Sub Say(text As String)
        Console.WriteLine(text)
        Console.Out.Flush()
    End Sub
End Module
