' Carries out framed register reads and writes with a controller over USB HID, a serial port or a
' TCP client, chosen by ComStyle. On top of these transfers it builds event-log readers, picture
' and font uploads, and helpers for language, time, text length and string-to-register conversion.
' ReadWriteData, ReadWritePic and both ReadWriteZiKu overloads raise Com_Hold for the whole call.
' They wait on the shared Tmr_Rxd timer through Tmr_Rxd_Flag and, on leaving through L1, set
' ComData_Err to the opposite of their result. Replies are decoded into the shared InData array,
' so callers such as ReadEventlog must read InData before the next transfer writes over it.
' Progress goes to the shared ProgressBar.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun
Module Common_9700
    '************************************通讯成功接收完数据后自动发送该事件**************************
    ''' <summary>
    ''' 通讯成功接收完数据后自动发送该事件
    ''' </summary>
    Public Event ReadOverEvent()
    ''' <summary>
    ''' 清除事件后自动发送该事件
    ''' </summary>
    Public Event Clear_Event()
    ''' <summary>
    '''  更多事件(大结构的)读取完后发送该事件
    ''' </summary>
    Public Event ReadMoreOverEvent_Big()
    ''' <summary>
    '''  清除更多事件后自动发送该事件
    ''' </summary>
    Public Event Clear_MoreEvent()

#Region "通用读写"
    ''' <summary>
    ''' Sends one request per packet and, for codes other than 9 and 10, checks and decodes each
    ''' reply. For those codes it returns True only when every packet's reply passed its check.
    ''' Codes 3 and 10 are split into packets of at most MaxPackNum registers or bytes. Other codes
    ''' send DataLeng once, as a count or, for codes 5 and 6, as the value to write. Any runtime
    ''' error jumps to L1 and returns False.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UShort, Optional ByVal ByteDatas() As Byte = Nothing, _
                                  Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim RData() As Byte
        Dim St As Short
        ' Jus is the number of data bytes expected in the reply. HaveYeildDataNum counts the units
        ' already sent, and is added to the device address, to the ByteDatas index and to the
        ' InData index.
        Dim Jus, RdataLength, MaxByteNum, MaxPackNum, Sxh, HaveYeildDataNum As UShort
        Dim Data_TrueLord As Boolean
        ' Sy_T is the index of the first data byte in a reply; it is 3 after address, code and
        ' byte count, or 4 for the single-write echo.
        Dim Sy_T As Byte
        ' Sy_I is set once per call, so the three allowed failures are shared by all packets
        ' instead of being reset for each packet.
        Dim Sy_I As Short
        Jus = 0
        HaveYeildDataNum = 0
        Data_TrueLord = False
        Sy_T = 3
        Sy_I = 3
        On Error GoTo L1
        ' Com_Hold stays True until the L1 exit, for every path that reaches L1.
        Com_Hold = True
        ' Under USB HID a packet holds at most 54 bytes for code 10 and 93 registers otherwise.
        ' YzCode replaces Addr and cycles through 1 to 255; for example, a YzCode of 255 wraps to
        ' 0 and is then sent as 1.
        If ComStyle = 2 Then
            If FunNum = 10 Then
                MaxPackNum = 54
            Else
                MaxPackNum = 54 + 39
            End If
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
        Else
            ' The serial and TCP paths allow 120 registers per packet.
            MaxPackNum = 40 * 3
        End If
        If startProgressBar <> -1 Then
            ' St is the packet count used to scale the bar. For example, DataLeng 250 with
            ' MaxPackNum 120 gives Ceiling(2.08) = 3.
            St = IIf(DataLeng <= MaxPackNum, 1, Math.Ceiling(DataLeng / MaxPackNum))
        End If
        Do
            ' Only codes 3 and 10 are chunked; any other code sends the whole DataLeng even when
            ' it is above MaxPackNum.
            If DataLeng > MaxPackNum Then
                If FunNum = 3 Or FunNum = 10 Then
                    MaxByteNum = MaxPackNum
                Else
                    MaxByteNum = DataLeng
                End If
            Else
                MaxByteNum = DataLeng
            End If
            Do
                Data_TrueLord = False
                ' Com_Err is checked before every attempt, so an error flagged elsewhere stops the
                ' call before anything more is sent.
                If Com_Err Then
                    GoTo L1
                End If
                If ComStyle = 3 Then
                    If Not TCPClient Is Nothing Then
                        If Not TCPClient.Connected Then
                            GoTo L1
                        End If
                    End If
                End If

                ' The code 1 reply is 3 header bytes, one data byte per 8 points rounded up, and 2
                ' CRC bytes. For example, 20 points give 3 + 2 + 1 + 2 = 8 bytes and Jus = 3; 8
                ' points or fewer always give 6.
                If FunNum = 1 Then '读开关量（1#）
                    If MaxByteNum <= 8 Then
                        RdataLength = 6
                    Else
                        RdataLength = 3 + MaxByteNum \ 8 + IIf(MaxByteNum Mod 8 <> 0, 1, 0) + 2
                    End If
                    Jus = RdataLength - 5
                    Sy_T = 3
                ElseIf FunNum = 3 Or FunNum = 4 Then '读保持、输入寄存器
                    ' For example, 10 registers give 3 + 20 + 2 = 25 reply bytes and Jus = 20.
                    RdataLength = 3 + MaxByteNum * 2 + 2
                    Jus = RdataLength - 5
                    Sy_T = 3
                ElseIf FunNum = 5 Or FunNum = 6 Then '写单个继电器、寄存器
                    ' The single-write reply is an 8-byte echo. With Jus = 2 and Sy_T = 4, the two
                    ' bytes of the echoed value are decoded into InData(0).
                    RdataLength = 3 + 2 + 2 + 1
                    Jus = RdataLength - 6
                    Sy_T = 4
                ElseIf FunNum = 9 Then '获取文件属性
                    RdataLength = 4 + 1 + 4 + 1
                ElseIf FunNum = 10 Then
                    ' The code 10 reply is expected to be 8 + 2 × MaxByteNum bytes, but the
                    ' content is never examined.
                    RdataLength = 3 + 1 + 4 + MaxByteNum * 2
                End If
                ' The code 9 request puts the 32-bit StartAddr in bytes 2 to 5, high byte first
                ' and without the packet offset. The 16-bit count goes in bytes 6 and 7, and the
                ' CRC follows, low byte first. For example, &H01020304 is sent as 01 02 03 04.
                If FunNum = 9 Then
                    ReDim RData(9)
                    RData(0) = Addr
                    RData(1) = FunNum
                    RData(2) = StartAddr >> 24
                    RData(3) = StartAddr >> 16 And 255
                    RData(4) = StartAddr >> 8 And 255
                    RData(5) = StartAddr And 255
                    RData(6) = MaxByteNum >> 8
                    RData(7) = MaxByteNum And 255
                    ' Both CRC bytes are seeded with 255 before Calc_CRC folds in each byte; the
                    ' result is read back from CRCL and CRCH.
                    CRCH = 255
                    CRCL = 255
                    For Sxh = 0 To 7
                        Calc_CRC(RData(Sxh))
                    Next
                    RData(8) = CRCL
                    RData(9) = CRCH
                ElseIf FunNum = 10 Then
                    ' A zero-length write returns True at once without sending anything.
                    If MaxByteNum = 0 Then
                        Return True
                    End If
                    ' The frame is 7 header bytes, MaxByteNum data bytes and 2 CRC bytes. Both the
                    ' address and the ByteDatas index are advanced by HaveYeildDataNum, so each
                    ' packet carries the next slice to the next address.
                    ReDim RData(7 + MaxByteNum + 1 + 1 - 1)
                    RData(0) = Addr
                    RData(1) = FunNum
                    RData(2) = (StartAddr + HaveYeildDataNum) >> 24
                    RData(3) = (StartAddr + HaveYeildDataNum) >> 16 And 255
                    RData(4) = (StartAddr + HaveYeildDataNum) >> 8 And 255
                    RData(5) = (StartAddr + HaveYeildDataNum) And 255
                    ' The byte count is a single byte, so the packet limits of 54 and 120 keep it
                    ' in range.
                    RData(6) = MaxByteNum
                    For Sxh = 0 To MaxByteNum - 1
                        RData(7 + Sxh) = ByteDatas(Sxh + HaveYeildDataNum)
                    Next
                    CRCH = 255
                    CRCL = 255
                    ' The CRC covers indices 0 to 6 + MaxByteNum, which is the header and data
                    ' without the two CRC slots.
                    For Sxh = 0 To 6 + MaxByteNum
                        Calc_CRC(RData(Sxh))
                    Next
                    RData(7 + MaxByteNum) = CRCL
                    RData(8 + MaxByteNum) = CRCH
                Else

                    ' This is the 8-byte request used by all other codes: a 16-bit start address
                    ' that includes the packet offset, then the count or write value. For example,
                    ' code 3 at 10000 for 2 registers sends &H27 &H10 00 02.
                    ReDim RData(8 - 1)
                    RData(0) = Addr
                    RData(1) = FunNum
                    RData(2) = (StartAddr + HaveYeildDataNum) >> 8
                    RData(3) = (StartAddr + HaveYeildDataNum) And 255
                    RData(4) = MaxByteNum >> 8
                    RData(5) = MaxByteNum And 255
                    CRCH = 255
                    CRCL = 255
                    Calc_CRC(RData(0))
                    Calc_CRC(RData(1))
                    Calc_CRC(RData(2))
                    Calc_CRC(RData(3))
                    Calc_CRC(RData(4))
                    Calc_CRC(RData(5))
                    RData(6) = CRCL
                    RData(7) = CRCH

                End If
                Select Case ComStyle
                    Case 2
                        ' Under USB HID, packets larger than 93 registers are refused and the call
                        ' fails.
                        If MaxPackNum > 93 Then
                            GoTo L1
                        End If
                        ' WriteReport returning 0 means the report was not written. After three
                        ' tries with 5 ms and 10 ms pauses the whole call ends; this does not use
                        ' up Sy_I.
                        If USB_HID_9700.WriteReport(RData) = 0 Then
                            Threading.Thread.Sleep(5)
                            If USB_HID_9700.WriteReport(RData) = 0 Then
                                Threading.Thread.Sleep(10)
                                If USB_HID_9700.WriteReport(RData) = 0 Then
                                    GoTo L1
                                End If
                            End If
                        End If
                    Case 1
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        ' Both buffers are emptied so that bytes left from an earlier exchange are
                        ' not counted as part of this reply.
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(RData, 0, RData.Length)
                End Select

                Dim BackForSend() As Byte '用于TCP发送的字节数组
                ' The request is kept here because RData is reallocated below as the reply buffer,
                ' and the TCP path sends the request only after that.
                BackForSend = RData

                ' The reply buffer is sized to the exact expected length. The serial path depends
                ' on this length, and the CRC check reads its last two bytes.
                ReDim RData(RdataLength - 1)
                ' Tmr_Rxd_Tick sets Tmr_Rxd_Flag when the interval runs out. The polling loops
                ' below watch the flag and call DoEvents so the form keeps handling messages while
                ' waiting.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True


                Select Case ComStyle
                    Case 2
                        ' Each pass tries ReadReport up to three times with 20 ms and 30 ms pauses
                        ' and leaves on the first success. On timeout the loop ends and the CRC
                        ' check below decides whether the attempt counts.
                        Do While Not Tmr_Rxd_Flag '现用通讯接收
                            If USB_HID_9700.ReadReport(RData) Then Exit Do
                            Threading.Thread.Sleep(20)
                            If USB_HID_9700.ReadReport(RData) Then Exit Do
                            Threading.Thread.Sleep(30)
                            If USB_HID_9700.ReadReport(RData) Then Exit Do
                            Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                    Case 1
                        Do While Not Tmr_Rxd_Flag
                            ' The loop waits until exactly RdataLength bytes are buffered. If the
                            ' count is different when the timer runs out, nothing is copied into
                            ' RData, and the input buffer is emptied either way.
                            If COM.BytesToRead = RdataLength Then Exit Do
                            Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                        If COM.BytesToRead = RdataLength Then '读到的数据与待接收数据长度相等时终止
                            COM.Read(RData, 0, RdataLength)
                        End If

                        COM.DiscardInBuffer()
                    Case 3
                        If TCPClient Is Nothing Then
                            GoTo L1
                        End If
                        Threading.Thread.Sleep(20)
                        ' Under TCP the request is sent only now, through WriteAsyncData, with the
                        ' absolute start address, the count, the code and the built frame. The
                        ' reply is then awaited for up to 5000 ms through ReadSuccess and
                        ' ReadData.
                        TCPClient.WriteAsyncData(StartAddr + HaveYeildDataNum, MaxByteNum, FunNum, BackForSend)
                        Tmr_Rxd.Interval = 5000 '5秒未收到关闭定时器
                        Do While Not Tmr_Rxd_Flag
                            If Not TCPClient Is Nothing Then
                                If TCPClient.ReadSuccess Then
                                    RData = TCPClient.ReadData
                                    Exit Do
                                End If
                            End If
                            Application.DoEvents()
                        Loop
                        ' A TCP timeout uses up one attempt and restarts the inner loop, which
                        ' rebuilds and resends the request.
                        If Tmr_Rxd_Flag Then
                            Sy_I -= 1
                            If Sy_I <= 0 Then
                                GoTo L1
                            Else
                                Continue Do
                            End If
                        Else
                            Tmr_Rxd.Enabled = False
                        End If

                End Select
                ' Codes 9 and 10 end the attempt here. The reply is not examined, and the packet
                ' counts as done.
                If FunNum = 9 Or FunNum = 10 Then
                    Exit Do
                End If
                ' InData grows just enough for this packet's words after the earlier ones, and
                ' Preserve keeps them. For example, a second packet of 120 registers has Jus = 240
                ' and HaveYeildDataNum = 120, so the upper bound becomes 239.
                ReDim Preserve InData(Math.Round(Jus / 2 - 1 + HaveYeildDataNum))

                ' Serial and USB replies carry a CRC over all bytes but the last two. TCP replies
                ' are taken as plain data bytes that start at index 0.
                If ComStyle <> 3 Then '出TCP要计算校验外，其它方式都要

                    CRCH = 255
                    CRCL = 255
                    For Sxh = 0 To RdataLength - 3
                        Calc_CRC(RData(Sxh))
                        Application.DoEvents()
                    Next
                    If RData(RdataLength - 2) = CRCL And RData(RdataLength - 1) = CRCH Then '要保证收到的数据全部是真，否则就说明传送错误
                        ' Code 1 copies raw bytes into RealTimeByteData from index 0, without the
                        ' packet offset.
                        If FunNum = 1 Then
                            For Sxh = 0 To Jus - 1
                                RealTimeByteData(Sxh) = RData(Sxh + Sy_T)
                            Next
                        Else
                            ' Registers arrive high byte first. For example, bytes &H13 &H88
                            ' become 5000 in InData.
                            For Sxh = 0 To Jus - 1 Step 2
                                InData(Sxh / 2 + HaveYeildDataNum) = RData(Sxh + Sy_T)
                                InData(Sxh / 2 + HaveYeildDataNum) = (InData(Sxh / 2 + HaveYeildDataNum) << 8) + RData(Sxh + Sy_T + 1)
                            Next
                        End If
                        Data_TrueLord = True
                    End If
                Else
                    For Sxh = 0 To Jus - 1 Step 2
                        InData(Sxh \ 2 + HaveYeildDataNum) = RData(Sxh)
                        InData(Sxh \ 2 + HaveYeildDataNum) = (InData(Sxh \ 2 + HaveYeildDataNum) << 8) + RData(Sxh + 1)
                    Next
                    Data_TrueLord = True
                End If
                If Data_TrueLord Then Exit Do
                ' A reply that fails its check uses up one attempt. Once all three are used, the
                ' call fails.
                Sy_I -= 1
                If Sy_I <= 0 Then GoTo L1
            Loop
            If startProgressBar <> -1 Then
                ' The bar advances by one St-th of the range per packet. For example, start 30,
                ' end 100 and St 3 give 53, 76 and then 100.
                ProgressBar.Value = startProgressBar + Math.Floor(((HaveYeildDataNum \ MaxPackNum + 1) * (endProgressBar - startProgressBar)) / St)
            End If
            ' Only codes 3 and 10 continue with the next slice. DataLeng shrinks and
            ' HaveYeildDataNum grows by MaxPackNum until the rest fits in one packet.
            If DataLeng > MaxPackNum And (FunNum = 3 Or FunNum = 10) Then
                HaveYeildDataNum += MaxPackNum
                DataLeng -= MaxPackNum
                RdataLength = 0
            Else
                Exit Do
            End If
        Loop

        ' Codes 9 and 10 report success once every packet has been sent and the wait for each has
        ' ended.
        If FunNum = 9 Or FunNum = 10 Then
            Data_TrueLord = True
        End If
' L1 is the shared exit for normal completion, for every abort and for runtime errors: it sets
' ComData_Err from the result and clears Com_Hold.
L1:

        If Data_TrueLord = False Then
            ComData_Err = True 'COM Connect error
        Else
            ComData_Err = False 'COM Connect error
        End If
        Com_Hold = False
        Return Data_TrueLord
    End Function


    ''' <summary>
    ''' Sends picture requests over USB HID in packets of at most 52 bytes; code 9 carries DataLeng
    ''' as its count and code 10 carries data. The code 10 payload comes from ByteNum as a hex
    ''' string with two characters per byte. Every packet gets a new YzCode as its address byte. A
    ''' packet counts as done as soon as any report is read back within 1000 ms. Three failed
    ''' attempts are allowed for the whole call.
    ''' </summary>
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", _
                                 Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim RData(0) As Byte
        Dim St As Short
        Dim JusLength, RdataLength, MaxByteNum, MaxPackNum, Sxh, HaveYeildDataNum As UShort
        Dim Data_TrueLord As Boolean
        Dim Sy_T, Sy_I As Byte
        Sy_T = 3
        Sy_I = 3
        Dim oDataLeng As Integer = DataLeng
        On Error GoTo L1
        Com_Hold = True
        ' 6 × 8 + 4 gives 52 bytes per packet.
        MaxPackNum = 6 * 8 + 4
        If startProgressBar <> -1 Then
            St = IIf(DataLeng <= MaxPackNum, 1, Math.Ceiling(DataLeng / MaxPackNum))
        End If
        Do
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
            If DataLeng > MaxPackNum Then
                MaxByteNum = MaxPackNum
            Else
                MaxByteNum = DataLeng
            End If
            Do
                Data_TrueLord = False
                If Com_Err Then
                    GoTo L1
                End If

                ' The layout matches code 9 in ReadWriteData, except that the address here
                ' includes the packet offset.
                If FunNum = 9 Then
                    ReDim RData(9)
                    RData(0) = Addr
                    RData(1) = FunNum
                    RData(2) = (StartAddr + HaveYeildDataNum) >> 24
                    RData(3) = ((StartAddr + HaveYeildDataNum) >> 16) And 255
                    RData(4) = ((StartAddr + HaveYeildDataNum) >> 8) And 255
                    RData(5) = (StartAddr + HaveYeildDataNum) And 255
                    RData(6) = MaxByteNum >> 8
                    RData(7) = MaxByteNum And 255
                    CRCH = 255
                    CRCL = 255
                    For Sxh = 0 To 7
                        Calc_CRC(RData(Sxh))
                    Next
                    RData(8) = CRCL
                    RData(9) = CRCH
                ElseIf FunNum = 10 Then
                    ' The frame is 9 + MaxByteNum bytes. Byte k of a packet is parsed from
                    ' characters 2 × (HaveYeildDataNum + k) and the one after; for example, the
                    ' first byte of the second packet comes from characters 104 and 105.
                    ReDim RData(7 + 1 + 1 + MaxByteNum - 1)
                    RData(0) = Addr
                    RData(1) = FunNum
                    RData(2) = (StartAddr + HaveYeildDataNum) >> 24
                    RData(3) = ((StartAddr + HaveYeildDataNum) >> 16) And 255
                    RData(4) = ((StartAddr + HaveYeildDataNum) >> 8) And 255
                    RData(5) = (StartAddr + HaveYeildDataNum) And 255
                    RData(6) = MaxByteNum
                    If MaxByteNum = 0 Then
                        RData(7) = CByte("&h" & ByteNum.Substring(2 * HaveYeildDataNum, 2))
                    ElseIf MaxByteNum >= 1 Then
                        For Sxh = 0 To MaxByteNum - 1
                            RData(7 + Sxh) = CByte("&h" & ByteNum.Substring(2 * Sxh + HaveYeildDataNum * 2, 2))
                        Next
                    End If
                    CRCH = 255
                    CRCL = 255
                    ' The CRC covers indices 0 to 6 + MaxByteNum, which is the header and payload.
                    For Sxh = 0 To 8 + MaxByteNum - 2
                        Calc_CRC(RData(Sxh))
                    Next
                    RData(7 + MaxByteNum) = CRCL
                    RData(8 + MaxByteNum) = CRCH
                End If

                ' The request is written only when USB_Com is set, and a failed write ends the
                ' call at once.
                If USB_Com Then
                    If USB_HID_9700.WriteReport(RData) = 0 Then GoTo L1
                End If
                ' The reply buffer has the same size as the request frame.
                If FunNum = 9 Then
                    ReDim RData(9)
                ElseIf FunNum = 10 Then
                    ReDim RData(7 + 1 + 1 + MaxByteNum - 1)
                End If
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True
                Do While Not Tmr_Rxd_Flag '现用通讯接收
                    If USB_HID_9700.ReadReport(RData) Then
                        Data_TrueLord = True
                        Exit Do
                    End If
                    If Tmr_Rxd_Flag Then '超时，提前终止
                        Exit Do
                    End If
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False

                CRCH = 255
                CRCL = 255
                For Sxh = 0 To RData.Length - 3
                    Calc_CRC(RData(Sxh))
                    Application.DoEvents()
                Next
                ' Success is set only when a report arrived within the wait. Otherwise the packet
                ' is sent again, up to three attempts in total.
                If Data_TrueLord Then
                    Exit Do
                End If
                Sy_I -= 1
                If Sy_I <= 0 Then GoTo L1
            Loop
            If startProgressBar <> -1 Then
                ' This uses the same formula as ReadWriteData. For WritePicture, 74 packets move
                ' the bar from 90 to 100.
                ProgressBar.Value = startProgressBar + Math.Floor(((HaveYeildDataNum \ MaxPackNum + 1) * (endProgressBar - startProgressBar)) / St)
            End If
            ' Unlike ReadWriteData, chunking here does not depend on the code: whenever DataLeng
            ' exceeds 52, another packet follows.
            If DataLeng > MaxPackNum Then
                HaveYeildDataNum += MaxPackNum
                DataLeng -= MaxPackNum
            Else
                Exit Do
            End If
        Loop
L1:
        If Data_TrueLord = False Then
            ComData_Err = True 'COM Connect error
        Else
            ComData_Err = False 'COM Connect error
        End If
        Com_Hold = False
        Return Data_TrueLord
    End Function

    ''' <summary>
    ''' 远传通讯读写
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As ULong, Optional ByVal ByteNum As String = "0") As Boolean
        ' Uploads hex-string data over USB HID, or sends a code 9 request. For code 10, DataLeng
        ' counts hex characters, so each packet covers 104 characters, which is 52 bytes. Each
        ' packet waits up to 500 ms for a report, but the reply is not checked. The call returns
        ' True once every packet has been written. It returns False when USB_Com is off, Com_Err
        ' is set, a write fails or a runtime error occurs.
        Dim RData(0) As Byte
        Dim JusLength, RdataLength, MaxByteNum, MaxPackNum, Sxh, HaveYeildDataNum As UShort
        Dim Data_TrueLord As Boolean
        Dim oDataLeng As ULong = DataLeng
        Dim Sy_T, Sy_I As Byte
        Sy_T = 3
        Sy_I = 3
        If Not USB_Com Then Exit Function
        On Error GoTo L1
        Com_Hold = True
        Do
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
            MaxPackNum = 104
            If DataLeng > MaxPackNum Then
                MaxByteNum = MaxPackNum
            Else
                MaxByteNum = DataLeng
            End If
            Data_TrueLord = False
            If Com_Err Then
                GoTo L1
            End If

            If FunNum = 9 Then
                ReDim RData(9)
                RData(0) = Addr
                RData(1) = FunNum
                RData(2) = StartAddr >> 24
                RData(3) = (StartAddr >> 16) And 255
                RData(4) = (StartAddr >> 8) And 255
                RData(5) = StartAddr And 255
                RData(6) = MaxByteNum >> 8
                RData(7) = MaxByteNum And 255
                CRCH = 255
                CRCL = 255
                For Sxh = 0 To 7
                    Calc_CRC(RData(Sxh))
                Next
                RData(8) = CRCL
                RData(9) = CRCH
            ElseIf FunNum = 10 Then
                ' A full packet is 104 characters, giving 52 data bytes and a 61-byte frame. The
                ' address advances by HaveYeildDataNum / 2, so the device address counts bytes
                ' while HaveYeildDataNum counts characters.
                ReDim RData(7 + MaxByteNum / 2 + 1 + 1 - 1)
                RData(0) = Addr
                RData(1) = FunNum
                RData(2) = (StartAddr + HaveYeildDataNum / 2) >> 24
                RData(3) = ((StartAddr + HaveYeildDataNum / 2) >> 16) And 255
                RData(4) = ((StartAddr + HaveYeildDataNum / 2) >> 8) And 255
                RData(5) = (StartAddr + HaveYeildDataNum / 2) And 255
                RData(6) = MaxByteNum / 2
                If MaxByteNum = 0 Then
                    RData(7) = CByte("&h" & ByteNum.Substring(2 * HaveYeildDataNum, 2))
                ElseIf MaxByteNum / 2 >= 1 Then
                    For Sxh = 0 To MaxByteNum / 2 - 1
                        ' The character index is 2 × Sxh plus HaveYeildDataNum, because
                        ' HaveYeildDataNum already counts characters.
                        RData(7 + Sxh) = CByte("&h" & ByteNum.Substring(2 * Sxh + HaveYeildDataNum, 2))
                    Next
                End If
                CRCH = 255
                CRCL = 255
                For Sxh = 0 To 6 + MaxByteNum / 2
                    Calc_CRC(RData(Sxh))
                Next
                RData(7 + MaxByteNum / 2) = CRCL
                RData(8 + MaxByteNum / 2) = CRCH
            End If

            If USB_Com Then
                If USB_HID_9700.WriteReport(RData) = 0 Then GoTo L1
            End If

            ' The reply buffer holds 10 bytes for code 9, or 9 + MaxByteNum bytes for code 10.
            ReDim RData(9)
            If FunNum = 10 Then
                ReDim RData(7 + MaxByteNum + 1 + 1 - 1)
            End If
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 500
            Tmr_Rxd.Enabled = True
            Do While Not Tmr_Rxd_Flag '现用通讯接收
                If USB_HID_9700.ReadReport(RData) Then
                    Exit Do
                End If
                If Tmr_Rxd_Flag Then '超时，提前终止
                    Exit Do
                End If
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            If NowWriteZK Then
                ' The bar shows whole packets done, before DataLeng is reduced. For example, 1040
                ' characters make 10 packets and the bar shows 30, 37, …, 93. The IIf stops a
                ' division by zero when fewer than 104 characters are sent.
                ProgressBar.Value = 30 + (70 * ((oDataLeng \ MaxPackNum) - (DataLeng \ MaxPackNum))) / IIf(oDataLeng \ MaxPackNum = 0, 1, oDataLeng \ MaxPackNum)
            End If
            If DataLeng > MaxPackNum Then
                HaveYeildDataNum += MaxPackNum
                DataLeng -= MaxPackNum

            Else
                Exit Do
            End If
        Loop
        Data_TrueLord = True
L1:
        If Data_TrueLord = False Then
            ComData_Err = True 'COM Connect error
        Else
            ComData_Err = False 'COM Connect error
        End If
        Com_Hold = False
        ' NowWriteZK is cleared on every exit, so each upload that wants the bar must set it
        ' again.
        NowWriteZK = False
        Return Data_TrueLord
    End Function
    ''' <summary>
    ''' 远传通讯读写
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", Optional ByVal writeFont As Boolean = False, Optional ByVal startProgressBar As Integer = 0, Optional ByVal endProgressBar As Integer = 0) As Boolean
        ' Uses the same packet layout and hex-string handling as the ULong overload. It refuses
        ' only when ComStyle is 4, waits 300 ms per reply, and moves the bar between
        ' startProgressBar and endProgressBar when writeFont is set. Success again means every
        ' packet was handled without a failed write, Com_Err or runtime error; replies are not
        ' checked.
        Dim RData(0) As Byte
        Dim JusLength, RdataLength, MaxByteNum, MaxPackNum, Sxh, HaveYeildDataNum As UShort
        Dim Data_TrueLord As Boolean
        Dim oDataLeng As Integer = DataLeng
        Dim Sy_T, Sy_I As Byte
        Sy_T = 3
        Sy_I = 3
        If ComStyle = 4 Then Exit Function
        On Error GoTo L1
        Com_Hold = True
        Do
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode

            MaxPackNum = 104
            If DataLeng > MaxPackNum Then
                MaxByteNum = MaxPackNum
            Else
                MaxByteNum = DataLeng
            End If
            Data_TrueLord = False
            If Com_Err Then
                GoTo L1
            End If

            If FunNum = 9 Then
                ReDim RData(9)
                RData(0) = Addr
                RData(1) = FunNum
                RData(2) = StartAddr >> 24
                RData(3) = (StartAddr >> 16) And 255
                RData(4) = (StartAddr >> 8) And 255
                RData(5) = StartAddr And 255
                RData(6) = MaxByteNum >> 8
                RData(7) = MaxByteNum And 255
                CRCH = 255
                CRCL = 255
                For Sxh = 0 To 7
                    Calc_CRC(RData(Sxh))
                Next
                RData(8) = CRCL
                RData(9) = CRCH
            ElseIf FunNum = 10 Then
                ReDim RData(7 + MaxByteNum / 2 + 1 + 1 - 1)
                RData(0) = Addr
                RData(1) = FunNum
                RData(2) = (StartAddr + HaveYeildDataNum / 2) >> 24
                RData(3) = ((StartAddr + HaveYeildDataNum / 2) >> 16) And 255
                RData(4) = ((StartAddr + HaveYeildDataNum / 2) >> 8) And 255
                RData(5) = (StartAddr + HaveYeildDataNum / 2) And 255
                RData(6) = MaxByteNum / 2
                If MaxByteNum = 0 Then
                    RData(7) = CByte("&h" & ByteNum.Substring(2 * HaveYeildDataNum, 2))
                ElseIf MaxByteNum / 2 >= 1 Then
                    For Sxh = 0 To MaxByteNum / 2 - 1
                        RData(7 + Sxh) = CByte("&h" & ByteNum.Substring(2 * Sxh + HaveYeildDataNum, 2))
                    Next
                End If
                CRCH = 255
                CRCL = 255
                For Sxh = 0 To 6 + MaxByteNum / 2
                    Calc_CRC(RData(Sxh))
                Next
                RData(7 + MaxByteNum / 2) = CRCL
                RData(8 + MaxByteNum / 2) = CRCH
            End If

            If USB_Com Then
                If USB_HID_9700.WriteReport(RData) = 0 Then GoTo L1
            End If

            ReDim RData(9)
            If FunNum = 10 Then
                ReDim RData(7 + MaxByteNum + 1 + 1 - 1)
            End If
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True
            Do While Not Tmr_Rxd_Flag '现用通讯接收
                If USB_HID_9700.ReadReport(RData) Then
                    Exit Do
                End If
                If Tmr_Rxd_Flag Then '超时，提前终止
                    Exit Do
                End If
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            If writeFont Then
                ' For example, start 0, end 100 and 1040 characters (10 packets) give 0, 10, …,
                ' 90, because HaveYeildDataNum is read before it is increased.
                ProgressBar.Value = startProgressBar + (HaveYeildDataNum \ MaxPackNum) * (endProgressBar - startProgressBar) / IIf(oDataLeng \ MaxPackNum = 0, 1, oDataLeng \ MaxPackNum)
            End If
            If DataLeng > MaxPackNum Then
                HaveYeildDataNum += MaxPackNum
                DataLeng -= MaxPackNum
            Else
                Exit Do
            End If
        Loop
        Data_TrueLord = True
L1:
        If Data_TrueLord = False Then
            ComData_Err = True 'COM Connect error
        Else
            ComData_Err = False 'COM Connect error
        End If
        Com_Hold = False
        NowWriteZK = False
        Return Data_TrueLord
    End Function

#End Region

    ''' <summary>
    ''' This timeout timer is shared by all transfer functions. Each function sets its own Interval,
    ''' enables the timer and disables it again after waiting.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer

    ''' <summary>
    ''' Raises the flag polled by the transfer loops and disables the timer, so each arming produces
    ''' at most one timeout.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese variants gets the English table.
    ''' </summary>
    Public Function Info(ByVal inftxt As info_Text) As String
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' The existing items are replaced rather than added to, and the array is chosen by the same
    ''' rule as Info.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As System.Windows.Forms.ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>
    ''' Formats Sec × multiple and shows only the parts that are not zero, up to one day. For
    ''' example, 45 gives "45s", 90 gives "1min 30s", 120 gives "2min ", 3605 gives "1h 5s" and 3660
    ''' gives "1h 1min ". A day or more always shows all four parts, so 90061 gives "1d 1h 1min 1s".
    ''' A fractional multiple can give output such as "1.5s".
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        Dim TotalSec As Decimal = multiple * Sec
        If TotalSec < 60 Then
            Return TotalSec & "s"
        ElseIf TotalSec < 3600 Then
            If TotalSec Mod 60 = 0 Then
                Return Int(TotalSec) \ 60 & "min "
            End If
            Return Int(TotalSec) \ 60 & "min " & TotalSec Mod 60 & "s"
        ElseIf TotalSec < 86400 Then
            If Int(TotalSec Mod 3600) \ 60 = 0 Then
                If TotalSec Mod 3600 Mod 60 = 0 Then
                    Return Int(TotalSec) \ 3600 & "h "
                End If
                Return Int(TotalSec) \ 3600 & "h " & TotalSec Mod 3600 Mod 60 & "s"
            End If
            If TotalSec Mod 3600 Mod 60 = 0 Then
                Return Int(TotalSec) \ 3600 & "h " & Int(TotalSec Mod 3600) \ 60 & "min "
            End If
            Return Int(TotalSec) \ 3600 & "h " & Int(TotalSec Mod 3600) \ 60 & "min " & TotalSec Mod 3600 Mod 60 & "s"
        Else
            Return Int(TotalSec) \ 86400 & "d " & Int(TotalSec Mod 86400) \ 3600 & "h " & Int(TotalSec Mod 86400 Mod 3600) \ 60 & "min " & TotalSec Mod 86400 Mod 3600 Mod 60 & "s"
        End If
    End Function

    ''' <summary>
    ''' When selected, 0 becomes 2, 3 becomes 5 and 6 becomes 4. When cleared, 1 and 2 become 0, 4
    ''' becomes 6 and 5 becomes 3. Any other value is returned unchanged, so clearing undoes
    ''' selecting; for example, 0 becomes 2 and then 0 again.
    ''' </summary>
    Public Function SetStartValue(ByVal num As UShort, ByVal selected As Boolean) As Object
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
    ''' Trims sender.Text so that its Encoding.Default byte count is at most MaxByte − 2, then puts
    ''' the caret at the end. The search grows a prefix from MaxByte / 2 characters and stops at the
    ''' first prefix that reaches the limit, stepping back one character if it goes over. For
    ''' example, MaxByte 20 allows 18 bytes, so 30 single-byte characters are cut to 18.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        MaxByte -= 2
        Dim ChkTxt As Object = System.Text.Encoding.Default.GetBytes(sender.Text)
        If ChkTxt.Length > MaxByte Then
            Dim i, cAscNum As Integer
            For i = Int(MaxByte / 2) To MaxByte
                cAscNum = System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If cAscNum = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    Exit For
                ElseIf cAscNum > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    Exit For
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub
    ''' <summary>
    ''' Reads the event ring from the device and fills EventRecord with type, item, date, time and
    ''' remark strings. It returns True on success or when the log is empty, and False on a failed
    ''' read or an exception.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Try
            Dim i As Short
            Dim EventTypeNum As Byte
            Dim EventItemStr As String
            Dim iEvent, iStartOffset, iLength As Short
            ProgressBar.Value = 40
            ' The two header registers at 10000 hold the record count and the start offset used
            ' for reordering below.
            If Not ReadWriteData(ModAddr, 3, 10000, 2) Then
                Return False
            End If
            ProgressBar.Value = 60
            iLength = InData(0)
            iStartOffset = InData(1)
            If iLength = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(iLength - 1)
            ' &H2712 is 10002, right after the header. Each record is 6 registers; for example, 50
            ' records are 300 registers, and ReadWriteData splits them into packets.
            If Not ReadWriteData(ModAddr, 3, &H2712UL, CUShort(6 * iLength)) Then
                Return False
            End If
            ProgressBar.Value = 85
            iEvent = 0
            For i = 0 To (iLength * 6 - 1) Step 6
                ' The high byte of word 0 is the event type and the low byte is the item index.
                ' Words 1 to 3 hold year and month, day and hour, and minute and second, one per
                ' byte with the high byte first.
                EventTypeNum = InData(i) >> 8
                Select Case EventTypeNum
                    Case 0
                        EventRecord(iEvent).EventType = Info(info_Text.开停机事件)
                        EventItemStr = GetLanString(InData(i) Mod 256, StartEvent_C, StartEvent_TW, StartEvent_E)
                    Case 1
                        '未启用事件时
                        EventRecord(iEvent).EventType = " "
                        EventItemStr = " "
                    Case 2, 3, 4, 5, 6, 7
                        EventRecord(iEvent).EventType = GetLanString(EventTypeNum, ActionStr_C, ActionStr_TW, ActionStr_E)
                        EventItemStr = GetLanString(InData(i) Mod 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                        ' For item 16, words 4 and 5 carry extra values. Bits 16 to 23 come from
                        ' the high byte of word 5, bits 8 to 15 from the low byte of word 4, and
                        ' bits 0 to 7 from the high byte of word 4. For example, words &H1234 and
                        ' &H0507 give SPN 341010 and FMI 7.
                        If InData(i) Mod 256 = 16 Then
                            Dim spnValue As UInt32 = CU16toUInt32(InData(i + 4), InData(i + 5))
                            Dim fmiValue As Integer = InData(i + 5) And 255
                            Dim spn19 As UInt32 = (CUInt(InData(i + 5) >> 8) << 16) + ((InData(i + 4) And &HFFUL) << 8) + CUInt(InData(i + 4) >> 8)
                            EventRecord(iEvent).Remark = "SPN:" & (spn19 And 16777215) & ",FMI:" & fmiValue
                        Else
                            EventRecord(iEvent).Remark = ""
                        End If
                    Case Else
                        EventRecord(iEvent).EventType = " "
                        EventItemStr = " "
                End Select
                ' An empty item string stops decoding, and the remaining entries keep their
                ' default values.
                If Len(EventItemStr) = 0 Then Exit For
                EventRecord(iEvent).EventItem = EventItemStr
                ' The date is written as "20" plus two-digit year, month and day, and the time as
                ' hh:mm:ss.
                EventRecord(iEvent).EventDate = "20" & Right(Format(CUShort(InData(i + 1) >> 8), "00"), 2) & "-" & Right(Format(InData(i + 1) Mod 256, "00"), 2) & "-" & Right(Format(CUShort(InData(i + 2) >> 8), "00"), 2)
                EventRecord(iEvent).EventTime = Format(InData(i + 2) Mod 256, "00") & ":" & Format(CUShort(InData(i + 3) >> 8), "00") & ":" & Format(InData(i + 3) Mod 256, "00")
                iEvent = iEvent + 1
            Next
            ProgressBar.Value = 95
            ' The read order is reversed. When 999 or more records are present and the start
            ' offset is not zero, the two parts on either side of the offset are reversed
            ' separately. For example, offset 300 of 999 reverses entries 0 to 299 and then 300 to
            ' 998.
            If (iLength < 999) Then
                Array.Reverse(EventRecord)
            Else
                If iStartOffset = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, iStartOffset)
                    Array.Reverse(EventRecord, iStartOffset, iLength - iStartOffset)
                End If
            End If
            Return True
        Catch ex As System.Exception
            Return False
        Finally
            ' ReadOverEvent is raised after success, failure and exceptions alike.
            RaiseEvent ReadOverEvent()
        End Try
    End Function
    ''' <summary>
    ''' Writes 0 to registers 10000 and 10001 with code 6, and raises Clear_Event only when both
    ''' writes succeed.
    ''' </summary>
    Public Function ClearEvent() As Boolean
        If Not ReadWriteData(0, 6, 10000, 0) Then Return False
        If Not ReadWriteData(0, 6, 10001, 0) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function
    ''' <summary>
    ''' ReadModulePassword returns 通讯失败 when the read fails, 密码正确 when the stored value matches or
    ''' the dialog returns OK, and 密码错误 otherwise.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败
        密码正确
        密码错误
    End Enum
    ''' <summary>
    ''' 读取密码
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        ' Reads one register at Addr_Config_Module + 3 into ModPassword. The dialog is shown only
        ' when this value differs from InputPassword. After OK, InputPassword is set to the device
        ' value, so later calls pass without the dialog until the device value changes.
        If Not ReadWriteData(ModAddr, 3, Addr_Config_Module + 3, 1) Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> InputPassword Then
            Using Success As New InPW
                If Success.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    '密码正确
                    InputPassword = ModPassword
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using
        End If
        Return ReadPWResult.密码正确
    End Function
    ''' <summary>
    ''' 4.3寸设备用于发送图片
    ''' </summary>
    Public Function WritePicture() As Boolean
        ' Sends two code 9 requests to &H8008000 with counts 0 and 1, uploads the picture as code
        ' 10 data at the same address, then sends code 9 at address 0 with count 2. Any failed
        ' step ends the sequence with False.
        If Not ReadWritePic(0, 9, &H8008000, 0) Then Return False
        If Not ReadWritePic(0, 9, &H8008000, 1) Then Return False
        Dim anpic, i As Integer
        Dim PICData As String = ""
        For anpic = 0 To 15
            For i = 0 To 239
                ' 16 rows of 240 bytes make 3840 bytes. Each byte becomes two hex digits with a
                ' leading zero, giving 7680 characters.
                PICData &= Right("0" & Hex(PicData95(anpic, i)), 2)
            Next
        Next
        ' The 3840 bytes go out in 74 packets of up to 52 bytes, with the bar moving from 90 to
        ' 100.
        If Not ReadWritePic(0, 10, &H8008000, Len(PICData) / 2, PICData, 90, 100) Then Return False
        If Not ReadWritePic(0, 9, 0, 2) Then Return False
        ProgressBar.Value = 100
        Return True
    End Function
    Public Function ClearMoreEvent() As Boolean
        ' Writes 0 to registers 30000 and 30001 with code 6, and raises Clear_MoreEvent only when
        ' both writes succeed.
        If Not ReadWriteData(0, 6, 30000, 0) Then Return False
        If Not ReadWriteData(0, 6, 30001, 0) Then Return False
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function
    ''' <summary>
    ''' Add_Item stores one of these in each ListView item's Tag. Both indexes are set to the item's
    ''' position, and Series_ID starts at −1.
    ''' </summary>
    Public Structure Item_Info
        Dim ListviewItem_ID As Byte
        Dim ArrItem_Index As UShort
        Dim Series_ID As SByte
    End Structure
    ''' <summary>
    ''' 增加可选项目
    ''' </summary>
    ''' <param name="Lvw"></param>
    Public Sub Add_Item(ByVal Lvw As System.Windows.Forms.ListView)
        ' Fills the ListView with the display items for the current language and tags each one
        ' with its position.
        Dim TmpItemArr() As String
        Lvw.Items.Clear()
        If Language = _Language.简体中文 Then
            TmpItemArr = Display_Item_C
        ElseIf Language = _Language.繁体中文 Then
            TmpItemArr = Display_Item_TW
        Else
            TmpItemArr = Display_Item_E
        End If
        Dim ListviewNum As Integer = 0
        For Each Item As String In TmpItemArr
            Dim lvi As New System.Windows.Forms.ListViewItem(Item)
            Dim Lvi_ifo_ As New Item_Info
            ' ListviewItem_ID is a Byte, so assigning a position above 255 would raise an overflow
            ' error.
            Lvi_ifo_.ListviewItem_ID = ListviewNum
            Lvi_ifo_.ArrItem_Index = ListviewNum
            Lvi_ifo_.Series_ID = -1
            lvi.Tag = Lvi_ifo_
            Lvw.Items.Add(lvi)
            ListviewNum += 1
        Next
    End Sub
    ''' <summary>
    ''' Reads the headers of the larger event records into EventRecord and stores each header's
    ''' register address for a later detail read. It returns True on success or when the log is
    ''' empty, and False on a failed read or an exception; ReadMoreOverEvent_Big is raised in every
    ''' case.
    ''' </summary>
    Public Function ReadMoreEventlog_Big() As Boolean
        ' 1806 registers separate the start of one record from the start of the next.
        Dim SmallStructOffset As Integer = 1806
        Try
            Dim i As Short
            Dim EventTypeNum As Byte
            Dim RecordCount As Integer
            Dim EventItemStr As String
            Dim iStartOffset, iLength As Short
            ProgressBar.Value = 20
            ' &H7530 is 30000. Its two registers hold the record count and the start offset.
            If Not ReadWriteData(ModAddr, 3, &H7530UL, 2) Then
                Return False
            End If
            ProgressBar.Value = 70
            iLength = InData(0)
            iStartOffset = InData(1)
            If iLength = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(iLength - 1)
            For i = 0 To iLength - 1
                ' The header of record i is read as 6 registers from 30002 + 1806 × i; for
                ' example, record 2 is at 33614. Word 2 holds type and item, and words 3 to 5 hold
                ' the date and time in the layout used by ReadEventlog.
                If Not ReadWriteData(ModAddr, 3, CULng(30002 + SmallStructOffset * i), CUShort(6)) Then
                    Return False
                End If
                ' The bar cycles 74, 78, 82, 86, 70 and then repeats, because of the modulo.
                ProgressBar.Value = 70 + (4 * (i + 1)) Mod 20
                RecordCount = InData(2) Mod 256
                EventTypeNum = InData(2) >> 8
                Select Case EventTypeNum
                    Case 0
                        EventRecord(i).EventType = Info(info_Text.开停机事件)
                        EventItemStr = GetLanString(InData(2) Mod 256, StartEvent_C, StartEvent_TW, StartEvent_E)
                    Case 1
                        '未启用事件时
                        EventRecord(i).EventType = " "
                        EventItemStr = " "
                    Case 2, 3, 4, 5, 6, 7
                        EventRecord(i).EventType = GetLanString(EventTypeNum, ActionStr_C, ActionStr_TW, ActionStr_E)
                        EventItemStr = GetLanString(InData(2) Mod 256, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                    Case Else
                        EventRecord(i).EventType = " "
                        EventItemStr = " "
                End Select
                EventRecord(i).EventItem = EventItemStr
                EventRecord(i).EventDate = "20" & Right(Format(CUShort(InData(3) >> 8), "00"), 2) & "-" & Right(Format(InData(3) Mod 256, "00"), 2) & "-" & Right(Format(CUShort(InData(4) >> 8), "00"), 2)
                EventRecord(i).EventTime = Format(InData(4) Mod 256, "00") & ":" & Format(CUShort(InData(5) >> 8), "00") & ":" & Format(InData(5) Mod 256, "00")
                ' The header address is kept with the record so that its detail block can be read
                ' later from this register address.
                EventRecord(i).MoreEvent_SmallAddr = 30002 + SmallStructOffset * i
            Next
            ProgressBar.Value = 95
            ' This uses the same reordering rule as ReadEventlog, with 5 instead of 999 as the
            ' threshold.
            If (iLength < 5) Then
                Array.Reverse(EventRecord)
            Else
                If iStartOffset = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, iStartOffset)
                    Array.Reverse(EventRecord, iStartOffset, iLength - iStartOffset)
                End If
            End If
            Return True
        Catch ex As System.Exception
            Return False
        Finally
            RaiseEvent ReadMoreOverEvent_Big()
        End Try
    End Function
    ''' <summary>
    ''' Reads the 60 snapshots stored after a record header at startAddr and fills MoreEventRecord.
    ''' Slots with no data are marked "-". It returns True on success or when the write index is 0,
    ''' and False on a failed read or an exception.
    ''' </summary>
    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInteger) As Boolean
        Dim eventCount As Integer = 30
        Try

            ProgressBar.Value = 15
            If Not ReadWriteData(ModAddr, 3, startAddr, 2) Then
                Return False
            End If
            Dim WriteIndex, ReadIndex As Short
            ' The first header word is the write index and the second is the read index. A write
            ' index of 0 means there is nothing to read.
            WriteIndex = InData(0)
            ReadIndex = InData(1)
            If WriteIndex = 0 Then
                ReDim MoreEventRecord(-1)
                Return True
            End If
            ProgressBar.Value = 30
            ' 30 registers per snapshot × 60 snapshots = 1800 registers, starting 6 registers
            ' after startAddr. ReadWriteData splits them into packets and moves the bar from 30 to
            ' 100.
            If Not ReadWriteData(ModAddr, 3, startAddr + 6, eventCount * 60, , 30, 100) Then
                Return False
            End If
            ' Capped at 60 so the blanking rule below stays within the 60 slots.
            If WriteIndex > 60 Then
                WriteIndex = 60
            End If
            ReDim MoreEventRecord(59)
            For i As Short = 0 To 59
                ' For example, write index 20 with read index 0 blanks slots 0 to 29 and 50 to 59,
                ' and fills slots 30 to 49 from InData.
                If (i < (50 - WriteIndex)) Or (i >= 50 And ReadIndex = 0) Then
                    With MoreEventRecord(i)
                        .市电UA = "-"
                        .市电UB = "-"
                        .市电UC = "-"
                        .市电UAB = "-"
                        .市电UBC = "-"
                        .市电UCA = "-"
                        .市电频率 = "-"
                        .发电UA = "-"
                        .发电UB = "-"
                        .发电UC = "-"
                        .发电UAB = "-"
                        .发电UBC = "-"
                        .发电UCA = "-"
                        .发电频率 = "-"
                        .A相电流 = "-"
                        .B相电流 = "-"
                        .C相电流 = "-"
                        .水温温度值 = "-"
                        .油压值 = "-"
                        .液位值 = "-"
                        .转速 = "-"
                        .电池电压 = "-"
                        .有功功率 = "-"
                        .无功功率 = "-"
                    End With
                Else

                    With MoreEventRecord(i)
                        ' Each snapshot takes 30 words, so slot i starts at InData(i × 30).
                        Dim startOffset As Integer = i * 30
                        .市电UA = CUInt(InData(startOffset + 0))
                        .市电UB = CUInt(InData(startOffset + 1))
                        .市电UC = CUInt(InData(startOffset + 2))
                        .市电UAB = CUInt(InData(startOffset + 3))
                        .市电UBC = CUInt(InData(startOffset + 4))
                        .市电UCA = CUInt(InData(startOffset + 5))
                        ' Frequencies are divided by 100 and currents and battery voltage by 10;
                        ' for example, 5000 shows as "50.00" and 123 as "12.3".
                        .市电频率 = Format(InData(startOffset + 6) / 100, "0.00")
                        .发电UA = CUInt(InData(startOffset + 7))
                        .发电UB = CUInt(InData(startOffset + 8))
                        .发电UC = CUInt(InData(startOffset + 9))
                        .发电UAB = CUInt(InData(startOffset + 10))
                        .发电UBC = CUInt(InData(startOffset + 11))
                        .发电UCA = CUInt(InData(startOffset + 12))
                        .发电频率 = Format(InData(startOffset + 13) / 100, "0.00")
                        .A相电流 = Format(InData(startOffset + 14) / 10, "0.0")
                        .B相电流 = Format(InData(startOffset + 15) / 10, "0.0")
                        .C相电流 = Format(InData(startOffset + 16) / 10, "0.0")
                        .水温温度值 = GetMonitorValue(InData(startOffset + 17), -1)
                        .油压值 = GetMonitorValue(InData(startOffset + 18), -1)
                        .液位值 = GetMonitorValue(InData(startOffset + 19), -1)
                        .转速 = GetMonitorValue(InData(startOffset + 20), -1)
                        .电池电压 = Format(InData(startOffset + 21) / 10, "0.0")
                        ' Each power value is built from two words through CU16toInt32, with the
                        ' word at the higher offset passed first, and is then divided by 10.
                        .有功功率 = Format(Val(CU16toInt32(InData(startOffset + 23), InData(startOffset + 22), , -1)) / 10, "0.0")
                        .无功功率 = Format(Val(CU16toInt32(InData(startOffset + 25), InData(startOffset + 24), , -1)) / 10, "0.0")
                    End With
                End If
            Next
            ProgressBar.Value = 100
            Return True
        Catch ex As System.Exception
            Return False
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Sets the bar, then calls BigConfig.ReadConfig. On failure it clears WorkNum and
    ''' ComCmd.RConfig, hides the bar and shows the read-failure message before returning False.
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
    ''' <summary>
    ''' 从设备读取数据至窗口
    ''' </summary>
    ''' <param name="_BigConfig">大小版本数据</param>
    ''' <param name="_barValue">进度条值</param>
    ''' <returns>是否读取成功</returns>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ' On failure this clears ComCmd.WConfig and shows the write-failure text, the same as
        ' WriteConfig does.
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
    ''' <summary>
    ''' 写配置
    ''' </summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        ' Passes both bar values to BigConfig.WriteConfig. On failure it clears WorkNum and
        ' ComCmd.WConfig, hides the bar and shows the write-failure message.
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function
    Public Sub SetInputPic(ByVal VShort As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' A set bit N shows the closed-switch image, and a clear bit shows the open one.
        If SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    Public Sub SetOutputPic(ByVal VShort As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        ' A set bit N shows the lit LED image, and a clear bit shows the other image.
        If SharedFun.BitUshortN(VShort, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub


    ''' <remarks>起始需要设置好，长度没有设置时默认为10，单位是word</remarks>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        ' Decodes Length registers from ConfigList, starting at Start, into a string, taking
        ' either ModValue or IndataValue. Bytes below 128 become single characters. A byte of 128
        ' or more is joined with the next byte into one double-byte code for Chr. Decoding stops
        ' at two zero bytes in a row or at a zero in the last byte.
        Dim str As String = ""
        Dim listCharByte As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            Dim _value As UInt16
            If fromModValue Then
                _value = Config.ConfigList(Start + i).ModValue
            Else
                _value = Config.ConfigList(Start + i).IndataValue
            End If
            ' BitConverter gives the bytes in machine order, which is low byte first on the usual
            ' little-endian platforms; for example, &H4241 gives "AB".
            Dim tmpbyte As Byte() = BitConverter.GetBytes(_value)
            listCharByte.AddRange(tmpbyte)
        Next
        For i As Integer = 0 To listCharByte.Count - 1
            If listCharByte(i) = 0 Then
                If i = listCharByte.Count - 1 OrElse listCharByte(i + 1) = 0 Then
                    Exit For
                End If
            End If
            If listCharByte(i) < 128 Then
                str &= Chr(listCharByte(i))
                Continue For
            End If
            If i = listCharByte.Count - 1 Then
                Exit For
            End If
            ' i is advanced an extra step because the second byte was used up here. A lead byte in
            ' the last position is dropped.
            str &= Chr(listCharByte(i) * 256 + listCharByte(i + 1))
            i += 1
        Next
        str = str.Trim
        Return str
    End Function
    ''' <remarks>起始需要设置好，长度没有设置时默认为10，单位是word</remarks>
    Public Sub string2Config(ByVal str As String, ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10)
        ' Encodes str into Length registers from Start in ConfigList's IndataValue, in the byte
        ' layout read back by stringFromConfig. Characters that no longer fit are dropped, and the
        ' rest of the block is zero-filled.
        If str Is Nothing Then
            Exit Sub
        End If
        str = str.Trim
        Dim i As UShort
        Dim char_ As Integer
        Dim listCharByte As New List(Of Byte)
        For i = 1 To str.Length
            Dim stemp As String = Mid(str, i, 1)
            char_ = Asc(stemp)
            ' Asc returns a negative or large value for a double-byte character. Such a character
            ' is stored as its high byte and then its low byte.
            If char_ < 0 Or char_ >= 128 Then
                ' The limits keep at least two zero bytes at the end. For example, Length 10
                ' allows at most 18 text bytes, and a double-byte character is added only while 16
                ' or fewer bytes are used.
                If listCharByte.Count >= Length * 2 - 3 Then
                    Exit For
                End If
                listCharByte.Add(char_ >> 8 And 255)
                listCharByte.Add(char_ And 255)
            Else
                If listCharByte.Count >= Length * 2 - 2 Then
                    Exit For
                End If
                listCharByte.Add(char_)
            End If
        Next
        For i = listCharByte.Count + 1 To Length * 2
            listCharByte.Add(0)
        Next
        For k As Integer = 0 To Length - 1
            ' Each pair of bytes becomes one register, with the first byte as the low byte, so
            ' stringFromConfig reads them back in the same order.
            Config.ConfigList(Start + k).IndataValue = BitConverter.ToUInt16(listCharByte.ToArray, k * 2)
        Next
    End Sub
    ''' <summary>
    ''' PLC计算文字显示
    ''' </summary>
    Public Function stringFromConfig_PLC(ByVal Start As Short, ByVal Pdata() As Byte, Optional ByVal Length As Short = 20) As String
        ' Uses the same decoding as stringFromConfig, but reads Length raw bytes from Pdata
        ' starting at Start.
        Dim str As String = ""
        For i As Integer = 0 To Length - 1
            Dim _value As Byte = Pdata(Start + i)
            If _value = 0 Then
                If i = Length - 1 OrElse Pdata(Start + i + 1) = 0 Then
                    Exit For
                End If
            End If
            If _value < 128 Then
                str &= Chr(_value)
                Continue For
            End If
            If i = Length - 1 Then
                Exit For
            End If
            str &= Chr(_value * 256 + Pdata(Start + i + 1))
            i += 1
        Next
        str = str.Trim
        Return str
    End Function
    ''' <summary>
    ''' 将文字转成Ascii字节存反
    ''' </summary>
    Public Sub string2Config_PLC(ByVal str As String, ByVal Start As Short, ByVal Pdata() As Byte, Optional ByVal Length As Short = 20)
        ' Encodes str in the same way as string2Config, into a byte list zero-padded to Length ×
        ' 2. Pdata is written in place, so the caller's array receives the bytes.
        If str Is Nothing Then
            Exit Sub
        End If
        str = str.Trim
        Dim i As UShort
        Dim char_ As Integer
        Dim listCharByte As New List(Of Byte)
        For i = 1 To str.Length
            Dim stemp As String = Mid(str, i, 1)
            char_ = Asc(stemp)
            If char_ < 0 Or char_ >= 128 Then
                If listCharByte.Count >= Length * 2 - 3 Then
                    Exit For
                End If
                listCharByte.Add(char_ >> 8 And 255)
                listCharByte.Add(char_ And 255)
            Else
                If listCharByte.Count >= Length * 2 - 2 Then
                    Exit For
                End If
                listCharByte.Add(char_)
            End If
        Next
        For i = listCharByte.Count + 1 To Length * 2
            listCharByte.Add(0)
        Next
        ' Only the first Length bytes of the encoded list are copied into Pdata from Start.
        For k As Integer = 0 To Length - 1
            Pdata(Start + k) = listCharByte(k)
        Next
    End Sub
End Module
