' Stand-in for a controller (EVRILIN 9000, EVRILINE 9010, EVRILINA 9030, EVRILINS 9060, RPU560A 560,
' RPU560B 570), which can't be had here. It plays one controller on a serial line that is a
' pseudo-terminal: a register table and a coil table in memory, loaded from Controller.txt, and
' Modbus RTU answers to FC3/FC4 reads, FC6 register writes and FC5 coil writes, on its own
' address (register &H1200) and on address 0; when the name of its end holds "hidraw" (the program's
' USB link, whose address byte is a rolling counter) on every address, with FC9 / FC10 PLC program
' writes besides. Frames encrypted with the program's NativeMethods (the "加密" link) are answered
' encrypted; while register &H1284 (通信加密使能) is set, only those are. It opens its end of the
' line as a serial port, so Mono needs the ptyserial preload (stubs/ptyserial) there too; frames
' sent while it was not running are dropped, as on a serial line.
'
'   LD_PRELOAD=libptyserial.so mono Controller.exe <model code> <pseudo-terminal of the stand-in's end>
'
' It prints "ready" once it listens and one line per write it takes ("FC6 1200 7", "FC5 0003 FF00").
' A line "<register in hex> <value>" on its input sets a register, as the controller's own
' measuring would.
Imports System.IO

Module Controller

    ReadOnly Regs(65535) As UInt16
    ReadOnly Coils(65535) As Boolean

    Sub Main(ByVal args As String())
        Load(args(0))
        Dim usb = args(1).Contains("hidraw")
        Dim line = New Threading.Thread(AddressOf ReadInput) With {.IsBackground = True}
        line.Start()
        Using port As New IO.Ports.SerialPort(args(1))
            port.Open()
            port.DiscardInBuffer()
            Console.WriteLine("ready")
            Dim buf As New List(Of Byte)
            Dim got(511) As Byte
            Do
                Dim n = port.Read(got, 0, got.Length)
                buf.AddRange(got.Take(n))
                Do While buf.Count >= 8
                    Dim f = buf.ToArray(), m = Size(f), taken = 0
                    If Not Whole(f, m) And f.Length >= 16 Then              ' not a plain frame: an encrypted one, in whole 16-byte blocks?
                        taken = ((Size(NativeMethods.decode(f, 16)) + 15) \ 16) * 16
                        Dim d = NativeMethods.decode(f, taken)
                        If taken <= f.Length AndAlso Whole(d, Size(d)) Then f = d : m = Size(d) Else taken = 0
                    End If
                    If taken = 0 And m > f.Length Then Exit Do              ' the rest of the frame is still to come
                    If taken = 0 And Not Whole(f, m) Then
                        buf.RemoveAt(0)
                        Continue Do
                    End If
                    buf.RemoveRange(0, If(taken > 0, taken, m))
                    If taken = 0 And Regs(&H1284) <> 0 Then Continue Do     ' 通信加密使能 (register &H1284) set: plain frames go unanswered
                    If usb Or f(0) = 0 Or f(0) = Regs(&H1200) Then
                        Dim reply = Answer(f)
                        If reply IsNot Nothing And taken > 0 Then reply = NativeMethods.encode(reply)
                        If reply IsNot Nothing Then port.Write(reply, 0, reply.Length)
                    End If
                Loop
            Loop
        End Using
    End Sub

    ''' <summary>The reply to one request frame, or Nothing for a function code it doesn't know.</summary>
    Function Answer(ByVal f As Byte()) As Byte()
        Dim start As Integer = f(2) * 256 + f(3)
        Dim value As Integer = f(4) * 256 + f(5)
        Dim reply As New List(Of Byte)
        SyncLock Regs
            Select Case f(1)
                Case 3, 4
                    ' FC4 at &H0BB8.. is the view of the block FC6 writes at &H7800..
                    If f(1) = 4 And start >= &HBB8 And start < &H1000 Then start += &H7800 - &HBB8
                    reply.AddRange({f(0), f(1), CByte(value * 2 And 255)})
                    For i = 0 To value - 1
                        Dim r = Regs((start + i) And &HFFFF)
                        reply.Add(r >> 8) : reply.Add(r And 255)
                    Next
                Case 5
                    Coils(start) = (value = &HFF00)
                    Console.WriteLine("FC5 {0:X4} {1:X4}", start, value)
                    reply.AddRange(f.Take(6))
                Case 6
                    Regs(start) = value
                    Console.WriteLine("FC6 {0:X4} {1}", start, value)
                    reply.AddRange(f.Take(6))
                Case 9
                    reply.AddRange(f.Take(8))
                Case 10
                    ' FC10 writes bytes of the PLC program image at flash &H0800C000, which FC3 reads from register 40000
                    For i = 0 To f(6) - 1
                        Dim at = f(4) * 256 + f(5) - &HC000 + i, r = &H9C40 + at \ 2
                        Regs(r) = If(at Mod 2 = 0, (Regs(r) And 255) Or (CInt(f(7 + i)) << 8), (Regs(r) And &HFF00) Or f(7 + i))
                    Next
                    reply.AddRange(f.Take(7 + f(6)))
                Case Else
                    Return Nothing
            End Select
        End SyncLock
        Dim c = Crc(reply.ToArray(), reply.Count)
        reply.Add(c And 255) : reply.Add(c >> 8)
        Return reply.ToArray()
    End Function

    ''' <summary>The length of the plain frame that starts f: FC9 and FC10 frames carry more than 8 bytes.</summary>
    Function Size(ByVal f As Byte()) As Integer
        Return If(f(1) = 9, 10, If(f(1) = 10, 9 + f(6), 8))
    End Function

    ''' <summary>Whether f starts with a whole frame of n bytes whose CRC holds.</summary>
    Function Whole(ByVal f As Byte(), ByVal n As Integer) As Boolean
        Return n <= f.Length AndAlso Crc(f, n - 2) = f(n - 2) + f(n - 1) * 256
    End Function

    ''' <summary>Modbus CRC-16 (start &HFFFF, reflected polynomial &HA001) of the first n bytes.</summary>
    Function Crc(ByVal data As Byte(), ByVal n As Integer) As Integer
        Dim c = &HFFFF
        For i = 0 To n - 1
            c = c Xor data(i)
            For b = 1 To 8
                c = If((c And 1) = 1, (c >> 1) Xor &HA001, c >> 1)
            Next
        Next
        Return c
    End Function

    ''' <summary>Fills the register table from the lines of Controller.txt for every model (*) and for this model.</summary>
    Sub Load(ByVal model As String)
        For Each row In File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Controller.txt"))
            Dim w = row.Split("'"c)(0).Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If w.Length < 3 OrElse (w(0) <> "*" And w(0) <> model) Then Continue For
            Dim reg = Convert.ToInt32(w(1), 16)
            For i = 2 To w.Length - 1
                Regs(reg + i - 2) = If(w(i).StartsWith("0x"), Convert.ToUInt16(w(i).Substring(2), 16), UInt16.Parse(w(i)))
            Next
        Next
    End Sub

    Sub ReadInput()
        Do
            Dim w = Console.ReadLine()?.Split(" "c)
            If w Is Nothing Then Exit Sub
            If w.Length < 2 Then Continue Do
            SyncLock Regs
                Regs(Convert.ToInt32(w(0), 16)) = UInt16.Parse(w(1))
            End SyncLock
        Loop
    End Sub
End Module
