' ControllerStandIn: a stand-in for a generator controller device. It is not the device and not
' part of the program. It holds one controller's registers, coils and memory, and answers the
' frames that the program's ReadWriteData functions send: Modbus RTU over a serial line (a pty
' made by socat, see ../start.sh), Modbus TCP (MBAP header) on 127.0.0.1, and the CAN requests of
' NorleNix.CAN_BOOT that the CAN adapter's stand-in (../CANAdapter) carries. Nothing is canned:
' every table starts at zero, or from a file of address=value lines, and what is written is what
' later reads return.
'
' Command line:
'   ControllerStandIn.exe [--serial PATH] [--tcp PORT] [--file FILE] [--map BYTEADDR:REG:COUNT]...
'                         [--refuse FC[,FC...]] [--ack9 echo|short] [--ack10 short|echo] [--http PORT]
'                         [--can PORT] [--hid PORT] [-v]
'   --map      registers REG .. REG+COUNT-1 read and write the byte memory from BYTEADDR on, two
'              bytes per register, high byte first (how function 10 writes are read back by 3).
'   --refuse   these function codes get the exception reply 01 (a controller without them).
'   --ack9     reply to function 9: the whole 10-byte request echoed (echo, the default), or its
'              first 6 bytes plus CRC (short, 8 bytes).
'   --ack10    reply to function 10: the first 6 bytes plus CRC (short, the default), or the whole
'              request echoed (echo).
'   --http     also stand in for the cloud server on http://127.0.0.1:PORT/ (NorleNix.Mod_HTTP):
'              a POST ?hostid=ID&guid=GUID carries an RTU frame in hex, answered "OK:" and the
'              reply frame in hex ("ERR:nocrc" when it gets none). A hostid stays locked to the
'              first guid ("ERR:hostiderror004" to others) until that guid posts &unlock=1.
'   --can      also be the CAN bus of the CAN adapter's stand-in on 127.0.0.1:PORT: 13 bytes a frame
'              both ways (ID low byte first, DataLen, data0-7), words low byte first. A request
'              &HPPCC00MM is answered on &HPPCC01MM from the same registers: CC 03 reads register
'              data0-1 (value in data2-3), 06 writes data2-3 to it, 05 sets coil data0-1 to
'              data2-3 = FF00, 11 reads event record data0-1 (0: the count in register 30000;
'              n: registers 30000+3n to 30000+3n+2 in data2-7), FF clears (code 3 empties the
'              log), no reply. While register 24 is 1 (streaming), each answer to a read or write
'              of it is followed by one frame &H1815bb00 with registers 4b to 4b+3 (b = 0 to 19 in
'              turn). Firmware frames (PP 19 to 1C, MM 1): 19 with data0 = 30 starts over and is
'              answered data0 = 1 on the same ID, 1A (a line's frame count) and 1B (its bytes, kept in
'              memory) get no reply, 1C is answered data0 = 1. Anything else (curves) gets no reply.
'   --hid      also be the controller's USB HID device for the HID driver's stand-in (../UsbHid) on
'              127.0.0.1:PORT: each output report comes as two length bytes (high first) and the
'              report, which carries an RTU frame whose address byte is the program's rolling code;
'              the answer goes back the same way (length 0: no answer). Bytes after the frame's CRC
'              (report padding) are ignored.
'   -v         print every request and reply.
' File lines: [kind:]address=value, kind hr (holding register, the default), ir (input register),
' co (coil), di (discrete input) or mem (byte at a 32-bit address). Numbers are decimal or 0x hex;
' text after # is a comment.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module StandIn
    Private ReadOnly Holding(65535) As UShort
    Private ReadOnly Inputs(65535) As UShort
    Private ReadOnly Coils(65535) As Boolean
    Private ReadOnly Discretes(65535) As Boolean
    ' Bytes at 32-bit addresses, written by function 10 and read by function 11.
    Private ReadOnly Memory As New Dictionary(Of UInteger, Byte)
    ' {first byte address, first register, register count}
    Private ReadOnly Maps As New List(Of UInteger())
    Private ReadOnly Refused As New List(Of Integer)
    Private Ack9Short As Boolean
    Private Ack10Echo As Boolean
    Private Verbose As Boolean
    ' The firmware bytes the CAN frames &H1B06xxxx carried since the last start (&H1906xxxx, 30).
    Private ReadOnly Firmware As New List(Of Byte)
    ' The next block of the CAN live stream.
    Private StreamBlock As Integer
    Private ReadOnly Gate As New Object

    Function Main(ByVal args() As String) As Integer
        Dim serialPath As String = Nothing
        Dim filePath As String = Nothing
        Dim tcpPort As Integer = 0
        Dim httpPort As Integer = 0
        Dim canPort As Integer = 0
        Dim hidPort As Integer = 0
        Try
            Dim i As Integer = 0
            While i < args.Length
                Dim v As String = If(i + 1 < args.Length, args(i + 1), "")
                Select Case args(i)
                    Case "--serial"
                        serialPath = v
                    Case "--tcp"
                        tcpPort = CInt(ParseNum(v))
                    Case "--file"
                        filePath = v
                    Case "--map"
                        Dim p() As String = v.Split(":"c)
                        Maps.Add(New UInteger() {ParseNum(p(0)), ParseNum(p(1)), ParseNum(p(2))})
                    Case "--refuse"
                        For Each s As String In v.Split(","c)
                            Refused.Add(CInt(ParseNum(s)))
                        Next
                    Case "--ack9"
                        Ack9Short = (v = "short")
                    Case "--ack10"
                        Ack10Echo = (v = "echo")
                    Case "--http"
                        httpPort = CInt(ParseNum(v))
                    Case "--can"
                        canPort = CInt(ParseNum(v))
                    Case "--hid"
                        hidPort = CInt(ParseNum(v))
                    Case "-v", "--verbose"
                        Verbose = True
                        i -= 1
                    Case Else
                        Throw New ArgumentException("unknown option " & args(i))
                End Select
                i += 2
            End While
            If serialPath Is Nothing And tcpPort = 0 And httpPort = 0 And canPort = 0 And hidPort = 0 Then Throw New ArgumentException("give --serial PATH and/or --tcp PORT")
            If filePath IsNot Nothing Then LoadFile(filePath)
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
            Console.Error.WriteLine("usage: ControllerStandIn.exe [--serial PATH] [--tcp PORT] [--file FILE] [--map BYTEADDR:REG:COUNT] [--refuse FC,..] [--ack9 echo|short] [--ack10 short|echo] [--http PORT] [--can PORT] [--hid PORT] [-v]")
            Return 2
        End Try

        If tcpPort <> 0 Then
            Dim listener As New TcpListener(IPAddress.Loopback, tcpPort)
            listener.Start()
            Dim t As New Thread(Sub() ServeTcp(listener, AddressOf ServeClient))
            t.IsBackground = True
            t.Start()
            Console.WriteLine("Modbus TCP on 127.0.0.1:" & tcpPort)
        End If
        If canPort <> 0 Then
            Dim listener As New TcpListener(IPAddress.Loopback, canPort)
            listener.Start()
            Dim t As New Thread(Sub() ServeTcp(listener, AddressOf ServeCan))
            t.IsBackground = True
            t.Start()
            Console.WriteLine("CAN bus on 127.0.0.1:" & canPort)
        End If
        If hidPort <> 0 Then
            Dim listener As New TcpListener(IPAddress.Loopback, hidPort)
            listener.Start()
            Dim t As New Thread(Sub() ServeTcp(listener, AddressOf ServeHid))
            t.IsBackground = True
            t.Start()
            Console.WriteLine("USB HID device on 127.0.0.1:" & hidPort)
        End If
        If httpPort <> 0 Then
            Dim http As New HttpListener()
            http.Prefixes.Add("http://127.0.0.1:" & httpPort & "/")
            http.Start()
            Dim t As New Thread(Sub() ServeHttp(http))
            t.IsBackground = True
            t.Start()
            Console.WriteLine("cloud server on http://127.0.0.1:" & httpPort & "/")
        End If
        If serialPath IsNot Nothing Then
            Dim port As New FileStream(serialPath, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
            Console.WriteLine("Modbus RTU on " & serialPath)
            ServeSerial(port)
        Else
            Thread.Sleep(Timeout.Infinite)
        End If
        Return 0
    End Function

    Function ParseNum(ByVal s As String) As UInteger
        s = s.Trim()
        If s.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToUInt32(s.Substring(2), 16)
        Return UInteger.Parse(s)
    End Function

    Sub LoadFile(ByVal path As String)
        For Each raw As String In File.ReadAllLines(path)
            Dim line As String = raw.Split("#"c)(0).Trim()
            If line = "" Then Continue For
            Dim kind As String = "hr"
            Dim colon As Integer = line.IndexOf(":"c)
            If colon > 0 Then
                kind = line.Substring(0, colon).Trim().ToLowerInvariant()
                line = line.Substring(colon + 1)
            End If
            Dim parts() As String = line.Split("="c)
            Dim addr As UInteger = ParseNum(parts(0))
            Dim value As UInteger = ParseNum(parts(1))
            Select Case kind
                Case "hr" : SetReg(CInt(addr), CInt(value))
                Case "ir" : Inputs(addr) = CUShort(value)
                Case "co" : Coils(addr) = value <> 0
                Case "di" : Discretes(addr) = value <> 0
                Case "mem" : Memory(addr) = CByte(value)
                Case Else : Throw New InvalidDataException("unknown kind in line: " & raw)
            End Select
        Next
    End Sub

    ''' <summary>Standard Modbus CRC-16: preset &amp;HFFFF, reflected polynomial &amp;HA001, sent low byte first.</summary>
    Function Crc16(ByVal data() As Byte, ByVal count As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To count - 1
            crc = crc Xor data(i)
            For b As Integer = 0 To 7
                If (crc And 1) <> 0 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc >>= 1
                End If
            Next
        Next
        Return crc
    End Function

    Private Function Word(ByVal q() As Byte, ByVal i As Integer) As Integer
        Return CInt(q(i)) * 256 + q(i + 1)
    End Function

    Private Function Head(ByVal q() As Byte, ByVal n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(q, r, n)
        Return r
    End Function

    Private Function Fault(ByVal fc As Integer, ByVal code As Byte) As Byte()
        Return New Byte() {CByte((fc Or &H80) And &HFF), code}
    End Function

    ' A holding register, or two bytes of Memory when a --map window covers it.
    Private Function GetReg(ByVal reg As Integer) As Integer
        For Each m As UInteger() In Maps
            If reg >= m(1) And reg < m(1) + m(2) Then
                Dim a As UInteger = CUInt(m(0) + 2 * (reg - m(1)))
                Return CInt(MemByte(a)) * 256 + MemByte(a + 1UI)
            End If
        Next
        Return Holding(reg)
    End Function

    Private Sub SetReg(ByVal reg As Integer, ByVal value As Integer)
        For Each m As UInteger() In Maps
            If reg >= m(1) And reg < m(1) + m(2) Then
                Dim a As UInteger = CUInt(m(0) + 2 * (reg - m(1)))
                Memory(a) = CByte(value >> 8)
                Memory(a + 1UI) = CByte(value And &HFF)
                Return
            End If
        Next
        Holding(reg) = CUShort(value)
    End Sub

    Private Function MemByte(ByVal a As UInteger) As Byte
        Dim b As Byte = 0
        Memory.TryGetValue(a, b)
        Return b
    End Function

    ''' <summary>
    ''' Answers one request PDU (function code and data, no address, CRC or MBAP header) with the
    ''' reply PDU. Functions 9, 10 and 11 carry 32-bit addresses and exist only on the serial line.
    ''' </summary>
    Function Answer(ByVal q() As Byte, ByVal rtu As Boolean) As Byte()
        Dim fc As Integer = q(0)
        If Refused.Contains(fc) Then Return Fault(fc, 1)
        SyncLock Gate
            Select Case fc
                Case 1, 2, 3, 4, 5, 6, 15, 16
                    If q.Length < 5 Then Return Fault(fc, 3)
                    Dim start As Integer = Word(q, 1)
                    Dim qty As Integer = Word(q, 3)
                    Select Case fc
                        Case 1, 2
                            If qty < 1 Or qty > 2000 Then Return Fault(fc, 3)
                            If start + qty > 65536 Then Return Fault(fc, 2)
                            Dim r(1 + (qty + 7) \ 8) As Byte
                            r(0) = CByte(fc)
                            r(1) = CByte((qty + 7) \ 8)
                            For k As Integer = 0 To qty - 1
                                If If(fc = 1, Coils(start + k), Discretes(start + k)) Then r(2 + k \ 8) = r(2 + k \ 8) Or CByte(1 << (k Mod 8))
                            Next
                            Return r
                        Case 3, 4
                            If qty < 1 Or qty > 125 Then Return Fault(fc, 3)
                            If start + qty > 65536 Then Return Fault(fc, 2)
                            Dim r(1 + 2 * qty) As Byte
                            r(0) = CByte(fc)
                            r(1) = CByte(2 * qty)
                            For k As Integer = 0 To qty - 1
                                Dim v As Integer = If(fc = 3, GetReg(start + k), CInt(Inputs(start + k)))
                                r(2 + 2 * k) = CByte(v >> 8)
                                r(3 + 2 * k) = CByte(v And &HFF)
                            Next
                            Return r
                        Case 5
                            If qty <> 0 And qty <> &HFF00 Then Return Fault(fc, 3)
                            Coils(start) = (qty = &HFF00)
                            Return Head(q, 5)
                        Case 6
                            SetReg(start, qty)
                            Return Head(q, 5)
                        Case Else ' 15, 16
                            If q.Length < 6 Then Return Fault(fc, 3)
                            Dim count As Integer = q(5)
                            If qty < 1 Or q.Length < 6 + count Then Return Fault(fc, 3)
                            If fc = 15 And count <> (qty + 7) \ 8 Then Return Fault(fc, 3)
                            If fc = 16 And count <> 2 * qty Then Return Fault(fc, 3)
                            If start + qty > 65536 Then Return Fault(fc, 2)
                            For k As Integer = 0 To qty - 1
                                If fc = 15 Then
                                    Coils(start + k) = ((q(6 + k \ 8) >> (k Mod 8)) And 1) = 1
                                Else
                                    SetReg(start + k, Word(q, 6 + 2 * k))
                                End If
                            Next
                            Return Head(q, 5)
                    End Select
                Case 9, 10, 11
                    If Not rtu Then Return Fault(fc, 1)
                    If q.Length < 6 Then Return Fault(fc, 3)
                    Dim addr As UInteger = (CUInt(q(1)) << 24) Or (CUInt(q(2)) << 16) Or (CUInt(q(3)) << 8) Or q(4)
                    Dim n As Integer = q(5)
                    Select Case fc
                        Case 9 ' a command (clear, begin, done) in the length field: acknowledged
                            If q.Length < 7 Then Return Fault(fc, 3)
                            Return Head(q, If(Ack9Short, 5, 7))
                        Case 10
                            If q.Length < 6 + n Then Return Fault(fc, 3)
                            For k As Integer = 0 To n - 1
                                Memory(CUInt(addr + k)) = q(6 + k)
                            Next
                            Return Head(q, If(Ack10Echo, 6 + n, 5))
                        Case Else ' 11
                            Dim r(5 + n) As Byte
                            Array.Copy(q, r, 6)
                            For k As Integer = 0 To n - 1
                                r(6 + k) = MemByte(CUInt(addr + k))
                            Next
                            Return r
                    End Select
            End Select
        End SyncLock
        Return Fault(fc, 1)
    End Function

    ''' <summary>Checks the CRC of one RTU frame and builds the reply frame; Nothing means no reply.</summary>
    Function AnswerRtu(ByVal frame() As Byte) As Byte()
        If frame.Length < 4 Then Return Nothing
        Dim crc As Integer = Crc16(frame, frame.Length - 2)
        If frame(frame.Length - 2) <> (crc And &HFF) Or frame(frame.Length - 1) <> (crc >> 8) Then Return Nothing
        Dim q(frame.Length - 4) As Byte
        Array.Copy(frame, 1, q, 0, q.Length)
        Dim r() As Byte = Answer(q, True)
        Dim reply(r.Length + 2) As Byte
        reply(0) = frame(0)
        Array.Copy(r, 0, reply, 1, r.Length)
        crc = Crc16(reply, r.Length + 1)
        reply(r.Length + 1) = CByte(crc And &HFF)
        reply(r.Length + 2) = CByte(crc >> 8)
        Return reply
    End Function

    ' A frame ends when the line has been quiet for GapMs.
    Private Const GapMs As Integer = 15

    Sub ServeSerial(ByVal port As FileStream)
        Dim pending As New List(Of Byte)
        Dim lastRx As Integer = 0
        Dim reader As New Thread(
            Sub()
                Dim buf(4095) As Byte
                Try
                    Do
                        Dim n As Integer = port.Read(buf, 0, buf.Length)
                        If n <= 0 Then
                            Thread.Sleep(GapMs)
                            Continue Do
                        End If
                        SyncLock pending
                            For k As Integer = 0 To n - 1
                                pending.Add(buf(k))
                            Next
                            lastRx = Environment.TickCount
                        End SyncLock
                    Loop
                Catch ex As IOException
                    Console.Error.WriteLine("serial line closed: " & ex.Message)
                    Environment.Exit(1)
                End Try
            End Sub)
        reader.IsBackground = True
        reader.Start()
        Do
            Thread.Sleep(2)
            Dim frame() As Byte = Nothing
            SyncLock pending
                Dim n As Integer = FrameLength(pending)
                If n > 0 AndAlso n <= pending.Count AndAlso CrcEnds(pending.ToArray(), n) Then
                    ' A whole frame is answered at once, and one sent right after it stays apart.
                    frame = pending.GetRange(0, n).ToArray()
                    pending.RemoveRange(0, n)
                ElseIf pending.Count > 0 AndAlso Environment.TickCount - lastRx >= GapMs Then
                    frame = pending.ToArray()
                    pending.Clear()
                End If
            End SyncLock
            If frame Is Nothing Then Continue Do
            Dim reply() As Byte = AnswerRtu(frame)
            Log("RTU", frame, reply)
            If reply IsNot Nothing Then
                port.Write(reply, 0, reply.Length)
                port.Flush()
            End If
        Loop
    End Sub

    ''' <summary>
    ''' The length of the request frame that Frame starts with, by its function code: 0 when the
    ''' code does not tell it or fewer than 8 bytes are there.
    ''' </summary>
    Function FrameLength(ByVal Frame As IList(Of Byte)) As Integer
        If Frame.Count < 8 Then Return 0
        Select Case Frame(1)
            Case 1 To 6 : Return 8
            Case 9 : Return 10
            Case 11 : Return 9
            Case 10, 15, 16 : Return 9 + Frame(6)
        End Select
        Return 0
    End Function

    ''' <summary>True when the first n bytes of Frame end in their CRC.</summary>
    Function CrcEnds(ByVal Frame() As Byte, ByVal n As Integer) As Boolean
        Dim crc As Integer = Crc16(Frame, n - 2)
        Return Frame(n - 2) = (crc And &HFF) And Frame(n - 1) = (crc >> 8)
    End Function

    Sub ServeTcp(ByVal listener As TcpListener, ByVal serve As Action(Of TcpClient))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim t As New Thread(Sub() serve(client))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    Sub ServeClient(ByVal client As TcpClient)
        Using client
            Dim s As NetworkStream = client.GetStream()
            Dim mbap(6) As Byte
            Try
                Do
                    If Not ReadFull(s, mbap, 7) Then Exit Do
                    Dim length As Integer = Word(mbap, 4)
                    If length < 2 Then Exit Do
                    Dim q(length - 2) As Byte
                    If Not ReadFull(s, q, q.Length) Then Exit Do
                    ' Bytes after the fields a function uses are ignored.
                    Dim r() As Byte = Answer(q, False)
                    Dim reply(6 + r.Length) As Byte
                    Array.Copy(mbap, reply, 7)
                    reply(4) = CByte((r.Length + 1) >> 8)
                    reply(5) = CByte((r.Length + 1) And &HFF)
                    Array.Copy(r, 0, reply, 7, r.Length)
                    Dim request(6 + q.Length) As Byte
                    Array.Copy(mbap, request, 7)
                    Array.Copy(q, 0, request, 7, q.Length)
                    Log("TCP", request, reply)
                    s.Write(reply, 0, reply.Length)
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    Sub ServeHid(ByVal client As TcpClient)
        Using client
            Dim s As NetworkStream = client.GetStream()
            Dim head(1) As Byte
            Try
                Do
                    If Not ReadFull(s, head, 2) Then Exit Do
                    Dim report(Word(head, 0) - 1) As Byte
                    If Not ReadFull(s, report, report.Length) Then Exit Do
                    ' The frame's length follows from its function code; for other codes it is the
                    ' shortest start of the report that ends in its CRC (a shorter start may end in a
                    ' valid CRC too when the frame's CRC has a zero high byte).
                    Dim known As Integer = FrameLength(report)
                    Dim reply() As Byte = Nothing
                    For n As Integer = If(known > 0 And known <= report.Length, known, 4) To report.Length
                        If CrcEnds(report, n) Then
                            ReDim Preserve report(n - 1)
                            reply = AnswerRtu(report)
                            Exit For
                        End If
                    Next
                    Log("HID", report, reply)
                    If reply Is Nothing Then reply = New Byte() {}
                    Dim answer(reply.Length + 1) As Byte
                    answer(0) = CByte(reply.Length >> 8)
                    answer(1) = CByte(reply.Length And &HFF)
                    Array.Copy(reply, 0, answer, 2, reply.Length)
                    s.Write(answer, 0, answer.Length)
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ''' <summary>Answers one CAN frame (13 bytes) with the frames to send back, none for some.</summary>
    Function AnswerCan(ByVal f() As Byte) As List(Of Byte())
        Dim out As New List(Of Byte())
        Dim r() As Byte = CType(f.Clone(), Byte())
        Dim reg As Integer = f(5) + 256 * f(6)
        Dim value As Integer = f(7) + 256 * f(8)
        r(1) = 1
        SyncLock Gate
            Select Case BitConverter.ToUInt32(f, 0) And &HFFFF0000UI
                Case &H18030000UI
                    r(4) = 4
                    PutWord(r, 2, GetReg(reg))
                Case &H18060000UI
                    SetReg(reg, value)
                Case &H18050000UI
                    Coils(reg) = (value = &HFF00)
                Case &H18110000UI
                    If reg = 0 Then
                        PutWord(r, 0, GetReg(30000))
                    ElseIf 30002 + 3 * reg <= 65535 Then
                        r(4) = 8
                        For k As Integer = 0 To 2
                            PutWord(r, 2 + 2 * k, GetReg(30000 + 3 * reg + k))
                        Next
                    Else
                        Return out
                    End If
                Case &H18FF0000UI
                    If reg = 3 Then SetReg(30000, 0)
                    Return out
                Case &H19060000UI, &H1C060000UI
                    If f(3) = &H19 And f(5) <> 30 Then Return out
                    If f(3) = &H19 Then Firmware.Clear()
                    r(1) = f(1)
                    r(5) = 1
                Case &H1B060000UI
                    For k As Integer = 1 To Math.Min(CInt(f(4)), 8) - 1
                        Firmware.Add(f(5 + k))
                    Next
                    Return out
                Case Else
                    Return out
            End Select
            out.Add(r)
            If reg = 24 AndAlso (f(2) = 3 Or f(2) = 6) AndAlso f(3) = &H18 AndAlso GetReg(24) = 1 Then
                Dim live() As Byte = {0, CByte(StreamBlock), &H15, &H18, 8, 0, 0, 0, 0, 0, 0, 0, 0}
                For k As Integer = 0 To 3
                    PutWord(live, 2 * k, GetReg(4 * StreamBlock + k))
                Next
                StreamBlock = (StreamBlock + 1) Mod 20
                out.Add(live)
            End If
        End SyncLock
        Return out
    End Function

    ' A word into a CAN frame's data at byte k (data0 = 0), low byte first.
    Private Sub PutWord(ByVal frame() As Byte, ByVal k As Integer, ByVal value As Integer)
        frame(5 + k) = CByte(value And &HFF)
        frame(6 + k) = CByte((value >> 8) And &HFF)
    End Sub

    Sub ServeCan(ByVal client As TcpClient)
        Using client
            Dim s As NetworkStream = client.GetStream()
            Dim f(12) As Byte
            Try
                Do
                    If Not ReadFull(s, f, 13) Then Exit Do
                    Dim out As List(Of Byte()) = AnswerCan(f)
                    Dim reply() As Byte = out.SelectMany(Function(x) x).ToArray()
                    Log("CAN", f, If(out.Count = 0, Nothing, reply))
                    s.Write(reply, 0, reply.Length)
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ' hostid -> the guid that holds it.
    Private ReadOnly Locks As New Dictionary(Of String, String)

    Sub ServeHttp(ByVal http As HttpListener)
        Do
            Dim c As HttpListenerContext = http.GetContext()
            Dim host As String = If(c.Request.QueryString("hostid"), "")
            Dim guid As String = If(c.Request.QueryString("guid"), "")
            Dim body As String
            Using r As New StreamReader(c.Request.InputStream)
                body = r.ReadToEnd().Trim()
            End Using
            Dim answer As String
            SyncLock Locks
                If Not Locks.ContainsKey(host) Then Locks(host) = guid
                If Locks(host) <> guid Then
                    answer = "ERR:hostiderror004"
                ElseIf c.Request.QueryString("unlock") = "1" Then
                    Locks.Remove(host)
                    answer = "OK:"
                Else
                    Dim frame(body.Length \ 2 - 1) As Byte
                    For i As Integer = 0 To frame.Length - 1
                        frame(i) = Convert.ToByte(body.Substring(i * 2, 2), 16)
                    Next
                    Dim reply() As Byte = AnswerRtu(frame)
                    Log("HTTP", frame, reply)
                    answer = If(reply Is Nothing, "ERR:nocrc", "OK:" & BitConverter.ToString(reply).Replace("-", ""))
                End If
            End SyncLock
            Dim bytes() As Byte = System.Text.Encoding.ASCII.GetBytes(answer)
            c.Response.OutputStream.Write(bytes, 0, bytes.Length)
            c.Response.Close()
        Loop
    End Sub

    Private Function ReadFull(ByVal s As Stream, ByVal buf() As Byte, ByVal count As Integer) As Boolean
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = s.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    Private Sub Log(ByVal channel As String, ByVal request() As Byte, ByVal reply() As Byte)
        If Not Verbose Then Return
        Console.WriteLine(channel & " < " & BitConverter.ToString(request).Replace("-", " ") & "  > " &
                          If(reply Is Nothing, "(no reply)", BitConverter.ToString(reply).Replace("-", " ")))
    End Sub
End Module
