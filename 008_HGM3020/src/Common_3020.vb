' Talks to a device over USB reports, a serial port or a cloud HTTP relay, and uses those
' exchanges for event-log, password and picture transfers as well as localized UI text helpers.
' ReadWriteData and ReadWritePic build CRC-framed requests and wait for a reply until the Tmr_Rxd
' timeout. They check the reply CRC, retry up to three times and split long transfers into chunks.
' ReadWriteData leaves parsed values in the shared arrays InData or RealTimeByteData. Callers such
' as ReadEventlog and ReadModulePassword read InData straight after each call, because the next
' exchange overwrites it. Com_Hold is raised while an exchange runs, ComData_Err reports its
' outcome, and the shared CRC accumulators CRCH and CRCL are reset to &HFF before every
' calculation.
Imports System.Reflection
Imports NorleNix
Imports NorleNix.Language


Module Common_3020

    ''' <summary>
    ''' Result of ReadModulePassword: 0 when the read fails, 1 when the password matches or the
    ''' dialog returns OK, 2 otherwise.
    ''' </summary>
    Public Enum ReadPWResult As Integer
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' Raised from the Finally block of ReadEventlog, so listeners hear it after every attempt,
    ''' whether it succeeded or failed.
    ''' </summary>
    Public Event ReadOverEvent()
    ''' <summary>
    ''' Raised by ClearEvent only after both counter writes succeeded.
    ''' </summary>
    Public Event Clear_Event()

#Region " Read Write Data "
    ' ***************************************************************************
    ' *                            Read Write Data
    ' *
    ' ***************************************************************************
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal DataLeng As UShort, _
    Optional ByVal ByteNum As UShort = 0) As Boolean
        ' Returns True only when the last chunk's reply passed its CRC check. ByteNum is the
        ' expected reply length in bytes; when it is 0 it is derived from FunNum and REC_NUM
        ' below.
        Dim SendData() As Byte
        Dim RecBuf() As Byte
        Dim Temp_RecNum, i As UShort
        ' Register offset of the current chunk, added to StartAddr in the request and used as the
        ' base index into InData.
        Dim StartAddress As UShort = 0   ' 起始 寄存器 计数
        Dim MaxReg As UShort = 0
        Dim Send_Num, REC_NUM As UShort
        ' One attempt is used up per bad reply; the counter is not reset between chunks, so three
        ' attempts cover the whole transfer.
        Dim loopTime As Short = 3 ' 重试次数
        ' Offset of the first data byte in the reply.
        Dim RecStartAddr As Byte = 3
        Dim Result As Boolean = False   ' Return value 返回数据
        On Error GoTo Err ' 出错处理
        Com_Hold = True
TX_DATA:
        If USB_Com = True Then
            MaxReg = 93
            ' In USB mode the address byte is replaced by the rolling counter YzCode, which runs
            ' 1..255 and then wraps back to 1.
            If YzCode = 255 Then YzCode = 0
            YzCode = YzCode + 1
            Addr = YzCode
        Else
            MaxReg = 93
        End If
        ' Only function 3 is clamped per request; e.g. DataLeng 200 goes out as requests of 93, 93
        ' and 14 registers.
        If DataLeng > MaxReg And FunNum = 3 Then
            REC_NUM = MaxReg
        Else
            REC_NUM = DataLeng
        End If
Send_Data:
        Result = False
        ' A global communication failure aborts before anything is sent.
        If Com_Err = True Then GoTo Err
        If ByteNum = 0 Then
            If FunNum = 1 Then
                ' Function 1 replies pack one bit per item behind a 3-byte header plus 2 CRC
                ' bytes: 8 items give 6 bytes, 16 give 7, 20 give 20\8 + 1 + 5 = 8. Temp_RecNum is
                ' the data byte count.
                If REC_NUM <= 8 Then
                    ByteNum = 6
                ElseIf REC_NUM > 8 And REC_NUM <= 16 Then
                    ByteNum = 7
                Else
                    ByteNum = REC_NUM \ 8 + IIf(REC_NUM Mod 8 <> 0, 1, 0) + 5
                End If
                Temp_RecNum = ByteNum - 5
                RecStartAddr = 3
            ElseIf FunNum = 3 Or FunNum = 4 Then

                ' Two bytes per register: 93 registers give 93*2+5 = 191 bytes, with Temp_RecNum
                ' 186.
                ByteNum = REC_NUM * 2 + 5
                Temp_RecNum = ByteNum - 5
                RecStartAddr = 3
            ElseIf FunNum = 5 Then
                ' Functions 5 and 6 expect an 8-byte reply, and only the two bytes at offsets 4
                ' and 5 are parsed.
                ByteNum = 8
                Temp_RecNum = ByteNum - 6
                RecStartAddr = 4
            ElseIf FunNum = 6 Then
                ByteNum = 8
                Temp_RecNum = ByteNum - 6
                RecStartAddr = 4
            End If
        Else
            ' With a caller-supplied length, function 12 has a 2-byte header and every other
            ' function a 3-byte header; the last two bytes are CRC in both cases.
            If FunNum = 12 Then
                Temp_RecNum = ByteNum - 4
                RecStartAddr = 2
            Else
                Temp_RecNum = ByteNum - 5
                RecStartAddr = 3
            End If
        End If
        ReDim SendData(7)
        SendData(0) = Addr
        SendData(1) = FunNum
        ' The start register is split big-endian, e.g. 10002 gives &H27, &H12.
        SendData(2) = (StartAddr + StartAddress) \ 256
        SendData(3) = (StartAddr + StartAddress) Mod 256
        ' For function 6 this field carries the written value; ClearEvent passes 0 here.
        SendData(4) = REC_NUM \ 256
        SendData(5) = REC_NUM Mod 256
        ' CRC accumulators start at &HFF, and the low byte is sent before the high byte.
        CRCH = &HFF
        CRCL = &HFF
        Calc_CRC(SendData(0))
        Calc_CRC(SendData(1))
        Calc_CRC(SendData(2))
        Calc_CRC(SendData(3))
        Calc_CRC(SendData(4))
        Calc_CRC(SendData(5))
        SendData(6) = CRCL
        SendData(7) = CRCH

        If USB_Com = True Then
            If MaxReg > 93 Then ' 速率太大
                GoTo Err
            Else
                ' A USB report write that returns 0 is retried once after 5 ms before giving up.
                If WriteReport(SendData) = 0 Then
                    System.Threading.Thread.Sleep(5)
                    If WriteReport(SendData) = 0 Then
                        GoTo Err
                    End If
                End If
            End If
        Else
            ' Nothing is written here for the cloud transport; that request is posted later
            ' through Request_CloudData.
            If ComStyle <> Common._ComType.Cloud Then
                COM.WriteTimeout = 1000 ' 发送超时 1s
                COM.ReadTimeout = 2000 ' 接收超时 2s
                ' Stale bytes are dropped so that BytesToRead counts only this reply.
                COM.DiscardOutBuffer() ' 清串口输出缓冲区
                COM.DiscardInBuffer() ' 清串口输入缓冲区
                COM.Write(SendData, 0, 8) ' 向串口发送数据
            End If
        End If
        ' When no reply length could be derived, the request is sent without waiting and False is
        ' returned at once.
        If ByteNum = 0 Then
            Return Result
        Else
            ' The request is kept in RecBuf for the cloud call, and SendData is reused as a zeroed
            ' receive buffer of ByteNum bytes.
            RecBuf = SendData
            ReDim SendData(ByteNum - 1)
            ' Tmr_Rxd_Flag is set by the timer handler when the interval elapses, and every wait
            ' loop below ends on it. The cloud path uses the HTTP module's timeout instead of 2 s.
            Tmr_Rxd_Flag = False
            If ComStyle = Common._ComType.Cloud Then
                Tmr_Rxd.Interval = Mod_HTTP.CloudRequstTimeOut
            Else
                Tmr_Rxd.Interval = 2000
            End If
            Tmr_Rxd.Enabled = True
            If USB_Com = True Then
                Do Until Tmr_Rxd_Flag = True
                    ' Polls until a report is read or the timer fires; DoEvents keeps the UI
                    ' running during the wait.
                    If ReadReport(SendData) = True Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Else
                If ComStyle = Common._ComType.Cloud Then
                    Mod_HTTP.Request_CloudData(RecBuf, TCPYzCode)
                    ' The success flags are cleared after the request is issued, and the loop then
                    ' waits for Retrun_SuccessFlag.
                    Mod_HTTP.Cloud_RetrunData.ReadData_SuccessFlag = False
                    Mod_HTTP.Cloud_RetrunData.Retrun_SuccessFlag = False
                    Do Until Tmr_Rxd_Flag = True
                        ' CancelFlag ends the wait and returns False without checking any reply.
                        If CancelFlag = True Then
                            Tmr_Rxd.Enabled = False
                            GoTo Err
                        End If
                        If Mod_HTTP.Cloud_RetrunData.Retrun_SuccessFlag = True Then
                            ' A completed request without data leaves the buffer zeroed, and the
                            ' CRC check below decides whether a retry follows.
                            If Mod_HTTP.Cloud_RetrunData.ReadData_SuccessFlag = False Then Exit Do
                            SendData = Mod_HTTP.Cloud_RetrunData.ReadDataBuf

                            ' Short replies are padded with zeros so that indexing up to ByteNum -
                            ' 1 stays in range.
                            If SendData.Length < ByteNum Then
                                ReDim Preserve SendData(ByteNum - 1)
                            End If
                            Exit Do
                        End If
                        Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    ' Cloud replies skip the serial receive and go straight to the CRC check.
                    GoTo Rec_Data3
                End If

Rec_Data:
                Do Until Tmr_Rxd_Flag = True
                    ' The wait ends early only when exactly ByteNum bytes are buffered. Any other
                    ' count is not read, so the buffer stays zeroed.
                    If COM.BytesToRead = ByteNum Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
                If COM.BytesToRead = ByteNum Then COM.Read(SendData, 0, ByteNum)
            End If
Rec_Data3:
            CRCH = &HFF
            CRCL = &HFF
            ' The CRC is computed over every byte except the last two, which are then compared in
            ' low-then-high order.
            For i = 0 To ByteNum - 3
                Calc_CRC(SendData(i))
                Application.DoEvents()
            Next
            ' InData grows to hold this chunk after the earlier ones. A first 93-register chunk
            ' needs indices 0..92 (186/2 - 1 + 0), and the second needs up to 185; Preserve keeps
            ' the earlier values.
            ReDim Preserve InData(Temp_RecNum / 2 - 1 + StartAddress)
            If SendData(ByteNum - 2) = CRCL And SendData(ByteNum - 1) = CRCH Then
                ' Function 3 reads starting at register 0 fill RealTimeByteData instead of InData.
                If FunNum = 3 And StartAddr = 0 Then   ' 读实时记录
                    For i = 0 To Temp_RecNum - 1 Step 2
                        RealTimeByteData(i / 2 + StartAddress) = SendData(i + RecStartAddr)
                        ' Values are assembled big-endian: bytes &H01, &H2C become 300.
                        RealTimeByteData(i / 2 + StartAddress) = (RealTimeByteData(i / 2 + StartAddress) << 8) + SendData(i + RecStartAddr + 1)
                    Next
                Else
                    For i = 0 To Temp_RecNum - 1 Step 2
                        InData(i / 2 + StartAddress) = SendData(i + RecStartAddr) ' 装入接收数组
                        InData(i / 2 + StartAddress) = (InData(i / 2 + StartAddress) << 8) + SendData(i + RecStartAddr + 1) ' 装入数据
                    Next
                End If
                Result = True
            End If
            ' ****************************************************
            If Result = False Then ' 接收数据错误 重发
                ' A bad CRC resends the same chunk until the attempts are used up.
                loopTime = loopTime - 1
                If loopTime <= 0 Then GoTo Err
                GoTo Send_Data
            End If
        End If
        ' Functions other than 1, 5 and 6 continue while registers remain. The offset advances by
        ' 93, the remaining count drops by 93, and ByteNum is cleared so the reply length is
        ' derived again.
        If DataLeng > MaxReg And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
            StartAddress = StartAddress + MaxReg ' 起始地址 加一次接收寄存器数
            DataLeng = DataLeng - MaxReg ' 发送总数 减 一次收到数
            ByteNum = 0
            GoTo TX_DATA
        End If
Err:
        ' Reached on success, after the last failed retry, on Com_Err or cancel, or from any
        ' runtime error through On Error; ComData_Err mirrors Result.
        If Result = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return Result
    End Function

#End Region

#Region "Read Write whether the general "
    ' ***************************************************************************
    ' *       Read Write whether common to different parameter settings       *
    ' *
    ' ***************************************************************************
    Public Function ReadWritePic(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean

        ' Function 9 sends a 10-byte command with a 32-bit address. Function 10 writes bytes
        ' decoded from the hex string passed in ByteNum, with DataLeng counting hex characters. At
        ' most 104 characters (52 bytes) go into one frame, and StartAddress counts the characters
        ' already sent.
        Dim SendData(0) As Byte
        Dim MaxReg As UShort = 0
        Dim StartAddress As UShort = 0
        Dim Send_Num, REC_NUM As UShort
        Dim loopTime As Byte = 3 ' 重试次数
        Dim RecStartAddr As Byte = 3
        Dim Result As Boolean = False   ' Return value 返回数据
        Dim i, j As UShort
        REC_NUM = 0
        Send_Num = 0
        Dim TotalLen As Integer = DataLeng
        On Error GoTo Err ' 出错处理
        Com_Hold = True
TX_Data:
        ' During a picture write each chunk steps the progress bar by 4, wrapping back to 2 once
        ' it reaches 97.
        If ComCmd.WritePicture Then
            If NorleNix.Common.ProgressBar.Value < 97 Then NorleNix.Common.ProgressBar.Value = NorleNix.Common.ProgressBar.Value + 4 Else NorleNix.Common.ProgressBar.Value = 2
        End If
        MaxReg = 104

        ' E.g. 250 hex characters are sent as chunks of 104, 104 and 42 characters, that is 52, 52
        ' and 21 bytes.
        If DataLeng > MaxReg Then
            REC_NUM = MaxReg
        Else
            REC_NUM = DataLeng
        End If
Send_Data:
        Result = False
        If Com_Err = True Then GoTo Err

        If FunNum = 9 Then
            ' Frame layout: address, function, 32-bit start address big-endian, 16-bit length,
            ' then CRC low and CRC high.
            ReDim SendData(9)
            SendData(0) = Addr
            SendData(1) = FunNum 'read number of FunNum
            SendData(2) = StartAddr >> 24 'start address high
            SendData(3) = (StartAddr >> 16) And &HFFL 'start address low
            SendData(4) = (StartAddr >> 8) And &HFFL 'start address low
            SendData(5) = StartAddr And &HFFL 'start address low
            SendData(6) = REC_NUM \ 256 'data length
            SendData(7) = REC_NUM Mod 256 'data length
            CRCH = &HFF
            CRCL = &HFF
            For j = 0 To 7 'calc crc
                Calc_CRC(SendData(j))
            Next
            SendData(8) = CRCL 'CRC low
            SendData(9) = CRCH 'CRC high
        ElseIf FunNum = 10 Then 'change length of transport
            ' Frame layout: 7 header bytes (address, function, 4 address bytes, byte count), then
            ' REC_NUM/2 data bytes and 2 CRC bytes; 104 characters give 7+52+2 = 61 bytes.
            ReDim SendData(7 + REC_NUM / 2 + 1)
            SendData(0) = Addr
            SendData(1) = FunNum 'write number of FunNum

            ' The address field advances by half the character offset, so the second chunk
            ' (StartAddress 104) starts 52 bytes on.
            SendData(2) = (StartAddr + StartAddress / 2) >> 24 'start address high
            SendData(3) = ((StartAddr + StartAddress / 2) >> 16) And &HFFL 'start address low
            SendData(4) = ((StartAddr + StartAddress / 2) >> 8) And &HFFL 'start address low
            SendData(5) = (StartAddr + StartAddress / 2) And &HFFL 'start address low
            SendData(6) = REC_NUM / 2 'data length
            If REC_NUM = 0 Then 'when data length=1 byte
                SendData(7) = "&h" + ByteNum.Substring(2 * StartAddress, 2)
            ElseIf REC_NUM / 2 >= 1 Then
                For j = 0 To REC_NUM / 2 - 1
                    ' Each data byte is taken from two hex characters at StartAddress + 2j and
                    ' converted through VB's "&h" literal conversion.
                    SendData(7 + j) = "&h" + ByteNum.Substring(2 * j + StartAddress, 2)
                Next
            End If
            CRCH = &HFF
            CRCL = &HFF
            For j = 0 To 6 + REC_NUM / 2 'calc crc
                Calc_CRC(SendData(j))
            Next
            SendData(7 + REC_NUM / 2) = CRCL 'CRC low
            SendData(8 + REC_NUM / 2) = CRCH 'CRC high
        End If
        COM.WriteTimeout = 1000 ' 发送超时 1s
        COM.ReadTimeout = 2000 ' 接收超时 2s
        COM.DiscardOutBuffer() ' 清串口输出缓冲区
        COM.DiscardInBuffer() ' 清串口输入缓冲区
        ' A fixed 100 ms pause precedes every frame, retries included.
        System.Threading.Thread.Sleep(100) 'delay 100ms
        COM.Write(SendData, 0, SendData.Length) ' 向串口发送数据
        ' The expected reply is 10 bytes, or for function 10 exactly as long as the frame just
        ' sent.
        ReDim SendData(9)
        If FunNum = 10 Then
            ReDim SendData(7 + REC_NUM / 2 + 1)
        End If
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 2000
        Tmr_Rxd.Enabled = True
Rec_Data:
        Do Until Tmr_Rxd_Flag = True
            If COM.BytesToRead = SendData.Length Then Exit Do
            Application.DoEvents()
        Loop
        Tmr_Rxd.Enabled = False
        ' The read happens only once the whole reply has arrived, and the CRC check below decides whether to retry.
        If COM.BytesToRead >= SendData.Length Then COM.Read(SendData, 0, SendData.Length)
        COM.DiscardInBuffer()
        CRCH = &HFF
        CRCL = &HFF
        For i = 0 To SendData.Length - 3
            Calc_CRC(SendData(i))
            Application.DoEvents()
        Next
        If SendData(SendData.Length - 2) = CRCL And SendData(SendData.Length - 1) = CRCH Then
            Result = True
        End If
        If Result = False Then ' 接收数据错误 重发
            loopTime = loopTime - 1
            If loopTime <= 0 Then GoTo Err
            GoTo Send_Data
        End If
        ' Each successful chunk advances by 104 characters, and REC_NUM is recomputed from the
        ' remaining length.
        If DataLeng > MaxReg Then
            StartAddress = StartAddress + MaxReg ' 起始地址 加一次接收寄存器数
            DataLeng = DataLeng - MaxReg ' 发送总数 减 一次收到数
            GoTo TX_Data
        End If
Err:
        ' ComData_Err mirrors Result, and Com_Hold is released on every exit path that reaches
        ' here.
        If Result = False Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        Return Result
    End Function


#End Region

#Region "The timer"

    ''' <summary>
    ''' Elapsed is raised on a thread-pool thread. The handler only sets Tmr_Rxd_Flag and stops the
    ''' timer, and the polling loops above watch that flag.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timers.Timer
    Public Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

#End Region

#Region "Info text Procedures"

    ' ***************************************************************************
    ' *                      Info text Procedures
    ' *
    ' ***************************************************************************
    Public Function Info(ByVal inftxt As ParaSet_3020.info_Text) As String
        ' Chooses the _C or _TW table for the two Chinese settings and falls back to the _E table
        ' for any other language.
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Return ParaSet_3020.info_Text_C(inftxt)
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Return ParaSet_3020.info_Text_TW(inftxt)
        Else
            Return ParaSet_3020.info_Text_E(inftxt)
        End If
    End Function

    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        ' The list is cleared first, so repeated calls replace the items instead of appending to
        ' them.
        Combo.Items.Clear()
        If NorleNix.Common.Language = NorleNix.Common._Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

#End Region

#Region "Time display"

    Public Function DisTime(ByVal Sec As UInteger, Optional ByVal multiple As Decimal = 1) As String
        ' multiple scales the raw count before formatting; e.g. multiple 0.5 and Sec 3 give
        ' "1.5s".
        Dim TotalSec As Decimal = multiple * Sec
        If TotalSec < 60 Then
            Return CStr(TotalSec) & "s"
        End If
        If TotalSec < 3600 Then
            ' Whole minutes drop the seconds part: 120 gives "2min ", while 90 gives "1min 30s".
            If TotalSec Mod 60 = 0 Then
                Return Int(TotalSec) \ 60 & "min "
            End If
            Return Int(TotalSec) \ 60 & "min " & TotalSec Mod 60 & "s"
        End If
        If TotalSec < 86400 Then
            ' Zero minutes are left out: 3605 gives "1h 5s", 3600 gives "1h ", 3660 gives "1h 1min
            ' " and 3725 gives "1h 2min 5s".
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
        End If
        ' From one day on, every unit is shown, zeros included: 86400 gives "1d 0h 0min 0s" and
        ' 90061 gives "1d 1h 1min 1s". Int truncates the whole units, while Mod keeps any fraction
        ' in the seconds.
        Return Int(TotalSec) \ 86400 & "d " & Int(TotalSec Mod 86400) \ 3600 & "h " & Int(TotalSec Mod 86400 Mod 3600) \ 60 & "min " & TotalSec Mod 86400 Mod 3600 Mod 60 & "s"
    End Function

    ''' <summary>
    ''' Selecting maps 0→2, 3→5 and 6→4, and deselecting maps these back (1 also maps to 0); every
    ''' other value passes through unchanged.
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
        End If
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
    End Function

#End Region

#Region "Event log"

    Public Function ReadEventlog() As Boolean
        Dim ItemText As String
        Dim EventKind As Byte
        Dim i, RecIndex As Short
        Try
            Dim RecPointer, RecCount As Short
            NorleNix.Common.ProgressBar.Value = 40
            ' The header is two registers from 10000: the record count, then the pointer used
            ' below for ordering.
            If Not ReadWriteData(ModAddr, 3, 10000, 2, 0) Then
                Return False
            End If
            NorleNix.Common.ProgressBar.Value = 60
            RecCount = CShort(InData(0))
            RecPointer = CShort(InData(1))
            If RecCount = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ReDim EventRecord(RecCount - 1)
            ' Four registers per record; 99 records need 396 registers, which ReadWriteData
            ' fetches in 93-register chunks.
            If Not ReadWriteData(ModAddr, 3, 10002, CUShort(4 * RecCount), 0) Then
                Return False
            End If
            NorleNix.Common.ProgressBar.Value = 85
            RecIndex = 0
            For i = 0 To RecCount * 4 - 1 Step 4
                ' The high byte of the first register selects the event kind, and the low byte
                ' indexes the text table for that kind.
                EventKind = CByte(InData(i) >> 8)
                Select Case EventKind
                    Case 0
                        EventRecord(RecIndex).EventType = Info(ParaSet_3020.info_Text.开停机事件)
                        ItemText = SharedFun.GetLanString(CUShort(InData(i) Mod 256), ParaSet_3020.StartEvent_C, ParaSet_3020.StartEvent_TW, ParaSet_3020.StartEvent_E)
                    Case 1
                        EventRecord(RecIndex).EventType = Info(ParaSet_3020.info_Text.停机报警事件)
                        ItemText = SharedFun.GetLanString(CUShort(InData(i) Mod 256), ParaSet_3020.EventShutDown_C, ParaSet_3020.EventShutDown_TW, ParaSet_3020.EventShutDown_E)
                    Case Else
                        EventRecord(RecIndex).EventType = " "
                        ItemText = " "
                End Select
                ' An empty item text ends parsing, and the remaining entries keep their default
                ' values.
                If Len(ItemText) = 0 Then Exit For
                EventRecord(RecIndex).EventItem = ItemText
                ' E.g. registers 12, 34 and &H0506 give 12*10000+34 = 120034, shown as
                ' "120034:05:06".
                EventRecord(RecIndex).EventTime = Format(((InData(i + 1) >> 8) * 256 + InData(i + 1) Mod 256) * 10000 + (InData(i + 2) >> 8) * 256 + InData(i + 2) Mod 256, "00") & ":" & Format(InData(i + 3) >> 8, "00") & ":" & Format(InData(i + 3) Mod 256, "00")
                RecIndex = RecIndex + 1
            Next
            NorleNix.Common.ProgressBar.Value = 95
            ' Below 99 records, or with pointer 0, the whole array is reversed. Otherwise each
            ' side of the pointer is reversed in place: with pointer 30 and 99 records, entries
            ' 0–29 and 30–98 are reversed separately.
            If RecCount < 99 Then
                Array.Reverse(EventRecord)
            ElseIf RecPointer = 0 Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, RecPointer)
                Array.Reverse(EventRecord, RecPointer, RecCount - RecPointer)
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    Public Function ClearEvent() As Boolean
        ' Function 6 writes 0 to registers 10000 and 10001, the count and pointer that
        ' ReadEventlog reads.
        If Not ReadWriteData(0, 6, 10000, 0, 0) Then
            Return False
        End If
        If Not ReadWriteData(0, 6, 10001, 0, 0) Then
            Return False
        End If
        RaiseEvent Clear_Event()
        Return True
    End Function

#End Region

#Region "Misc"

    Public Function BitState(ByVal Data As UShort, ByVal D As UShort) As Boolean
        ' Tests bit D Mod 16: Data 5 with D 2 gives True, and with D 17 tests bit 1 and gives
        ' False.
        Return IIf(((Data >> (D Mod 16)) And 1) = 1, True, False)
    End Function

    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, 3, Mod_Enum_3020.Addr_Config_1600 + 3, 1, 0) Then
            Return ReadPWResult.通讯失败
        End If
        ' A mismatch with ContrPassword opens the InPW dialog, and only an OK result counts as
        ' correct.
        ModPassword = InData(0)
        If ModPassword <> ContrPassword Then
            Dim PwForm As New InPW
            If PwForm.ShowDialog() = DialogResult.OK Then
                Return ReadPWResult.密码正确
            End If
            Return ReadPWResult.密码错误
        End If
        Return ReadPWResult.密码正确
    End Function

    Public Function WritePicture() As Boolean
        Dim Row, Col As Integer
        ' The same address is used for every step of the sequence.
        Dim PicAddr As ULong = 134475776UL
        NorleNix.Common.ProgressBar.Value = 0
        ' Function 9 is sent with lengths 0 and 1 before the data and with 2 after it; the first
        ' failure stops the sequence with False.
        If Not ReadWritePic(0, 9, PicAddr, 0, "0") Then
            Return False
        End If
        If Not ReadWritePic(0, 9, PicAddr, 1, "0") Then
            Return False
        End If
        Dim HexText As String = ""
        ' PicData is encoded row by row as two uppercase hex characters per element, e.g. 10
        ' becomes "0A".
        For Row = 0 To PicData.GetLength(0) - 1
            For Col = 0 To PicData.GetLength(1) - 1
                HexText += Right("0" & Hex(PicData(Row, Col)), 2)
            Next
        Next
        ' The character count is passed as the length, and ReadWritePic splits it into
        ' 104-character frames.
        If Not ReadWritePic(0, 10, PicAddr, Len(HexText), HexText) Then
            Return False
        End If
        NorleNix.Common.ProgressBar.Value = 90
        If Not ReadWritePic(0, 9, PicAddr, 2, "0") Then
            Return False
        End If
        NorleNix.Common.ProgressBar.Value = 100
        Return True
    End Function

#End Region

End Module
