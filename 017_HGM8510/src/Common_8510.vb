' Builds request frames for the controller, exchanges them and turns the replies into state shared
' across the program. ReadWriteData is the main path: it frames a request (address byte, function
' code, start address, count or payload, two CRC bytes), sends it by HID report, serial port or
' TCP client according to ComStyle, and waits until a reply arrives or Tmr_Rxd sets Tmr_Rxd_Flag.
' It then checks the reply and unpacks 16-bit words into InData. ReadWritePic and the
' ReadWriteZiKu overloads send hex-text payloads over HID the same way, and the event-log readers
' decode InData into record arrays. Every transfer holds Com_Hold while running and leaves its
' outcome in ComData_Err.
Imports System.Text
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports NorleNix.Mod_ReadWriteData

Module Common_8510
    ''' <summary>
    ''' Returns True when the whole transfer succeeded. Function 3 and 10 requests longer than
    ''' MaxLength are split into chunks sent one after another, with LastPos as the running offset:
    ''' registers for function 3, bytes of ByteDatas for function 10. Read results land in InData,
    ''' or in RealTimeByteData for function 1. For function 6, DataLeng travels as the value
    ''' written. Progress limits of -1 leave ProgressBar untouched.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As UInt16, Optional ByVal ByteDatas As Byte() = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim ReturnLen As UInt16
        Dim PackNum As Int16
        ' Any other controller type returns False before Com_Hold is set, so ComData_Err keeps its
        ' previous value.
        If MainConnContrType <> "HGM8510-M" Then
            Return False
        End If
        ' ValueArry is reused: first as the outgoing frame, then reallocated as the receive buffer
        ' for the reply.
        Dim ValueArry As Byte()
        Dim DataBytes, MaxBytes, int_i, MaxLength As UInt16
        Dim LastPos As UInt16 = 0
        DataBytes = 0
        Dim TryNum As Int16
        ' DataStart is the offset of the first data byte inside a reply. It is 3 after the
        ' address, function and byte count, or 4 in the echo of functions 5 and 6.
        Dim DataStart As Byte = 3
        ' TryNum is the attempt budget for the whole call and is not refilled between chunks, so
        ' three failed exchanges in total end the transfer.
        TryNum = 3
        ' Any runtime error below ends at EndFun with the return value as it stands, normally
        ' False. Examples are an index past the end of ByteDatas, a port exception, or a value too
        ' large for a Byte field.
        On Error GoTo EndFun
        ' Com_Hold stays True for the whole exchange and is cleared only at EndFun.
        Com_Hold = True
        ' ComStyle 2 is the HID path. There, chunks are capped at 96 bytes for function 10 and 93
        ' registers otherwise. Serial and TCP allow 96 bytes and 120 registers.
        If ComStyle = 2 Then
            If FunNum = 10 Then
                MaxLength = 96
            Else
                MaxLength = 93
            End If
            ' Over HID the address byte is replaced by the rolling counter YzCode, which stays
            ' within 1..255: at 255 it wraps to 0 and is then incremented. It changes once per
            ' call, and the function 9 and 10 reply checks compare the echoed first byte with it.
            If YzCode = 255 Then YzCode = 0
            '校验码
            YzCode = YzCode + 1
            Addr = YzCode
        ElseIf FunNum = 10 Then
            MaxLength = 96
        Else
            MaxLength = 120
        End If
        If startProgressBar <> -1 Then
            ' PackNum is the chunk count, used only for the progress bar. For example, DataLeng
            ' 250 with MaxLength 120 gives Ceiling(2.08) = 3.
            PackNum = IIf(DataLeng <= MaxLength, 1, Math.Ceiling(DataLeng / MaxLength))
        End If
        Do
            ' Only functions 3 and 10 are chunked; any other function sends DataLeng in one frame
            ' even when it exceeds MaxLength.
            If DataLeng > MaxLength Then
                If FunNum = 3 Or FunNum = 10 Then
                    MaxBytes = MaxLength
                Else
                    MaxBytes = DataLeng
                End If
            Else
                MaxBytes = DataLeng
            End If
            Do
                ' The result is cleared on every attempt so a failed retry cannot inherit an
                ' earlier success.
                ReadWriteData = False
                ' A set Com_Err, or a TCP client that reports itself disconnected, abandons the
                ' transfer before anything is sent.
                If Com_Err Then GoTo EndFun
                If ComStyle = 3 AndAlso TCPClient IsNot Nothing AndAlso Not TCPClient.Connected Then GoTo EndFun
                ' Function 1 expects MaxBytes bits packed into bytes, plus 5 bytes of address,
                ' function, byte count and CRC. For example, 20 bits give 20\8 = 2, plus 1 for the
                ' remaining 4 bits, plus 5 = 8, so DataBytes = 3. Eight or fewer bits give 6 bytes
                ' with one data byte.
                If FunNum = 1 Then
                    If MaxBytes <= 8 Then
                        ReturnLen = 6
                    Else
                        ReturnLen = MaxBytes \ 8 + IIf(MaxBytes Mod 8 <> 0, 1, 0) + 5
                    End If
                    DataBytes = ReturnLen - 5
                    DataStart = 3
                ElseIf FunNum = 3 Or FunNum = 4 Then
                    ' Functions 3 and 4 expect two bytes per register plus 5, so 10 registers
                    ' expect 25 bytes with DataBytes = 20.
                    ReturnLen = MaxBytes * 2 + 5
                    DataBytes = ReturnLen - 5
                    DataStart = 3
                ElseIf FunNum = 5 Or FunNum = 6 Then
                    ' Functions 5 and 6 expect the 8-byte echo of the request; its two data bytes
                    ' follow the address, the function code and the two address bytes.
                    ReturnLen = 8
                    DataBytes = ReturnLen - 6
                    DataStart = 4
                ElseIf FunNum = 9 Then
                    ' Functions 9 and 10 get fixed reply lengths and no DataBytes, because their
                    ' replies are only checked, never unpacked.
                    ReturnLen = 10
                ElseIf FunNum = 10 Then
                    ReturnLen = 8
                End If
                Dim SendBuf As Byte()
                Dim RecvLen As Integer
                ' The function 9 frame has 10 bytes: address, function, the 32-bit StartAddr high
                ' byte first, the 16-bit count, then the CRC low and high bytes over the first
                ' eight. LastPos is not added because function 9 is never chunked.
                If FunNum = 9 Then
                    ReDim ValueArry(9)
                    ValueArry(0) = Addr
                    ValueArry(1) = FunNum
                    ValueArry(2) = StartAddr >> 24
                    ValueArry(3) = (StartAddr >> 16) And 255
                    ValueArry(4) = (StartAddr >> 8) And 255
                    ValueArry(5) = StartAddr And 255
                    ValueArry(6) = MaxBytes >> 8
                    ValueArry(7) = MaxBytes And 255
                    ' CRCH and CRCL are module-wide accumulators that Calc_CRC updates byte by
                    ' byte, so both are preset to 255 before every frame.
                    CRCH = 255
                    CRCL = 255
                    For int_i = 0 To 7
                        Calc_CRC(ValueArry(int_i))
                    Next
                    ValueArry(8) = CRCL
                    ValueArry(9) = CRCH
                ElseIf FunNum = 10 Then
                    ' A zero-byte function 10 chunk counts as success without anything being sent,
                    ' and EndFun then clears ComData_Err.
                    If MaxBytes = 0 Then
                        ReadWriteData = True
                        GoTo EndFun
                    End If
                    ' The function 10 frame holds 7 header bytes, MaxBytes payload bytes and 2 CRC
                    ' bytes, so a 96-byte chunk makes a 105-byte frame. The count occupies the
                    ' single byte at index 6, which the 96-byte cap keeps in range.
                    ReDim ValueArry(7 + MaxBytes + 1)
                    ValueArry(0) = Addr
                    ValueArry(1) = FunNum
                    ' The 32-bit write address advances by LastPos bytes. For example, the second
                    ' 96-byte chunk of a write to &H81A0000 goes to &H81A0060.
                    ValueArry(2) = (StartAddr + LastPos) >> 24
                    ValueArry(3) = ((StartAddr + LastPos) >> 16) And 255
                    ValueArry(4) = ((StartAddr + LastPos) >> 8) And 255
                    ValueArry(5) = (StartAddr + LastPos) And 255
                    ValueArry(6) = MaxBytes
                    For int_i = 0 To MaxBytes - 1
                        ' ByteDatas must hold at least LastPos + MaxBytes bytes; a shorter array
                        ' raises an error that ends the call through EndFun.
                        ValueArry(7 + int_i) = ByteDatas(int_i + LastPos)
                    Next
                    CRCH = 255
                    CRCL = 255
                    For int_i = 0 To 6 + MaxBytes
                        Calc_CRC(ValueArry(int_i))
                    Next
                    ValueArry(7 + MaxBytes) = CRCL
                    ValueArry(8 + MaxBytes) = CRCH
                Else
                    ' Every other function uses an 8-byte frame: address, function, 16-bit start
                    ' address, 16-bit count (the written value for function 6), then CRC low and
                    ' high. Only 16 address bits fit, so StartAddr + LastPos above 65535 overflows
                    ' the Byte conversion and fails the call. A second 120-register chunk of a
                    ' read at &H7532 starts at &H75AA.
                    ReDim ValueArry(7)
                    ValueArry(0) = Addr
                    ValueArry(1) = FunNum
                    ValueArry(2) = (StartAddr + LastPos) >> 8
                    ValueArry(3) = (StartAddr + LastPos) And 255
                    ValueArry(4) = MaxBytes >> 8
                    ValueArry(5) = MaxBytes And 255
                    CRCH = 255
                    CRCL = 255
                    Calc_CRC(ValueArry(0))
                    Calc_CRC(ValueArry(1))
                    Calc_CRC(ValueArry(2))
                    Calc_CRC(ValueArry(3))
                    Calc_CRC(ValueArry(4))
                    Calc_CRC(ValueArry(5))
                    ValueArry(6) = CRCL
                    ValueArry(7) = CRCH
                End If
                ' For sending, HID writes the frame as a report and serial writes it to COM. TCP
                ' (ComStyle 3) sends nothing here and hands the frame to TCPClient during the
                ' receive step.
                Select Case ComStyle
                    Case 2
                        If MaxLength > 100 Then GoTo EndFun
                        ' WriteReport returning 0 counts as a failed write. The frame is tried up
                        ' to three times, with 5 ms and then 10 ms pauses, before the call gives
                        ' up.
                        If USB_HID_8510.WriteReport(ValueArry) = 0 Then
                            System.Threading.Thread.Sleep(5)
                            If USB_HID_8510.WriteReport(ValueArry) = 0 Then
                                System.Threading.Thread.Sleep(10)
                                If USB_HID_8510.WriteReport(ValueArry) = 0 Then
                                    GoTo EndFun
                                End If
                            End If
                        End If
                    Case 1
                        ' Both buffers are emptied before writing so leftover bytes from an
                        ' earlier exchange cannot be counted in this reply.
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(ValueArry, 0, ValueArry.Length)
                End Select
                ' SendBuf keeps the request frame because ValueArry is about to become the receive
                ' buffer, and the TCP branch still needs the frame.
                SendBuf = ValueArry
                ReDim ValueArry(ReturnLen - 1)
                ' This arms the shared reply timer. The arm time lets Tmr_Rxd_Tick ignore an
                ' Elapsed event left from an earlier arming, and Tmr_Rxd_Flag turning True ends
                ' each wait loop below after about 2000 ms.
                Tmr_Rxd_ArmTime = Date.UtcNow
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                Select Case ComStyle
                    Case 2
                        ' The HID wait tries ReadReport three times per pass, with 20 ms and 30 ms
                        ' pauses, then lets the UI process messages through DoEvents. It ends on
                        ' the first report read or when the timer fires.
                        While Not Tmr_Rxd_Flag
                            If USB_HID_8510.ReadReport(ValueArry) Then
                                Exit While
                            End If
                            System.Threading.Thread.Sleep(20)
                            If USB_HID_8510.ReadReport(ValueArry) Then
                                Exit While
                            End If
                            System.Threading.Thread.Sleep(30)
                            If USB_HID_8510.ReadReport(ValueArry) Then
                                Exit While
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                    Case 1
                        ' The serial wait expects 8 bytes for functions 9 and 10, otherwise
                        ' ReturnLen. It leaves only when the buffered count equals that number, so
                        ' any other count waits for the timer. The bytes are read only if the
                        ' count matches at that moment, and the rest is discarded.
                        If FunNum = 9 Or FunNum = 10 Then
                            RecvLen = 8
                        Else
                            RecvLen = ReturnLen
                        End If
                        While Not Tmr_Rxd_Flag
                            If COM.BytesToRead = RecvLen Then
                                Exit While
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                        If COM.BytesToRead = RecvLen Then
                            COM.Read(ValueArry, 0, RecvLen)
                        End If
                        COM.DiscardInBuffer()
                    Case 3
                        ' Over TCP, the client receives the chunk address, count, function and
                        ' prepared frame. Setting Interval on a running System.Timers.Timer
                        ' restarts its count, so the wait becomes 5000 ms from here.
                        If TCPClient Is Nothing Then GoTo EndFun
                        System.Threading.Thread.Sleep(20)
                        TCPClient.WriteAsyncData(StartAddr + LastPos, MaxBytes, FunNum, SendBuf)
                        Tmr_Rxd.Interval = 5000
                        While Not Tmr_Rxd_Flag
                            ' ReadData replaces the receive buffer outright, so its length is
                            ' whatever the client returns rather than ReturnLen.
                            If TCPClient IsNot Nothing AndAlso TCPClient.ReadSuccess Then
                                ValueArry = TCPClient.ReadData
                                Exit While
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        End While
                        ' A TCP timeout costs one attempt and restarts the chunk with a fresh
                        ' send; an exhausted budget fails the call.
                        If Tmr_Rxd_Flag Then
                            TryNum = TryNum - 1
                            If TryNum <= 0 Then GoTo EndFun
                            Continue Do
                        End If
                        Tmr_Rxd.Enabled = False
                End Select
                '检验
                If FunNum = 9 Or FunNum = 10 Then
                    ' A function 9 or 10 reply is accepted when it echoes the address byte (YzCode
                    ' over HID) and the function code. Bytes 4 and 5 must also hold the low 16
                    ' bits of the chunk address, e.g. &H00 and &H60 for &H81A0060. No CRC is
                    ' checked, and a mismatch fails the call without a retry.
                    If ValueArry(0) = Addr And ValueArry(1) = FunNum And ValueArry(4) = (((StartAddr + LastPos) >> 8) And 255) And ValueArry(5) = ((StartAddr + LastPos) And 255) Then
                        ReadWriteData = True
                        Exit Do
                    End If
                    ReadWriteData = False
                    GoTo EndFun
                End If
                ' InData grows to hold every word read so far while keeping earlier chunks. For
                ' example, a 130-register chunk after a 120-register one (LastPos 120) extends the
                ' bound to 260 / 2 - 1 + 120 = 249. For functions 5 and 6, DataBytes is 2, so
                ' InData shrinks to one element that receives the echoed value.
                ReDim Preserve InData(DataBytes / 2 - 1 + LastPos)
                ' Serial and HID replies are verified by recomputing the CRC over all but the last
                ' two bytes and comparing it with the low and high CRC bytes at the end.
                If ComStyle <> 3 Then
                    CRCH = 255
                    CRCL = 255
                    For int_i = 0 To ReturnLen - 3
                        Calc_CRC(ValueArry(int_i))
                        System.Windows.Forms.Application.DoEvents()
                    Next
                    If ValueArry(ReturnLen - 2) = CRCL And ValueArry(ReturnLen - 1) = CRCH Then
                        ' Function 1 copies the packed bit bytes unchanged into RealTimeByteData.
                        ' Other functions combine each big-endian byte pair into one InData word
                        ' at the chunk's register offset, so &H01 and &H2C become 300.
                        If FunNum = 1 Then
                            For int_i = 0 To DataBytes - 1
                                RealTimeByteData(int_i) = ValueArry(int_i + DataStart)
                            Next
                        Else
                            For int_i = 0 To DataBytes - 1 Step 2
                                InData(int_i / 2 + LastPos) = ValueArry(int_i + DataStart)
                                InData(int_i / 2 + LastPos) = (InData(int_i / 2 + LastPos) << 8) + ValueArry(int_i + DataStart + 1)
                            Next
                        End If
                        ReadWriteData = True
                    End If
                Else
                    ' TCP replies are not CRC-checked, and their byte pairs are taken from offset
                    ' 0, treating ReadData as bare data bytes.
                    For int_i = 0 To DataBytes - 1 Step 2
                        InData(int_i \ 2 + LastPos) = ValueArry(int_i)
                        InData(int_i \ 2 + LastPos) = (InData(int_i \ 2 + LastPos) << 8) + ValueArry(int_i + 1)
                    Next
                    ReadWriteData = True
                End If
                ' Success leaves the retry loop; a failed check costs one attempt from the shared
                ' budget.
                If ReadWriteData Then
                    Exit Do
                End If
                TryNum = TryNum - 1
                If TryNum <= 0 Then GoTo EndFun
            Loop
            ' LastPos \ MaxLength + 1 is the number of the chunk just finished. With a 30-to-100
            ' range and PackNum 3, the second chunk (LastPos 120, MaxLength 120) sets 30 + Floor(2
            ' * 70 / 3) = 76.
            If startProgressBar <> -1 Then
                ProgressBar.Value = startProgressBar + Math.Floor((LastPos \ MaxLength + 1) * (endProgressBar - startProgressBar) / PackNum)
            End If
            ' Moves to the next chunk: DataLeng shrinks by one chunk until the remainder fits, and
            ' that remainder is sent as the last frame.
            If DataLeng > MaxLength And (FunNum = 3 Or FunNum = 10) Then
                LastPos = LastPos + MaxLength
                DataLeng = DataLeng - MaxLength
                ReturnLen = 0
            Else
                Exit Do
            End If
        Loop
' Every path ends here, including errors caught by On Error: ComData_Err mirrors the result and
' Com_Hold is released.
EndFun:
        If ReadWriteData = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function

    ''' <summary>
    ''' Sends a hex-text payload over HID in 64-byte chunks with function 9 or 10. Returns True only
    ''' when every chunk gets a reply whose trailing CRC matches. Unlike ReadWriteData, each chunk
    ''' takes a new YzCode, function 9 frames carry StartAddr + LastPos, and no attempt is retried.
    ''' The report is written only when USB_Com is set.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Int32, Optional ByVal ByteNum As String = "0", Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim PackNum As Int16
        Dim ValueArry As Byte() = {0}
        Dim MaxBytes, int_i, MaxLength As UInt16
        Dim LastPos As UInt16 = 0
        On Error GoTo EndFun
        Com_Hold = True
        MaxLength = 64
        If startProgressBar <> -1 Then
            ' The chunk count is used for progress only; 300 bytes give Ceiling(300 / 64) = 5.
            PackNum = IIf(DataLeng <= MaxLength, 1, Math.Ceiling(DataLeng / MaxLength))
        End If
        Do
            ' A fresh YzCode, kept within 1..255, takes the place of the address byte in every
            ' chunk.
            If YzCode = 255 Then YzCode = 0
            '校验码
            YzCode = YzCode + 1
            Addr = YzCode
            If DataLeng > MaxLength Then
                MaxBytes = MaxLength
            Else
                MaxBytes = DataLeng
            End If
            ReadWritePic = False
            If Com_Err Then GoTo EndFun
            ' The function 9 frame holds address, function, the 32-bit chunk address high byte
            ' first, and the 16-bit count, followed by the CRC over the first eight bytes, low
            ' byte first.
            If FunNum = 9 Then
                ReDim ValueArry(9)
                ValueArry(0) = Addr
                ValueArry(1) = FunNum
                ValueArry(2) = (StartAddr + LastPos) >> 24
                ValueArry(3) = ((StartAddr + LastPos) >> 16) And 255
                ValueArry(4) = ((StartAddr + LastPos) >> 8) And 255
                ValueArry(5) = (StartAddr + LastPos) And 255
                ValueArry(6) = MaxBytes >> 8
                ValueArry(7) = MaxBytes And 255
                CRCH = 255
                CRCL = 255
                For int_i = 0 To 7
                    Calc_CRC(ValueArry(int_i))
                Next
                ValueArry(8) = CRCL
                ValueArry(9) = CRCH
            ElseIf FunNum = 10 Then
                ReDim ValueArry(8 + MaxBytes)
                ValueArry(0) = Addr
                ValueArry(1) = FunNum
                ValueArry(2) = (StartAddr + LastPos) >> 24
                ValueArry(3) = ((StartAddr + LastPos) >> 16) And 255
                ValueArry(4) = ((StartAddr + LastPos) >> 8) And 255
                ValueArry(5) = (StartAddr + LastPos) And 255
                ValueArry(6) = MaxBytes
                If MaxBytes = 0 Then
                    ValueArry(7) = CByte("&h" & ByteNum.Substring(2 * LastPos, 2))
                ElseIf MaxBytes >= 1 Then
                    For int_i = 0 To MaxBytes - 1
                        ' Payload byte k of a chunk comes from the two hex characters at 2 *
                        ' (LastPos + k) in ByteNum, so LastPos 64 with k 0 reads characters 128
                        ' and 129. ByteNum must supply 2 * (LastPos + MaxBytes) characters, or the
                        ' call fails through EndFun.
                        ValueArry(7 + int_i) = CByte("&h" & ByteNum.Substring(2 * int_i + LastPos * 2, 2))
                    Next
                End If
                CRCH = 255
                CRCL = 255
                ' The CRC covers header and payload, indices 0 to 6 + MaxBytes, and is appended
                ' low byte first.
                For int_i = 0 To 8 + MaxBytes - 2
                    Calc_CRC(ValueArry(int_i))
                Next
                ValueArry(7 + MaxBytes) = CRCL
                ValueArry(8 + MaxBytes) = CRCH
            End If
            If USB_Com Then
                If USB_HID_8510.WriteReport(ValueArry) = 0 Then
                    GoTo EndFun
                End If
            End If
            ' The receive buffer is the same size as the frame just built, and the CRC test below
            ' runs over that full length.
            If FunNum = 9 Then
                ReDim ValueArry(9)
            ElseIf FunNum = 10 Then
                ReDim ValueArry(8 + MaxBytes)
            End If
            ' The 1000 ms wait allows one attempt per chunk; a timer firing leaves ReadWritePic
            ' False and fails the call.
            Tmr_Rxd_ArmTime = Date.UtcNow
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 1000
            Tmr_Rxd.Enabled = True
            While Not Tmr_Rxd_Flag
                If USB_HID_8510.ReadReport(ValueArry) Then
                    ReadWritePic = True
                    Exit While
                Else
                    If Tmr_Rxd_Flag Then
                        Exit While
                    End If
                    System.Windows.Forms.Application.DoEvents()
                End If
            End While
            Tmr_Rxd.Enabled = False
            If Not ReadWritePic Then GoTo EndFun
            CRCH = 255
            CRCL = 255
            ' The CRC runs over all bytes except the last two, which must hold the low and high
            ' CRC bytes.
            For int_i = 0 To ValueArry.Length - 3
                Calc_CRC(ValueArry(int_i))
                System.Windows.Forms.Application.DoEvents()
            Next
            If ValueArry(ValueArry.Length - 2) <> CRCL Or ValueArry(ValueArry.Length - 1) <> CRCH Then
                ReadWritePic = False
                GoTo EndFun
            End If
            ReadWritePic = True
            ' Progress uses the same formula as ReadWriteData, with 64 as the chunk size.
            If startProgressBar <> -1 Then
                ProgressBar.Value = startProgressBar + Math.Floor((LastPos \ MaxLength + 1) * (endProgressBar - startProgressBar) / PackNum)
            End If
            If DataLeng <= MaxLength Then
                Exit Do
            End If
            LastPos = LastPos + MaxLength
            DataLeng = DataLeng - MaxLength
        Loop
EndFun:
        If ReadWritePic = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function

    ''' <summary>
    ''' Elapsed handler for the shared reply timer. It runs on a timer thread while the transfer
    ''' functions poll Tmr_Rxd_Flag.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Dim te As System.Timers.ElapsedEventArgs = TryCast(e, System.Timers.ElapsedEventArgs)
        ' An event whose signal time, converted to UTC, is not after the latest arm time belongs
        ' to an earlier arming and is ignored, so it cannot cut short a wait that has just
        ' started. Arguments of any other type set the flag.
        If te IsNot Nothing AndAlso te.SignalTime.ToUniversalTime() <= Tmr_Rxd_ArmTime Then Exit Sub
        ' Setting the flag ends the polling loop. Disabling the timer makes each arming fire once,
        ' even though AutoReset keeps its default.
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    ''' <summary>
    ''' One timer is shared by every transfer function, and each re-arms it with its own interval
    ''' before waiting.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    ''' <summary>
    ''' Holds the UTC time of the latest arming; the transfer functions write it and Tmr_Rxd_Tick
    ''' reads it.
    ''' </summary>
    Private Tmr_Rxd_ArmTime As Date

    ''' <summary>
    ''' 获取信息固定文本
    ''' </summary>
    ''' <param name="inftxt"></param>
    ''' <returns>固定文本</returns>
    Public Function Info(inftxt As info_Text) As String
        ' Language 0 selects info_Text_C and the TW value selects info_Text_TW; any other value
        ' falls through to info_Text_E.
        If Language = 0 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.TW Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' Replaces all items with the string array for the current language, using the same three-way
    ''' choice as Info.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, Str_C() As String, Str_TW() As String, Str_E() As String)
        Combo.Items.Clear()
        If Language = 0 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.TW Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>
    ''' 把秒转换成支持倍率的时间串
    ''' </summary>
    ''' <param name="Sec">秒</param>
    ''' <param name="multiple">倍率</param>
    ''' <returns>时间串</returns>
    Public Function DisTime(ByVal Sec As UInt32, Optional multiple As Decimal = 1) As String
        ' Multiplies Sec by multiple and renders the product with s, min, h and d units, dropping
        ' zero parts below one day. The Decimal keeps fractions, so Sec 3 with multiple 0.5 gives
        ' "1.5s".
        Dim MyTime As Decimal
        MyTime = multiple * Sec
        ' Under an hour, 90 gives "1min 30s" and 120 gives "2min " with a trailing space.
        If MyTime < 60 Then
            '时间小于1分钟
            Return MyTime & "s"
        ElseIf MyTime < 60 * 60 Then
            '时间小于1小时
            If MyTime Mod 60 = 0 Then
                Return Int(MyTime) \ 60 & "min "
            Else
                Return Int(MyTime) \ 60 & "min " & MyTime Mod 60 & "s"
            End If
        ElseIf MyTime < 60 * 60 * 24 Then
            '时间小于1天
            If Int(MyTime Mod 3600) \ 60 = 0 Then  '少于1分钟

                ' Whole hours with no minutes: 7200 gives "2h " and 7205 gives "2h 5s".
                If (MyTime Mod 3600) Mod 60 = 0 Then
                    Return Int(MyTime) \ 3600 & "h "
                Else
                    Return Int(MyTime) \ 3600 & "h " & (MyTime Mod 3600) Mod 60 & "s"
                End If
            Else
                ' With minutes present, 3725 is 125 s past the hour and gives "1h 2min 5s", while
                ' 3720 gives "1h 2min ".
                If (MyTime Mod 3600) Mod 60 = 0 Then
                    Return Int(MyTime) \ 3600 & "h " & Int(MyTime Mod 3600) \ 60 & "min "
                Else
                    Return Int(MyTime) \ 3600 & "h " & Int(MyTime Mod 3600) \ 60 & "min " & (MyTime Mod 3600) Mod 60 & "s"
                End If
            End If
        Else
            ' A day or more lists every unit, zero or not: 90061 gives "1d 1h 1min 1s" and 86400
            ' gives "1d 0h 0min 0s".
            Return Int(MyTime) \ 86400 & "d " & Int(MyTime Mod 86400) \ 3600 & "h " & Int((MyTime Mod 86400) Mod 3600) \ 60 & "min " & ((MyTime Mod 86400) Mod 3600) Mod 60 & "s"
        End If
    End Function
    ''' <summary>
    ''' 设置开始值
    ''' </summary>
    ''' <param name="num"></param>
    ''' <returns></returns>
    Public Function SetStartValue(ByVal num As UShort, ByVal selected As Boolean)
        ' Selecting turns 0 into 2, 3 into 5 and 6 into 4. Deselecting turns 1 and 2 into 0, 4
        ' into 6 and 5 into 3. Any other value comes back unchanged. With no As clause, the
        ' function returns Object.
        If selected Then
            Select Case num
                Case 0
                    Return 2
                Case 3
                    Return 5
                Case 6
                    Return 4
                Case Else
                    Return num
            End Select
        Else
            Select Case num
                Case 1
                    Return 0
                Case 2
                    Return 0
                Case 4
                    Return 6
                Case 5
                    Return 3
                Case Else
                    Return num
            End Select
        End If
    End Function
    ''' <summary>
    ''' ReadOverEvent is raised from ReadEventlog's Finally block, so listeners hear about every
    ''' read, successful or not.
    ''' </summary>
    Public Delegate Sub ReadOverEventEventHandler()
    ''' <summary>
    ''' 读取事件记录完成事件
    ''' </summary>
    ''' <remarks></remarks>
    Public Event ReadOverEvent As ReadOverEventEventHandler

    '读取事件记录文件
    Public Function ReadEventlog() As Boolean
        ' Reads a count and start index at &H2710, then six registers per record from &H2712,
        ' decodes them into EventRecord and reorders the array. Returns False on a failed transfer
        ' or any exception.
        Dim EventItem As String = ""
        Dim EventCode As Byte
        Dim int_i As Int16
        Dim int_Eventrecord As Int16
        Try
            '读数据长度
            ProgressBar.Value = 40
            ' Two registers are read: InData(0) becomes the record count and InData(1) the start
            ' index.
            If Not ReadWriteData(ModAddr, 3, &H2710&, 2) Then
                ReadEventlog = False
                Return ReadEventlog
            End If
            '读第一个地址 Current index 从当前事件指针开始读
            ProgressBar.Value = 60
            ' Both values are converted to Int16, so a register above 32767 raises an overflow
            ' that the Catch turns into False.
            Dim CurrentIndex As Int16 = InData(0)
            Dim StartIndex As Int16 = InData(1)
            ' No records means an empty EventRecord array, returned as success.
            If CurrentIndex = 0 Then
                ReDim EventRecord(-1)
                Return True
            Else
                ReDim EventRecord(CurrentIndex - 1)
            End If

            '判断读取功能码  处理为报警读取方式
            If Not ReadWriteData(ModAddr, 3, &H2712, CurrentIndex * 6) Then
                ReadEventlog = False
                Return ReadEventlog
            End If
            ProgressBar.Value = 85
            '处理读取值
            Dim endIndex As Int16 = CurrentIndex * 6 - 1
            int_Eventrecord = 0
            For int_i = 0 To endIndex Step 6
                ' The high byte of a record's first word is the event code; the low byte is the
                ' item index.
                EventCode = InData(int_i) >> 8
                Select Case EventCode
                    Case 0  '开机记录
                        EventRecord(int_Eventrecord).EventType = Info(info_Text.开停机事件)
                        EventItem = GetLanString(InData(int_i) Mod 256, StartEvent_C, StartEvent_TW, StartEvent_E)
                        '结束
                    Case 1 '开机不处理
                        ' Code 1 gets a blank type and item. The single space still counts as
                        ' text, so the record is kept.
                        EventRecord(int_Eventrecord).EventType = " "
                        EventItem = " "
                    ' Codes 3 to 14 come in pairs, and each pair selects one ActionStr entry (2 to
                    ' 7) as the type. The second code of a pair adds 256 to the low byte when
                    ' indexing the alarm tables, so code 8 with low byte 5 gives ActionStr entry 4
                    ' and alarm index 261.
                    Case 3 To 14 '动作类型
                        Select Case EventCode
                            Case 3, 4 '停机
                                EventRecord(int_Eventrecord).EventType = GetLanString(2, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(InData(int_i) Mod 256 + (EventCode - 3) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 5, 6 '停机
                                EventRecord(int_Eventrecord).EventType = GetLanString(3, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(InData(int_i) Mod 256 + (EventCode - 5) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 7, 8 '告警
                                EventRecord(int_Eventrecord).EventType = GetLanString(4, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(InData(int_i) Mod 256 + (EventCode - 7) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 9, 10 '传感器
                                EventRecord(int_Eventrecord).EventType = GetLanString(5, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(InData(int_i) Mod 256 + (EventCode - 9) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 11, 12 '开关量
                                EventRecord(int_Eventrecord).EventType = GetLanString(6, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(InData(int_i) Mod 256 + (EventCode - 11) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 13, 14 '系列开机
                                EventRecord(int_Eventrecord).EventType = GetLanString(7, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(InData(int_i) Mod 256 + (EventCode - 13) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                                '结束
                        End Select
                        ' Item 16 carries two more values in words 4 and 5. FMI is the low byte of
                        ' word 5. SPN is built from the high byte of word 5, the low byte of word
                        ' 4 and the high byte of word 4, from most to least significant.
                        If (InData(int_i) Mod 256) = 16 Then
                            Dim long1, long2 As UInt32
                            Dim Int1 As Int32
                            long1 = CU16toUInt32(InData(int_i + 4), InData(int_i + 5))
                            Int1 = InData(int_i + 5) And 255
                            ' For example, word 4 = &H3412 and word 5 = &H0756 give SPN &H071234 =
                            ' 463412 and FMI &H56 = 86.
                            long2 = (((InData(int_i + 5) >> 8) And 255) << 16) + ((InData(int_i + 4) And 255) << 8) + ((InData(int_i + 4) >> 8) And 255)
                            EventRecord(int_Eventrecord).Remark = "SPN:" & (long2 And 16777215) & ",FMI:" & Int1
                        Else
                            EventRecord(int_Eventrecord).Remark = ""
                        End If
                        '结束
                    Case Else ' 未知数据
                        EventRecord(int_Eventrecord).EventType = " "
                        EventItem = " "
                        '结束
                End Select
                ' An empty item text stops decoding. Records already filled are kept, and later
                ' slots keep their default values.
                If Len(EventItem) = 0 Then
                    Exit For
                Else
                    EventRecord(int_Eventrecord).EventItem = (EventItem)
                    ' The date is "20" plus the two-digit high byte of word 1, then the low byte
                    ' of word 1 and the high byte of word 2. Right keeps only the last two digits
                    ' of a three-digit byte.
                    EventRecord(int_Eventrecord).EventDate = "20" & Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format((InData(int_i + 1) >> 8) And 255, "00"), 2) & "-" & Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(int_i + 1) And 255, "00"), 2) & "-" & Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format((InData(int_i + 2) >> 8) And 255, "00"), 2)
                    ' The time uses the low byte of word 2, then the high and low bytes of word 3.
                    ' A low byte of 10 with word 3 = &H051E gives "10:05:30".
                    EventRecord(int_Eventrecord).EventTime = Format(InData(int_i + 2) And 255, "00") & ":" & Format((InData(int_i + 3) >> 8) And 255, "00") & ":" & Format(InData(int_i + 3) And 255, "00")
                    int_Eventrecord = int_Eventrecord + 1
                End If
            Next
            ProgressBar.Value = 95

            '按时间排列
            If CurrentIndex < 999 Then
                ' Below 999 records the whole array is reversed.
                Array.Reverse(EventRecord)
            Else
                If StartIndex = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    ' Otherwise the parts before and from StartIndex are reversed separately. With
                    ' 999 records and StartIndex 300, slots 0 to 299 and 300 to 998 are each
                    ' flipped in place; the second call takes a length, CurrentIndex - StartIndex.
                    Array.Reverse(EventRecord, 0, StartIndex)
                    Array.Reverse(EventRecord, StartIndex, CurrentIndex - StartIndex)
                End If
            End If
            Return True
        Catch ex As Exception
            ' Any exception in decoding or reordering, such as an index outside InData, returns
            ' False.
            Return False
        Finally
            ' The event is raised on every exit path, including the early returns.
            RaiseEvent ReadOverEvent()
        End Try
    End Function
    ''' <summary>
    ''' 清空事件记录
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub Clear_EventEventHandler()
    Public Event Clear_Event As Clear_EventEventHandler
    ''' <summary>
    ''' Writes 0 to &amp;H2710 and then &amp;H2711 with function 6, the value travelling in
    ''' ReadWriteData's count field. Clear_Event is raised only after both writes succeed. The
    ''' address byte 0 is replaced by YzCode only on HID.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        '写功能码
        If Not ReadWriteData(0, 6, &H2710&, 0) Then
            Return False
        End If
        If Not ReadWriteData(0, 6, &H2711, 0) Then
            Return False
        End If
        RaiseEvent Clear_Event()
        Return True
    End Function

    ''' <summary>
    ''' 读模块密码返回结果
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum
    ''' <summary>
    ''' 读取模块密码
    ''' </summary>
    ''' <remarks></remarks>
    Public Function ReadModulePassword() As ReadPWResult
        ' Reads one register at Addr_Config_Module + 3 into ModPassword; a failed read reports
        ' 通讯失败.
        If Not ReadWriteData(ModAddr, 3, Addr_Config_Module + 3, 1) Then
            Return ReadPWResult.通讯失败
        End If
        ModPassword = InData(0)
        ' A match with the last accepted InputPassword returns 密码正确 without showing a dialog.
        If ModPassword <> InputPassword Then
            ' Otherwise the InPW dialog decides. OK stores the module's password as InputPassword
            ' so the next call passes without asking; any other result reports 密码错误.
            Dim pwForm As New InPW
            If pwForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                InputPassword = ModPassword
                Return ReadPWResult.密码正确
            Else
                Return ReadPWResult.密码错误
            End If
        Else
            Return ReadPWResult.密码正确
        End If
    End Function


    ''' <summary>
    ''' Runs a fixed ReadWriteDataShow sequence. Three function 9 requests with counts 0, 1 and 1
    ''' bring the bar to 10. The image then goes out with function 10 at &amp;H81A0000 while the bar
    ''' moves from 10 to 90, and a function 9 request with count 2 finishes at 100. The first
    ''' failing step returns False.
    ''' </summary>
    Public Function WritePicture() As Boolean
        ProgressBar.Value = 0
        If Not ReadWriteDataShow(0, 9, &H81A0000, 0, Nothing, 0, 5) Then
            Return False
        End If
        If Not ReadWriteDataShow(0, 9, &H81A0000, 1, Nothing, 5, 7) Then
            Return False
        End If
        If Not ReadWriteDataShow(0, 9, &H81C0000, 1, Nothing, 7, 10) Then
            Return False
        End If
        '写文件数据 R/W方式0X081A0000---------------------
        Dim data As New List(Of Byte)
        ' PicData is walked as 272 rows of 480 values, each added low byte first followed by the
        ' value shifted right by 8. So &HF81F goes out as &H1F then &HF8, and the list holds
        ' 261120 bytes.
        For j As Integer = 0 To 271
            For i As Integer = 0 To 479
                data.Add(PicData(j, i) Mod 256)
                data.Add(PicData(j, i) >> 8)
            Next
        Next
        ' An exception thrown during the function 10 transfer is caught and ignored, and execution
        ' continues to the closing step. Only a False result returns early.
        Try
            If Not ReadWriteDataShow(0, 10, &H81A0000, data.Count, data.ToArray, 10, 90) Then
                Return False
            End If
        Catch ex As Exception

        End Try
        ProgressBar.Value = 90
        If Not ReadWriteDataShow(0, 9, &H81A0000, 2, Nothing, -1, -1) Then
            Return False
        End If
        ProgressBar.Value = 100
        Return True
    End Function

    ''' <summary>
    ''' 读写自定义字库
    ''' </summary>
    ''' <param name="Addr"></param>
    ''' <param name="FunNum"></param>
    ''' <param name="StartAddr"></param>
    ''' <param name="DataLeng"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As UInt64, Optional ByVal ByteNum As String = "0") As Boolean
        ' Sends ByteNum over HID in chunks of 104 hex characters, i.e. 52 bytes per function 10
        ' frame, with the address advancing by LastPos / 2. For example, 250 characters go out as
        ' 52, 52 and 21 bytes at StartAddr, +52 and +104. A reply counts when its first two bytes
        ' echo YzCode and FunNum; there is no CRC check and no retry. This overload is chosen when
        ' DataLeng is UInt64.
        Dim LastPos As UInt16 = 0
        Dim int_i, MaxBytes, DataBytes, lastBytes, MaxLenght As UInt16
        Dim ValueArry As Byte() = {0}
        Dim TryNum, ParityNum As Byte
        TryNum = 3
        ParityNum = 3
        int_i = 0
        lastBytes = 0
        Dim realDataLeng As UInt64 = DataLeng
        ' Without a USB connection the call returns False before Com_Hold is set.
        If Not USB_Com Then
            Return False  '不存在字库
        End If
        On Error GoTo EndFun
        Com_Hold = True
        While 1
            If YzCode = 255 Then YzCode = 0
            '校验码
            YzCode = YzCode + 1
            Addr = YzCode
            MaxLenght = 104
            If DataLeng > MaxLenght Then
                MaxBytes = MaxLenght
            Else
                MaxBytes = DataLeng
            End If
            ReadWriteZiKu = False
            If Com_Err Then GoTo EndFun
            If FunNum = 9 Then
                ReDim ValueArry(9)
                ValueArry(0) = Addr
                ValueArry(1) = FunNum
                ValueArry(2) = StartAddr >> 24
                ValueArry(3) = (StartAddr >> 16) And 255
                ValueArry(4) = (StartAddr >> 8) And 255
                ValueArry(5) = StartAddr And 255
                ValueArry(6) = MaxBytes >> 8
                ValueArry(7) = MaxBytes And 255
                CRCH = 255
                CRCL = 255
                For int_i = 0 To 7
                    Calc_CRC(ValueArry(int_i))
                Next
                ValueArry(8) = CRCL
                ValueArry(9) = CRCH
            ElseIf FunNum = 10 Then
                ' The frame holds 7 header bytes, MaxBytes / 2 payload bytes and 2 CRC bytes.
                ReDim ValueArry(7 + MaxBytes / 2 + 1)
                ValueArry(0) = Addr
                ValueArry(1) = FunNum
                ValueArry(2) = (StartAddr + (LastPos / 2)) >> 24
                ValueArry(3) = ((StartAddr + (LastPos / 2)) >> 16) And 255
                ValueArry(4) = ((StartAddr + (LastPos / 2)) >> 8) And 255
                ValueArry(5) = (StartAddr + (LastPos / 2)) And 255
                ValueArry(6) = MaxBytes / 2
                If MaxBytes = 0 Then
                    ValueArry(7) = CType("&h" & ByteNum.Substring(2 * LastPos, 2), Byte)
                ElseIf MaxBytes / 2 >= 1 Then
                    For int_i = 0 To MaxBytes / 2 - 1

                        ' Byte k of the chunk is parsed from the two hex characters at LastPos + 2
                        ' * k.
                        ValueArry(7 + int_i) = CType("&h" & ByteNum.Substring(2 * int_i + LastPos, 2), Byte)

                    Next int_i
                End If
                CRCH = 255
                CRCL = 255
                For int_i = 0 To 6 + MaxBytes / 2
                    Calc_CRC(ValueArry(int_i))
                Next
                ValueArry(7 + MaxBytes / 2) = CRCL
                ValueArry(8 + MaxBytes / 2) = CRCH
            End If
            If USB_Com Then
                If USB_HID_8510.WriteReport(ValueArry) = 0 Then
                    GoTo EndFun
                End If
            End If
            ' The receive buffer is 10 bytes for function 9 and 8 + MaxBytes bytes for function
            ' 10; only its first two bytes are examined.
            ReDim ValueArry(9)
            If FunNum = 10 Then
                ReDim ValueArry(7 + MaxBytes + 1)
            End If
            Tmr_Rxd_ArmTime = Date.UtcNow
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 500
            Tmr_Rxd.Enabled = True
            While Not Tmr_Rxd_Flag
                If USB_HID_8510.ReadReport(ValueArry) Then
                    ReadWriteZiKu = True
                    Exit While
                Else
                    If Tmr_Rxd_Flag Then
                        Exit While
                    End If
                    System.Windows.Forms.Application.DoEvents()
                End If
            End While
            Tmr_Rxd.Enabled = False
            ' A missing reply, or one that does not echo YzCode and the function code, fails the
            ' whole transfer.
            If Not ReadWriteZiKu OrElse ValueArry(0) <> Addr OrElse ValueArry(1) <> FunNum Then
                ReadWriteZiKu = False
                GoTo EndFun
            End If
            '检验
            If NowWriteZK Then ProgressBar.Value = 30 + ((realDataLeng \ MaxLenght - (DataLeng \ MaxLenght)) * 70 / IIf((realDataLeng \ MaxLenght) = 0, 1, (realDataLeng \ MaxLenght)))

            ' When NowWriteZK is set, progress is 30 plus 70 times the share of chunks finished,
            ' computed before DataLeng shrinks. With 1040 characters (10 chunks) it reads 30 after
            ' the first chunk and 37 after the second.
            If DataLeng > MaxLenght Then
                LastPos = LastPos + MaxLenght
                DataLeng = DataLeng - MaxLenght
            Else
                Exit While
            End If
        End While
        ReadWriteZiKu = True
EndFun:
        If ReadWriteZiKu = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        ' NowWriteZK is cleared on every exit, so it must be set again before each transfer that
        ' should report progress.
        NowWriteZK = False
    End Function
    ''' <summary>
    ''' Performs the same chunked HID transfer as the UInt64 overload and is chosen when DataLeng is
    ''' Int32. It refuses only ComStyle 4 and waits 300 ms per chunk. When writeFont is set, it maps
    ''' progress into startProgressBar..endProgressBar.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Int32, Optional ByVal ByteNum As String = "0", Optional ByVal writeFont As Boolean = False, Optional ByVal startProgressBar As Integer = 0, Optional ByVal endProgressBar As Integer = 0) As Boolean
        Dim LastPos As UInt16 = 0
        Dim int_i, MaxBytes, DataBytes, lastBytes, MaxLenght As UInt16
        Dim ValueArry As Byte() = {0}
        Dim TryNum, ParityNum As Byte
        TryNum = 3
        ParityNum = 3
        int_i = 0
        lastBytes = 0
        Dim realDataLeng As Int32 = DataLeng
        ' ComStyle 4 returns False before Com_Hold is set. Otherwise the report is written only
        ' when USB_Com is set, but a reply is still awaited.
        If ComStyle = 4 Then
            Return False
        End If
        On Error GoTo EndFun
        Com_Hold = True
        While 1
            If YzCode = 255 Then YzCode = 0
            '校验码
            YzCode = YzCode + 1
            Addr = YzCode
            MaxLenght = 104
            If DataLeng > MaxLenght Then
                MaxBytes = MaxLenght
            Else
                MaxBytes = DataLeng
            End If
            ReadWriteZiKu = False
            If Com_Err Then GoTo EndFun
            If FunNum = 9 Then
                ReDim ValueArry(9)
                ValueArry(0) = Addr
                ValueArry(1) = FunNum
                ValueArry(2) = StartAddr >> 24
                ValueArry(3) = (StartAddr >> 16) And 255
                ValueArry(4) = (StartAddr >> 8) And 255
                ValueArry(5) = StartAddr And 255
                ValueArry(6) = MaxBytes >> 8
                ValueArry(7) = MaxBytes And 255
                CRCH = 255
                CRCL = 255
                For int_i = 0 To 7
                    Calc_CRC(ValueArry(int_i))
                Next
                ValueArry(8) = CRCL
                ValueArry(9) = CRCH
            ElseIf FunNum = 10 Then
                ReDim ValueArry(7 + MaxBytes / 2 + 1)
                ValueArry(0) = Addr
                ValueArry(1) = FunNum
                ValueArry(2) = (StartAddr + (LastPos / 2)) >> 24
                ValueArry(3) = ((StartAddr + (LastPos / 2)) >> 16) And 255
                ValueArry(4) = ((StartAddr + (LastPos / 2)) >> 8) And 255
                ValueArry(5) = (StartAddr + (LastPos / 2)) And 255
                ValueArry(6) = MaxBytes / 2
                If MaxBytes = 0 Then
                    ValueArry(7) = CType("&h" & ByteNum.Substring(2 * LastPos, 2), Byte)
                ElseIf MaxBytes / 2 >= 1 Then
                    For int_i = 0 To MaxBytes / 2 - 1

                        ValueArry(7 + int_i) = CType("&h" & ByteNum.Substring(2 * int_i + LastPos, 2), Byte)

                    Next int_i
                End If
                CRCH = 255
                CRCL = 255
                For int_i = 0 To 6 + MaxBytes / 2
                    Calc_CRC(ValueArry(int_i))
                Next
                ValueArry(7 + MaxBytes / 2) = CRCL
                ValueArry(8 + MaxBytes / 2) = CRCH
            End If
            If USB_Com Then
                If USB_HID_8510.WriteReport(ValueArry) = 0 Then
                    GoTo EndFun
                End If
            End If
            ReDim ValueArry(9)
            If FunNum = 10 Then
                ReDim ValueArry(7 + MaxBytes + 1)
            End If
            Tmr_Rxd_ArmTime = Date.UtcNow
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True
            While Not Tmr_Rxd_Flag
                If USB_HID_8510.ReadReport(ValueArry) Then
                    ReadWriteZiKu = True
                    Exit While
                Else
                    If Tmr_Rxd_Flag Then
                        Exit While
                    End If
                    System.Windows.Forms.Application.DoEvents()
                End If
            End While
            Tmr_Rxd.Enabled = False
            If Not ReadWriteZiKu OrElse ValueArry(0) <> Addr OrElse ValueArry(1) <> FunNum Then
                ReadWriteZiKu = False
                GoTo EndFun
            End If
            '检验
            If writeFont Then
                ' Progress counts the chunks finished before this one. From 20 to 80 with 1040
                ' characters (10 chunks), the third chunk (LastPos 208) sets 20 + 2 * 60 / 10 =
                ' 32.
                ProgressBar.Value = startProgressBar + ((LastPos \ MaxLenght) * (endProgressBar - startProgressBar)) / IIf((realDataLeng \ MaxLenght) = 0, 1, (realDataLeng \ MaxLenght))
            End If
            If DataLeng > MaxLenght Then
                LastPos = LastPos + MaxLenght
                DataLeng = DataLeng - MaxLenght
            Else
                Exit While
            End If
        End While
        ReadWriteZiKu = True
EndFun:
        If ReadWriteZiKu = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        NowWriteZK = False
    End Function

    ''' <summary>
    ''' Trims a control's text so its UTF-8 size stays below MaxByte bytes, then puts the caret at
    ''' the end. sender is used late-bound through its Text and SelectionStart properties.
    ''' </summary>
    Public Sub ChkTxtMaxByte_UTF8(ByVal sender As Object, Optional MaxByte As Int32 = 20)
        ' Only text of MaxByte - 1 bytes or more is examined.
        If Encoding.UTF8.GetBytes(sender.Text).Length >= MaxByte - 1 Then

            ' Prefixes shorter than MaxByte \ 3 characters are skipped, since each UTF-16
            ' character needs at most three UTF-8 bytes and such prefixes cannot reach the limit.
            ' With MaxByte 20, 25 ASCII characters stop at 19, exactly MaxByte - 1 bytes.
            For i = MaxByte \ 3 To MaxByte - 1
                Dim rca As Integer
                rca = (Encoding.UTF8.GetBytes(Left(sender.Text, i))).Length
                If rca = MaxByte - 1 Then
                    sender.Text = Left(sender.Text, i)
                    sender.SelectionStart = sender.Text.Length
                    Exit Sub

                ElseIf rca >= MaxByte Then
                    ' A prefix that jumps past the limit is cut back by one character. With
                    ' MaxByte 20, a seventh three-byte character would take 18 bytes to 21, so six
                    ' characters (18 bytes) remain.
                    sender.Text = Left(sender.Text, i - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit Sub
                End If
            Next i
        End If
    End Sub
    ''' <summary>
    ''' 清空更多事件
    ''' </summary>
    ''' <remarks></remarks>
    Public Delegate Sub Clear_MoreEventEventHandler()
    Public Event Clear_MoreEvent As Clear_MoreEventEventHandler
    ''' <summary>
    ''' Clears the same way as ClearEvent, writing 0 to &amp;H7530 and then &amp;H7531;
    ''' Clear_MoreEvent is raised only when both writes succeed.
    ''' </summary>
    Public Function ClearMoreEvent() As Boolean
        '写功能码
        If Not ReadWriteData(0, 6, &H7530, 0) Then
            Return False
        End If
        If Not ReadWriteData(0, 6, &H7531, 0) Then
            Return False
        End If
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function
    ''' <summary>
    ''' 描述Listview的项目
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure Item_Info

        ''' <summary>
        ''' ListviewItem的值
        ''' </summary>
        ''' <remarks></remarks>
        Public ListviewItem_ID As Byte
        ''' <summary>
        ''' 通过字典获取到信息数组的索引
        ''' </summary>
        ''' <remarks></remarks>
        Public ArrItem_Index As UInt16
        ''' <summary>
        ''' 对应系列表的序号<para></para>
        ''' </summary>
        ''' <remarks></remarks>
        Public Series_ID As SByte
    End Structure

    ''' <summary>
    ''' Adds one item per display string for the current language. Each item's Tag is an Item_Info
    ''' whose ListviewItem_ID and ArrItem_Index both equal the item's position, with Series_ID -1.
    ''' </summary>
    Public Sub Add_Item(ByVal Lvw As Windows.Forms.ListView)
        Lvw.Items.Clear()
        Dim Dis_Sele() As String
        If Language = _Language.CH Then
            Dis_Sele = Display_Item_C
        ElseIf Language = _Language.TW Then
            Dis_Sele = Display_Item_TW
        Else
            Dis_Sele = Display_Item_E
        End If
        Dim val As Integer = 0
        For Each str As String In Dis_Sele
            Dim lsvitem As New ListViewItem(str)
            Dim item As Item_Info
            ' ListviewItem_ID is a Byte, so a table with more than 256 entries raises an overflow
            ' at the 257th item.
            item.ListviewItem_ID = val
            item.ArrItem_Index = val
            item.Series_ID = -1
            lsvitem.Tag = item
            Lvw.Items.Add(lsvitem)
            val = val + 1
        Next
    End Sub
    ''' <summary>
    ''' ReadMoreOverEvent_Big is raised from ReadMoreEventlog_Big's Finally block on every exit.
    ''' </summary>
    Public Delegate Sub ReadMoreOverEvent_BigEventHandler()
    ''' <summary>
    ''' 大地址事件读取完成事件
    ''' </summary>
    ''' <remarks></remarks>
    Public Event ReadMoreOverEvent_Big As ReadMoreOverEvent_BigEventHandler

    '读取更多事件记录
    Public Function ReadMoreEventlog_Big() As Boolean
        ' Reads a count and start index at &H7530, then six registers per record from blocks
        ' spaced nGap registers apart from &H7532. Records decode as in ReadEventlog, shifted by
        ' two words: word 2 holds code and item, and words 3 to 5 hold date and time.
        Dim EventItem As String = ""
        Dim EventCode As Byte
        Dim int_i As Int16
        ' The register distance between record blocks: 6 header registers plus the 60 rows of 30
        ' registers that ReadMoreEventlog_Small reads also make 1806.
        Dim nGap As Int32 = 1806
        Try
            '读数据长度
            ProgressBar.Value = 20
            If Not ReadWriteData(ModAddr, 3, &H7530, 2) Then
                ReadMoreEventlog_Big = False
                Return ReadMoreEventlog_Big
            End If
            '读第一个地址 Current index 从当前事件指针开始读
            ProgressBar.Value = 70
            ' Int16 conversion and empty-log handling match ReadEventlog.
            Dim CurrentIndex As Int16 = InData(0)
            Dim StartIndex As Int16 = InData(1)
            If CurrentIndex = 0 Then
                ReDim EventRecord(-1)
                Return True
            Else
                ReDim EventRecord(CurrentIndex - 1)
            End If

            '判断读取功能码  处理为报警读取方式
            For int_i = 0 To CurrentIndex - 1
                ' Record i starts at &H7532 + 1806 * i, e.g. record 2 at &H834E. ReadWriteData
                ' sends only 16 address bits for function 3, so this stays in range for record
                ' indexes up to 19.
                If Not ReadWriteData(ModAddr, 3, &H7532& + (nGap * int_i), 6) Then
                    ReadMoreEventlog_Big = False
                    Return ReadMoreEventlog_Big
                End If
                ' The bar cycles within 70 to 86 rather than climbing: record 0 gives 74, record 3
                ' gives 86, and record 4 wraps back to 70.
                ProgressBar.Value = 70 + ((int_i + 1) * 4) Mod 20
                '处理读取值
                Dim ninfor = InData(2) Mod 256
                ' Only the high byte selects the case. ninfor, the low byte, indexes the text
                ' tables as in ReadEventlog, and no SPN/FMI remark is built.
                EventCode = InData(2) >> 8
                Select Case EventCode
                    Case 0  '开机记录
                        EventRecord(int_i).EventType = Info(info_Text.开停机事件)
                        EventItem = GetLanString(InData(2) Mod 256, StartEvent_C, StartEvent_TW, StartEvent_E)
                        '结束
                    Case 1 '开机不处理
                        EventRecord(int_i).EventType = " "
                        EventItem = " "
                    Case 3 To 14 '动作类型
                        Select Case EventCode
                            Case 3, 4 '停机
                                EventRecord(int_i).EventType = GetLanString(2, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(ninfor + (EventCode - 3) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 5, 6 '停机
                                EventRecord(int_i).EventType = GetLanString(3, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(ninfor + (EventCode - 5) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 7, 8 '告警
                                EventRecord(int_i).EventType = GetLanString(4, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(ninfor + (EventCode - 7) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 9, 10 '传感器
                                EventRecord(int_i).EventType = GetLanString(5, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(ninfor + (EventCode - 9) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 11, 12 '开关量
                                EventRecord(int_i).EventType = GetLanString(6, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(ninfor + (EventCode - 11) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                            Case 13, 14 '系列开机
                                EventRecord(int_i).EventType = GetLanString(7, ActionStr_C, ActionStr_TW, ActionStr_E)
                                EventItem = GetLanString(ninfor + (EventCode - 13) * 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                                '结束
                        End Select
                        '结束
                    Case Else ' 未知数据
                        EventRecord(int_i).EventType = " "
                        EventItem = " "
                        '结束
                End Select

                EventRecord(int_i).EventItem = (EventItem)
                ' Date and time use ReadEventlog's byte layout, taken from words 3 to 5 of this
                ' record's block.
                EventRecord(int_i).EventDate = "20" & Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format((InData(3) >> 8) And 255, "00"), 2) & "-" & Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format(InData(3) And 255, "00"), 2) & "-" & Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Format((InData(4) >> 8) And 255, "00"), 2)
                EventRecord(int_i).EventTime = Format(InData(4) And 255, "00") & ":" & Format((InData(5) >> 8) And 255, "00") & ":" & Format(InData(5) And 255, "00")
                ' Keeps the base address of the block the record was read from.
                EventRecord(int_i).MoreEvent_SmallAddr = &H7532& + (nGap * int_i)

            Next
            ProgressBar.Value = 95
            '按时间排列
            If CurrentIndex < 5 Then
                ' Fewer than 5 records are simply reversed. From 5 on, a non-zero StartIndex
                ' reverses the parts on either side of it separately.
                Array.Reverse(EventRecord)
            Else
                If StartIndex = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, StartIndex)
                    Array.Reverse(EventRecord, StartIndex, CurrentIndex - StartIndex)
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadMoreOverEvent_Big()
        End Try
    End Function

    ''' <summary>
    ''' 读取小事件
    ''' </summary>
    ''' <returns></returns>
    Public Function ReadMoreEventlog_Small(startAddr As UInt32) As Boolean
        ' Reads one detail block at startAddr: a count and start index, then 60 rows of 30
        ' registers from startAddr + 6, turned into display strings in MoreEventRecord. No
        ' completion event is raised, and any exception returns False.
        Dim i As Int16
        Dim itemNum As Int32 = 30
        Try
            '读数据长度
            ProgressBar.Value = 15
            If Not ReadWriteData(ModAddr, 3, startAddr, 2) Then
                Return False
            End If
            Dim CurrentIndex As Int16 = InData(0)
            Dim StartIndex As Int16 = InData(1)
            ' No rows means an empty MoreEventRecord, returned as success.
            If CurrentIndex = 0 Then
                ReDim MoreEventRecord(-1)
                Return True
            End If
            ' ReadWriteData fetches the 1800 registers in several frames (15 over serial or TCP,
            ' 20 over HID) while the bar moves from 30 to 100.
            ProgressBar.Value = 30
            '60条记录,每条30个数据
            If Not ReadWriteData(ModAddr, 3, startAddr + 6, itemNum * 60, , 30, 100) Then
                Return False
            End If
            ' At most 60 rows can be filled.
            If CurrentIndex > 60 Then
                CurrentIndex = 60
            End If
            ReDim MoreEventRecord(59)

            For i = 0 To 59
                ' Row i shows "-" when it lies before 50 - CurrentIndex, or when it is one of rows
                ' 50 to 59 and StartIndex is 0; otherwise it is decoded. With CurrentIndex 10 and
                ' StartIndex 0, rows 40 to 49 carry data.
                If i < 50 - CurrentIndex Or (i >= 50 And StartIndex = 0) Then
                    MoreEventRecord(i).市电UA = "-"
                    MoreEventRecord(i).市电UB = "-"
                    MoreEventRecord(i).市电UC = "-"
                    MoreEventRecord(i).市电UAB = "-"
                    MoreEventRecord(i).市电UBC = "-"
                    MoreEventRecord(i).市电UCA = "-"
                    MoreEventRecord(i).市电频率 = "-"
                    MoreEventRecord(i).发电UA = "-"
                    MoreEventRecord(i).发电UB = "-"
                    MoreEventRecord(i).发电UC = "-"
                    MoreEventRecord(i).发电UAB = "-"
                    MoreEventRecord(i).发电UBC = "-"
                    MoreEventRecord(i).发电UCA = "-"
                    MoreEventRecord(i).发电频率 = "-"
                    MoreEventRecord(i).A相电流 = "-"
                    MoreEventRecord(i).B相电流 = "-"
                    MoreEventRecord(i).C相电流 = "-"
                    MoreEventRecord(i).水温温度值 = "-"
                    MoreEventRecord(i).油压值 = "-"
                    MoreEventRecord(i).液位值 = "-"
                    MoreEventRecord(i).转速 = "-"
                    MoreEventRecord(i).电池电压 = "-"
                    MoreEventRecord(i).有功功率 = "-"
                    MoreEventRecord(i).无功功率 = "-"
                Else
                    ' Row i uses registers i * 30 to i * 30 + 25; the last four registers of each
                    ' row are not read.
                    Dim rt As Integer = i * 30
                    MoreEventRecord(i).市电UA = InData(rt + 0)
                    MoreEventRecord(i).市电UB = InData(rt + 1)
                    MoreEventRecord(i).市电UC = InData(rt + 2)
                    MoreEventRecord(i).市电UAB = InData(rt + 3)
                    MoreEventRecord(i).市电UBC = InData(rt + 4)
                    MoreEventRecord(i).市电UCA = InData(rt + 5)
                    ' Frequencies are stored in hundredths, so 5000 becomes "50.00". Currents and
                    ' battery voltage are stored in tenths.
                    MoreEventRecord(i).市电频率 = Format(InData(rt + 6) / 100, "0.00")
                    MoreEventRecord(i).发电UA = InData(rt + 7)
                    MoreEventRecord(i).发电UB = InData(rt + 8)
                    MoreEventRecord(i).发电UC = InData(rt + 9)
                    MoreEventRecord(i).发电UAB = InData(rt + 10)
                    MoreEventRecord(i).发电UBC = InData(rt + 11)
                    MoreEventRecord(i).发电UCA = InData(rt + 12)
                    MoreEventRecord(i).发电频率 = Format(InData(rt + 13) / 100, "0.00")
                    MoreEventRecord(i).A相电流 = Format(InData(rt + 14) / 10, "0.0")
                    MoreEventRecord(i).B相电流 = Format(InData(rt + 15) / 10, "0.0")
                    MoreEventRecord(i).C相电流 = Format(InData(rt + 16) / 10, "0.0")
                    ' The four monitor readings are formatted by GetMonitorValue with the same -1
                    ' and False arguments.
                    MoreEventRecord(i).水温温度值 = GetMonitorValue(InData(rt + 17), -1, False)
                    MoreEventRecord(i).油压值 = GetMonitorValue(InData(rt + 18), -1, False)
                    MoreEventRecord(i).液位值 = GetMonitorValue(InData(rt + 19), -1, False)
                    MoreEventRecord(i).转速 = GetMonitorValue(InData(rt + 20), -1, False)
                    MoreEventRecord(i).电池电压 = Format(InData(rt + 21) / 10, "0.0")
                    ' Each power value is built by CU16toInt32 from two registers, the
                    ' higher-numbered one passed first, then divided by 10.
                    MoreEventRecord(i).有功功率 = Format(Val(CU16toInt32(InData(rt + 23), InData(rt + 22), False, -1)) / 10, "0.0")
                    MoreEventRecord(i).无功功率 = Format(Val(CU16toInt32(InData(rt + 25), InData(rt + 24), False, -1)) / 10, "0.0")
                End If
            Next

            ProgressBar.Value = 100
            Return True
        Catch ex As Exception
            Return False
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Sets the bar, then asks _BigConfig to read. On failure it resets WorkNum, clears
    ''' ComCmd.RConfig, hides the bar and shows the localized read-failure message.
    ''' </summary>
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfig() Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    Public Function ReadConfigShow(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfigShow() Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads module values through ReadModValue. A failure clears ComCmd.WConfig and shows the
    ''' write-failure message rather than the read one.
    ''' </summary>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue() Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If

        Return True
    End Function

    Public Function ReadModConfigShow(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValueShow() Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Leaves the bar to _BigConfig.WriteConfig, which receives the current and target values. A
    ''' failure resets WorkNum and ComCmd.WConfig, hides the bar and shows the write-failure
    ''' message.
    ''' </summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    Public Function WriteConfigShow(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfigShow(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Shows the closed or open switch image according to BitUshortN's result for bit N of VShort.
    ''' </summary>
    Public Sub SetInputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitUshortN(VShort, N) = True Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' Shows the lit LED image when BitUshortN reports bit N set, otherwise the Green_Ulight image.
    ''' </summary>
    Public Sub SetOutputPic(ByVal VShort As UInt16, ByVal N As Byte, ByVal Pbox As PictureBox)
        If BitUshortN(VShort, N) = True Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
End Module
