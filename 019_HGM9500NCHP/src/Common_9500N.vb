' Shared communication and display helpers for the controller configuration forms. ReadWriteData
' is the core: it builds a request frame (address byte, function code, start address, length or
' payload, then a CRC seeded with FF FF and appended low byte first), sends it over USB reports,
' the serial port or the TCP client as ComStyle selects, polls until a reply arrives or Tmr_Rxd
' sets Tmr_Rxd_Flag, and unpacks big-endian 16-bit words into InData. The event-log readers,
' ClearEvent and ReadModulePassword call it and then decode InData, while ReadWritePic and both
' ReadWriteZiKu overloads send chunked picture and font data through USB reports themselves. These
' transfer routines share Tmr_Rxd, Tmr_Rxd_Flag, the CRC registers and the rolling YzCode counter,
' set Com_Hold while busy and set ComData_Err from the outcome, so one transfer has to finish
' before another starts. Language 0, 2 or any other value picks the simplified, traditional or
' English entry from parallel string arrays.
Imports NorleNix
Imports NorleNix.Common
Imports System.Timers
Module Common_9500N


    ''' <summary>
    ''' Raised from the Finally block of ReadEventlog, so listeners hear it on success, on failure
    ''' and on the early empty-log return alike.
    ''' </summary>
    Public Event ReadOverEvent()
    ''' <summary>
    ''' Raised by ClearEvent only after both clearing writes have succeeded.
    ''' </summary>
    Public Event Clear_Event()

    ''' <summary>
    ''' Raised from the Finally block of ReadMoreEventlog_Big whatever the outcome of the read.
    ''' </summary>
    Public Event ReadMoreOverEvent_Big()
    ''' <summary>
    ''' Raised by ClearMoreEvent only after both clearing writes have succeeded.
    ''' </summary>
    Public Event Clear_MoreEvent()
    ''' <summary>
    ''' One timeout timer shared by every transfer: each wait sets Tmr_Rxd_Flag to False, sets
    ''' Interval, enables it, and polls the flag that Tmr_Rxd_Tick raises when the interval elapses.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    ''' <summary>
    ''' Result of ReadModulePassword: 0 when the register read fails, 1 when the stored and entered
    ''' passwords match or the password dialog returns OK, 2 when the dialog is closed any other
    ''' way.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum
    ''' <summary>
    ''' Its values 0 to 3 line up with the positions in the three JoinStr_ arrays that
    ''' GetUserDefineStr indexes.
    ''' </summary>
    Private Enum JoinStr
        开路 = 0
        高 = 1
        低 = 2
        错误 = 3
    End Enum
    ''' <summary>
    ''' Parallel suffix tables in the same order for each language; GetUserDefineStr appends one
    ''' entry to a user-defined name, and the English entries start with a space so the suffix stays
    ''' apart from the name.
    ''' </summary>
    Private JoinStr_C() As String = {"开路", "高", "低", "错误"}
    Private JoinStr_TW() As String = {"開路", "高", "低", "錯誤"}
    Private JoinStr_E() As String = {" Open", " High", " Low", " Wrong"}
    ''' <summary>
    ''' Stored in each ListViewItem.Tag by Add_Item, which fills both index fields with the row
    ''' position and Series_ID with -1.
    ''' </summary>
    Public Structure Item_Info
        Public ListviewItem_ID As Byte
        Public ArrItem_Index As UShort
        Public Series_ID As SByte
    End Structure
#Region "中低档机-读写数据"
    '************************************************
    '名称： Function ReadWriteData(byval Addr as byte,byval FunNum as byte, byval StartAddr as ulong,byval DataLeng as ushort,[optional]  byval ByteDatas() as byte)  as boolean 
    '输入： 输入群号、功能码、起始地址、数据长度
    '返回： 读取成功则返回True并把读到的数据放到InData数组中（ushort类型），失败返回False
    '描述： 读写数据
    '************************************************ 
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UShort, Optional ByVal ByteDatas() As Byte = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        ' Chunks large function 3 reads and function 0x0A writes into MaxLeng-sized pieces, with
        ' BigAddr counting the units already done; each piece is sent and answered in the inner
        ' retry loop, and its reply words land in InData at offset BigAddr so the whole read ends
        ' up contiguous. The result is the last attempt's outcome, except that codes 9 and 0x0A
        ' are marked successful after the chunk loop.
        Dim rxdCount, lenthm As UShort
        Dim BigAddr As UShort = 0
        lenthm = 0

        Dim ComLeng, RxdByte1 As UShort
        Dim MaxLeng As UShort
        Dim Index As Short
        Dim NoCount As Short
        Dim StartEnd As Byte
        Dim TxdData() As Byte
        ' NoCount is not reset between chunks, so three failed attempts in total, over all chunks,
        ' abort the call.
        NoCount = 3 '发完数据后，读取数据的重读次数

        ' Index of the first data byte in a reply: 3 after address, function and byte count for
        ' reads, 4 for the echoed replies of codes 5 and 6.
        StartEnd = 3    '根据功能码计算出每一单位数据所占字节数
        ' Any runtime error, such as a serial timeout or an index past the end of a buffer, jumps
        ' to L1 with the result as it stands, normally False.
        On Error GoTo L1
        ' Marks a transfer in progress; L1 clears it again.
        Com_Hold = True
        If ComStyle = 2 Then 'USB
            ' A 0x0A frame is 9 bytes plus the payload, so 54 bytes per chunk keep it at 63 bytes;
            ' other codes on USB use 93 units per chunk.
            If FunNum = &HA Then
                MaxLeng = 54
            Else
                MaxLeng = 93
            End If

            ' Over USB the frame's address byte is this rolling counter instead of the caller's
            ' Addr; wrapping at 255 to 0 and then incrementing keeps it in 1..255.
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode
        Else
            ' Serial and TCP links take chunks of up to 120 units.
            MaxLeng = 120
        End If
        If startProgressBar <> -1 Then
            ' Number of chunks, used only to scale the progress bar; for example DataLeng 200 with
            ' MaxLeng 93 gives Ceiling(2.15) = 3.
            Index = IIf(DataLeng <= MaxLeng, 1, Math.Ceiling(DataLeng / MaxLeng))
        End If
        Do
            ' Only codes 3 and 0x0A are split; any other code sends its whole DataLeng in one
            ' frame.
            If DataLeng > MaxLeng Then '数据长度大于发送缓冲区的限制时  
                If ((FunNum = &H3) Or (FunNum = &HA)) Then '由于X76处理器仍然采用的是8051处理器，在烧录芯片时，程序固化在储存器
                    '芯片是SST89V516RD2，与传统8051内核处理器的结构不同。只存在内部RAM，没有外部 RAM。
                    '内部总的可用RAM空间只有0X00---0XFF。NM不可超过256
                    ComLeng = MaxLeng '所以每次只能接收小于等于256个字节，即最大128NM
                Else
                    ComLeng = DataLeng
                End If
            Else
                ComLeng = DataLeng
            End If
            ' Retry loop for one chunk: it ends on a good reply, on a code 9 or 0x0A send, or via
            ' L1 once NoCount runs out.
            Do

                ' Reset on every attempt so a success on an earlier chunk does not count for this
                ' one.
                ReadWriteData = False
                If Com_Err = True Then
                    GoTo L1
                End If
                ' A TCP link that has dropped aborts at once instead of waiting out the timeout.
                If (ComStyle = 3 AndAlso TCPClient IsNot Nothing AndAlso Not TCPClient.Connected) Then
                    GoTo L1
                End If

                ' Expected reply length in bytes. Code 1 packs eight bits per byte plus 5 framing
                ' bytes: ComLeng 20 gives 20\8 = 2, plus 1 for the remainder, plus 5 = 8 bytes,
                ' with lenthm 3 data bytes.
                If FunNum = &H1 Then
                    If ComLeng <= 8 Then
                        RxdByte1 = 6
                    Else
                        RxdByte1 = ComLeng \ 8 + IIf(ComLeng Mod 8 <> 0, 1, 0) + 5
                    End If
                    lenthm = RxdByte1 - 5
                    StartEnd = 3
                ElseIf (FunNum = &H3) Or (FunNum = &H4) Then
                    ' Two bytes per register plus address, function, byte count and two CRC bytes:
                    ' 93 registers give 191 bytes, of which lenthm is 186.
                    RxdByte1 = ComLeng * 2 + 5
                    lenthm = RxdByte1 - 5
                    StartEnd = 3
                ElseIf (FunNum = &H5) Or (FunNum = &H6) Then
                    ' Codes 5 and 6 get an 8-byte reply whose two value bytes start at offset 4.
                    RxdByte1 = 8
                    lenthm = RxdByte1 - 6
                    StartEnd = 4
                ElseIf (FunNum = &H9) Then
                    ' lenthm is not set for codes 9 and 0x0A; they leave the retry loop before any
                    ' parsing that would use it.
                    RxdByte1 = 10
                ElseIf (FunNum = &HA) Then
                    '														  推动一下数据帧操作
                    RxdByte1 = 8 + ComLeng * 2
                End If

                ' Code 9 frame is 10 bytes: address, function, 32-bit start address high byte
                ' first, 16-bit length, then the CRC over bytes 0 to 7.
                If (FunNum = &H9) Then
                    ReDim TxdData(9)
                    TxdData(0) = Addr
                    TxdData(1) = FunNum
                    TxdData(2) = StartAddr >> 24 '起始地址高位
                    TxdData(3) = (StartAddr >> 16) And &HFF
                    TxdData(4) = (StartAddr >> 8) And &HFF    '起始地址
                    TxdData(5) = StartAddr And &HFF
                    TxdData(6) = ComLeng >> 8  '数据长度高位
                    TxdData(7) = ComLeng And &HFF '数据长度
                    CRCH = &HFF : CRCL = &HFF
                    For rxdCount = 0 To 7
                        Calc_CRC(TxdData(rxdCount))
                    Next
                    TxdData(8) = CRCL
                    TxdData(9) = CRCH
                ElseIf (FunNum = &HA) Then
                    ' An empty 0x0A chunk returns True straight away, without sending and without
                    ' passing through L1.
                    If ComLeng = 0 Then
                        Return True
                    End If
                    ' 0x0A frame: 7 header bytes with a single-byte count, ComLeng payload bytes
                    ' taken from ByteDatas at offset BigAddr, then two CRC bytes, 9 + ComLeng
                    ' bytes in all. For a second chunk with StartAddr &H1000 and BigAddr 54 the
                    ' address bytes are 00 00 10 36.
                    ReDim TxdData(7 + ComLeng + 1)
                    TxdData(0) = Addr
                    TxdData(1) = FunNum
                    TxdData(2) = (StartAddr + BigAddr) >> 24

                    TxdData(3) = ((StartAddr + BigAddr) >> 16) And &HFF
                    TxdData(4) = ((StartAddr + BigAddr) >> 8) And &HFF    '起始地址
                    TxdData(5) = (StartAddr + BigAddr) And &HFF
                    TxdData(6) = ComLeng '数据长度
                    For rxdCount = 0 To ComLeng - 1
                        TxdData(7 + rxdCount) = ByteDatas(rxdCount + BigAddr) '数据
                    Next
                    CRCH = &HFF : CRCL = &HFF
                    For rxdCount = 0 To (6 + ComLeng)
                        Calc_CRC(TxdData(rxdCount))
                    Next
                    TxdData(7 + ComLeng) = CRCL
                    TxdData(8 + ComLeng) = CRCH
                Else
                    ' Default frame for codes 1, 3, 4, 5 and 6: a 16-bit start address advanced by
                    ' BigAddr, a 16-bit count and the CRC over bytes 0 to 5. For codes 5 and 6 the
                    ' count bytes carry DataLeng as given, so ClearEvent's calls put 0 there.
                    ReDim TxdData(7)
                    TxdData(0) = Addr
                    TxdData(1) = FunNum
                    TxdData(2) = (StartAddr + BigAddr) >> 8 '起始地址高位
                    TxdData(3) = (StartAddr + BigAddr) And &HFF '起始地址
                    TxdData(4) = ComLeng >> 8
                    TxdData(5) = ComLeng And &HFF
                    CRCH = &HFF : CRCL = &HFF
                    Calc_CRC(TxdData(0))
                    Calc_CRC(TxdData(1))
                    Calc_CRC(TxdData(2))
                    Calc_CRC(TxdData(3))
                    Calc_CRC(TxdData(4))
                    Calc_CRC(TxdData(5))
                    TxdData(6) = CRCL
                    TxdData(7) = CRCH
                End If
                ' ComStyle 2 is USB and 1 the serial port; TCP sends nothing here, because the
                ' frame is handed to TCPClient further down.
                Select Case ComStyle
                    Case 2 'USB
                        If MaxLeng > 93 Then GoTo L1
                        ' Up to three WriteReport attempts, pausing 5 ms and then 10 ms between
                        ' them, before giving up through L1.
                        If WriteReport(TxdData) = False Then
                            System.Threading.Thread.Sleep(5)
                            If WriteReport(TxdData) = False Then
                                System.Threading.Thread.Sleep(10)
                                If WriteReport(TxdData) = False Then
                                    GoTo L1
                                End If
                            End If
                        End If
                    Case 1 '串口
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 2000
                        ' Both buffers are emptied before sending so leftover bytes from an
                        ' earlier exchange do not count toward BytesToRead below.
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()
                        COM.Write(TxdData, 0, TxdData.Length)
                End Select
                ' Keeps the request frame: the ReDim below allocates a new array for the reply, so
                ' CopyTX still holds the bytes TCPClient must send.
                Dim CopyTX As Byte() = TxdData
                '准备接收数据
                ReDim TxdData(RxdByte1 - 1)
                ' Arms the shared timeout; Tmr_Rxd_Tick sets the flag after 2 seconds.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2000 '2秒超时
                Tmr_Rxd.Enabled = True
                Select Case ComStyle
                    Case 2 'USB
                        ' USB polling makes up to three ReadReport attempts per pass, 20 ms and 30
                        ' ms apart, and pumps the message loop until a report arrives or the flag
                        ' is raised.
                        Do

                            If Tmr_Rxd_Flag = True Then
                                Exit Do
                            End If
                            If ReadReport(TxdData) = True Then Exit Do
                            System.Threading.Thread.Sleep(20)
                            If ReadReport(TxdData) = True Then Exit Do
                            System.Threading.Thread.Sleep(30)
                            If ReadReport(TxdData) = True Then Exit Do
                            Application.DoEvents()

                        Loop
                        Tmr_Rxd.Enabled = False
                    Case 1 '串口
                        Do
                            If Tmr_Rxd_Flag = True Then Exit Do
                            ' Waits for exactly RxdByte1 waiting bytes; if more arrive, the count
                            ' never matches and only the timeout ends the wait.
                            If COM.BytesToRead = RxdByte1 Then Exit Do
                            Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                        ' A short or long reply leaves nothing copied into the fresh buffer, and
                        ' the CRC comparison below then decides the attempt.
                        If COM.BytesToRead = RxdByte1 Then COM.Read(TxdData, 0, RxdByte1)

                        COM.DiscardInBuffer()
                    Case 3 'TCP
                        If (TCPClient Is Nothing) Then GoTo L1
                        System.Threading.Thread.Sleep(20)
                        ' The 20 ms pause comes first; address, count and code go along with the
                        ' raw frame so TCPClient can send it.
                        TCPClient.WriteAsyncData(StartAddr + BigAddr, ComLeng, FunNum, CopyTX)
                        ' Setting Interval on a timer that is already running restarts its count,
                        ' so TCP waits 5 seconds from here.
                        Tmr_Rxd.Interval = 5000
                        Do
                            If Tmr_Rxd_Flag = True Then Exit Do
                            If (Not (TCPClient Is Nothing)) Then
                                If TCPClient.ReadSuccess Then
                                    ' TCPClient.ReadData replaces the buffer; it is parsed below
                                    ' from index 0 and without a CRC check.
                                    TxdData = TCPClient.ReadData
                                    Exit Do
                                End If
                            End If
                            Application.DoEvents()
                        Loop
                        ' A TCP timeout uses up one attempt and Continue Do repeats the inner
                        ' retry loop, rebuilding and resending the frame.
                        If Tmr_Rxd_Flag = True Then
                            NoCount -= 1
                            If NoCount <= 0 Then GoTo L1
                            Continue Do
                        Else
                            Tmr_Rxd.Enabled = False
                        End If
                End Select
                '忽略30s,9,10功能码（设置部分广告页内容）数据解析
                If FunNum = 9 Or FunNum = 10 Then
                    Exit Do
                End If

                ' Grows InData to hold this chunk's words after those already read while keeping
                ' earlier chunks; the second 93-register chunk with BigAddr 93 gives upper bound
                ' 186/2 - 1 + 93 = 185.
                ReDim Preserve InData(lenthm / 2 - 1 + BigAddr)
                If ComStyle <> 3 Then
                    ' The CRC runs over every reply byte except the last two, which must equal
                    ' CRCL then CRCH.
                    CRCH = &HFF : CRCL = &HFF
                    For rxdCount = 0 To RxdByte1 - 3 'USB通信缓冲区128字节；
                        Calc_CRC(TxdData(rxdCount))
                        Application.DoEvents()
                    Next
                    If (TxdData(RxdByte1 - 2) = CRCL And TxdData(RxdByte1 - 1) = CRCH) Then
                        ' Code 1 replies are copied as raw bytes into RealTimeByteData, starting
                        ' after the 3-byte header.
                        If FunNum = 1 Then
                            For rxdCount = 0 To lenthm - 1
                                RealTimeByteData(rxdCount) = TxdData(rxdCount + StartEnd)
                            Next rxdCount
                        Else
                            ' Each pair of bytes becomes one word, high byte first: &H01 followed
                            ' by &H2C gives 300, stored at rxdCount / 2 + BigAddr.
                            For rxdCount = 0 To lenthm - 1 Step 2 'USB通信缓冲区128字节；
                                InData(rxdCount / 2 + BigAddr) = TxdData(rxdCount + StartEnd)
                                InData(rxdCount / 2 + BigAddr) = (InData(rxdCount / 2 + BigAddr) << 8) + TxdData(rxdCount + StartEnd + 1)
                            Next
                        End If
                        ReadWriteData = True

                    End If
                Else
                    '需要按照顺序排下次解析但是如果要判断if then 会特别慢。
                    For rxdCount = 0 To lenthm - 1 Step 2
                        InData(rxdCount \ 2 + BigAddr) = TxdData(rxdCount)
                        InData(rxdCount \ 2 + BigAddr) = (InData(rxdCount \ 2 + BigAddr) << 8) + TxdData(rxdCount + 1)
                    Next
                    ReadWriteData = True
                End If

                If (ReadWriteData = True) Then Exit Do
                ' A failed CRC costs one attempt; once NoCount reaches zero the call ends through
                ' L1.
                NoCount -= 1
                If NoCount <= 0 Then GoTo L1

            Loop '连续发几次
            ' Progress for the chunk just finished: with start 30, end 100 and three chunks of 93,
            ' the bar reads 30 + Floor(70/3) = 53, then 76, then 100.
            If startProgressBar <> -1 Then
                'EventLog读取进度条
                ProgressBar.Value = startProgressBar + Math.Floor(((BigAddr \ MaxLeng + 1) * (endProgressBar - startProgressBar)) / Index)
            End If
            ' Advances to the next chunk, moving BigAddr on by the units just handled and
            ' shrinking what remains.
            If (DataLeng > MaxLeng) And ((FunNum = &H3) Or (FunNum = &HA)) Then
                BigAddr += MaxLeng
                DataLeng -= MaxLeng
                RxdByte1 = 0
            Else
                Exit Do
            End If

        Loop '一次最大接收256个字节的数据
        ' Codes 9 and 0x0A count as successful once every chunk has been sent.
        If FunNum = &H9 Or FunNum = &HA Then
            ReadWriteData = True
        End If

' Single exit used by success, retries running out and runtime errors; it publishes the result
' through ComData_Err and releases Com_Hold.
L1:
        If ReadWriteData = True Then
            ComData_Err = False
        Else
            ComData_Err = True
        End If
        Com_Hold = False

    End Function
    '************************************************
    '名称： Function ReadWritePic(byval Addr as byte,byval FunNum as byte, byval StartAddr as ulong,byval DataLeng as integer) as boolean 
    '输入： 输入群号、功能码、起始地址、数据长度
    '返回： 写入成功则返回True，失败返回False
    '描述： 读写数据
    '************************************************
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        ' Writes picture data through USB reports in 52-byte chunks: each chunk gets a fresh
        ' YzCode address, a code 9 or 10 frame, up to a 1-second wait for a reply of the same size
        ' as the request, and a CRC check of that reply. NoCount is shared by all chunks, so three
        ' failed checks in total end the call.
        Dim TxdData1(0) As Byte
        Dim rxdcount, Index As UShort
        Dim RxdByte1, LittleLeng, MaxLeng As UShort
        Dim NoCount, StartEnd As Byte
        Dim BigAddr As UShort
        RxdByte1 = 0
        NoCount = 3 '发完数据后，读取数据的重读次数
        StartEnd = 3    '根据功能码计算出每一单位数据所占字节数
        LittleLeng = 0
        BigAddr = 0
        Dim LittleLeng1 As Integer = DataLeng 'littleleng用于进度条长度
        'On Error GoTo L1
        Com_Hold = True
        Do
            ' While a picture is being written the bar moves 4 steps per chunk and wraps: 96
            ' becomes 100, while 97 or more drops back to 2.
            If ComCmd.WritePicture Then '写广告页进度条
                If ProgressBar.Value < 97 Then  '写完数据显示100
                    ProgressBar.Value = ProgressBar.Value + 4   '写数据进度条
                Else
                    ProgressBar.Value = 2
                End If
            End If
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode   '组合消息
            MaxLeng = 52
            ' Chunk size is the smaller of the remaining length and 52.
            If DataLeng > MaxLeng Then
                Index = MaxLeng
            Else
                Index = DataLeng
            End If
            Do
                ReadWritePic = False
                If Com_Err = True Then GoTo L1
                ' Code 9 is an 8-byte command: 16-bit address advanced by BigAddr, 16-bit length,
                ' then the CRC over bytes 0 to 5.
                If FunNum = 9 Then
                    ReDim TxdData1(7)
                    TxdData1(0) = Addr
                    TxdData1(1) = FunNum
                    TxdData1(2) = (StartAddr + BigAddr) >> 8 '起始地址高位
                    TxdData1(3) = (StartAddr + BigAddr) And &HFF '起始地址
                    TxdData1(4) = Index >> 8  '数据长度高位
                    TxdData1(5) = Index And &HFF '数据长度
                    CRCH = &HFF : CRCL = &HFF
                    For rxdcount = 0 To 5
                        Calc_CRC(TxdData1(rxdcount))
                    Next
                    TxdData1(6) = CRCL
                    TxdData1(7) = CRCH
                ElseIf FunNum = 10 Then
                    ' Code 10 frame: address, function, BigAddr as a 16-bit offset (StartAddr is
                    ' not used here), one count byte, Index payload bytes, then two CRC bytes, 7 +
                    ' Index bytes in all.
                    ReDim TxdData1(6 + Index)

                    TxdData1(0) = Addr
                    TxdData1(1) = FunNum
                    TxdData1(2) = BigAddr >> 8 '起始地址
                    TxdData1(3) = BigAddr And &HFF    '起始地址
                    TxdData1(4) = Index
                    If Index = 0 Then
                        ' ByteNum is a hex string with two characters per byte; chunk byte k comes
                        ' from characters (BigAddr + k) * 2, so with BigAddr 52 the first byte is
                        ' read from characters 104 and 105.
                        TxdData1(5) = CByte("&h" & ByteNum.Substring(BigAddr * 2, 2))   '显示广告页表情数据 
                    ElseIf Index >= 1 Then
                        For rxdcount = 0 To Index - 1
                            TxdData1(5 + rxdcount) = CByte("&h" & ByteNum.Substring(rxdcount * 2 + BigAddr * 2, 2))   '显示广告页表情数据 
                        Next
                    End If
                    CRCH = &HFF : CRCL = &HFF
                    ' The CRC covers bytes 0 through 4 + Index, that is the header and payload,
                    ' and is then placed right after them.
                    For rxdcount = 0 To (6 + Index - 2)
                        Calc_CRC(TxdData1(rxdcount))
                    Next
                    TxdData1(5 + Index) = CRCL
                    TxdData1(6 + Index) = CRCH
                End If
                ' When USB_Com is False no frame is sent, but the reply wait below still runs.
                If USB_Com = True Then
                    '3）USB通信时，在给下位机发送命令时，先清空缓冲区，再给下位机发送数
                    ' 使用usb通信其实太快。有些需要发两遍，有些需要发送多次。还有一些是需要延时之后再发送。
                    '发完命令以后，不要急于读取应答，而是在读取应答之前，清空一下缓冲区，然后再去读取应答
                    If WriteReport(TxdData1) = False Then GoTo L1
                End If
                ' The reply buffer is sized to the same length as the request frame for either
                ' code.
                If FunNum = 9 Then
                    ReDim TxdData1(7)
                ElseIf FunNum = 10 Then
                    ReDim TxdData1(6 + Index)
                End If

                ' One-second timeout for each chunk's reply.
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 1000 '1秒超时
                Tmr_Rxd.Enabled = True
                Do While Tmr_Rxd_Flag = False
                    If ReadReport(TxdData1) = True Then Exit Do
                    If Tmr_Rxd_Flag = True Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
                '校验
                CRCH = &HFF : CRCL = &HFF
                For rxdcount = 0 To TxdData1.Length - 3
                    Calc_CRC(TxdData1(rxdcount))
                    Application.DoEvents()
                Next
                If (TxdData1(TxdData1.Length - 2) = CRCL And TxdData1(TxdData1.Length - 1) = CRCH) Then ReadWritePic = True '校验数据是否匹配
                If ReadWritePic = True Then Exit Do
                NoCount -= 1
                If NoCount <= 0 Then GoTo L1
            Loop
            ' Moves to the next 52-byte slice of the hex data until the remaining length fits in
            ' one chunk.
            If (DataLeng > MaxLeng) Then
                BigAddr += MaxLeng
                DataLeng -= MaxLeng '进度条长度计算，减掉已经写完数据的个数
            Else
                Exit Do
            End If
        Loop

' Publishes the result through ComData_Err and releases Com_Hold on both the success and failure
' paths.
L1:
        If ReadWritePic = True Then
            ComData_Err = False  'PanelBoard窗口显示通讯正常字样
            ComData_Err = False
        Else
            ComData_Err = True  'PanelBoard窗口显示通讯失败字样
            ComData_Err = True
        End If
        Com_Hold = False
    End Function


#End Region
    '定时器计时到，设置为True
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        ' Runs on a thread-pool thread when the timer elapses; the polling loops on the UI thread
        ' see the flag on their next pass, and disabling the timer stops it firing again.
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    '界面文字多语言结合
    Function Info(ByVal inftxt As ParaSet_9500N.info_Text) As String
        ' Language 0 takes the simplified-Chinese table, 2 the traditional table and any other
        ' value the English table, all indexed by the same info_Text value.
        If Language = 0 Then
            Return ParaSet_9500N.info_Text_C(inftxt)
        ElseIf Language = 2 Then
            Return ParaSet_9500N.info_Text_TW(inftxt)
        Else

            Return ParaSet_9500N.info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' 下拉列表添加项
    ''' </summary>
    ''' <param name="Combo">下拉列表</param>
    ''' <param name="Str_C">下拉列表项（中文）</param>
    ''' <param name="Str_TW">下拉列表项（繁体）</param>
    ''' <param name="Str_E">下拉列表项（英文）</param>
    ''' <remarks></remarks>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' The list is cleared first, so repeated calls replace the entries rather than append to
        ' them.
        Combo.Items.Clear()
        If Language = 0 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = 2 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
    ''' <summary>
    ''' 下拉列表添加项
    ''' </summary>
    ''' <param name="Combo">下拉列表</param>
    ''' <param name="Str10_C">下拉列表项（中文）9510N</param>
    ''' <param name="Str10_TW">下拉列表项（繁体）9510N</param>
    ''' <param name="Str10_E">下拉列表项（英文）9510N</param>
    ''' <param name="Str20_C">下拉列表项（中文）9520N</param>
    ''' <param name="Str20_TW">下拉列表项（繁体）9520N</param>
    ''' <param name="Str20_E">下拉列表项（英文）9520N</param>
    ''' <remarks></remarks>
    Public Sub AddComboItem1(ByRef Combo As ComboBox, ByVal Str10_C() As String, ByVal Str10_TW() As String, ByVal Str10_E() As String, ByVal Str20_C() As String, ByVal Str20_TW() As String, ByVal Str20_E() As String)
        ' The first three arrays are used only when ContrConfigName equals the one literal model
        ' string; any other configuration name gets the second set, in the same language order.
        Combo.Items.Clear()
        If ContrConfigName = "HGM9510N-CHP" Then
            If Language = 0 Then
                Combo.Items.AddRange(Str10_C)
            ElseIf Language = 2 Then
                Combo.Items.AddRange(Str10_TW)
            Else
                Combo.Items.AddRange(Str10_E)
            End If
        Else
            If Language = 0 Then
                Combo.Items.AddRange(Str20_C)
            ElseIf Language = 2 Then
                Combo.Items.AddRange(Str20_TW)
            Else
                Combo.Items.AddRange(Str20_E)
            End If
        End If
    End Sub
    ''' <summary>
    ''' 从语言数组中获得值
    ''' </summary>
    ''' <param name="Index">编号</param>
    ''' <returns>语言选择对应的值</returns>
    ''' <remarks></remarks>
    Public Function GetLanString(ByVal Index As Integer, ByVal Str10_C() As String, ByVal Str10_TW() As String, ByVal Str10_E() As String, ByVal Str20_C() As String, ByVal Str20_TW() As String, ByVal Str20_E() As String) As String
        ' Same model and language choice as AddComboItem1, returning one element; an Index past
        ' the end of the chosen array throws.
        If ContrConfigName = "HGM9510N-CHP" Then
            If Language = 0 Then
                Return Str10_C(Index)
            ElseIf Language = 2 Then
                Return Str10_TW(Index)
            Else
                Return Str10_E(Index)
            End If
        Else
            If Language = 0 Then
                Return Str20_C(Index)
            ElseIf Language = 2 Then
                Return Str20_TW(Index)
            Else
                Return Str20_E(Index)
            End If
        End If
    End Function
    ''' <summary>
    ''' 显示延时时间
    ''' </summary>
    ''' <param name="Sec">设置的秒数</param>
    ''' <returns>显示时间</returns>
    ''' <remarks>有时候不能简化必须完全显示 时分秒</remarks>
    Public Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        ' Scales Sec by multiple and omits zero parts below an hour: 45 gives "45s", 90 gives
        ' "1min 30s", 3600 gives "1h ", 3605 gives "1h 5s" and 3665 gives "1h 1min 5s". From 86400
        ' on all four parts appear: 90061 gives "1d 1h 1min 1s".
        Dim TestTime As Decimal = multiple * Sec
        If TestTime < 60 Then
            Return TestTime & "s"
        ElseIf TestTime < 3600 Then
            If (TestTime Mod 60) = 0 Then
                ' Int drops the fraction before whole-minute division while Mod keeps it, so 90.5
                ' seconds shows as "1min 30.5s".
                Return (Int(TestTime) \ 60) & "min "
            Else
                Return (Int(TestTime) \ 60) & "min " & (TestTime Mod 60) & "s"
            End If
        ElseIf TestTime < 86400 Then
            If ((Int(TestTime Mod 3600) \ 60) = 0) Then
                If (TestTime Mod 3600 Mod 60 = 0) Then
                    Return (Int(TestTime) \ 3600) & "h "
                Else
                    Return (Int(TestTime) \ 3600) & "h " & (TestTime Mod 3600 Mod 60) & "s"
                End If
            Else
                If (TestTime Mod 3600 Mod 60 = 0) Then
                    Return (Int(TestTime) \ 3600) & "h " & (Int(TestTime Mod 3600) \ 60) & "min "
                Else
                    Return (Int(TestTime) \ 3600) & "h " & (Int(TestTime Mod 3600) \ 60) & "min " & (TestTime Mod 3600 Mod 60) & "s"
                End If
            End If
        Else
            Return (Int(TestTime) \ 86400) & "d " & (Int(TestTime Mod 86400) \ 3600) & "h " & (Int(TestTime Mod 86400 Mod 3600) \ 60) & "min " & (TestTime Mod 86400 Mod 3600 Mod 60) & "s"
        End If
    End Function
    ''' <summary>
    ''' 设置Case2 Start 时间默认值
    ''' </summary>
    ''' <param name="num">获得值</param>
    ''' <param name="selected"></param>
    ''' <returns>值</returns>
    ''' <remarks></remarks>
    Public Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean) As Object
        ' Remaps selected codes and returns anything else unchanged: with selected True 0, 3 and 6
        ' become 2, 5 and 4; with selected False 1 and 2 become 0, 4 becomes 6 and 5 becomes 3.
        ' SetStartValue(3, False) therefore returns 3.
        If selected = True Then
            Select Case num
                Case 0 '开关量输入	2
                    Return &H2
                Case 3 'MODBUS通信	5
                    Return &H5
                Case 6 '机组保护	4
                    Return &H4
            End Select
        Else
            Select Case num
                Case 1 '以太网控制	0
                    Return &H0
                Case 2 '以太网心跳	0
                    Return &H0
                Case 4
                    Return &H6
                Case 5
                    Return &H3
            End Select
        End If
        Return num
    End Function
#Region "记录事件"
    '************************************************
    '名称： Sub ReadEventlog() 
    '输入：  
    '返回：  
    '描述： 读取事件日志，显示时间小于999条时先读取比999大的数
    '************************************************
    Public Function ReadEventlog() As Boolean
        'On Error GoTo L1
        Dim Index, EventNum, ReadNum, startaddress As Short
        ' Reads the record count and total from registers 10000 and 10001, then six words per
        ' record from 10002, and decodes each into EventRecord; word 0's high byte is the event
        ' kind and its low byte the item index, and words 1 to 3 hold the date and time bytes.
        Dim num As Byte
        ' Sized like the default alarm table so GetAlarmStr can fill each index, user-defined
        ' names first and default text for the rest.
        Dim additem1alarmstr_user(ParaSet_9500N.AlarmStr_C.Length - 1) As String
        Try
            ProgressBar.Value = 40
            ' After this read InData(0) is the number of records returned and InData(1) the total
            ' used in the reordering below.
            If ReadWriteData(ModAddr, 3, 10000, 2) = False Then
                Return False
            End If
            ProgressBar.Value = 60
            ReadNum = InData(0) '实测的值
            EventNum = InData(1) '总记录数
            Dim remark1 As String
            If ReadNum = 0 Then
                ' ReDim to -1 leaves a zero-length array, so callers see an empty log rather than
                ' Nothing.
                ReDim EventRecord(-1)
                Return True
            End If

            ReDim EventRecord(ReadNum - 1)
            ' ReadWriteData splits this into chunks itself: 999 records are 5994 registers, or 65
            ' chunks of 93 over USB.
            If ReadWriteData(ModAddr, 3, 10002, 6 * ReadNum) = False Then
                Return False
            End If
            ProgressBar.Value = 85
            GetAlarmStr(additem1alarmstr_user)
            Index = 0
            For startaddress = 0 To ReadNum * 6 - 1 Step 6  '当前写事件记录对应的位置
                num = InData(startaddress) >> 8
                Select Case num
                    Case 0  '开停机事件
                        EventRecord(Index).EventType = Info(ParaSet_9500N.info_Text.开停机事件)
                        ' Start and stop events take their text from the StartEvent tables by the
                        ' low byte.
                        remark1 = SharedFun.GetLanString((InData(startaddress) Mod 256), ParaSet_9500N.StartEvent_C, ParaSet_9500N.StartEvent_TW, ParaSet_9500N.StartEvent_E)
                    Case 1  '保留
                        EventRecord(Index).EventType = " "
                        remark1 = " "
                    Case 2 To 7 ' Stop=2,Trip And Shutdown=3, Warning=4,Block=5, Trip=6,Indication=7
                        ' Action kinds 2 to 7 name the action from ActionStr; the item text comes
                        ' from the merged table that GetAlarmStr already localised, so the same
                        ' array fills all three language slots.
                        EventRecord(Index).EventType = SharedFun.GetLanString(num, ParaSet_9500N.ActionStr_C, ParaSet_9500N.ActionStr_TW, ParaSet_9500N.ActionStr_E)
                        remark1 = SharedFun.GetLanString((InData(startaddress) Mod 256), additem1alarmstr_user, additem1alarmstr_user, additem1alarmstr_user)

                        ' Item 16 carries a code pair in words 4 and 5. FMI is the low byte of
                        ' word 5; SPN combines the high byte of word 5 (bits 16 and up), the low
                        ' byte of word 4 (bits 8 to 15) and the high byte of word 4 (bits 0 to 7).
                        ' Word 4 = &H6E02 and word 5 = &H0105 give "SPN:66158,FMI:5".
                        If (InData(startaddress) Mod 256 = 16) Then
                            'Byte1:FMI, Byte 2:SPN(bit 0–7)
                            'Byte3:SPN(bit8–15)，Byte4:SPN(bit16–18)
                            Dim scr As Integer
                            Dim sep, spn As UInt32
                            spn = SharedFun.CU16toUInt32(InData(startaddress + 4), InData(startaddress + 5))
                            scr = InData(startaddress + 5) And &HFF '低2位 第一个字节 byte1
                            sep = (CUInt(InData(startaddress + 5) >> 8) << 16) + ((InData(startaddress + 4) And &HFFUL) << 8) + (InData(startaddress + 4) >> 8)
                            EventRecord(Index).Remark = "SPN:" & (sep And &HFFFFFF) & ",FMI:" & scr
                        Else
                            EventRecord(Index).Remark = ""

                        End If

                    Case Else '保留
                        EventRecord(Index).EventType = " "
                        remark1 = " "

                End Select

                ' An empty item text stops decoding; records after it keep their default values.
                If Len(remark1) = 0 Then Exit For
                EventRecord(Index).EventItem = remark1
                ' Each part is two digits from one byte, and Right trims a three-digit value to
                ' its last two digits.
                EventRecord(Index).EventDate = "20" & Right(Format(InData(startaddress + 1) >> 8, "00"), 2) & "-" & Right(Format(InData(startaddress + 1) Mod 256, "00"), 2) & "-" & Right(Format(InData(startaddress + 2) >> 8, "00"), 2)
                ' Hour is word 2's low byte and minute and second are word 3's bytes: low byte 9
                ' and word &H1E05 give "09:30:05".
                EventRecord(Index).EventTime = Format(InData(startaddress + 2) Mod 256, "00") & ":" & Format(InData(startaddress + 3) >> 8, "00") & ":" & Format(InData(startaddress + 3) Mod 256, "00")

                Index += 1

            Next startaddress
            ProgressBar.Value = 95
            '数组调转反写倒序的记录
            If ReadNum < 999 Then
                Array.Reverse(EventRecord)
            ElseIf EventNum = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, EventNum) '把后999个数据反序
                Array.Reverse(EventRecord, EventNum, ReadNum - EventNum) '把前面的反序
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally

            RaiseEvent ReadOverEvent()
        End Try
    End Function

    Private Function GetUserDefineStr(index As Byte, tempStr As String) As String
        ' An empty name returns "" so GetAlarmStr later fills that slot with the default text;
        ' otherwise the suffix for index 0 to 3 is appended, so index 1 in English adds " High".
        If tempStr = "" Then Return ""
        Return tempStr & SharedFun.GetLanString(index, JoinStr_C, JoinStr_TW, JoinStr_E)
    End Function

    Private Sub GetAlarmStr(ByRef AlarmStr As String())
        ' Fills the user-defined slots of AlarmStr from the configuration blocks and then fills
        ' every slot still empty with default text of the same index for the current language.
        ' Sensor names get four suffixed variants, expansion analogue names three, and digital
        ' input names are used as they are.
        Dim i As Integer
        Dim tempstr As String
        ' ----------- 4
        tempstr = stringFromConfig(BigConfig_Sensor, 198, 10, True)
        AlarmStr(35) = GetUserDefineStr(0, tempstr)
        AlarmStr(36) = GetUserDefineStr(1, tempstr)
        AlarmStr(37) = GetUserDefineStr(2, tempstr)
        AlarmStr(38) = GetUserDefineStr(3, tempstr)

        '-------------5-----------
        tempstr = stringFromConfig(BigConfig_Sensor, 247, 10, True)
        AlarmStr(39) = GetUserDefineStr(0, tempstr)
        AlarmStr(40) = GetUserDefineStr(1, tempstr)
        AlarmStr(41) = GetUserDefineStr(2, tempstr)
        AlarmStr(42) = GetUserDefineStr(3, tempstr)

        AlarmStr(80) = stringFromConfig(BigConfig_Input, 5, 10, True)
        AlarmStr(81) = stringFromConfig(BigConfig_Input, 20, 10, True)
        AlarmStr(82) = stringFromConfig(BigConfig_Input, 35, 10, True)
        AlarmStr(83) = stringFromConfig(BigConfig_Input, 50, 10, True)
        AlarmStr(84) = stringFromConfig(BigConfig_Input, 65, 10, True)
        AlarmStr(85) = stringFromConfig(BigConfig_Input, 80, 10, True)
        AlarmStr(86) = stringFromConfig(BigConfig_Input, 95, 10, True)
        AlarmStr(87) = stringFromConfig(BigConfig_Input, 110, 10, True)
        AlarmStr(88) = stringFromConfig(BigConfig_Input, 125, 10, True)
        AlarmStr(89) = stringFromConfig(BigConfig_Input, 140, 10, True)

        AlarmStr(113) = stringFromConfig(BigConfig_EXPInput, 7, 10, True)
        AlarmStr(114) = stringFromConfig(BigConfig_EXPInput, 22, 10, True)
        AlarmStr(115) = stringFromConfig(BigConfig_EXPInput, 37, 10, True)
        AlarmStr(116) = stringFromConfig(BigConfig_EXPInput, 52, 10, True)
        AlarmStr(117) = stringFromConfig(BigConfig_EXPInput, 67, 10, True)
        AlarmStr(118) = stringFromConfig(BigConfig_EXPInput, 82, 10, True)
        AlarmStr(119) = stringFromConfig(BigConfig_EXPInput, 97, 10, True)
        AlarmStr(120) = stringFromConfig(BigConfig_EXPInput, 112, 10, True)
        AlarmStr(121) = stringFromConfig(BigConfig_EXPInput, 127, 10, True)
        AlarmStr(122) = stringFromConfig(BigConfig_EXPInput, 142, 10, True)
        AlarmStr(123) = stringFromConfig(BigConfig_EXPInput, 157, 10, True)
        AlarmStr(124) = stringFromConfig(BigConfig_EXPInput, 172, 10, True)
        AlarmStr(125) = stringFromConfig(BigConfig_EXPInput, 187, 10, True)
        AlarmStr(126) = stringFromConfig(BigConfig_EXPInput, 202, 10, True)
        AlarmStr(127) = stringFromConfig(BigConfig_EXPInput, 217, 10, True)
        AlarmStr(128) = stringFromConfig(BigConfig_EXPInput, 232, 10, True)
        '-----25
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 47, 10, True)
        AlarmStr(134) = GetUserDefineStr(0, tempstr)
        AlarmStr(135) = GetUserDefineStr(1, tempstr)
        AlarmStr(136) = GetUserDefineStr(2, tempstr)
        '-----26
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 96, 10, True)
        AlarmStr(137) = GetUserDefineStr(0, tempstr)
        AlarmStr(138) = GetUserDefineStr(1, tempstr)
        AlarmStr(139) = GetUserDefineStr(2, tempstr)
        '-----27
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 145, 10, True)
        AlarmStr(140) = GetUserDefineStr(0, tempstr)
        AlarmStr(141) = GetUserDefineStr(1, tempstr)
        AlarmStr(142) = GetUserDefineStr(2, tempstr)
        '-----28
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 194, 10, True)
        AlarmStr(143) = GetUserDefineStr(0, tempstr)
        AlarmStr(144) = GetUserDefineStr(1, tempstr)
        AlarmStr(145) = GetUserDefineStr(2, tempstr)
        '-----29
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 243, 10, True)
        AlarmStr(146) = GetUserDefineStr(0, tempstr)
        AlarmStr(147) = GetUserDefineStr(1, tempstr)
        AlarmStr(148) = GetUserDefineStr(2, tempstr)
        '-----30
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 292, 10, True)
        AlarmStr(149) = GetUserDefineStr(0, tempstr)
        AlarmStr(150) = GetUserDefineStr(1, tempstr)
        AlarmStr(151) = GetUserDefineStr(2, tempstr)
        '-----31
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 341, 10, True)
        AlarmStr(152) = GetUserDefineStr(0, tempstr)
        AlarmStr(153) = GetUserDefineStr(1, tempstr)
        AlarmStr(154) = GetUserDefineStr(2, tempstr)
        '-----32
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 390, 10, True)
        AlarmStr(155) = GetUserDefineStr(0, tempstr)
        AlarmStr(156) = GetUserDefineStr(1, tempstr)
        AlarmStr(157) = GetUserDefineStr(2, tempstr)
        '-----33
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 439, 10, True)
        AlarmStr(158) = GetUserDefineStr(0, tempstr)
        AlarmStr(159) = GetUserDefineStr(1, tempstr)
        AlarmStr(160) = GetUserDefineStr(2, tempstr)
        '-----34
        tempstr = stringFromConfig(BigConfig_EXPAIN24_1, 488, 10, True)
        AlarmStr(161) = GetUserDefineStr(0, tempstr)
        AlarmStr(162) = GetUserDefineStr(1, tempstr)
        AlarmStr(163) = GetUserDefineStr(2, tempstr)

        '模拟量输入 16路扩展  ( M02版本  60)
        '-----25 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 41, 10, True)
        AlarmStr(165) = GetUserDefineStr(0, tempstr)
        AlarmStr(166) = GetUserDefineStr(1, tempstr)
        AlarmStr(167) = GetUserDefineStr(2, tempstr)
        '-----26 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 90, 10, True)
        AlarmStr(168) = GetUserDefineStr(0, tempstr)
        AlarmStr(169) = GetUserDefineStr(1, tempstr)
        AlarmStr(170) = GetUserDefineStr(2, tempstr)
        '-----27 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 139, 10, True)
        AlarmStr(171) = GetUserDefineStr(0, tempstr)
        AlarmStr(172) = GetUserDefineStr(1, tempstr)
        AlarmStr(173) = GetUserDefineStr(2, tempstr)
        '-----28 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 188, 10, True)
        AlarmStr(174) = GetUserDefineStr(0, tempstr)
        AlarmStr(175) = GetUserDefineStr(1, tempstr)
        AlarmStr(176) = GetUserDefineStr(2, tempstr)
        '-----29 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 237, 10, True)
        AlarmStr(177) = GetUserDefineStr(0, tempstr)
        AlarmStr(178) = GetUserDefineStr(1, tempstr)
        AlarmStr(179) = GetUserDefineStr(2, tempstr)
        '-----30 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 286, 10, True)
        AlarmStr(180) = GetUserDefineStr(0, tempstr)
        AlarmStr(181) = GetUserDefineStr(1, tempstr)
        AlarmStr(182) = GetUserDefineStr(2, tempstr)
        '-----31 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 335, 10, True)
        AlarmStr(183) = GetUserDefineStr(0, tempstr)
        AlarmStr(184) = GetUserDefineStr(1, tempstr)
        AlarmStr(185) = GetUserDefineStr(2, tempstr)
        '-----32 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 384, 10, True)
        AlarmStr(186) = GetUserDefineStr(0, tempstr)
        AlarmStr(187) = GetUserDefineStr(1, tempstr)
        AlarmStr(188) = GetUserDefineStr(2, tempstr)
        '-----33 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 433, 10, True)
        AlarmStr(189) = GetUserDefineStr(0, tempstr)
        AlarmStr(190) = GetUserDefineStr(1, tempstr)
        AlarmStr(191) = GetUserDefineStr(2, tempstr)
        '-----34 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 482, 10, True)
        AlarmStr(192) = GetUserDefineStr(0, tempstr)
        AlarmStr(193) = GetUserDefineStr(1, tempstr)
        AlarmStr(194) = GetUserDefineStr(2, tempstr)
        '-----35 1 
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 531, 10, True)
        AlarmStr(195) = GetUserDefineStr(0, tempstr)
        AlarmStr(196) = GetUserDefineStr(1, tempstr)
        AlarmStr(197) = GetUserDefineStr(2, tempstr)
        ' The 36
        tempstr = stringFromConfig(BigConfig_AIN16_M02_1, 580, 10, True)
        AlarmStr(233) = GetUserDefineStr(0, tempstr)
        AlarmStr(234) = GetUserDefineStr(1, tempstr)
        AlarmStr(235) = GetUserDefineStr(2, tempstr)

        ' The second 8-channel block is read only when RealTimeData(169) is 15 or more; otherwise
        ' slots 209 to 232 keep the default text.
        If RealTimeData(169) >= 15 Then
            '模拟量输入第二个8路扩展 M02 版本
            '----- The first 25
            tempstr = stringFromConfig(BigConfig_EXPAIN8, 41, 10, True)
            AlarmStr(209) = GetUserDefineStr(0, tempstr)
            AlarmStr(210) = GetUserDefineStr(1, tempstr)
            AlarmStr(211) = GetUserDefineStr(2, tempstr)
            '------The 26
            tempstr = stringFromConfig(BigConfig_EXPAIN8, 90, 10, True)
            AlarmStr(212) = GetUserDefineStr(0, tempstr)
            AlarmStr(213) = GetUserDefineStr(1, tempstr)
            AlarmStr(214) = GetUserDefineStr(2, tempstr)
            '-----The 27
            tempstr = stringFromConfig(BigConfig_EXPAIN8, 139, 10, True)
            AlarmStr(215) = GetUserDefineStr(0, tempstr)
            AlarmStr(216) = GetUserDefineStr(1, tempstr)
            AlarmStr(217) = GetUserDefineStr(2, tempstr)
            '-----28
            tempstr = stringFromConfig(BigConfig_EXPAIN8, 188, 10, True)
            AlarmStr(218) = GetUserDefineStr(0, tempstr)
            AlarmStr(219) = GetUserDefineStr(1, tempstr)
            AlarmStr(220) = GetUserDefineStr(2, tempstr)
            '-----29
            tempstr = stringFromConfig(BigConfig_EXPAIN8, 237, 10, True)
            AlarmStr(221) = GetUserDefineStr(0, tempstr)
            AlarmStr(222) = GetUserDefineStr(1, tempstr)
            AlarmStr(223) = GetUserDefineStr(2, tempstr)
            '-----30
            tempstr = stringFromConfig(BigConfig_EXPAIN8, 286, 10, True)
            AlarmStr(224) = GetUserDefineStr(0, tempstr)
            AlarmStr(225) = GetUserDefineStr(1, tempstr)
            AlarmStr(226) = GetUserDefineStr(2, tempstr)
            '-----31
            tempstr = stringFromConfig(BigConfig_EXPAIN8, 335, 10, True)
            AlarmStr(227) = GetUserDefineStr(0, tempstr)
            AlarmStr(228) = GetUserDefineStr(1, tempstr)
            AlarmStr(229) = GetUserDefineStr(2, tempstr)
            '-----32
            tempstr = stringFromConfig(BigConfig_EXPAIN8, 384, 10, True)
            AlarmStr(230) = GetUserDefineStr(0, tempstr)
            AlarmStr(231) = GetUserDefineStr(1, tempstr)
            AlarmStr(232) = GetUserDefineStr(2, tempstr)
        End If
        '------ 读取PLC的用户自定义报警信息 92+20=112
        For i = 0 To 19
            AlarmStr(92 + i) = stringFromConfig_PLC(i * 30 + 10, PLC_Function_Data, 20)
        Next
        ' Filling only empty slots keeps the user-defined names set above and the default text
        ' covers the rest.
        If Language = 0 Then
            For i = 0 To AlarmStr.Length - 1 '各界面空白的地方由AlarmStr_C数组中获得内容来填充
                If AlarmStr(i) = "" Then
                    AlarmStr(i) = ParaSet_9500N.AlarmStr_C(i)
                End If
            Next
        ElseIf Language = 2 Then


            For i = 0 To AlarmStr.Length - 1 '各界面空白的地方由AlarmStr_TW数组中获得内容来填充
                If AlarmStr(i) = "" Then
                    AlarmStr(i) = ParaSet_9500N.AlarmStr_TW(i)
                End If
            Next
        Else

            For i = 0 To AlarmStr.Length - 1 '各界面空白的地方由AlarmStr_E数组中获得内容来填充
                If AlarmStr(i) = "" Then
                    AlarmStr(i) = ParaSet_9500N.AlarmStr_E(i)
                End If
            Next
        End If

    End Sub
    '************************************************
    '名称： Sub ClearEvent() 
    '输入：  
    '返回：  
    '描述： 清除事件日志记录
    '************************************************
    Public Function ClearEvent() As Boolean
        ' Writes 0 to registers 10000 and 10001 with code 6; over USB the address 0 is replaced by
        ' YzCode inside ReadWriteData. Clear_Event is raised only if both writes succeed.
        If ReadWriteData(0, 6, 10000, 0) = False Then Return False
        If ReadWriteData(0, 6, 10001, 0) = False Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function
#End Region

    '************************************************
    '名称： Function ReadModulePassword() 
    '输入：  
    '返回：  
    '描述： 获取模块内密码（读到的值放到InputPassword中）
    '注意： 模块出厂时密码需输入一次(只有把默认值改为0才弹出框，自己更改则不需要)
    '************************************************
    Public Function ReadModulePassword() As ReadPWResult
        ' Reads one register at Addr_Config_Module + 3; a failed read returns the
        ' communication-failure value without touching ModPassword.
        If ReadWriteData(ModAddr, 3, Addr_Config_Module + 3, 1) = False Then Return ReadPWResult.通讯失败 '几步读取失败更改
        ModPassword = InData(0)
        If ModPassword <> InputPassword Then
            Dim INPWFrm As New InPW '密码匹配错误，弹出框重新验证
            ' On OK the module's password is copied into InputPassword, so the next call matches
            ' and skips the dialog.
            If INPWFrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                InputPassword = ModPassword
                Return ReadPWResult.密码正确
            Else
                Return ReadPWResult.密码错误
            End If
        Else
            Return ReadPWResult.密码正确
        End If
    End Function
#Region "写广告页图片"
    Public Function WritePicture() As Boolean
        ' Sends code 9 with lengths 0 and 1, then the bitmap as code 10 data, then code 9 with
        ' length 2; the first failing step returns False and the steps after it are not sent.
        Dim i, j As Integer
        Dim BitmapData As String = ""
        ProgressBar.Value = 0
        If ReadWritePic(0, 9, 0, 0) = False Then Return False
        If ReadWritePic(0, 9, 0, 1) = False Then Return False
        '合成数据
        For i = 0 To PicData.GetLength(0) - 1
            For j = 0 To PicData.GetLength(1) - 1
                ' Each PicData byte becomes two hex digits, padding a single digit with a leading
                ' 0 (&HA becomes "0A"), so the string length is twice the byte count.
                BitmapData = BitmapData + Right(("0" & Hex(PicData(i, j))), 2)  '去除补加的0
            Next
        Next
        ' Len / 2 is the number of bytes to write, and the hex string goes along as the payload.
        If ReadWritePic(0, 10, 0, Len(BitmapData) / 2, BitmapData) = False Then Return False
        ProgressBar.Value = 90
        If ReadWritePic(0, 9, 0, 2, "0") = False Then Return False
        ProgressBar.Value = 100
        Return True

    End Function
#End Region
#Region "信号图片1"
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As ULong, Optional ByVal ByteNum As String = "0") As Boolean
        ' Sends font data through USB reports in chunks of 104 hex characters, that is 52 bytes,
        ' waiting up to 500 ms after each chunk; replies are read only to wait, and success is set
        ' once all chunks are sent. Without USB_Com it returns False straight away.
        Dim TxdData1(0) As Byte
        Dim rxdcount, Index, LittleLeng, MaxLeng, BigAddr As UShort
        Dim RxdByte1 As UShort
        Dim NoCount, StartEnd As Byte
        RxdByte1 = 0
        NoCount = 3 '发完数据后，读取数据的重读次数
        StartEnd = 3    '根据功能码计算出每一单位数据所占字节数
        LittleLeng = 0
        BigAddr = 0
        Dim LittleLeng1 As ULong = DataLeng

        If USB_Com = False Then
            Exit Function
        End If
        ' On Error GoTo L1
        Com_Hold = True
        Do
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode   '组合消息
            MaxLeng = 104
            ' Index counts hex characters here, so Index / 2 is the byte count for the frame.
            If DataLeng > MaxLeng Then
                Index = MaxLeng
            Else
                Index = DataLeng
            End If
            ReadWriteZiKu = False
            If Com_Err = True Then GoTo L1
            If FunNum = 9 Then
                ReDim TxdData1(9)
                TxdData1(0) = Addr
                TxdData1(1) = FunNum
                TxdData1(2) = StartAddr >> 24  '数据长度高位
                TxdData1(3) = (StartAddr >> 16) And &HFF
                TxdData1(4) = (StartAddr >> 8) And &HFF    '起始地址
                TxdData1(5) = StartAddr And &HFF
                TxdData1(6) = Index >> 8 '数据长度高位
                TxdData1(7) = Index And &HFF '数据长度

                CRCH = &HFF : CRCL = &HFF
                For rxdcount = 0 To 7
                    Calc_CRC(TxdData1(rxdcount))
                Next
                TxdData1(8) = CRCL
                TxdData1(9) = CRCH
            ElseIf FunNum = 10 Then
                ' Code 10 frame: 32-bit device address StartAddr + BigAddr / 2, one count byte
                ' Index / 2, the payload, then two CRC bytes. The second chunk with BigAddr 104
                ' writes to StartAddr + 52.
                ReDim TxdData1(7 + Index / 2 + 1)
                TxdData1(0) = Addr
                TxdData1(1) = FunNum
                TxdData1(2) = (StartAddr + BigAddr / 2) >> 24 '起始地址高位
                TxdData1(3) = ((StartAddr + BigAddr / 2) >> 16) And &HFF '起始地址
                TxdData1(4) = ((StartAddr + BigAddr / 2) >> 8) And &HFF    '起始地址
                TxdData1(5) = (StartAddr + BigAddr / 2) And &HFF    '起始地址
                TxdData1(6) = Index / 2
                If Index = 0 Then
                    TxdData1(7) = CByte("&h" & ByteNum.Substring(BigAddr * 2, 2))   '显示广告页表情数据

                ElseIf Index / 2 >= 1 Then
                    For rxdcount = 0 To Index / 2 - 1
                        ' Payload byte k comes from characters BigAddr + 2k of ByteNum, since
                        ' BigAddr already counts characters.
                        TxdData1(7 + rxdcount) = CByte("&h" & ByteNum.Substring(rxdcount * 2 + BigAddr, 2))   '显示广告页表情数据 
                    Next
                End If
                CRCH = &HFF : CRCL = &HFF
                For rxdcount = 0 To (6 + Index / 2)
                    Calc_CRC(TxdData1(rxdcount))
                Next
                TxdData1(7 + Index / 2) = CRCL
                TxdData1(8 + Index / 2) = CRCH
            End If

            If USB_Com = True Then
                '3）USB通信时，在给下位机发送命令时，先清空缓冲区，再给下位机发送数
                ' 使用usb通信其实太快。有些需要发两遍，有些需要发送多次。还有一些是需要延时之后再发送。
                '发完命令以后，不要急于读取应答，而是在读取应答之前，清空一下缓冲区，然后再去读取应答
                If WriteReport(TxdData1) = False Then GoTo L1
            End If
            ' The reply buffer is 10 bytes for code 9 and 9 + Index bytes for code 10.
            ReDim TxdData1(9)
            If FunNum = 10 Then
                ReDim TxdData1(7 + Index + 1)
            End If

            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 500 '500ms超时
            Tmr_Rxd.Enabled = True
            Do While Tmr_Rxd_Flag = False
                If ReadReport(TxdData1) = True Then Exit Do
                If Tmr_Rxd_Flag = True Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            If NowWriteZK Then
                ' Progress runs from 30 to 100 by chunks done: 520 characters are 5 chunks, and
                ' the bar shows 30 for the first, then 44, 58 and so on; a total under one chunk
                ' divides by 1 instead of 0.
                ProgressBar.Value = CInt(30 + (((LittleLeng1 \ MaxLeng) - (DataLeng \ MaxLeng)) * 70 / IIf((LittleLeng1 \ MaxLeng) = 0, 1, (LittleLeng1 \ MaxLeng))))
            End If


            If (DataLeng > MaxLeng) Then
                BigAddr += MaxLeng
                DataLeng -= MaxLeng '进度条长度计算，减掉已经写完数据的个数
            Else
                Exit Do
            End If
        Loop
        ReadWriteZiKu = True
L1:

        If ReadWriteZiKu = False Then
            ComData_Err = True
        Else
            ComData_Err = False  'PanelBoard窗口显示通讯正常字样
        End If
        Com_Hold = False
        ' Cleared on every exit through L1, so the next caller has to set it again to get progress
        ' updates.
        NowWriteZK = False
    End Function
#End Region
#Region " 信号图片2"
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0", Optional ByVal writeFont As Boolean = False, Optional ByVal startProgressBar As Integer = 0, Optional ByVal endProgressBar As Integer = 0) As Boolean
        ' Same chunked font write as the ULong overload, but it returns False without sending when
        ' ComStyle is 4, waits 300 ms per chunk, and moves the bar between startProgressBar and
        ' endProgressBar only when writeFont is True.
        Dim TxdData1(0) As Byte
        Dim rxdcount, Index As UShort
        Dim RxdByte1, LittleLeng, MaxLeng, BigAddr As UShort
        Dim NoCount, StartEnd As Byte
        RxdByte1 = 0
        NoCount = 3 '发完数据后，读取数据的重读次数
        StartEnd = 3    '根据功能码计算出每一单位数据所占字节数
        LittleLeng = 0
        BigAddr = 0
        Dim LittleLeng1 As Integer = DataLeng
        If ComStyle = 4 Then
            Exit Function
        End If
        ' On Error GoTo L1
        Com_Hold = True
        Do
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode   '组合消息
            MaxLeng = 104
            If DataLeng > MaxLeng Then
                Index = MaxLeng
            Else
                Index = DataLeng
            End If
            ReadWriteZiKu = False
            If Com_Err = True Then GoTo L1
            If FunNum = 9 Then
                ReDim TxdData1(9)
                TxdData1(0) = Addr
                TxdData1(1) = FunNum
                TxdData1(2) = StartAddr >> 24  '数据长度高位
                TxdData1(3) = (StartAddr >> 16) And &HFF
                TxdData1(4) = (StartAddr >> 8) And &HFF    '起始地址
                TxdData1(5) = StartAddr And &HFF
                TxdData1(6) = Index >> 8 '数据长度高位
                TxdData1(7) = Index And &HFF '数据长度

                CRCH = &HFF : CRCL = &HFF
                For rxdcount = 0 To 7
                    Calc_CRC(TxdData1(rxdcount))
                Next
                TxdData1(8) = CRCL
                TxdData1(9) = CRCH
            ElseIf FunNum = 10 Then
                ReDim TxdData1(7 + Index / 2 + 1)
                TxdData1(0) = Addr
                TxdData1(1) = FunNum
                TxdData1(2) = (StartAddr + BigAddr / 2) >> 24 '起始地址高位
                TxdData1(3) = ((StartAddr + BigAddr / 2) >> 16) And &HFF '起始地址
                TxdData1(4) = ((StartAddr + BigAddr / 2) >> 8) And &HFF    '起始地址
                TxdData1(5) = (StartAddr + BigAddr / 2) And &HFF    '起始地址
                TxdData1(6) = Index / 2
                If Index = 0 Then
                    TxdData1(7) = CByte("&h" & ByteNum.Substring(BigAddr * 2, 2))   '显示广告页表情数据

                ElseIf Index / 2 >= 1 Then
                    For rxdcount = 0 To Index / 2 - 1
                        TxdData1(7 + rxdcount) = CByte("&h" & ByteNum.Substring(rxdcount * 2 + BigAddr, 2))   '显示广告页表情数据 
                    Next
                End If
                CRCH = &HFF : CRCL = &HFF
                For rxdcount = 0 To (6 + Index / 2)
                    Calc_CRC(TxdData1(rxdcount))
                Next
                TxdData1(7 + Index / 2) = CRCL
                TxdData1(8 + Index / 2) = CRCH
            End If
            If USB_Com = True Then
                '3）USB通信时，在给下位机发送命令时，先清空缓冲区，再给下位机发送数
                ' 使用usb通信其实太快。有些需要发两遍，有些需要发送多次。还有一些是需要延时之后再发送。
                '发完命令以后，不要急于读取应答，而是在读取应答之前，清空一下缓冲区，然后再去读取应答
                If WriteReport(TxdData1) = False Then GoTo L1
            End If
            ReDim TxdData1(9)
            If FunNum = 10 Then
                ReDim TxdData1(7 + Index + 1)
            End If

            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300 '300ms超时
            Tmr_Rxd.Enabled = True
            Do While Tmr_Rxd_Flag = False
                If ReadReport(TxdData1) = True Then Exit Do
                If Tmr_Rxd_Flag = True Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            If writeFont Then
                ' Chunks done times the range over the total chunk count: start 0, end 100 and 520
                ' characters give 40 when the third chunk (BigAddr 208) finishes.
                ProgressBar.Value = startProgressBar + ((BigAddr \ MaxLeng) * (endProgressBar - startProgressBar) / IIf((LittleLeng1 \ MaxLeng) = 0, 1, (LittleLeng1 \ MaxLeng)))
            End If

            If (DataLeng > MaxLeng) Then
                BigAddr += MaxLeng
                DataLeng -= MaxLeng '进度条长度计算，减掉已经写完数据的个数
            Else
                Exit Do
            End If
        Loop

        ReadWriteZiKu = True
L1:

        If ReadWriteZiKu = True Then
            ComData_Err = False  'PanelBoard窗口显示通讯正常字样
        Else
            ComData_Err = True  'PanelBoard窗口显示通讯失败字样
        End If
        Com_Hold = False
        NowWriteZK = False
    End Function

#End Region

    '将textbox 输入小于指定的byte数限制
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        ' Trims a text box (late-bound through sender) to at most MaxByte bytes in
        ' Encoding.Default by trying prefixes from half of MaxByte upward and keeping the longest
        ' that fits; Int(21 / 2) gives a start of 10. The caret moves to the end only when no
        ' trimming happened.
        Dim i, bytelength As Integer
        Dim totalLen As Integer = System.Text.Encoding.Default.GetBytes(sender.Text).Length '取得整字符串的长度
        If totalLen > MaxByte Then
            '遍历整字符串的子字符串 长度为一半；慢慢加长，取最大值
            For i = (Int(MaxByte / 2)) To MaxByte
                '求子字符串的长度
                bytelength = System.Text.Encoding.Default.GetBytes(Left(sender.Text, i)).Length
                If bytelength = MaxByte Then
                    sender.Text = Left(sender.Text, i)
                    Exit Sub
                ElseIf bytelength > MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.text.length
    End Sub
    Public Sub ChkTxtMaxByte_UTF8(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        ' Keeps the UTF-8 text to MaxByte - 1 bytes. The scan starts at MaxByte \ 3 characters:
        ' with MaxByte 20 and three-byte characters, 6 characters make 18 bytes and 7 make 21, so
        ' 6 are kept and the caret moves to the end.
        Dim i, bytelength As Integer
        Dim totalLen As Integer = System.Text.Encoding.UTF8.GetBytes(sender.Text).Length '取得整字符串的长度
        If totalLen >= (MaxByte - 1) Then
            '遍历整字符串的子字符串 长度为一半；慢慢加长，取最大值
            For i = (MaxByte \ 3) To (MaxByte - 1)
                '求子字符串的长度
                bytelength = System.Text.Encoding.UTF8.GetBytes(Left(sender.Text, i)).Length
                If bytelength = (MaxByte - 1) Then
                    sender.Text = Left(sender.Text, i)
                    sender.SelectionStart = sender.text.length

                    Exit Sub
                ElseIf bytelength >= MaxByte Then
                    sender.Text = Left(sender.Text, i - 1)
                    sender.SelectionStart = sender.text.length

                    Exit Sub
                End If
            Next
        End If
    End Sub
#Region "读取更多事件10000组记录"
    Public Function ClearMoreEvent() As Boolean
        ' Same as ClearEvent for registers 30000 and 30001, raising Clear_MoreEvent only when both
        ' writes succeed.
        If ReadWriteData(0, 6, 30000, 0) = False Then Return False
        If ReadWriteData(0, 6, 30001, 0) = False Then Return False
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function

    Public Sub Add_Item(ByVal Lvw As System.Windows.Forms.ListView)
        ' Fills the list with the display item names of the current language, tagging each row
        ' with its position.
        Lvw.Items.Clear()
        Dim itemInfo As Item_Info
        Dim i As Integer
        Dim Str_Array() As String
        If Language = 0 Then
            Str_Array = ParaSet_9500N.Display_Item_C
        ElseIf Language = 2 Then
            Str_Array = ParaSet_9500N.Display_Item_TW
        Else
            Str_Array = ParaSet_9500N.Display_Item_E
        End If
        i = 0
        For Each Str As String In Str_Array
            Dim i_item As System.Windows.Forms.ListViewItem
            i_item = New System.Windows.Forms.ListViewItem(Str)
            ' ListviewItem_ID is a Byte, so CByte throws OverflowException once the row index
            ' passes 255.
            itemInfo.ListviewItem_ID = CByte(i)
            itemInfo.ArrItem_Index = CUShort(i)
            itemInfo.Series_ID = -1
            ' itemInfo is a structure, so assigning it to Tag boxes a copy and each row keeps its
            ' own values although the variable is reused.
            i_item.Tag = itemInfo
            Lvw.Items.Add(i_item)
            i += 1
        Next
    End Sub

    Function ReadMoreEventlog_Big() As Boolean
        'On Error GoTo L1
        Dim i As Short

        ' Reads the count and total from 30000 and 30001, then only the first six registers of
        ' each record; records start 1806 registers apart from 30002, one ReadWriteData call per
        ' record.
        Dim EventNum, ReadNum As Short
        Dim Remark As String
        Dim num As Integer
        Dim startbyte As Integer = 1806

        Try

            ProgressBar.Value = 20
            If ReadWriteData(ModAddr, 3, 30000, 2) = False Then
                Return False
            End If
            ProgressBar.Value = 70
            ReadNum = InData(0) '实测的值
            EventNum = InData(1) '总记录数
            If ReadNum = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            '重新加载保存数据数组的大小
            ReDim EventRecord(ReadNum - 1)
            For i = 0 To (ReadNum - 1)
                If ReadWriteData(ModAddr, 3, 30002 + startbyte * i, 6) = False Then
                    Return False
                End If
                ' Mod binds after * and before +, so this is 70 + ((4 * (i + 1)) Mod 20), cycling
                ' 74, 78, 82, 86, 70.
                ProgressBar.Value = 70 + 4 * (i + 1) Mod 20
                num = InData(2) Mod 256
                Select Case CByte(InData(2) >> 8)
                    Case 0  '开停机事件
                        EventRecord(i).EventType = Info(ParaSet_9500N.info_Text.开停机事件)
                        Remark = SharedFun.GetLanString((InData(2) Mod 256), ParaSet_9500N.StartEvent_C, ParaSet_9500N.StartEvent_TW, ParaSet_9500N.StartEvent_E)

                    Case 1  '保留
                        EventRecord(i).EventType = " "
                        Remark = " "
                    Case 2 To 7 ' Stop=2,Trip And Shutdown=3, Warning=4,Block=5, Trip=6,Indication=7
                        ' Kinds 2 to 7 use the default alarm tables directly, not the user-defined
                        ' names ReadEventlog merges in.
                        EventRecord(i).EventType = SharedFun.GetLanString(InData(2) >> 8, ParaSet_9500N.ActionStr_C, ParaSet_9500N.ActionStr_TW, ParaSet_9500N.ActionStr_E)
                        Remark = SharedFun.GetLanString((InData(2) Mod 256), ParaSet_9500N.AlarmStr_C, ParaSet_9500N.AlarmStr_TW, ParaSet_9500N.AlarmStr_E)
                    Case Else '保留
                        EventRecord(i).EventType = " "
                        Remark = " "
                End Select
                EventRecord(i).EventItem = Remark
                EventRecord(i).EventDate = "20" & Right(Format(InData(3) >> 8, "00"), 2) & "-" & Right(Format(InData(3) Mod 256, "00"), 2) & "-" & Right(Format(InData(4) >> 8, "00"), 2)
                EventRecord(i).EventTime = Format(InData(4) Mod 256, "00") & ":" & Format(InData(5) >> 8, "00") & ":" & Format(InData(5) Mod 256, "00")
                ' Stores the record's start register so ReadMoreEventlog_Small can later be called
                ' with it.
                EventRecord(i).MoreEvent_SmallAddr = 30002 + startbyte * i
            Next
            ProgressBar.Value = 95
            '数组调转反写倒序的记录
            If ReadNum < 5 Then
                Array.Reverse(EventRecord)
            ElseIf EventNum = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, EventNum) '把后999个数据反序
                Array.Reverse(EventRecord, EventNum, ReadNum - EventNum) '把前面的反序
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally

            RaiseEvent ReadMoreOverEvent_Big()

        End Try
    End Function

    Function ReadMoreEventlog_Small(ByVal startAddr As UInteger) As Boolean
        ' Each sample row is 30 registers; 60 rows are read from 6 registers after startAddr.
        Dim i As Integer = 30
        Try
            ProgressBar.Value = 15
            If ReadWriteData(ModAddr, 3, startAddr, 2) = False Then
                Return False
            End If
            Dim ReadNum, EventNum As Short '实测的值、总记录数(实测总返回数，实际总记录数)
            ' InData(0) is the number of rows returned and InData(1) the total, which decides
            ' whether rows 50 to 59 are shown.
            ReadNum = InData(0)
            EventNum = InData(1)
            If ReadNum = 0 Then
                ReDim MoreEventRecord(-1)
                Return True
            End If
            ProgressBar.Value = 30
            ' 1800 registers, split by ReadWriteData into 20 chunks of 93 over USB, with the bar
            ' moving from 30 to 100 as chunks arrive.
            If ReadWriteData(ModAddr, 3, startAddr + 6, i * 60, Nothing, 30, 100) = False Then
                Return False
            End If
            ' The cap is applied after the read, so it only limits the blank-row rule below.
            If ReadNum > 60 Then  '若收到的总数超过60，限定显示60组数字（一屏）
                ReadNum = 60
            End If
            ReDim MoreEventRecord(59)
            Dim j As Short
            For j = 0 To (60 - 1)
                ' Rows before 50 - ReadNum, and rows 50 to 59 when the total is 0, show "-"; with
                ' 20 rows returned and total 0, only rows 30 to 49 carry values.
                If (j < (50 - ReadNum)) Or (j >= 50 And EventNum = 0) Then

                    MoreEventRecord(j).市电UA = "-"
                    MoreEventRecord(j).市电UB = "-"
                    MoreEventRecord(j).市电UC = "-"
                    MoreEventRecord(j).市电UAB = "-"
                    MoreEventRecord(j).市电UBC = "-"
                    MoreEventRecord(j).市电UCA = "-"
                    MoreEventRecord(j).市电频率 = "-"

                    MoreEventRecord(j).发电UA = "-"
                    MoreEventRecord(j).发电UB = "-"
                    MoreEventRecord(j).发电UC = "-"
                    MoreEventRecord(j).发电UAB = "-"
                    MoreEventRecord(j).发电UBC = "-"
                    MoreEventRecord(j).发电UCA = "-"
                    MoreEventRecord(j).发电频率 = "-"

                    MoreEventRecord(j).A相电流 = "-"
                    MoreEventRecord(j).B相电流 = "-"
                    MoreEventRecord(j).C相电流 = "-"
                    MoreEventRecord(j).水温温度值 = "-"
                    MoreEventRecord(j).油压值 = "-"
                    MoreEventRecord(j).液位值 = "-"
                    MoreEventRecord(j).转速 = "-"
                    MoreEventRecord(j).电池电压 = "-"
                    MoreEventRecord(j).有功功率 = "-"
                    MoreEventRecord(j).无功功率 = "-"
                Else
                    Dim rindex As Integer = j * 30
                    ' Row j reads InData(j * 30) onward; voltages are shown as raw words.
                    MoreEventRecord(j).市电UA = InData(rindex + 0)
                    MoreEventRecord(j).市电UB = InData(rindex + 1)
                    MoreEventRecord(j).市电UC = InData(rindex + 2)
                    MoreEventRecord(j).市电UAB = InData(rindex + 3)
                    MoreEventRecord(j).市电UBC = InData(rindex + 4)
                    MoreEventRecord(j).市电UCA = InData(rindex + 5)
                    ' Frequencies are stored in hundredths, so 5000 shows as "50.00".
                    MoreEventRecord(j).市电频率 = Format(InData(rindex + 6) / 100, "0.00")

                    MoreEventRecord(j).发电UA = InData(rindex + 7)
                    MoreEventRecord(j).发电UB = InData(rindex + 8)
                    MoreEventRecord(j).发电UC = InData(rindex + 9)
                    MoreEventRecord(j).发电UAB = InData(rindex + 10)
                    MoreEventRecord(j).发电UBC = InData(rindex + 11)
                    MoreEventRecord(j).发电UCA = InData(rindex + 12)
                    MoreEventRecord(j).发电频率 = Format(InData(rindex + 13) / 100, "0.00")

                    ' Currents and battery voltage are stored in tenths, so 125 shows as "12.5".
                    MoreEventRecord(j).A相电流 = Format(InData(rindex + 14) / 10, "0.0")
                    MoreEventRecord(j).B相电流 = Format(InData(rindex + 15) / 10, "0.0")
                    MoreEventRecord(j).C相电流 = Format(InData(rindex + 16) / 10, "0.0")

                    MoreEventRecord(j).水温温度值 = SharedFun.GetMonitorValue(InData(rindex + 17), -1, False)
                    MoreEventRecord(j).油压值 = SharedFun.GetMonitorValue(InData(rindex + 18), -1, False)
                    MoreEventRecord(j).液位值 = SharedFun.GetMonitorValue(InData(rindex + 19), -1, False)
                    MoreEventRecord(j).转速 = SharedFun.GetMonitorValue(InData(rindex + 20), -1, False)
                    MoreEventRecord(j).电池电压 = Format(InData(rindex + 21) / 10, "0.0")
                    ' Power is a 32-bit value built from words 23 and 22 (and 25 and 24 for the
                    ' next field), then shown in tenths.
                    MoreEventRecord(j).有功功率 = Format(Val(SharedFun.CU16toInt32(InData(rindex + 23), InData(rindex + 22), False, -1)) / 10, "0.0")
                    MoreEventRecord(j).无功功率 = Format(Val(SharedFun.CU16toInt32(InData(rindex + 25), InData(rindex + 24), False, -1)) / 10, "0.0")
                End If
            Next j

            ProgressBar.Value = 100
            Return True
        Catch ex As Exception
            Return False
        Finally


        End Try
    End Function

    Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ' On a failed read it resets WorkNum, clears ComCmd.RConfig, hides the bar and shows the
        ' read-failure message before returning False.
        ProgressBar.Value = _barValue
        If _BigConfig.ReadConfig() = False Then
            WorkNum = 0 '复位工作群根
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_9500N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
            Return False
        Else
            Return True
        End If
    End Function

    Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        ' On failure this read path clears ComCmd.WConfig and shows the write-failure text, the
        ' same as WriteConfig.
        If _BigConfig.ReadModValue() = False Then
            WorkNum = 0 '复位工作群根
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_9500N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
            Return False
        Else
            Return True
        End If
    End Function

    Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        ' Passes both bar values to the block's own WriteConfig; on failure it resets WorkNum,
        ' clears ComCmd.WConfig, hides the bar and shows the write-failure message.
        If _BigConfig.WriteConfig(_CurrBarValue, _barValue) = False Then
            WorkNum = 0 '复位工作群根
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_9500N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
            Return False
        Else
            Return True
        End If
    End Function

    Sub SetInputPic(VShort As UInt16, N As Byte, Pbox As PictureBox)
        ' Bit N of VShort set shows the first switch image; clear shows the second.
        If SharedFun.BitUshortN(VShort, N) = True Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    Sub SetOutputPic(VShort As UInt16, N As Byte, Pbox As PictureBox)
        ' Bit N set shows the lit LED image; clear shows Green_Ulight.
        If SharedFun.BitUshortN(VShort, N) = True Then
            Pbox.Image = My.Resources.LED亮

        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
#End Region

End Module
