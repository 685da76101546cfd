' Helpers that exchange Modbus-style frames with the device over the link chosen by ComStyle: 1 is
' the serial port, 2 is HID reports, 3 is TCPClient and 4 is a cloud request. The file also holds
' display and string-packing helpers used by the forms. ReadWriteData and ReadWriteData1 build a
' request with a CRC from Calc_CRC, send it, and wait for the reply until Tmr_Rxd expires while
' pumping UI events. They then unpack register words into InData or coil bytes into
' RealTimeByteData. ReadWritePic does the same for the 32-bit-addressed commands 9 and 10 that
' WritePicture uses. ReadMoreEventlog, ClearEvent and ReadModulePassword read InData right after
' their own call, before another transfer overwrites it. All transfers share Com_Hold,
' ComData_Err, the sequence codes and the CRCH/CRCL accumulator, so two exchanges must not
' overlap.
Imports System.Runtime.InteropServices
Imports sysimg = System.Drawing.Image
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Threading
Imports System.IO.Ports
Imports System.Collections.Generic
Imports System.IO 'FIFO
Imports System.Math
Imports System.Text
Imports NorleNix
Imports System.Timers


Module Common_EP4301
    ''' <summary>
    ''' ReadModulePassword returns 通讯失败 when the register read fails, and 密码正确 when the stored value
    ''' matches or the InPW dialog returns OK. It returns 密码错误 when that dialog closes any other
    ''' way.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum
    ''' <summary>通讯大类接口</summary>
    ''' <param name="Addr">地址</param>
    ''' <param name="FunNum">功能码</param>
    ''' <param name="StartAddr">起始地址</param>
    ''' <param name="DataLeng">数据长度 字数</param>
    ''' <param name="ByteNum">字节数</param>
    ''' <returns>True为成功</returns>
    ''' <remarks></remarks>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        ' Sends one request per chunk and waits for its reply, retrying when the reply is bad or
        ' missing. On success the register words are in InData from index 0, or the coil bytes are
        ' in RealTimeByteData for function 1, and ComData_Err is set to the opposite of the
        ' result. For functions 5 and 6, DataLeng is the 16-bit value placed in bytes 4 and 5 of
        ' the request, not a length, so ClearEvent's 0 writes a zero.
        Dim Oldcmd() As Byte
        Dim IsActive As Boolean
        Dim i, TempOs, InitOs, NumDataMax, ReadDataLeng As UInt16
        ' Word offset of the current chunk. It is added to StartAddr in the request and to the
        ' InData index, so successive chunks fill InData end to end.
        Dim InitOs_Crc As UInt16 = 0
        ' Attempt budget for the whole call. It is not reset when the next chunk starts, so five
        ' failed replies in total end the call.
        Dim Times As Int16 = 5
        ' Index in the reply frame where the data starts: 3 after the address, function and
        ' byte-count bytes, or 4 for the 5 and 6 echoes, so only the value field is taken.
        Dim StartOs As Byte = 3

        ' Modbus TCP is carried by ReadWriteData1, which holds this family's TCP exchange.
        If ComStyle = 3 Then Return ReadWriteData1(Addr, FunNum, StartAddr, DataLeng)
        TempOs = 0
        On Error GoTo Ending
        ' Com_Hold stays True while the transfer runs and is cleared at Ending.
        Com_Hold = True
        Do
            ' On the USB link the address byte is replaced by the rolling sequence code YzCode,
            ' which runs 1 to 255 and wraps back to 1, so the Addr argument is ignored there.
            If Common.USB_Com Then   '串口通讯边读边写方式

                NumDataMax = 93
                If YzCode = 255 Then
                    YzCode = 0
                End If
                YzCode = YzCode + 1
                Addr = YzCode
            Else
                If Common.ComStyle = 4 Then
                    ' The cloud relay needs a device ID; without one the call returns False before
                    ' anything is sent.
                    If Mod_HTTP.YunMaoID = "" Then
                        Return False
                    End If
                    ' The cloud sequence code runs 1 to 250, then wraps to 1, and goes with the
                    ' request to Request_CloudData.
                    If TCPYzCode = 250 Then
                        TCPYzCode = 0
                    End If
                    TCPYzCode = TCPYzCode + 1
                    NumDataMax = 93
                Else
                    NumDataMax = 93
                End If
            End If

            ' Only function 3 reads are split here: a request for more than 93 registers asks for
            ' 93 now and the rest in later passes of the outer loop.
            If DataLeng > NumDataMax And FunNum = 3 Then
                ReadDataLeng = NumDataMax
            Else
                ReadDataLeng = DataLeng
            End If

            Do
                IsActive = False
                If Com_Err Then
                    GoTo Ending
                End If
                If ComStyle = 3 Then
                    If Not Common.TCPClient Is Nothing Then
                        If Common.TCPClient.Connected = False Then
                            GoTo Ending
                        End If
                    End If
                ElseIf ComStyle = 4 Then
                End If
                ' ByteNum is the length of the expected reply frame and TempOs the number of data
                ' bytes in it. For function 1 with 20 coils: 20 \ 8 = 2, plus 1 for the remainder,
                ' plus 5 for address, function, count and two CRC bytes, gives 8, so TempOs is 3.
                If ByteNum = 0 Then
                    If FunNum = 1 Then '读线圈 FC=01
                        If ReadDataLeng <= 8 Then
                            ByteNum = 6
                        ElseIf ReadDataLeng > 8 And ReadDataLeng <= 16 Then
                            ByteNum = 7
                        Else
                            ByteNum = ReadDataLeng \ 8 + IIf(ReadDataLeng Mod 8 <> 0, 1, 0) + 5
                        End If
                        TempOs = ByteNum - 5
                        StartOs = 3
                    ElseIf FunNum = 3 Or FunNum = 4 Then '读多个寄存器 FC=03 or 读模拟量 FC=04
                        ' For 10 registers the reply is 10 * 2 + 5 = 25 bytes, of which 20 are
                        ' data.
                        ByteNum = ReadDataLeng * 2 + 5
                        TempOs = ByteNum - 5
                        StartOs = 3
                    ElseIf FunNum = 5 Then  '写单个继电器
                        ' Single writes get back an 8-byte echo. TempOs of 2 with StartOs 4 takes
                        ' just the echoed value, which then lands in InData(0).
                        ByteNum = 8
                        TempOs = ByteNum - 6
                        StartOs = 4
                    ElseIf FunNum = 6 Then  '写单个寄存器
                        ByteNum = 8
                        TempOs = ByteNum - 6
                        StartOs = 4
                    End If
                ElseIf FunNum = 12 Then   '写事件回显值　
                    TempOs = ByteNum - 4
                    StartOs = 2
                Else
                    TempOs = ByteNum - 5
                    StartOs = 3
                End If

                ' Request frame: address, function, start address high and low (shifted by the
                ' chunk offset), count or value high and low, then CRC low byte before high byte.
                ReDim Oldcmd(7)
                Oldcmd(0) = Addr
                Oldcmd(1) = FunNum
                Oldcmd(2) = CType((StartAddr + InitOs_Crc) >> 8, Byte)
                Oldcmd(3) = CType((StartAddr + InitOs_Crc) And 255, Byte)
                Oldcmd(4) = ReadDataLeng >> 8
                Oldcmd(5) = ReadDataLeng And 255
                ' Calc_CRC folds one byte at a time into the shared CRCH/CRCL pair, so both must
                ' be reset to 255 before each frame, or the previous frame's value would corrupt
                ' the checksum.
                CRCH = 255
                CRCL = 255
                Calc_CRC(Oldcmd(0)) '计算校验
                Calc_CRC(Oldcmd(1)) '计算CRC-TMP
                Calc_CRC(Oldcmd(2))
                Calc_CRC(Oldcmd(3))
                Calc_CRC(Oldcmd(4))
                Calc_CRC(Oldcmd(5))
                Oldcmd(6) = CRCL  '计算CRC
                Oldcmd(7) = CRCH
                If ComStyle = 2 Then
                    ' A zero return from WriteReport counts as a failed write. There is one more
                    ' try after 5 ms, then the call fails without further attempts.
                    If USB_HID_EP4301.WriteReport(Oldcmd) = 0 Then
                        Thread.Sleep(5)
                        If USB_HID_EP4301.WriteReport(Oldcmd) = 0 Then
                            GoTo Ending
                        End If
                    End If
                ElseIf ComStyle = 1 Then
                    ' Both buffers are cleared before writing, so that BytesToRead below counts
                    ' only bytes of this reply.
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(Oldcmd, 0, 8)
                ElseIf Common.ComStyle = 4 Then

                End If
                ' A function code with no rule above and no caller-supplied ByteNum leaves nothing
                ' to wait for, so the call returns IsActive, which is False, right after the send
                ' step.
                If ByteNum = 0 Then Return IsActive

                ' OldCmds keeps the request frame because Oldcmd is reallocated as the reply
                ' buffer; the cloud path sends OldCmds further down.
                Dim OldCmds() As Byte = Oldcmd
                ReDim Oldcmd(ByteNum - 1)
                ' The Elapsed handler of Tmr_Rxd sets Tmr_Rxd_Flag, which ends every wait loop
                ' below. The cloud link uses its own timeout; the others use 4 seconds.
                Tmr_Rxd_Flag = False
                If Common.ComStyle = 4 Then
                    Tmr_Rxd.Interval = Mod_HTTP.CloudRequstTimeOut
                Else
                    Tmr_Rxd.Interval = 4000
                End If

                Tmr_Rxd.Enabled = True

                If ComStyle = 2 Then   '串口通讯边读边写方式
                    Do Until Tmr_Rxd_Flag
                        If USB_HID_EP4301.ReadReport(Oldcmd) Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                ElseIf Common.ComStyle = 1 Then
                    Do Until Tmr_Rxd_Flag
                        ' Waits until exactly ByteNum bytes are buffered. A reply of any other
                        ' length is not read, and the CRC comparison below decides the retry.
                        If COM.BytesToRead = ByteNum Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = ByteNum Then '数据个数刚好为命令应返回数据个数时才处理
                        COM.Read(Oldcmd, 0, ByteNum)
                    End If
                ElseIf ComStyle = 4 Then
                    ' The request goes to the cloud relay with its sequence code, then the two
                    ' result flags are cleared and polled. CancelFlag abandons the call as a
                    ' failure.
                    Mod_HTTP.Request_CloudData(OldCmds, TCPYzCode)
                    Mod_HTTP.Cloud_RetrunData.ReadData_SuccessFlag = False
                    Mod_HTTP.Cloud_RetrunData.Retrun_SuccessFlag = False
                    Do Until Tmr_Rxd_Flag
                        If Common.CancelFlag Then Tmr_Rxd.Enabled = False : GoTo Ending
                        If Mod_HTTP.Cloud_RetrunData.Retrun_SuccessFlag Then
                            ' A reply flagged as unsuccessful ends the wait with Oldcmd as
                            ' allocated, leaving the CRC check below to decide.
                            If Not Mod_HTTP.Cloud_RetrunData.ReadData_SuccessFlag Then

                                Exit Do
                            Else
                                Oldcmd = Mod_HTTP.Cloud_RetrunData.ReadDataBuf
                                ' A short cloud buffer is padded with zeros up to ByteNum so the
                                ' indexed reads below stay in range.
                                If Oldcmd.Length < ByteNum Then
                                    ReDim Preserve Oldcmd(ByteNum - 1)
                                End If
                                Exit Do
                            End If
                        Else
                            System.Windows.Forms.Application.DoEvents()
                        End If
                    Loop
                    Tmr_Rxd.Enabled = False
                End If

                CRCH = 255
                CRCL = 255
                ' The CRC covers every byte except the last two, which hold the received CRC low
                ' then high.
                For i = 0 To ByteNum - 3  'CRC
                    Calc_CRC(Oldcmd(i))   '计算CRC-TMP
                    System.Windows.Forms.Application.DoEvents()
                Next i
                ' InData is sized to exactly the words received so far. A 200-register function 3
                ' read goes in chunks of 93, 93 and 14; the last pass gives 28 / 2 - 1 + 186 =
                ' 199, so InData holds 200 words. Preserve keeps the earlier chunks, while words
                ' from a previous call beyond this size are dropped.
                ReDim Preserve InData((TempOs / 2) - 1 + InitOs_Crc)
                If Oldcmd(ByteNum - 2) = CRCL And Oldcmd(ByteNum - 1) = CRCH Then  'CRC校验
                    If FunNum = 1 Then
                        ' Coil data is copied byte for byte into RealTimeByteData from its index
                        ' 0.
                        For i = 0 To TempOs - 1 'CRC校验正确                   
                            RealTimeByteData(i) = Oldcmd(i + StartOs)
                        Next
                    Else
                        ' Each register is two bytes, high byte first, so bytes 0x01 and 0x2C
                        ' become 300.
                        For i = 0 To TempOs - 1 Step 2 'CRC校验正确                   
                            InData((i / 2) + InitOs_Crc) = Oldcmd(i + StartOs)
                            InData((i / 2) + InitOs_Crc) = (InData((i / 2) + InitOs_Crc) << 8) + Oldcmd(i + StartOs + 1)
                        Next
                    End If
                    IsActive = True
                End If
                If IsActive Then Exit Do '通讯成功

                ' A CRC mismatch or a missing reply spends one attempt and repeats the same chunk.
                Times = Times - 1
                If Times <= 0 Then  '通讯失败
                    GoTo Ending
                End If
            Loop

            ' After a successful chunk, the offset and remaining length move on, and ByteNum is
            ' reset to 0 so the reply length is recomputed for the shorter last chunk. Example:
            ' 200 registers go as 93 at +0, 93 at +93, then 14 at +186.
            If DataLeng > NumDataMax And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then  '线圈/预置寄存器只能81个点
                InitOs_Crc = InitOs_Crc + NumDataMax
                DataLeng = DataLeng - NumDataMax
                ByteNum = 0
            Else
                Exit Do
            End If
        Loop
' Every path through Ending records the outcome in ComData_Err and clears Com_Hold. An error
' trapped by On Error also lands here and is reported through IsActive as it stands.
Ending:
        If Not IsActive Then '有失败则发错误
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

        Return IsActive
    End Function
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteDatas() As Byte = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        ' Sends the 32-bit-addressed commands 9 and 10, splitting a 10 payload into chunks, and
        ' checks only the CRC of each reply; reply contents are not stored. When startProgressBar
        ' is given, the shared ProgressBar moves from startProgressBar toward endProgressBar as
        ' chunks complete.
        Dim IsActive As Boolean
        Dim Oldcmd(0) As Byte
        Dim InitOs As UInt16 = 0
        Dim i, ReadDataLeng As UInt16
        ' Sectiontimes is the retry budget and is not reset between chunks, so three failed
        ' replies across the whole transfer end it.
        Dim Times, Sectiontimes, MaxByteNum As Byte
        Dim NumDataMax As UInt16 = 0
        Dim sex As Int16
        Times = 3
        Sectiontimes = 3
        ReadDataLeng = 0
        ' Byte offset of the current chunk. It is added to StartAddr in the frame and also indexes
        ' ByteDatas.
        Dim InitCount As ULong = 0

        Dim OldDataLeng As Integer = DataLeng
        On Error GoTo Ending
        Com_Hold = True
        ' Chunks are 64 bytes on the USB link; the other branch below switches to 93.
        NumDataMax = 64
        If startProgressBar <> -1 Then
            ' Number of chunks, used to split the progress range evenly; 261120 bytes at 64 per
            ' chunk gives 4080.
            sex = IIf(DataLeng <= NumDataMax, 1, Math.Ceiling(DataLeng / NumDataMax))
        End If
        Do

            If Common.USB_Com Then   '串口通讯边读边写方式
                If YzCode = 255 Then
                    YzCode = 0

                End If
                YzCode = YzCode + 1
                Addr = YzCode

            Else
                NumDataMax = 93
            End If

            If DataLeng > NumDataMax Then
                ReadDataLeng = NumDataMax
            Else
                ReadDataLeng = DataLeng
            End If


            Do
                IsActive = False
                If Common.Com_Err Then
                    GoTo Ending
                End If
                ' Command 9 frame: address, function, 4-byte address high to low, 2-byte count,
                ' then CRC low then high, 10 bytes in all.
                If FunNum = 9 Then  '写多个寄存器
                    ReDim Oldcmd(9)
                    Oldcmd(0) = Addr
                    Oldcmd(1) = FunNum
                    Oldcmd(2) = (StartAddr + InitCount) >> 24
                    Oldcmd(3) = ((StartAddr + InitCount) >> 16) And 255
                    Oldcmd(4) = ((StartAddr + InitCount) >> 8) And 255
                    Oldcmd(5) = (StartAddr + InitCount) And 255
                    Oldcmd(6) = ReadDataLeng >> 8 '数量
                    Oldcmd(7) = ReadDataLeng And 255 '数量
                    CRCH = 255
                    CRCL = 255
                    For i = 0 To 7
                        Calc_CRC(Oldcmd(i)) '计算CRC-TMP
                    Next i
                    Oldcmd(8) = CRCL  '计算CRC
                    Oldcmd(9) = CRCH

                ElseIf FunNum = 10 Then   '写文件数据包
                    ' An empty payload returns True at once without sending.
                    If ReadDataLeng = 0 Then Return True
                    ' Command 10 frame: 7 header bytes, the payload, then 2 CRC bytes, so 64 data
                    ' bytes make 73 bytes. The count is a single byte, which fits both chunk
                    ' sizes.
                    ReDim Oldcmd(7 + ReadDataLeng + 1)
                    Oldcmd(0) = Addr
                    Oldcmd(1) = FunNum
                    Oldcmd(2) = (StartAddr + InitCount) >> 24
                    Oldcmd(3) = ((StartAddr + InitCount) >> 16) And 255
                    Oldcmd(4) = ((StartAddr + InitCount) >> 8) And 255
                    Oldcmd(5) = (StartAddr + InitCount) And 255
                    Oldcmd(6) = ReadDataLeng '数量

                    For i = 0 To ReadDataLeng - 1
                        Oldcmd(i + 7) = ByteDatas(i + InitCount)
                    Next
                    CRCH = 255
                    CRCL = 255
                    For i = 0 To 6 + ReadDataLeng
                        Calc_CRC(Oldcmd(i)) '计算CRC-TMP
                    Next i
                    Oldcmd(7 + ReadDataLeng) = CRCL  '计算CRC
                    Oldcmd(8 + ReadDataLeng) = CRCH
                End If

                If Common.USB_Com Then   '串口通讯边读边写方式
                    If USB_HID_EP4301.WriteReport(Oldcmd) = 0 Then
                        GoTo Ending
                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(Oldcmd, 0, Oldcmd.Length)
                End If

                ' The expected reply is 10 bytes for command 9 and 8 for command 10. The buffer is
                ' reallocated to that size, so its length drives the waits and the CRC check.
                If FunNum = 9 Then  '写多个寄存器
                    ReDim Oldcmd(9)
                ElseIf FunNum = 10 Then  '写文件数据包
                    ReDim Oldcmd(7)
                End If
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                If Common.USB_Com Then   '串口通讯边读边写方式
                    Do Until Tmr_Rxd_Flag

                        If USB_HID_EP4301.ReadReport(Oldcmd) Then Exit Do
                        If Tmr_Rxd_Flag Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop

                    Tmr_Rxd.Enabled = False
                Else
                    Do Until Tmr_Rxd_Flag
                        ' As in ReadWriteData, only a reply of exactly the expected length is
                        ' read.
                        If COM.BytesToRead = Oldcmd.Length Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = Oldcmd.Length Then '数据个数刚好为命令应返回数据个数时才处理
                        COM.Read(Oldcmd, 0, Oldcmd.Length)
                    End If
                End If
                CRCH = 255
                CRCL = 255
                For i = 0 To Oldcmd.Length - 3 'CRC
                    Calc_CRC(Oldcmd(i)) '计算CRC-TMP
                    System.Windows.Forms.Application.DoEvents()
                Next i
                ' Success means only that the reply CRC matches; the reply contents are not
                ' inspected.
                If Oldcmd(Oldcmd.Length - 2) = CRCL And Oldcmd(Oldcmd.Length - 1) = CRCH Then  'CRC校验

                    IsActive = True
                End If
                If IsActive Then Exit Do '通讯成功

                Sectiontimes = Sectiontimes - 1
                If Sectiontimes <= 0 Then  '通讯失败
                    GoTo Ending
                End If
            Loop
            If startProgressBar <> -1 Then
                ' Progress after chunk k (counted from 0) is start + floor((k + 1) * range / sex).
                ' For WritePicture's pixel transfer over USB, with range 80 and sex 4080, the
                ' first chunk leaves 10 and the last reaches 90.
                Common.ProgressBar.Value = startProgressBar + Math.Floor((InitCount \ NumDataMax + 1) * (endProgressBar - startProgressBar) / sex)
            End If
            ' Moves to the next chunk of payload; the last chunk may be shorter than NumDataMax.
            If DataLeng > NumDataMax Then
                InitCount = InitCount + NumDataMax
                DataLeng = DataLeng - NumDataMax

            Else
                Exit Do
            End If
        Loop
Ending:
        If Not IsActive Then '有失败则发错误
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False

        Return IsActive
    End Function


    ''' <summary>
    ''' Receive timeout shared by all transfers. Callers set Interval and Enabled before each wait,
    ''' and the Elapsed handler sets Tmr_Rxd_Flag.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    ''' <summary>
    ''' Fires once per arming: it raises the flag that the wait loops poll and disables the timer,
    ''' so it does not fire again until re-armed.
    ''' </summary>
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    ''' <summary>
    ''' Language 0 selects info_Text_C, 2 selects info_Text_TW, and any other value selects
    ''' info_Text_E.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet_EP4301.info_Text) As String
        If Language = 0 Then
            Return ParaSet_EP4301.info_Text_C(inftxt)
        ElseIf Language = 2 Then
            Return ParaSet_EP4301.info_Text_TW(inftxt)
        Else
            Return ParaSet_EP4301.info_Text_E(inftxt)
        End If
    End Function
    ''' <summary>
    ''' 在窗体加载时，填充下拉框
    ''' </summary>
    ''' <param name="Combo"></param>
    ''' <param name="Str_C"></param>
    ''' <param name="Str_TW"></param>
    ''' <param name="Str_E"></param>
    ''' <remarks></remarks>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' Clears first, so repeated calls do not append duplicates; the same Language rule as Info
        ' picks the array.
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
    ''' ReadOverEvent is raised whenever ReadMoreEventlog finishes, whether it succeeds or not.
    ''' Clear_Event is raised only after both of ClearEvent's writes succeed.
    ''' </summary>
    Public Event ReadOverEvent()
    Public Event Clear_Event()
    ''' <summary>时间显示</summary>
    ''' <param name="Sec">秒数</param>
    ''' <param name="multiple">倍率</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim StrTime As Decimal
        ' Sec is scaled by multiple first, and the seconds part keeps any fraction: 3 with
        ' multiple 0.5 gives 1.5s.
        StrTime = multiple * Sec '计算倍率后的秒数
        If StrTime < 60 Then
            DisTime = StrTime & "s" '小于60秒
        ElseIf StrTime < 3600 Then  '小于1小时
            If StrTime Mod 60 = 0 Then
                DisTime = CLng(Microsoft.VisualBasic.Int(StrTime)) \ 60 & "min "
            Else
                DisTime = CLng(Microsoft.VisualBasic.Int(StrTime)) \ 60 & "min " & (StrTime Mod 60) & "s"
            End If
        ElseIf StrTime < 86400 Then '小于1天
            ' Below one day, a zero minutes part or zero seconds part is left out: 3600 gives 1h,
            ' 3605 gives 1h 5s, and 3720 gives 1h 2min.
            If CLng(Microsoft.VisualBasic.Int(StrTime Mod 3600)) \ 60 = 0 Then
                If (StrTime Mod 3600) Mod 60 = 0 Then
                    DisTime = CLng(Microsoft.VisualBasic.Int(StrTime)) \ 3600 & "h "
                Else
                    DisTime = CLng(Microsoft.VisualBasic.Int(StrTime)) \ 3600 & "h " & ((StrTime Mod 3600) Mod 60) & "s"
                End If
            Else
                If (StrTime Mod 3600) Mod 60 = 0 Then
                    DisTime = CLng(Microsoft.VisualBasic.Int(StrTime)) \ 3600 & "h " & CLng(Microsoft.VisualBasic.Int(StrTime Mod 3600)) \ 60 & "min "
                Else
                    DisTime = CLng(Microsoft.VisualBasic.Int(StrTime)) \ 3600 & "h " & CLng(Microsoft.VisualBasic.Int(StrTime Mod 3600)) \ 60 & "min " & ((StrTime Mod 3600) Mod 60) & "s"
                End If
            End If
        Else
            ' From one day up, all four parts are shown even when zero: 90061 gives 1d 1h 1min 1s,
            ' and 86400 gives 1d 0h 0min 0s.
            DisTime = CLng(Microsoft.VisualBasic.Int(StrTime)) \ 86400 & "d " & CLng(Microsoft.VisualBasic.Int(StrTime Mod 86400)) \ 3600 & "h " & CLng(Microsoft.VisualBasic.Int((StrTime Mod 86400) Mod 3600)) \ 60 & "min " & (((StrTime Mod 86400) Mod 3600) Mod 60) & "s"
        End If
    End Function
    ''' <summary>
    ''' 设置子选项开始值
    ''' </summary>
    ''' <param name="num">菜单列表项</param>
    ''' <param name="selected">菜单列表是否选中 TRUE 选中 False 没选中</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetStartValue(ByVal num As UInt16, ByVal selected As Boolean)
        ' Maps one menu index to another; with no declared return type, the result comes back as
        ' Object. When selected, 0 gives 2, 3 gives 5 and 6 gives 4. When not selected, 1 and 2
        ' give 0, 4 gives 6 and 5 gives 3. Every other index is returned unchanged.
        If selected = True Then
            Select Case num
                Case 0 '表头菜单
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
    ''' 读事件记录
    ''' </summary>
    ''' <returns>True为读取成功</returns>
    ''' <remarks></remarks>
    Public Function ReadMoreEventlog() As Boolean
        ' Reads the record count and WhileNum, then all records in one ReadWriteData call. It
        ' decodes each 18-register record into EventRecord and reorders the array. Any exception
        ' returns False. ReadOverEvent is raised in Finally, so listeners hear of every outcome,
        ' including the early returns.
        Dim k, m As Int16
        Dim IsActive As Boolean
        Dim FirstAddr As Int16
        Dim len As UInt16
        Dim EventlogNum, WhileNum As Int16
        len = 18 '日志长度
        Try
            Common.ProgressBar.Value = 40
            IsActive = ReadWriteData(ModAddr, 3, 12000, 2, 0)  '读事件数量
            If Not IsActive Then Return False
            Common.ProgressBar.Value = 60
            ' Register 12000 holds the record count, and 12001 holds the value that controls the
            ' reordering below.
            EventlogNum = InData(0)
            WhileNum = InData(1)  '循环值 0－09 表示实际事件 10已有10个 11有11个
            ' With no records, EventRecord becomes an empty array and the read counts as success.
            If EventlogNum = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(EventlogNum - 1)
            ' The read is 18 registers per record, and ReadWriteData splits it into 93-register
            ' chunks. Ten records (180 registers) therefore take two requests, and InData then
            ' holds all records back to back.
            IsActive = ReadWriteData(ModAddr, 3, 12002, len * EventlogNum, 0)  '读事件记录 (从2开始)
            If Not IsActive Then Return False

            Common.ProgressBar.Value = 85
            FirstAddr = 0
            ' k is the first register of each record, and FirstAddr is the record's index in
            ' EventRecord. Registers 15 to 17 of each record are not used.
            For k = 0 To EventlogNum * len - 1 Step len
                EventRecord(FirstAddr).Name = SharedFun.GetLanString(InData(k), ParaSet_EP4301.History_C, ParaSet_EP4301.History_TW, ParaSet_EP4301.History_E)  '事件
                ' Registers 1 and 2 form a 32-bit number (2 is the high word), followed by the low
                ' and high bytes of register 3 as two-digit fields. Values 5, 0 and 0x1E0A give
                ' 5:10:30.
                EventRecord(FirstAddr).Time = ((InData(k + 2) * 65536 + InData(k + 1))) & ":" & Format(InData(k + 3) Mod 256, "00") & ":" & Format(InData(k + 3) >> 8, "00")  '时间
                EventRecord(FirstAddr).Speed = SharedFun.GetMonitorValue(InData(k + 4))  '发动机速度
                EventRecord(FirstAddr).BatVolt = SharedFun.GetMonitorValue(InData(k + 5), 1, False) '蓄电池电压
                EventRecord(FirstAddr).Sensor1 = SharedFun.GetMonitorValue(InData(k + 6))
                EventRecord(FirstAddr).Sensor2 = SharedFun.GetMonitorValue(InData(k + 7))
                EventRecord(FirstAddr).Sensor3 = SharedFun.GetMonitorValue(InData(k + 8))
                EventRecord(FirstAddr).Sensor4 = SharedFun.GetMonitorValue(InData(k + 9))
                EventRecord(FirstAddr).Sensor5 = SharedFun.GetMonitorValue(InData(k + 10))
                EventRecord(FirstAddr).Sensor6 = SharedFun.GetMonitorValue(InData(k + 11))
                ' SPN is 32 bits from registers 12 (low) and 13 (high); SPN and FMI show --- when
                ' zero.
                EventRecord(FirstAddr).SPN = IIf((InData(k + 13) * 65536 + InData(k + 12)) = 0, "---", (InData(k + 13) * 65536 + InData(k + 12)))
                EventRecord(FirstAddr).FMI = IIf((InData(k + 14)) = 0, "---", (InData(k + 14)))
                FirstAddr = FirstAddr + 1
            Next
            Common.ProgressBar.Value = 95
            ' Below 200 records, the order is simply reversed. At 200 or more with a nonzero
            ' WhileNum, the parts before and from WhileNum are reversed separately. With 200
            ' records and WhileNum 3, the result is 2, 1, 0, 199, 198, and so on down to 3.
            If EventlogNum < 200 Then
                Array.Reverse(EventRecord)
            Else
                If WhileNum = 0 Then
                    Array.Reverse(EventRecord)
                Else

                    Array.Reverse(EventRecord, 0, WhileNum)
                    Array.Reverse(EventRecord, WhileNum, EventlogNum - WhileNum)
                End If
            End If

            Return True


        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function
    Public Function ClearEvent() As Boolean
        Dim IsActive As Boolean
        ' Two single-register writes of 0, to 12000 then 12001. A failure of the first skips the
        ' second.
        IsActive = ReadWriteData(0, 6, 12000, 0)  '清除事件历史
        If Not IsActive Then Return False
        IsActive = ReadWriteData(0, 6, 12001, 0)  '清除事件消音，消息发送状态

        If Not IsActive Then Return False

        RaiseEvent Clear_Event()
        Return True
    End Function
    '读取密码保护用户密码 Start
    Public Function ReadModulePassword() As ReadPWResult
        Dim IsActive As Boolean
        ' Reads one register into ModPassword before comparing it with ContrPassword.
        IsActive = ReadWriteData(ModAddr, 3, Mod_Enum_EP4301.Addr_Config_1000 + 73, 1) '用于保护参数设置密码
        If Not IsActive Then Return ReadPWResult.通讯失败

        ModPassword = InData(0)

        ' On a mismatch, the result depends only on how the InPW dialog closes: OK gives 密码正确, and
        ' anything else gives 密码错误.
        If ModPassword <> ContrPassword Then '比较密码
            Using InPW As New InPW '密码输入
                If InPW.ShowDialog() = DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using
        Else
            Return ReadPWResult.密码正确
        End If

    End Function

    Public Function WritePicture() As Boolean

        ' Runs a fixed sequence on the shared ProgressBar. Three command 9 calls with counts 0, 1
        ' and 1 move it from 0 to 10, the pixel data as command 10 moves it from 10 to 90, and
        ' command 9 with count 2 finishes at 100. Any failed step returns False and skips the
        ' rest.
        Common.ProgressBar.Value = 0
        If Not ReadWritePic(0, 9, &H80740000UL, 0, Nothing, 0, 5) Then
            Return False
        End If

        If Not ReadWritePic(0, 9, &H80740000UL, 1, Nothing, 5, 7) Then
            Return False
        End If
        If Not ReadWritePic(0, 9, &H80760000UL, 1, Nothing, 7, 10) Then
            Return False
        End If

        Dim ByteList As New List(Of Byte)()
        ' PicData is read as 272 rows of 480 values, each split low byte first, giving 272 * 480 *
        ' 2 = 261120 bytes.
        For i = 0 To 271
            For j = 0 To 479
                ByteList.Add(PicData(i, j) Mod 256)
                ByteList.Add(PicData(i, j) >> 8)
            Next
        Next
        ' An exception from the pixel transfer is caught here, and the sequence goes on to the
        ' final command 9.
        Try
            If Not ReadWritePic(0, 10, &H80740000UL, ByteList.Count, ByteList.ToArray(), 10, 90) Then
                Return False
            End If
        Catch ex As Exception

        End Try

        Common.ProgressBar.Value = 90
        If Not ReadWritePic(0, 9, &H80740000UL, 2, Nothing, -1, -1) Then
            Return False
        End If
        Common.ProgressBar.Value = 100
        Return True
    End Function
    '读取模块配置
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ' On failure the work state is reset (WorkNum 0, ComCmd.RConfig False, progress bar
        ' hidden). The password is restored through RestoreInitPassword, and a read-failure
        ' message is shown before returning False.
        Common.ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfig() Then
            WorkNum = 0

            ComCmd.RConfig = False
            Common.ProgressBar.Visible = False
            WorkMain_EP4301.RestoreInitPassword()
            MsgBox(Info(ParaSet_EP4301.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_EP4301.info_Text.提示))
            Return False
        End If
        Return True
    End Function
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ' Calls ReadModValue. On failure it clears WorkNum and ComCmd.WConfig, hides the progress
        ' bar, and shows the write-failure message.
        Common.ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue() Then
            WorkNum = 0
            ComCmd.WConfig = False
            Common.ProgressBar.Visible = False
            MsgBox(Info(ParaSet_EP4301.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_EP4301.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 更新模块配置
    ''' </summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        ' Handles failure as ReadModConfig does, and also hides BtnCancel.
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            Common.ProgressBar.Visible = False
            BtnCancel.Visible = False
            MsgBox(Info(ParaSet_EP4301.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_EP4301.info_Text.提示))
            Return False
        End If
        Return True
    End Function
    Public Function UnicodeToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        ' Each Config holds one UTF-16 code unit, so Count entries from StartIndex become
        ' characters: 72, 105 gives Hi. Trim removes only leading and trailing spaces.
        Dim tmps As String = ""
        For p = 0 To Count - 1
            tmps = tmps & ChrW(ConfigList(StartIndex + p).IndataValue)  '可以显示中文
        Next
        Return Trim(tmps)
    End Function

    Public Function AsciiToChar(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer) As String
        Dim lowBits, HighBits As Byte
        Dim tmps As String = ""
        ' Count is a byte count. Each Config value holds two characters, low byte first, so Count
        ' / 2 values are read: 0x6948 gives H then i. Bytes of 0 or of 127 and above are skipped,
        ' which drops zero padding.
        For p As Integer = 0 To Count / 2 - 1
            lowBits = (ConfigList(StartIndex + p).IndataValue And 255) '低字节
            HighBits = ConfigList(StartIndex + p).IndataValue >> 8 '高字节
            If lowBits > 0 And lowBits < 127 Then
                tmps = tmps & Chr(lowBits)
            End If
            If HighBits > 0 And HighBits < 127 Then
                tmps = tmps & Chr(HighBits)
            End If
        Next
        Return Trim(tmps)
    End Function

    Public Sub CharToUnicode(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String)
        Dim tmpByte As Char
        ' Inverse of UnicodeToChar: the trimmed text, cut to Count characters, goes one code unit
        ' per Config, and leftover entries are set to 0. Count 4 with ab gives 97, 98, 0, 0.
        Str = Trim(Str)
        If Str.Length > Count Then Str = Left(Str, Count)
        For p = 0 To Str.Length - 1
            tmpByte = Mid(Str, p + 1, 1) '可以显示中文
            ConfigList(StartIndex + p).IndataValue = AscW(tmpByte)
        Next
        If Str.Length < Count Then
            For p = Str.Length To Count - 1
                ConfigList(StartIndex + p).IndataValue = 0 'UNICODE靠前面佔位，所以靠前面填0
            Next
        End If
    End Sub

    Public Sub CharToAscii(ByVal ConfigList As List(Of Config), ByVal Count As Integer, ByVal StartIndex As Integer, ByVal Str As String, Optional ByVal InitValue As UInt16 = 0)
        Dim tmpByte() As Byte

        Dim tmpChar As Char
        ' Builds Count bytes, one per character. Characters outside 0 to 127 become spaces, and
        ' unused bytes take InitValue.
        Str = Trim(Str)
        If Str.Length > Count Then Str = Left(Str, Count)
        ReDim tmpByte(Count - 1)
        For p = 0 To Str.Length - 1
            tmpChar = Mid(Str, p + 1, 1) '可以显示中文
            If Asc(tmpChar) < 0 Or Asc(tmpChar) > 127 Then tmpChar = " "
            tmpByte(p) = Asc(tmpChar)
        Next
        If Str.Length < Count Then
            For p = Str.Length To Count - 1
                tmpByte(p) = InitValue '评分靠前面，所以靠后面填0
            Next
        End If
        ' Byte pairs are packed low byte first. Count 4 with AB gives 16961 (0x4241), and 0 in the
        ' second word with the default InitValue. With an odd Count, the last byte is not stored.
        For p As Integer = 0 To Count \ 2 - 1
            ConfigList(StartIndex + p).IndataValue = (CUShort(tmpByte(p * 2 + 1)) << 8) + tmpByte(p * 2)
        Next
    End Sub

    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        ' Acts only when the text exceeds MaxByte as measured by SharedFun.GetStrByteNums. It
        ' grows a prefix from Int(MaxByte / 2) characters. It keeps the first prefix that measures
        ' exactly MaxByte, or, once a prefix measures more, the prefix one character shorter. The
        ' caret then moves to the end. sender is late-bound, so any object with Text and
        ' SelectionStart works.
        If SharedFun.GetStrByteNums(sender.Text) > MaxByte Then
            Dim tmpLen As Integer
            Dim tmpStr As String
            For p As Integer = Int(MaxByte / 2) To (MaxByte)
                tmpStr = Left(sender.Text, p)
                tmpLen = SharedFun.GetStrByteNums(tmpStr)
                If tmpLen = MaxByte Then
                    sender.Text = Left(sender.Text, p)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                ElseIf tmpLen > MaxByte Then
                    sender.Text = Left(sender.Text, p - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                End If
            Next
        End If
    End Sub
    Public Function ReadWriteData1(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As UInt16, Optional ByVal ByteDatas() As Byte = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        ' Counterpart of ReadWriteData that adds the TCP link (ComStyle 3) and commands 9 and 10.
        ' It builds the frame and sends it over HID or serial, or hands it to TCPClient. It then
        ' waits for the reply and stores it in InData or RealTimeByteData.
        Dim Oldcmd() As Byte
        Dim IsActive As Boolean
        Dim i, TempOs, InitOs, CmdByteNum, NumDataMax, ReadDataLeng, InitOs_Crc As UInt16
        ' Three attempts in total for the call, shared by all chunks; a TCP timeout also spends
        ' one.
        Dim Times As Int16
        Dim StartOs As Byte
        Dim ProgressBarTimes As Int16
        TempOs = 0
        Times = 3
        StartOs = 3

        On Error GoTo Ending
        Com_Hold = True

        ' Chunk limits are 54 for command 10 and 93 for others on HID, with the address byte
        ' replaced by the rolling YzCode. Other links use 120.
        If ComStyle = 2 Then
            If FunNum = 10 Then
                NumDataMax = 54
            Else
                NumDataMax = 93
            End If

            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode = YzCode + 1
            Addr = YzCode
        Else
            NumDataMax = 120
        End If
        ' Number of chunks, used to spread progress: 250 registers at 120 per chunk give
        ' Ceiling(2.08) = 3.
        If startProgressBar <> -1 Then ProgressBarTimes = IIf(DataLeng <= NumDataMax, 1, Math.Ceiling(DataLeng / NumDataMax))
        Do
            If DataLeng > NumDataMax Then
                ' Only commands 3 and 10 are split; other commands send DataLeng in one request.
                If FunNum = 3 Or FunNum = 10 Then
                    ReadDataLeng = NumDataMax
                Else
                    ReadDataLeng = DataLeng
                End If
            Else
                ReadDataLeng = DataLeng
            End If

            Do
                IsActive = False
                If Com_Err Then
                    GoTo Ending
                End If

                If ComStyle = 3 Then
                    If Not Common.TCPClient Is Nothing Then
                        If Common.TCPClient.Connected = False Then
                            GoTo Ending
                        End If
                    End If
                End If

                ' CmdByteNum is the expected reply length, worked out as in ReadWriteData. It is
                ' 10 for command 9, and 8 plus twice the payload length for command 10.
                If FunNum = 1 Then
                    If ReadDataLeng <= 8 Then
                        CmdByteNum = 6
                    Else
                        CmdByteNum = ReadDataLeng \ 8 + IIf(ReadDataLeng Mod 8 <> 0, 1, 0) + 5
                    End If
                    TempOs = CmdByteNum - 5
                    StartOs = 3
                ElseIf FunNum = 3 Or FunNum = 4 Then
                    CmdByteNum = ReadDataLeng * 2 + 5
                    TempOs = CmdByteNum - 5
                    StartOs = 3
                ElseIf FunNum = 5 Or FunNum = 6 Then
                    CmdByteNum = 8
                    TempOs = CmdByteNum - 6
                    StartOs = 4
                ElseIf FunNum = 9 Then
                    CmdByteNum = 10
                ElseIf FunNum = 10 Then
                    CmdByteNum = 8 + (ReadDataLeng * 2)
                End If

                If FunNum = 9 Then  '写多个寄存器 

                    ReDim Oldcmd(9)
                    Oldcmd(0) = Addr
                    Oldcmd(1) = FunNum

                    ' Command 9 uses StartAddr without the chunk offset; it is never split.
                    Oldcmd(2) = StartAddr >> 24
                    Oldcmd(3) = (StartAddr >> 16) And 255
                    Oldcmd(4) = (StartAddr >> 8) And 255

                    Oldcmd(5) = StartAddr And 255
                    Oldcmd(6) = ReadDataLeng >> 8 '数量
                    Oldcmd(7) = ReadDataLeng And 255 '数量
                    CRCH = 255
                    CRCL = 255
                    For i = 0 To 7
                        Calc_CRC(Oldcmd(i)) '计算CRC-TMP
                    Next i
                    Oldcmd(8) = CRCL  '计算CRC
                    Oldcmd(9) = CRCH
                ElseIf FunNum = 10 Then   '写文件数据包

                    If ReadDataLeng = 0 Then Return True
                    ReDim Oldcmd(7 + ReadDataLeng + 1)

                    Oldcmd(0) = Addr
                    Oldcmd(1) = FunNum
                    ' Command 10 advances the 32-bit address and the ByteDatas index by the same
                    ' offset. So InitOs_Crc counts bytes here, but registers for command 3.
                    Oldcmd(2) = (StartAddr + InitOs_Crc) >> 24
                    Oldcmd(3) = ((StartAddr + InitOs_Crc) >> 16) And 255
                    Oldcmd(4) = ((StartAddr + InitOs_Crc) >> 8) And 255
                    Oldcmd(5) = (StartAddr + InitOs_Crc) And 255
                    Oldcmd(6) = ReadDataLeng '数量

                    For i = 0 To ReadDataLeng - 1
                        Oldcmd(i + 7) = ByteDatas(i + InitOs_Crc)
                    Next
                    CRCH = 255
                    CRCL = 255
                    For i = 0 To 6 + ReadDataLeng
                        Calc_CRC(Oldcmd(i)) '计算CRC-TMP
                    Next i
                    Oldcmd(7 + ReadDataLeng) = CRCL  '计算CRC
                    Oldcmd(8 + ReadDataLeng) = CRCH
                Else
                    ReDim Oldcmd(7)
                    Oldcmd(0) = Addr
                    Oldcmd(1) = FunNum
                    Oldcmd(2) = CType((StartAddr + InitOs_Crc) >> 8, Byte)
                    Oldcmd(3) = CType((StartAddr + InitOs_Crc) And 255, Byte)
                    Oldcmd(4) = ReadDataLeng >> 8
                    Oldcmd(5) = ReadDataLeng And 255
                    CRCH = 255
                    CRCL = 255
                    Calc_CRC(Oldcmd(0)) '计算校验
                    Calc_CRC(Oldcmd(1)) '计算CRC-TMP
                    Calc_CRC(Oldcmd(2))
                    Calc_CRC(Oldcmd(3))
                    Calc_CRC(Oldcmd(4))
                    Calc_CRC(Oldcmd(5))
                    Oldcmd(6) = CRCL  '计算CRC
                    Oldcmd(7) = CRCH
                End If
                Dim tmp8() As Byte

                If ComStyle = 2 Then
                    If NumDataMax > 93 Then
                        GoTo Ending
                    End If
                    ' Up to three HID writes are tried, with 5 ms and then 10 ms pauses, before
                    ' the call fails.
                    If USB_HID_EP4301.WriteReport(Oldcmd) = 0 Then
                        Thread.Sleep(5)
                        If USB_HID_EP4301.WriteReport(Oldcmd) = 0 Then
                            Thread.Sleep(10)
                            If USB_HID_EP4301.WriteReport(Oldcmd) = 0 Then
                                GoTo Ending
                            End If
                        End If

                    End If
                ElseIf ComStyle = 1 Then
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(Oldcmd, 0, Oldcmd.Length)

                End If

                ' tmp8 keeps the request frame for the TCP path, because Oldcmd is reallocated as
                ' the reply buffer.
                tmp8 = Oldcmd
                ReDim Oldcmd(CmdByteNum - 1)
                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True

                If ComStyle = 2 Then   '串口通讯边读边写方式
                    ' Each pass tries ReadReport up to three times, with 20 ms and 30 ms pauses,
                    ' before pumping UI events.
                    Do Until Tmr_Rxd_Flag
                        If USB_HID_EP4301.ReadReport(Oldcmd) Then Exit Do
                        Thread.Sleep(20)
                        If USB_HID_EP4301.ReadReport(Oldcmd) Then Exit Do
                        Thread.Sleep(30)
                        If USB_HID_EP4301.ReadReport(Oldcmd) Then Exit Do
                        System.Windows.Forms.Application.DoEvents()

                    Loop
                    Tmr_Rxd.Enabled = False
                ElseIf ComStyle = 1 Then
                    Do Until Tmr_Rxd_Flag
                        If COM.BytesToRead = CmdByteNum Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = CmdByteNum Then
                        COM.Read(Oldcmd, 0, CmdByteNum)
                    End If
                    ' Any bytes left after the expected reply are discarded.
                    COM.DiscardInBuffer()
                ElseIf ComStyle = 3 Then
                    ' For TCP the request goes out only here, with its address, length, function
                    ' code and frame. The reply is awaited through TCPClient.ReadSuccess and
                    ' ReadData, with Interval raised to 5 seconds.
                    If Common.TCPClient Is Nothing Then GoTo Ending
                    Thread.Sleep(20)
                    Common.TCPClient.WriteAsyncData(StartAddr + InitOs_Crc, ReadDataLeng, FunNum, tmp8)
                    Tmr_Rxd.Interval = 5000
                    Do Until Tmr_Rxd_Flag
                        If Not Common.TCPClient Is Nothing Then
                            If Common.TCPClient.ReadSuccess Then
                                Oldcmd = Common.TCPClient.ReadData
                                Exit Do
                            End If
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    ' A TCP timeout spends one attempt and resends the same chunk through Continue
                    ' Do; the call fails when the budget runs out.
                    If Tmr_Rxd_Flag Then
                        Times = Times - 1
                        If Times <= 0 Then  '通讯失败
                            GoTo Ending
                        Else
                            Continue Do
                        End If
                    Else
                        Tmr_Rxd.Enabled = False
                    End If
                End If
                ' Commands 9 and 10 leave the retry loop without checking the reply. After the
                ' loops they are reported as successful, unless an earlier step jumped to Ending.
                If FunNum = 9 Or FunNum = 10 Then
                    Exit Do
                End If
                ' Resized as in ReadWriteData, so InData ends with exactly the words read so far.
                ReDim Preserve InData((TempOs / 2) - 1 + InitOs_Crc)
                If ComStyle <> 3 Then
                    CRCH = 255
                    CRCL = 255
                    For i = 0 To CmdByteNum - 3  'CRC
                        Calc_CRC(Oldcmd(i))   '计算CRC-TMP
                        System.Windows.Forms.Application.DoEvents()
                    Next i
                    If Oldcmd(CmdByteNum - 2) = CRCL And Oldcmd(CmdByteNum - 1) = CRCH Then  'CRC校验
                        If FunNum = 1 Then
                            For i = 0 To TempOs - 1 'CRC校验正确                   
                                RealTimeByteData(i) = Oldcmd(i + StartOs)
                            Next
                        Else
                            For i = 0 To TempOs - 1 Step 2 'CRC校验正确                   
                                InData((i / 2) + InitOs_Crc) = Oldcmd(i + StartOs)
                                InData((i / 2) + InitOs_Crc) = (InData((i / 2) + InitOs_Crc) << 8) + Oldcmd(i + StartOs + 1)
                            Next
                        End If
                        IsActive = True
                    End If

                ElseIf FunNum = 1 Then
                    ' Coil bytes go to RealTimeByteData, as those of a serial reply do.
                    Array.Copy(Oldcmd, RealTimeByteData, TempOs)
                    IsActive = True
                Else
                    ' TCP ReadData is taken as bare payload: data starts at index 0, with no
                    ' header and no CRC to check. Words are still high byte first.
                    For i = 0 To TempOs - 1 Step 2 'CRC校验正确                 
                        InData(i \ 2 + InitOs_Crc) = Oldcmd(i)
                        InData(i \ 2 + InitOs_Crc) = (InData(i \ 2 + InitOs_Crc) << 8) + Oldcmd(i + 1)
                    Next
                    IsActive = True
                End If

                If IsActive Then Exit Do '通讯成功
                Times = Times - 1
                If Times <= 0 Then  '通讯失败
                    GoTo Ending
                End If
            Loop
            If startProgressBar <> -1 Then
                ' Uses the same progress formula as ReadWritePic, with InitOs_Crc \ NumDataMax as
                ' the chunk index.
                Common.ProgressBar.Value = startProgressBar + Math.Floor((InitOs_Crc \ NumDataMax + 1) * (endProgressBar - startProgressBar) / ProgressBarTimes)
            End If
            ' Example on HID: a 120-byte command 10 payload goes as 54 at +0, 54 at +54, then 12
            ' at +108.
            If DataLeng > NumDataMax And (FunNum = 3 Or FunNum = 10) Then  '分析数据
                InitOs_Crc = InitOs_Crc + NumDataMax
                DataLeng = DataLeng - NumDataMax
                CmdByteNum = 0
            Else
                Exit Do
            End If
        Loop
        If FunNum = 9 Or FunNum = 10 Then
            IsActive = True
        End If
Ending:
        If Not IsActive Then '有失败则发错误
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return IsActive
    End Function

    ''' <summary>
    ''' Keeps the UTF-8 length at most MaxByte - 1 bytes, and acts once the text reaches that
    ''' length. It grows a prefix from MaxByte \ 3 characters and keeps a prefix of exactly MaxByte
    ''' - 1 bytes, or the last prefix under MaxByte. With MaxByte 20 and ten 3-byte characters, 6
    ''' characters (18 bytes) are kept, because 7 would be 21 bytes.
    ''' </summary>
    Public Sub ChkTxtMaxByte_UTF8(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim tmpLen As Integer
        Dim tmpStr As String
        If Encoding.UTF8.GetBytes(sender.Text).Length >= (MaxByte - 1) Then
            For p = MaxByte \ 3 To MaxByte - 1
                tmpStr = Left(sender.Text, p)
                tmpLen = Encoding.UTF8.GetBytes(tmpStr).Length
                If tmpLen = MaxByte - 1 Then
                    sender.Text = Left(sender.Text, p)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                ElseIf tmpLen >= MaxByte Then
                    sender.Text = Left(sender.Text, p - 1)
                    sender.SelectionStart = sender.Text.Length
                    Exit For
                End If
            Next
        End If
    End Sub
End Module
