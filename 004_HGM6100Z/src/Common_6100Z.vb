' Carries Modbus-style register reads and writes to the controller over serial, USB HID, a TCP
' client or a cloud TCP link. It builds event-log reading, event clearing, password checking and
' picture upload on top of these transfers. ReadWriteData and ReadWritePic split a request into
' packets and wait on the shared Tmr_Rxd timeout flag while pumping DoEvents. They check the CRC
' except on the plain TCP link, and they retry up to three times. Decoded registers land in the
' shared InData array (RealTimeByteData for function 1), which callers such as ReadEventlog read
' straight after a successful call, so each transfer overwrites what the previous one left. The
' other helpers pick language-specific texts and convert between strings, numbers and register
' values.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module Common_6100Z
    ''' <summary>
    ''' Raised from the Finally of both event-log readers, so listeners hear it after success,
    ''' failure or an exception alike.
    ''' </summary>
    Public Event ReadOverEvent() '读事件记录结束事件
    ''' <summary>
    ''' Raised by ClearEvent only when both of its register writes succeeded.
    ''' </summary>
    Public Event Clear_Event() '清除事件记录完成事件
    ''' <summary>
    ''' Sends one request per packet and reassembles the reply registers into InData from index 0.
    ''' Function 3 or 4 reads longer than PakNum are split; for example, 200 registers on serial go
    ''' out as 93, 93 and 14 registers at offsets 0, 93 and 186. For functions 5 and 6, DataLeng is
    ''' the value written, not a count. A nonzero ByteNum is the expected reply length and bypasses
    ''' the per-function calculation. Returns True only if every packet was received and accepted.
    ''' </summary>
    Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim l As UInt16
        Dim OutData(7) As Byte
        Dim TcpData(8) As Byte
        Dim Finish As Boolean
        Dim Loop_Time As Int16
        Dim RegBytenum As UInt16
        Dim shift As Byte
        Dim RxdPakNum As UInt16 '接收包数
        Dim RegAddr As UInt16
        Dim PakNum As UInt16
        Finish = False '接收数据完成标志位
        ' Three attempts in all, counted across every packet of the call rather than per packet.
        Loop_Time = 3
        shift = 3
        RegAddr = 0
        On Error GoTo L1
        Com_Hold = True
        Do
            If USB_Com Then
                PakNum = 93
                ' On USB the address byte is replaced by a rolling code 1..255, so the caller's
                ' Addr is not sent.
                If YzCode = 255 Then YzCode = 0
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                If ComStyle = 4 Then
                    ' The cloud sequence code runs 1..250; it goes in front of each frame and must
                    ' come back as the reply's first byte.
                    If TCPYzCode = 250 Then TCPYzCode = 0
                    TCPYzCode += 1
                    ' Registers per packet are 120 on the cloud link and 93 otherwise. Only
                    ' function 3 and 4 reads are cut to this size.
                    PakNum = 120
                Else
                    PakNum = 93 '每包数据个数,USB接口发送寄存器个数事先设定最大93个，接收时采用寄存器数。
                End If
            End If
            ' Only function 3 and 4 reads are cut into packets; other functions send DataLeng
            ' unchanged in one frame.
            If DataLeng > PakNum And (FunNum = &H3 Or FunNum = 4) Then
                RxdPakNum = PakNum
            Else
                RxdPakNum = DataLeng
            End If
            If ByteNum = 0 Then
                If FunNum = &H1 Then ' 读开关状态寄存器
                    If RxdPakNum <= 8 Then
                        ByteNum = 6
                    ElseIf RxdPakNum > 8 And RxdPakNum <= 16 Then
                        ByteNum = 7
                    Else
                        ' Coil replies carry one bit per coil, so bytes = ceil(coils/8) plus 5
                        ' bytes of address, function, byte count and CRC; for example, 20 coils
                        ' give 2+1+5 = 8 bytes, of which RegBytenum 3 are data.
                        ByteNum = RxdPakNum \ 8 + IIf((RxdPakNum Mod 8) <> 0, 1, 0) + 5
                    End If
                    RegBytenum = ByteNum - 5
                    shift = 3
                ElseIf FunNum = &H3 Or FunNum = 4 Then
                    ' Two bytes per register plus 5 frame bytes; 93 registers give a 191-byte
                    ' reply with 186 data bytes after the 3-byte header skipped by shift.
                    ByteNum = RxdPakNum * 2 + 5
                    RegBytenum = ByteNum - 5
                    shift = 3 '数据变换起始位共5个字
                ElseIf FunNum = &H5 Then
                    ' Write replies echo the 8-byte request; RegBytenum 2 with shift 4 picks the
                    ' echoed value in bytes 4 and 5.
                    ByteNum = 8
                    RegBytenum = ByteNum - 6
                    shift = 4
                ElseIf FunNum = &H6 Then
                    ByteNum = 8
                    RegBytenum = ByteNum - 6
                    shift = 4
                End If
            ElseIf FunNum = &HC Then
                ' With a caller-given length, function &HC replies are taken to have a 2-byte
                ' header and 4 bytes of overhead; any other function is taken to have the 3-byte
                ' header.
                RegBytenum = ByteNum - 4
                shift = 2
            Else
                RegBytenum = ByteNum - 5
                shift = 3
            End If
            Do
                Finish = False
                ' Aborts at once when the shared port error flag is up, or when an existing TCP
                ' client has lost its connection.
                If Com_Err Then GoTo L1
                If ComStyle = 3 Then
                    If TCPClient IsNot Nothing Then
                        If Not TCPClient.Connected Then
                            GoTo L1
                        End If
                    End If
                Else
                    If ComStyle = 4 Then
                        If TCPCloudClient IsNot Nothing Then
                            If Not TCPCloudClient.Connected Then
                                GoTo L1
                            End If
                        End If
                    End If
                End If
                ' The plain TCP client builds its own request in WriteAsyncData, so the frame is
                ' only assembled for the other links.
                If ComStyle <> 3 Then '不是Tcp
                    ReDim OutData(7) '输出数组包括Addr,FunNum,StartAddr,DataLeng,LRC,转换为Byte
                    OutData(0) = Addr '设备地址
                    OutData(1) = FunNum '功能号
                    OutData(2) = StartAddr + RegAddr >> 8
                    OutData(3) = (StartAddr + RegAddr) And &HFF
                    OutData(4) = RxdPakNum >> 8
                    OutData(5) = RxdPakNum And &HFF
                    ' The CRC accumulators start at 255/255 and Calc_CRC folds in each byte; the
                    ' low byte is sent before the high byte.
                    CRCH = 255
                    CRCL = 255
                    Calc_CRC(OutData(0))
                    Calc_CRC(OutData(1))
                    Calc_CRC(OutData(2))
                    Calc_CRC(OutData(3))
                    Calc_CRC(OutData(4))
                    Calc_CRC(OutData(5))
                    OutData(6) = CRCL
                    OutData(7) = CRCH
                End If
                If ComStyle = 2 Then
                    ' The USB path accepts a packet size of at most 93; anything larger ends the
                    ' call as failed.
                    If PakNum > 93 Then GoTo L1
                    ' A rejected report write is tried once more after 5 ms before giving up.
                    If (USB_HID_6100Z.WriteReport(OutData) = 0) Then
                        Threading.Thread.Sleep(5)
                        If (USB_HID_6100Z.WriteReport(OutData) = 0) Then
                            GoTo L1
                        End If
                    End If
                ElseIf ComStyle = 1 Then
                    ' Both buffers are emptied first, so a late reply to an earlier request cannot
                    ' be read as this one's.
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(OutData, 0, 8)
                ElseIf ComStyle = 4 Then
                    ' Cloud frames are the 8-byte request with the sequence code in front, 9 bytes
                    ' in all.
                    TcpData(0) = TCPYzCode
                    OutData.CopyTo(TcpData, 1)
                End If
                ' With no known reply length, the request is sent and the call returns False
                ' without waiting.
                If ByteNum = 0 Then Return (Finish)
                ' The reply buffer is sized exactly to ByteNum; the TCP and cloud paths fill it
                ' from their client's data.
                ReDim OutData(ByteNum - 1)
                Tmr_Rxd_Flag = False
                If ComStyle = 4 Or ComStyle = 3 Then
                    ' Network links get a 5 s timeout and serial and USB get 2 s; Tmr_Rxd_Tick
                    ' sets Tmr_Rxd_Flag when it expires.
                    Tmr_Rxd.Interval = 5000
                Else
                    Tmr_Rxd.Interval = 2000
                End If
                Tmr_Rxd.Enabled = True '通讯超时，定时器启动
                Select Case ComStyle
                    Case 2
                        Do
                            If Tmr_Rxd_Flag Then Exit Do
                            ' ReadReport fills OutData and returns True once a report has arrived.
                            If (USB_HID_6100Z.ReadReport(OutData)) Then Exit Do
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                    Case 1
                        Do
                            If Tmr_Rxd_Flag Then Exit Do
                            ' Leaves the loop only when exactly ByteNum bytes are buffered or on
                            ' timeout; on timeout nothing is read and the buffer keeps its zeros.
                            If (COM.BytesToRead = (ByteNum)) Then Exit Do
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                        If COM.BytesToRead = (ByteNum) Then
                            COM.Read(OutData, 0, ByteNum)
                        End If
                    Case 3
                        If Not (TCPClient Is Nothing) Then
                            ' The TCP client gets the start address, count and function and hands
                            ' back the data bytes, which are used without header or CRC checks.
                            TCPClient.WriteAsyncData(StartAddr + RegAddr, RxdPakNum, FunNum, Nothing)
                            Do
                                If Tmr_Rxd_Flag Then Exit Do
                                If Not (TCPClient Is Nothing) Then
                                    If TCPClient.ReadSuccess Then
                                        OutData = TCPClient.ReadData
                                        Exit Do
                                    End If
                                End If
                                System.Windows.Forms.Application.DoEvents()
                            Loop
                            ' A timeout here uses up an attempt and restarts the inner loop, which
                            ' sends the request again.
                            If Tmr_Rxd_Flag Then '超时
                                Loop_Time -= 1
                                If Loop_Time <= 0 Then
                                    GoTo L1
                                Else
                                    Continue Do
                                End If
                            Else
                                Tmr_Rxd.Enabled = False
                            End If
                        Else
                            GoTo L1
                        End If
                    Case 4
                        If Not (TCPCloudClient Is Nothing) Then
                            TCPCloudClient.WriteAsyncData(TcpData)
                            Do
                                If Tmr_Rxd_Flag Then Exit Do
                                If Not (TCPCloudClient Is Nothing) Then
                                    ' A reply counts only when its first byte matches the sequence
                                    ' code sent; the bytes behind it are copied into OutData.
                                    If TCPCloudClient.ReadSuccess And TCPCloudClient.ReadData(0) = TcpData(0) Then
                                        Array.Copy(TCPCloudClient.ReadData, 1, OutData, 0, OutData.Length)
                                        Exit Do
                                    End If
                                End If
                                System.Windows.Forms.Application.DoEvents()
                            Loop
                            ' A timeout, a sequence mismatch or a first byte of 255 each cost an
                            ' attempt and resend the request.
                            If (Tmr_Rxd_Flag Or Not TCPCloudClient.ReadData(0) = TcpData(0)) Or TCPCloudClient.ReadData(0) = 255 Then '超时
                                Loop_Time -= 1
                                If Loop_Time <= 0 Then
                                    GoTo L1
                                Else
                                    Continue Do
                                End If
                            Else
                                Tmr_Rxd.Enabled = False
                            End If
                        Else
                            GoTo L1
                        End If
                    Case Else
                End Select
                If ComStyle <> 3 Then
                    CRCH = 255
                    CRCL = 255
                    ' The CRC runs over all bytes but the last two, which must then equal CRCL and
                    ' CRCH.
                    For l = 0 To ByteNum - 3
                        Calc_CRC(OutData(l))
                        System.Windows.Forms.Application.DoEvents()
                    Next
                End If
                ' InData grows to hold this packet at offset RegAddr while keeping earlier
                ' packets; after packets of 93, 93 and 14 registers it ends at index 199.
                ReDim Preserve InData(RegBytenum / 2 - 1 + RegAddr)
                If ComStyle = 3 Then
                    If FunNum = &H1 Then
                        For l = 0 To RegBytenum - 1
                            ' Coil bytes go to RealTimeByteData from index 0, not into InData.
                            RealTimeByteData(l) = OutData(l)
                        Next
                    Else
                        For l = 0 To RegBytenum - 1 Step 2
                            ' Each register is big-endian, high byte first; for example, bytes
                            ' &H01 and &H2C give 300.
                            InData(l / 2 + RegAddr) = OutData(l)
                            InData(l / 2 + RegAddr) = (InData(l / 2 + RegAddr) << 8) + OutData(l + 1)
                        Next
                    End If
                    Finish = True
                Else
                    ' Only a reply with a matching CRC is decoded; otherwise Finish stays False
                    ' and the attempt counter drops.
                    If OutData(ByteNum - 2) = CRCL And OutData(ByteNum - 1) = CRCH Then
                        If FunNum = &H1 Then
                            For l = 0 To RegBytenum - 1
                                RealTimeByteData(l) = OutData(l + shift)
                            Next
                        Else
                            For l = 0 To RegBytenum - 1 Step 2
                                InData(l / 2 + RegAddr) = OutData(l + shift)
                                InData(l / 2 + RegAddr) = (InData(l / 2 + RegAddr) << 8) + OutData(l + shift + 1)
                            Next
                        End If
                        Finish = True
                    End If
                End If
                If Finish Then Exit Do
                Loop_Time -= 1
                If Loop_Time <= 0 Then GoTo L1
            Loop
            ' When more registers remain, RegAddr and DataLeng move on by PakNum, and ByteNum is
            ' cleared so the next packet's reply length is recomputed.
            If DataLeng > PakNum And (FunNum <> 1 And FunNum <> 5 And FunNum <> 6) Then
                RegAddr += PakNum
                DataLeng -= PakNum
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
' Common exit for success, exhausted retries and any runtime error caught by On Error; ComData_Err
' mirrors the result and Com_Hold is released.
L1:
        If Not Finish Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return (Finish)
    End Function


    '写图片接口
    Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        ' Sends picture commands over USB HID in packets of 52, using the same timeout-and-retry
        ' scheme as ReadWriteData. Function 9 sends an 8-byte frame whose count field carries
        ' DataLeng. Function &HA sends data bytes taken from ByteNum, a hex string with two
        ' characters per byte. The reply is expected to be as long as the request, and only its
        ' CRC is checked.
        Dim OutData(0) As Byte
        Dim Finish As Boolean
        Dim Loop_Time, shift As Byte
        Dim i, j, RxdPakNum As UInt16 '接收包数
        Dim RegAddr As UInt16
        Dim RegNum As UInt16
        Dim Leng As Integer
        Dim PakNum As UInt16
        Finish = False '接收数据完成标志位
        Loop_Time = 3
        shift = 3
        RegAddr = 0
        RegNum = 0
        Leng = DataLeng
        On Error GoTo L1
        Com_Hold = True
        Do
            ' During a picture write the bar steps by 4 per packet and wraps to 2 once it reaches
            ' 97.
            If ComCmd.WritePicture Then
                If ProgressBar.Value < 97 Then
                    ProgressBar.Value += 4
                Else
                    ProgressBar.Value = 2
                End If
            End If
            ' The address byte always carries the rolling 1..255 code, whatever Addr was passed.
            If YzCode = 255 Then YzCode = 0
            YzCode = YzCode + 1
            Addr = YzCode
            PakNum = 52 '每包数据个数
            If DataLeng > PakNum Then
                RxdPakNum = PakNum
            Else
                RxdPakNum = DataLeng
            End If
            Do
                Finish = False
                If Com_Err Then GoTo L1
                If FunNum = &H9 Then
                    ReDim OutData(7) '输出数组包括Addr,FunNum,StartAddr,DataLeng,LRC,转换为Byte
                    OutData(0) = Addr '设备地址
                    OutData(1) = FunNum '功能号
                    OutData(2) = CByte((StartAddr + RegAddr) >> 8)
                    OutData(3) = CByte((StartAddr + RegAddr) And &HFF)
                    OutData(4) = RxdPakNum >> 8
                    OutData(5) = RxdPakNum And &HFF
                    CRCH = 255
                    CRCL = 255
                    For i = 0 To 5
                        Calc_CRC(OutData(i))
                    Next
                    OutData(6) = CRCL
                    OutData(7) = CRCH
                ElseIf FunNum = &HA Then
                    ' The data frame is address, function, 2-byte offset, 1-byte count, the data
                    ' bytes, then CRC; for 52 bytes that is 59 bytes, with the CRC at indices 57
                    ' and 58.
                    ReDim OutData(6 + RxdPakNum)
                    OutData(0) = Addr '设备地址
                    OutData(1) = FunNum '功能号
                    ' The offset is RegAddr, the byte position within the picture; StartAddr is
                    ' not used for &HA.
                    OutData(2) = RegAddr >> 8
                    OutData(3) = RegAddr And &HFF
                    OutData(4) = CByte(RxdPakNum)
                    If RxdPakNum = 0 Then
                        OutData(5) = CByte("&h" & ByteNum.Substring(2 * RegAddr, 2))
                    ElseIf RxdPakNum >= 1 Then
                        For i = 0 To RxdPakNum - 1
                            ' Reads two hex characters per byte, starting at RegAddr*2; for
                            ' example, the second packet (RegAddr 52) reads from character 104 on.
                            OutData(5 + i) = CByte("&h" & ByteNum.Substring(i * 2 + RegAddr * 2, 2))
                        Next
                    End If
                    CRCH = 255
                    CRCL = 255
                    For i = 0 To 6 + RxdPakNum - 2
                        Calc_CRC(OutData(i))
                    Next
                    OutData(5 + RxdPakNum) = CRCL
                    OutData(6 + RxdPakNum) = CRCH
                End If
                ' Sending goes only through USB HID.
                If USB_Com Then
                    If (USB_HID_6100Z.WriteReport(OutData) = 0) Then
                        GoTo L1
                    End If
                End If
                '接收数据
                If FunNum = &H9 Then
                    ' The reply buffer is sized like the request, so the device is expected to
                    ' echo a frame of the same length.
                    ReDim OutData(7)
                ElseIf FunNum = &HA Then
                    ReDim OutData(6 + RxdPakNum)
                End If
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000
                Tmr_Rxd.Enabled = True '通讯超时，定时器启动
                Do
                    If Tmr_Rxd_Flag Then Exit Do
                    If (USB_HID_6100Z.ReadReport(OutData)) Then Exit Do
                    If Tmr_Rxd_Flag Then Exit Do
                    System.Windows.Forms.Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
                CRCH = 255
                CRCL = 255
                For i = 0 To OutData.Length - 3
                    Calc_CRC(OutData(i))
                    System.Windows.Forms.Application.DoEvents()
                Next
                ' Any CRC-valid reply is accepted; its content is not compared with the request.
                If OutData(OutData.Length - 2) = CRCL And OutData(OutData.Length - 1) = CRCH Then Finish = True
                If Finish Then Exit Do
                Loop_Time -= 1
                If Loop_Time <= 0 Then GoTo L1
            Loop
            ' Advances by 52 bytes until the remainder fits in one packet; for example, 1024 bytes
            ' take 19 full packets and one of 36.
            If DataLeng > PakNum Then
                RegAddr += PakNum
                DataLeng -= PakNum
            Else
                Exit Do
            End If
        Loop
L1:
        If Not Finish Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        Return (Finish)
    End Function

    ''' <summary>
    ''' Shared receive timeout; the transfer loops set its interval, enable it and poll
    ''' Tmr_Rxd_Flag.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    ''' <summary>
    ''' Fires once per enable: it sets the flag the polling loops check and then stops itself.
    ''' </summary>
    Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    '信息
    Public Function Info(ByVal inftxt As ParaSet_6100Z.info_Text) As String '信息
        ' Language 0 picks the _C table, 2 the _TW table and any other value the _E table;
        ' AddComboItem uses the same rule.
        If Language = 0 Then
            Return (ParaSet_6100Z.info_Text_C(inftxt))
        ElseIf Language = 2 Then
            Return (ParaSet_6100Z.info_Text_TW(inftxt))
        Else
            Return (ParaSet_6100Z.info_Text_E(inftxt))
        End If
    End Function
    '增加下拉选项
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Clears first, so existing items are replaced rather than appended to.
        Combo.Items.Clear()
        If Language = 0 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = 2 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
    '时间显示， 值以1S为单位, Multiple:乘多少倍  
    Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim sectime As Decimal '时间，单位S
        ' Sec is scaled by multiple before formatting, so a count of tenths with multiple 0.1
        ' turns 25 into "2.5s".
        sectime = multiple * CDec(Sec)
        If sectime < 60 Then
            Return (sectime & "s")
        ElseIf sectime < 3600 Then
            If sectime Mod 60 = 0 Then
                Return (Int(sectime) \ 60 & "min ")
            Else
                Return (Int(sectime) \ 60 & "min " & sectime Mod 60 & "s")
            End If
        ElseIf sectime < 86400 Then
            ' Below a day, zero parts are dropped: 3605 gives "1h 5s", 3725 gives "1h 2min 5s" and
            ' 7200 gives "2h ".
            If Int(sectime Mod 3600) \ 60 = 0 Then
                If ((sectime Mod 3600) Mod 60) = 0 Then
                    Return (Int(sectime) \ 3600 & "h ")
                Else
                    Return (Int(sectime) \ 3600 & "h " & ((sectime Mod 3600) Mod 60) & "s")
                End If
            Else
                If ((sectime Mod 3600) Mod 60) = 0 Then
                    Return (Int(sectime) \ 3600 & "h " & Int(sectime Mod 3600) \ 60 & "min ")
                Else
                    Return (Int(sectime) \ 3600 & "h " & Int(sectime Mod 3600) \ 60 & "min " & ((sectime Mod 3600) Mod 60) & "s")
                End If
            End If
        Else
            ' From one day up, every unit is shown, zeros included: 90061 gives "1d 1h 1min 1s".
            Return (Int(sectime) \ 86400 & "d " & Int(sectime Mod 86400) \ 3600 & "h " & Int(sectime Mod 86400 Mod 3600) \ 60 & "min " & sectime Mod 86400 Mod 3600 Mod 60 & "s")
        End If
    End Function
    ''' <summary>
    ''' Maps a code to its counterpart for the selected state. When selected, 0, 3 and 6 become 2, 5
    ''' and 4; when not selected, 1 and 2 become 0, 4 becomes 6 and 5 becomes 3. Any other code
    ''' passes through, and the return type is Object.
    ''' </summary>
    Public Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean)
        If selected Then
            Select Case num
                Case 0 '停机完成
                    Return (2)
                Case 3 '停机图标
                    Return (5)
                Case 6 '停机警告
                    Return (4)
                Case Else
                    Return (num)
            End Select
        Else
            Select Case num
                Case 1 '停机完成
                    Return (0)
                Case 2 '停机图标
                    Return (0)
                Case 4 '停机警告
                    Return (6)
                Case 5 '停机警告
                    Return (3)
                Case Else
                    Return (num)
            End Select
        End If
    End Function
    ''' <summary>
    ''' Reads the record count and pointer from &amp;H2710 and &amp;H2711, then all records at 4
    ''' registers each from &amp;H2712 in one ReadWriteData call, which splits it into packets; 99
    ''' records are 396 registers, sent on serial as four packets of 93 and one of 24.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Dim EventStr As String
        Dim type As Byte
        Dim i, j As Int16
        Try
            ProgressBar.Value = 40
            If (ReadWriteData(ModAddr, &H3, &H2710, 2)) = False Then Return (False)
            ProgressBar.Value = 60
            ' InData must be read straight after the call, before any other transfer overwrites
            ' it.
            Dim num As Int16 = InData(0)
            Dim lastpoint As Int16 = InData(1) '最后一条的指针
            ' An empty log yields an empty array and counts as success.
            If num = 0 Then
                EventRecord = New _EventRecord() {}
                Return (True)
            End If
            ReDim EventRecord(num - 1)
            '********************************************************
            If ((ReadWriteData(ModAddr, &H3, &H2712, num * 4))) = False Then Return (False)
            ProgressBar.Value = 85
            Dim No As Int16 = 0
            Dim k As Int16
            For k = 0 To num * 4 - 1 Step 4
                ' In each record, the high byte of the first register is the type and the low byte
                ' is the text index (type 1 indexes from 1); the next three registers hold year,
                ' month, day, hour, minute and second, one per byte.
                type = (InData(k) And &HFF00) >> 8
                If type = 0 Then
                    EventRecord(No).EventType = Info(ParaSet_6100Z.info_Text.开停机事件)
                    EventStr = GetLanString(InData(k) Mod 256, ParaSet_6100Z.StartEvent_C, ParaSet_6100Z.StartEvent_TW, ParaSet_6100Z.StartEvent_E)
                ElseIf type = 1 Then
                    EventRecord(No).EventType = Info(ParaSet_6100Z.info_Text.停机报警事件)
                    EventStr = GetLanString(InData(k) Mod 256 - 1, ParaSet_6100Z.EventShutDown_6100CAN_C, ParaSet_6100Z.EventShutDown_6100CAN_TW, ParaSet_6100Z.EventShutDown_6100CAN_E)
                Else
                    EventRecord(No).EventType = " "
                    EventStr = " "
                End If
                ' An empty text stops decoding, and later slots keep their default values.
                If Len(EventStr) = 0 Then Exit For
                EventRecord(No).EventItem = EventStr
                ' The year is two digits prefixed with 20; Right(...,2) keeps the last two digits
                ' of each field.
                EventRecord(No).EventDate = "20" & Right(Format((InData(k + 1) And &HFF00) >> 8, "00"), 2) & "-" & Right(Format(InData(k + 1) Mod 256, "00"), 2) & "-" & Right(Format((InData(k + 2) And &HFF00) >> 8, "00"), 2)
                EventRecord(No).EventTime = Format((InData(k + 2) Mod 256), "00") & ":" & Format((InData(k + 3) And &HFF00) >> 8, "00") & ":" & Format(InData(k + 3) Mod 256, "00")
                No += 1
            Next
            ProgressBar.Value = 95
            ' Below 99 records the whole array is reversed. At 99 or more with a nonzero pointer,
            ' the runs [0, lastpoint) and [lastpoint, num) are reversed separately; for example,
            ' lastpoint 10 reverses entries 0-9 and 10-98 in place.
            If num < 99 Then
                Array.Reverse(EventRecord)
            Else
                If lastpoint = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, lastpoint)
                    Array.Reverse(EventRecord, lastpoint, num - lastpoint)
                End If
            End If
            Return (True)
        Catch ex As Exception
            Return (False)
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function
    ''' <summary>
    ''' Outcome of ReadModulePassword: 0 when the read failed, 1 when access is granted, 2 when the
    ''' password dialog was not confirmed.
    ''' </summary>
    Public Enum ReadPWResult As Integer
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum
    ''' <summary>
    ''' Uses the same count, pointer and ordering logic as ReadEventlog, but fetches each record
    ''' separately as 21 registers at &amp;H2712 + 21*i, so InData holds one record at a time from
    ''' index 0. Type 1 records also get the stored measurements from registers 4 to 20.
    ''' </summary>
    Public Function ReadMoreEventlog() As Boolean
        Dim EventStr As String
        Dim type As Byte
        Dim i, j, No As Int16
        Try
            ProgressBar.Value = 40
            If (ReadWriteData(ModAddr, &H3, &H2710, 2)) = False Then Return (False)
            ProgressBar.Value = 60
            Dim num As Int16 = InData(0)
            Dim lastpoint As Int16 = InData(1) '最后一条的指针
            If num = 0 Then
                EventRecord = New _EventRecord() {}
                Return (True)
            Else
                ReDim EventRecord(num - 1)
            End If
            '********************************************************
            ProgressBar.Value = 85
            No = 0
            For i = 0 To num - 1
                If Not ReadWriteData(ModAddr, &H3, &H2712 + 21 * i, 21) Then Return (False)
                type = CByte((InData(0) And &HFF00) >> 8)
                If type = 0 Then
                    EventRecord(No).EventType = Info(ParaSet_6100Z.info_Text.开停机事件)
                    EventStr = GetLanString(InData(0) Mod 256, ParaSet_6100Z.StartEvent_C, ParaSet_6100Z.StartEvent_TW, ParaSet_6100Z.StartEvent_E)
                ElseIf type = 1 Then
                    EventRecord(No).EventType = Info(ParaSet_6100Z.info_Text.停机报警事件)
                    EventStr = GetLanString(InData(0) Mod 256 - 1, ParaSet_6100Z.EventShutDown_6100CAN_C, ParaSet_6100Z.EventShutDown_6100CAN_TW, ParaSet_6100Z.EventShutDown_6100CAN_E)
                    EventRecord(No).市电UAB = InData(4)
                    EventRecord(No).市电UBC = InData(5)
                    EventRecord(No).市电UCA = InData(6)
                    ' Frequencies are stored in tenths: 501 becomes "50.1".
                    EventRecord(No).市电频率 = Format(InData(7) / 10.0, "0.0")
                    EventRecord(No).发电UAB = InData(8)
                    EventRecord(No).发电UBC = InData(9)
                    EventRecord(No).发电UCA = InData(10)
                    EventRecord(No).发电频率 = Format(InData(11) / 10.0, "0.0")
                    EventRecord(No).A相电流 = InData(12)
                    EventRecord(No).B相电流 = InData(13)
                    EventRecord(No).C相电流 = InData(14)
                    EventRecord(No).水温温度值 = NorleNix.SharedFun.GetMonitorValue(InData(15), -1, False)
                    EventRecord(No).油压值 = NorleNix.SharedFun.GetMonitorValue(InData(16), -1, False)
                    EventRecord(No).液位值 = NorleNix.SharedFun.GetMonitorValue(InData(17), -1, False)
                    EventRecord(No).转速 = NorleNix.SharedFun.GetMonitorValue(InData(18), -1, False)
                    EventRecord(No).电池电压 = NorleNix.SharedFun.GetMonitorValue(InData(19), 1, False)
                    EventRecord(No).有功功率 = NorleNix.SharedFun.Cint16(InData(20))

                Else
                    EventRecord(No).EventType = " "
                    EventStr = " "
                End If
                If Len(EventStr) = 0 Then Exit For
                EventRecord(No).EventItem = EventStr
                EventRecord(No).EventDate = "20" & Right(Format((InData(1) And &HFF00) >> 8, "00"), 2) & "-" & Right(Format(InData(1) Mod 256, "00"), 2) & "-" & Right(Format((InData(2) And &HFF00) >> 8, "00"), 2)
                EventRecord(No).EventTime = Format((InData(2) Mod 256), "00") & ":" & Format((InData(3) And &HFF00) >> 8, "00") & ":" & Format(InData(3) Mod 256, "00")
                No += 1
            Next
            ProgressBar.Value = 95
            If num < 99 Then
                Array.Reverse(EventRecord)
            Else
                If lastpoint = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, lastpoint)
                    Array.Reverse(EventRecord, lastpoint, num - lastpoint)
                End If
            End If
            Return (True)
        Catch ex As Exception
            Return (False)
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function
    '清除事件记录
    Public Function ClearEvent() As Boolean
        ' Writes 0 to both the count at &H2710 and the pointer at &H2711 with function 6, where
        ' DataLeng carries the value; the second write is skipped if the first fails.
        If ReadWriteData(0, &H6, &H2710, 0) = False Then Return (False)
        If ReadWriteData(0, &H6, &H2711, 0) = False Then Return (False)
        RaiseEvent Clear_Event()
        Return (True)
    End Function

    '读取模块密码
    Public Function ReadModulePassword() As ReadPWResult
        ' The module password is register 73 of the configuration block; a match with
        ' ContrPassword grants access without a prompt.
        If Not ReadWriteData(ModAddr, &H3, Mod_Enum_6100Z.Addr_Config_1000 + 73, 1) Then Return (ReadPWResult.通讯失败)
        ModPassword = InData(0)
        If (ModPassword <> ContrPassword) Then
            Dim pwForm As New InPW
            ' On a mismatch the InPW dialog decides: OK counts as correct and anything else as
            ' wrong.
            If (pwForm.ShowDialog() = DialogResult.OK) Then
                Return ReadPWResult.密码正确
            Else
                Return ReadPWResult.密码错误
            End If
        End If
        Return ReadPWResult.密码正确
    End Function
    '写图片
    Public Function WritePicture() As Boolean
        ' Runs function 9 with values 0 and 1, then the picture data by function &HA, then
        ' function 9 with value 2; any failed step returns False and skips the rest.
        Dim i, j As Integer
        '擦除标准液晶屏的原始图片
        ProgressBar.Value = 0
        If Not ReadWritePic(0, 9, 0, 0) Then Return (False)
        If Not ReadWritePic(0, 9, 0, 1) Then Return (False)
        Dim st As String = ""
        ' PicData is flattened row by row into a hex string, each byte as two upper-case digits
        ' (10 becomes "0A"), so half its length is the byte count sent.
        For i = 0 To PicData.GetLength(0) - 1
            For j = 0 To PicData.GetLength(1) - 1
                st = st & Right("0" & Hex(PicData(i, j)), 2)
            Next
        Next
        If Not ReadWritePic(0, &HA, 0, Len(st) / 2, st) Then Return (False)
        ProgressBar.Value = 90
        If Not ReadWritePic(0, 9, 0, 2) Then Return (False)
        ProgressBar.Value = 100
        Return (True)
    End Function
    '指定地址，指定大小的字符串，转换为Unicode代码
    Public Function UnicodeToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        ' Each Config value is taken as one UTF-16 code unit; zero characters are kept, and only
        ' spaces are trimmed at the ends.
        Dim i As Integer
        Dim ch As Char
        UnicodeToChar = ""
        For i = 0 To Count - 1
            ch = ChrW(ConfigList(StartIndex + i).IndataValue)
            UnicodeToChar &= ch
        Next
        UnicodeToChar = Trim(UnicodeToChar)
    End Function
    '指定地址，指定大小的字符串，转换为Ansi代码
    Public Function AsciiToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        ' Count is in bytes: Count/2 registers are read, low byte before high byte, and any byte
        ' outside 1..126 is skipped; for example, &H4241 gives "AB".
        Dim i As Integer
        Dim ch As Byte
        Dim ch0 As Byte
        AsciiToChar = ""
        For i = 0 To Count / 2 - 1
            ch = ConfigList(StartIndex + i).IndataValue And &HFF
            ch0 = CByte((ConfigList(StartIndex + i).IndataValue And &HFF00) >> 8)
            If ch > 0 And ch < 127 Then
                AsciiToChar &= Chr(ch)
            End If
            If ch0 > 0 And ch0 < 127 Then
                AsciiToChar &= Chr(ch0)
            End If
        Next
        AsciiToChar = Trim(AsciiToChar)
    End Function
    '将字符串写入指定地址，指定大小，Unicode
    Public Sub CharToUnicode(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String)
        ' Writes one character per register, truncated to Count and zero-filled up to Count
        ' registers.
        Dim i As Integer
        Dim ch As Char
        Str = Trim(Str)
        If Str.Length > Count Then Str = Left(Str, Count)
        For i = 0 To Str.Length - 1
            ch = Mid(Str, i + 1, 1)
            ConfigList(StartIndex + i).IndataValue = AscW(ch)
        Next
        If Str.Length < Count Then
            For i = Str.Length To Count - 1
                ConfigList(StartIndex + i).IndataValue = 0
            Next
        End If
    End Sub
    '将字符串写入指定地址，指定大小，Ascii
    Public Sub CharToAscii(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String, Optional ByVal InitValue As UInt16 = 0)
        ' Count is in bytes, packed two per register with the even-index byte low, so "AB" becomes
        ' &H4241; characters outside 0..127 become spaces and unused bytes take InitValue.
        Dim i As Integer
        Dim ch As Char
        Dim Ascii(Count - 1) As Byte
        Str = Trim(Str)
        If Str.Length > Count Then Str = Left(Str, Count)
        For i = 0 To Str.Length - 1
            ch = Mid(Str, i + 1, 1)
            If Asc(ch) < 0 Or Asc(ch) > 127 Then
                ch = " "
            End If
            Ascii(i) = CByte(Asc(ch))
        Next
        If Str.Length < Count Then
            For i = Str.Length To Count - 1
                Ascii(i) = InitValue
            Next
        End If

        For i = 0 To Count / 2 - 1
            ConfigList(StartIndex + i).IndataValue = (CUShort(Ascii((i * 2 + 1))) << 8) + CUShort(Ascii(i * 2))
        Next
    End Sub
    ''' <summary>
    ''' Takes a value in tenths: up to 1000 in magnitude it keeps one decimal (523 gives "52.3"),
    ''' and beyond that the decimal is dropped (12345 gives "1234").
    ''' </summary>
    Public Function AddPoint(ByVal str As Integer) As String
        If Math.Abs(str) > 1000 Then
            Return str \ 10
        Else
            Return Format(str / 10.0, "0.0")
        End If
    End Function
    ''' <summary>
    ''' Takes a value in tenths of k: above 10000 in magnitude it is shown in M (25000 gives
    ''' "2.5M"), above 1000 as whole k (5230 gives "523k"), and otherwise with one decimal (523
    ''' gives "52.3k").
    ''' </summary>
    Public Function AddPoint1(ByVal str As Integer) As String
        If Math.Abs(str) > 10000 Then
            Return Format(str / 10000.0, "0.0") & "M"
        ElseIf str > 1000 Then
            Return Format(str \ 10, "0") & "k"
        Else
            Return Format(str / 10.0, "0.0") & "k"
        End If
    End Function
    ''' <summary>
    ''' Joins two registers high word first; an H16 of &amp;H8000 or more makes the result negative,
    ''' so &amp;HFFFF and &amp;HFFFF give -1.
    ''' </summary>
    Public Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As Int32
        Return (CInt(H16) << 16) + L16
    End Function
End Module
