Imports NorleNix.Common
Imports System.Threading
Imports NorleNix.Mod_HTTP

''' <summary>
''' Messages and the Modbus exchange of the HGM7200N controller: registers over the serial port
''' (ComStyle 1, RTU frame with CRC), TCP/IP (ComStyle 3, Common.TCPClient) or the cloud
''' (ComStyle 4, the RTU frame through Mod_HTTP); the font flash (functions 9, 10 and 11 with
''' 32-bit addresses); the module password, the event logs and the block reads and writes the
''' communication cycle runs.
''' </summary>
Module Common_7200N
    Public Event ReadOverEvent()
    Public Event Clear_Event()
    Public Event ReadMoreOverEvent_Big()
    Public Event Clear_MoreEvent()

    Public Enum ReadPWResult As Integer
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>The blocks in the order the cycle reads and writes them.</summary>
    Public Function AllBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1100, BigConfig_1200, BigConfig_1300, BigConfig_1400, BigConfig_1500, BigConfig_1600,
                                BigConfig_GSM_1700, BigConfig_1900, BigConfig_2000, BigConfig_2500, BigConfig_3000, BigConfig_4000, BigConfig_4100,
                                BigConfig_4200, BigConfig_4500, BigConfig_4600, BigConfig_4700}
    End Function

    ''' <summary>The message text of inftxt in the current language.</summary>
    Public Function Info(ByVal inftxt As ParaSet_7200N.info_Text) As String
        Return GetLanString(inftxt, info_Text_C, info_Text_TW, info_Text_E)
    End Function

    ''' <summary>
    ''' FunNum 3 reads DataLeng registers from StartAddr into InData, in requests of 120 registers
    ''' at most, moving the progress bar from BarValue to 100 when BarValue is not -1; FunNum 5 and 6
    ''' write the value DataLeng to the coil or register StartAddr. Each request is tried three
    ''' times. ComData_Err tells the result. ByteNum (the reply length) is worked out from FunNum and
    ''' is kept for the callers' sake.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt32, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValue As Integer = -1) As Boolean
        Const PakNum As Integer = 120
        Dim DataOK As Boolean = False
        Dim Done As Integer = 0
        Com_Hold = True
        Try
            If FunNum = 3 Then ReDim InData(Math.Max(CInt(DataLeng), 1) - 1)
            Do
                Dim Count As UInt16 = DataLeng
                If FunNum = 3 Then Count = CUShort(Math.Min(PakNum, DataLeng - Done))
                DataOK = False
                For Retry As Integer = 1 To 3
                    If Com_Err Then Exit Do
                    Dim Data() As Byte = Exchange(Addr, FunNum, CUShort((StartAddr + Done) And &HFFFF), Count)
                    If Data IsNot Nothing Then
                        If FunNum = 3 Then
                            For i As Integer = 0 To Count - 1
                                InData(Done + i) = CUShort(Data(2 * i)) << 8 Or Data(2 * i + 1)
                            Next
                        End If
                        DataOK = True
                        Exit For
                    End If
                    Thread.Sleep(5)
                Next
                If Not DataOK Then Exit Do
                Done += Count
                If BarValue >= 0 AndAlso ProgressBar IsNot Nothing Then ProgressBar.Value = Math.Min(100, BarValue + (100 - BarValue) * Done \ Math.Max(1, CInt(DataLeng)))
            Loop While FunNum = 3 And Done < DataLeng
        Catch ex As Exception
            DataOK = False
        End Try
        ComData_Err = Not DataOK
        Com_Hold = False
        Return DataOK
    End Function

    ''' <summary>
    ''' Sends one request and returns the data bytes of its reply (the registers of a read, the
    ''' echoed value of a write), or Nothing when no valid reply came within the timeout.
    ''' </summary>
    Private Function Exchange(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal Count As UInt16) As Byte()
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Dim DataNum As Integer = If(FunNum = 3, Count * 2, 2)
        Dim ByteNum As Integer = If(FunNum = 3, DataNum + 5, 8)
        If ComStyle = _ComType.TCP_IP Then
            If TCPClient Is Nothing OrElse Not TCPClient.Connected Then Return Nothing
            TCPClient.WriteAsyncData(StartAddr, Count, FunNum)
            While Not TCPClient.ReadSuccess
                If Watch.ElapsedMilliseconds > 2000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Return TCPClient.ReadData
        End If
        Dim SndByte() As Byte = {Addr, FunNum, CByte(StartAddr >> 8), CByte(StartAddr And &HFF), CByte(Count >> 8), CByte(Count And &HFF), 0, 0}
        AddCrc(SndByte)
        Dim RevBuff(ByteNum - 1) As Byte
        If USB_Com Then
            If Not UsbSend(SndByte) OrElse Not HidDevice.ReadReply(RevBuff, YzCode) Then Return Nothing
        ElseIf ComStyle = _ComType.COM Then
            If COM Is Nothing OrElse Not COM.IsOpen Then Return Nothing
            COM.DiscardInBuffer()
            COM.Write(SndByte, 0, 8)
            While COM.BytesToRead < ByteNum
                If Watch.ElapsedMilliseconds > 1000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Dim Got As Integer = 0
            While Got < ByteNum
                Got += COM.Read(RevBuff, Got, ByteNum - Got)
            End While
        ElseIf ComStyle = _ComType.Cloud Then
            ' The cloud request carries the RTU frame; the answer lands in Cloud_RetrunData, whose
            ' errorMsg tells the callers why a request failed.
            If TCPYzCode >= 250 Then TCPYzCode = 0
            TCPYzCode += 1
            Cloud_RetrunData.ReadData_SuccessFlag = False
            Cloud_RetrunData.Retrun_SuccessFlag = False
            Request_CloudData(SndByte, TCPYzCode)
            While Not Cloud_RetrunData.Retrun_SuccessFlag
                If Watch.ElapsedMilliseconds > CloudRequstTimeOut Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            If Not Cloud_RetrunData.ReadData_SuccessFlag OrElse Cloud_RetrunData.ReadDataBuf.Length < ByteNum Then Return Nothing
            Array.Copy(Cloud_RetrunData.ReadDataBuf, RevBuff, ByteNum)
        Else
            Return Nothing
        End If
        If Not CrcOk(RevBuff, ByteNum) Or RevBuff(1) <> FunNum Then Return Nothing
        Dim Data(DataNum - 1) As Byte
        Array.Copy(RevBuff, If(FunNum = 3, 3, 4), Data, 0, DataNum)
        Return Data
    End Function

    ''' <summary>
    ''' Sends Frame over USB HID: its address byte carries the next rolling code, which the reply
    ''' comes back with, and its CRC is filled in.
    ''' </summary>
    Private Function UsbSend(ByVal Frame() As Byte) As Boolean
        If YzCode = 255 Then YzCode = 0
        YzCode += 1
        Frame(0) = YzCode
        AddCrc(Frame)
        Return HidDevice.WriteReport(Frame)
    End Function

    ''' <summary>Puts the Modbus CRC of all bytes but the last two into the last two.</summary>
    Private Sub AddCrc(ByVal Frame() As Byte)
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To Frame.Length - 3
            Calc_CRC(Frame(i))
        Next
        Frame(Frame.Length - 2) = CRCL
        Frame(Frame.Length - 1) = CRCH
    End Sub

    Private Function CrcOk(ByVal Frame() As Byte, ByVal Length As Integer) As Boolean
        If Length < 4 Then Return False
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To Length - 3
            Calc_CRC(Frame(i))
        Next
        Return Frame(Length - 2) = CRCL And Frame(Length - 1) = CRCH
    End Function

    ''' <summary>The bytes read back by ReadWriteZiKu function 11 (CheckZK compares them).</summary>
    Public readzkList As New List(Of Byte)

    ''' <summary>
    ''' The controller's flash, addressed in bytes with 32-bit addresses. FunNum 9 sends the command
    ''' DataLeng (0 and 1 prepare the area at StartAddr, 2 ends a write); FunNum 10 writes ByteNum,
    ''' hex text of DataLeng characters (two a byte), from StartAddr on in pieces of 160 bytes;
    ''' FunNum 11 reads DataLeng / 2 bytes into readzkList. The bar moves from startProgressBar to
    ''' endProgressBar when they are given. The frames go over the serial line or USB: over other
    ''' links nothing is sent and the result is False.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0",
                                  Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Const PieceBytes As Integer = 160
        If Com_Err OrElse Not USB_Com AndAlso (ComStyle <> _ComType.COM OrElse COM Is Nothing OrElse Not COM.IsOpen) Then Return False
        Com_Hold = True
        Try
            If FunNum = 9 Then
                Return ZiKuFrame(New Byte() {Addr, 9, CByte(StartAddr >> 24 And 255), CByte(StartAddr >> 16 And 255), CByte(StartAddr >> 8 And 255), CByte(StartAddr And 255),
                                  CByte(DataLeng >> 8 And 255), CByte(DataLeng And 255), 0, 0}, 9, 0) IsNot Nothing
            End If
            If FunNum = 11 Then readzkList.Clear()
            Dim Total As Integer = DataLeng \ 2
            Dim Done As Integer = 0
            While Done < Total
                Dim n As Integer = Math.Min(PieceBytes, Total - Done)
                Dim a As ULong = StartAddr + CULng(Done)
                Dim Frame() As Byte
                If FunNum = 10 Then
                    ReDim Frame(8 + n)
                    For i As Integer = 0 To n - 1
                        Frame(7 + i) = Convert.ToByte(ByteNum.Substring(2 * (Done + i), 2), 16)
                    Next
                Else
                    ReDim Frame(8)
                End If
                Frame(0) = Addr
                Frame(1) = FunNum
                Frame(2) = CByte(a >> 24 And 255)
                Frame(3) = CByte(a >> 16 And 255)
                Frame(4) = CByte(a >> 8 And 255)
                Frame(5) = CByte(a And 255)
                Frame(6) = CByte(n)
                Dim Reply() As Byte = ZiKuFrame(Frame, FunNum, If(FunNum = 11, 9 + n, 0))
                If Reply Is Nothing Then Return False
                If FunNum = 11 Then
                    For i As Integer = 0 To n - 1
                        readzkList.Add(Reply(7 + i))
                    Next
                End If
                Done += n
                If startProgressBar >= 0 AndAlso ProgressBar IsNot Nothing Then
                    ProgressBar.Value = Math.Max(0, Math.Min(100, startProgressBar + (endProgressBar - startProgressBar) * Done \ Total))
                End If
            End While
            Return True
        Catch ex As Exception
            Return False
        Finally
            Com_Hold = False
        End Try
    End Function

    ''' <summary>
    ''' Sends one flash frame (its CRC is filled in here) and returns the reply, three tries. A reply
    ''' of ReplyLength bytes is awaited, or when that is 0 the acknowledgement, 8 bytes or the whole
    ''' frame echoed.
    ''' </summary>
    Private Function ZiKuFrame(ByVal Frame() As Byte, ByVal FunNum As Byte, ByVal ReplyLength As Integer) As Byte()
        AddCrc(Frame)
        For Retry As Integer = 1 To 3
            If USB_Com Then
                Dim R() As Byte = If(UsbSend(Frame), HidDevice.ReadReport(1000), Nothing)
                If R IsNot Nothing AndAlso R.Length >= If(ReplyLength > 0, ReplyLength, 8) AndAlso R(0) = YzCode AndAlso R(1) = FunNum AndAlso CrcOk(R, R.Length) Then Return R
                Continue For
            End If
            Dim Watch As Stopwatch = Stopwatch.StartNew()
            COM.DiscardInBuffer()
            COM.Write(Frame, 0, Frame.Length)
            Dim Need As Integer = If(ReplyLength > 0, ReplyLength, 8)
            Dim Got As New List(Of Byte)
            Dim Buf(511) As Byte
            Dim LastByte As Long = 0
            Do
                If COM.BytesToRead > 0 Then
                    Dim n As Integer = COM.Read(Buf, 0, Math.Min(Buf.Length, COM.BytesToRead))
                    For i As Integer = 0 To n - 1
                        Got.Add(Buf(i))
                    Next
                    LastByte = Watch.ElapsedMilliseconds
                ElseIf Got.Count >= Need AndAlso (ReplyLength > 0 OrElse Got.Count >= Frame.Length OrElse Watch.ElapsedMilliseconds - LastByte > 30) Then
                    Exit Do
                ElseIf Watch.ElapsedMilliseconds > 1000 Then
                    Exit Do
                Else
                    Application.DoEvents()
                    Thread.Sleep(1)
                End If
            Loop
            Dim Reply() As Byte = Got.ToArray()
            If Reply.Length >= Need AndAlso Reply(1) = FunNum AndAlso CrcOk(Reply, Reply.Length) Then Return Reply
            Thread.Sleep(5)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads the module's password (block 1600, 口令设置); when it differs from the one last
    ''' typed right the InPW dialog asks for it, and OK (the right password typed) counts as correct.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, 3, Mod_Enum_7200N.Addr_Config_1600 + Mod_Enum_7200N.Config_1600.口令设置, 1) Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> InputPassword Then
            Using pwForm As New InPW
                If pwForm.ShowDialog() = DialogResult.OK Then
                    InputPassword = ModPassword
                    Return ReadPWResult.密码正确
                End If
                Return ReadPWResult.密码错误
            End Using
        End If
        Return ReadPWResult.密码正确
    End Function

    ''' <summary>Reads one block for the configuration read; a failure drops the read and tells so.</summary>
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Visible = True
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfig() Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_7200N.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>Reads one block's controller values before a write; a failure drops the write.</summary>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue() Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>Writes one block's changed values; a failure drops the write and tells so.</summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>The text of one log record: its kind from the high byte, its cause from the low.</summary>
    Private Sub EventText(ByRef Rec As _EventRecord, ByVal Word0 As UInt16)
        Dim Code As Integer = Word0 And &HFF
        Select Case Word0 >> 8
            Case 0
                Rec.EventType = Info(ParaSet_7200N.info_Text.开停机事件)
                Rec.EventItem = GetLanString(Code, StartEvent_C, StartEvent_TW, StartEvent_E)
            Case 1
                Rec.EventType = Info(ParaSet_7200N.info_Text.停机报警事件)
                Rec.EventItem = GetLanString(Code, EventShutDown_C, EventShutDown_TW, EventShutDown_E)
            Case 2
                Rec.EventType = Info(ParaSet_7200N.info_Text.跳闸停机报警)
                Rec.EventItem = GetLanString(Code, EventTripandShutDown_C, EventTripandShutDown_TW, EventTripandShutDown_E)
            Case Else
                Rec.EventType = " "
                Rec.EventItem = " "
        End Select
    End Sub

    Private Function EventDate(ByVal YearMonth As UInt16, ByVal DayHour As UInt16) As String
        Return "20" & Format(YearMonth >> 8, "00") & "-" & Format(YearMonth And &HFF, "00") & "-" & Format(DayHour >> 8, "00")
    End Function

    Private Function EventTime(ByVal DayHour As UInt16, ByVal MinSec As UInt16) As String
        Return Format(DayHour And &HFF, "00") & ":" & Format(MinSec >> 8, "00") & ":" & Format(MinSec And &HFF, "00")
    End Function

    ''' <summary>
    ''' Reads the event log: EventCount words from EventAddr, the record count, the pointer to the
    ''' oldest record, then six words a record (kind and cause, year and month, day and hour,
    ''' minute and second, two more). The newest record comes first. ReadOverEvent is raised on
    ''' every exit.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Try
            ProgressBar.Visible = True
            ProgressBar.Value = 20
            If Not ReadWriteData(ModAddr, 3, EventAddr, EventCount, 0, 20) Then Return False
            Dim num As Integer = Math.Min(CInt(InData(0)), (EventCount - 2) \ 6)
            Dim lastpoint As Integer = InData(1)
            ReDim EventRecord(num - 1)
            For No As Integer = 0 To num - 1
                Dim k As Integer = 2 + No * 6
                EventText(EventRecord(No), InData(k))
                EventRecord(No).EventDate = EventDate(InData(k + 1), InData(k + 2))
                EventRecord(No).EventTime = EventTime(InData(k + 2), InData(k + 3))
            Next
            ' The log is a ring: the records before lastpoint are the newest.
            If lastpoint > 0 And lastpoint < num Then
                Array.Reverse(EventRecord, 0, lastpoint)
                Array.Reverse(EventRecord, lastpoint, num - lastpoint)
            Else
                Array.Reverse(EventRecord)
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    ''' <summary>Zeroes the record count, then the pointer; Clear_Event is raised only if both writes succeed.</summary>
    Public Function ClearEvent() As Boolean
        If Not ReadWriteData(0, 6, EventAddr, 0) Then Return False
        If Not ReadWriteData(0, 6, EventAddr + 1, 0) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function

    ''' <summary>
    ''' Reads the extended log: the count and pointer at MoreEventAddr, then for each record the
    ''' first six words of its block (two header words, then the record as in the event log). Record
    ''' i's block starts at MoreEventAddr + 2 + 1806 × i; its address is kept for
    ''' ReadMoreEventlog_Small. ReadMoreOverEvent_Big is raised on every exit.
    ''' </summary>
    Public Function ReadMoreEventlog_Big() As Boolean
        Const BlockSize As Integer = 1806
        Try
            ProgressBar.Visible = True
            ProgressBar.Value = 20
            If Not ReadWriteData(ModAddr, 3, MoreEventAddr, 2) Then Return False
            Dim num As Integer = InData(0)
            Dim lastpoint As Integer = InData(1)
            ReDim EventRecord(num - 1)
            For No As Integer = 0 To num - 1
                Dim BlockAddr As UInt32 = CUInt(MoreEventAddr + 2 + BlockSize * No)
                If Not ReadWriteData(ModAddr, 3, BlockAddr, 6) Then Return False
                EventText(EventRecord(No), InData(2))
                EventRecord(No).EventDate = EventDate(InData(3), InData(4))
                EventRecord(No).EventTime = EventTime(InData(4), InData(5))
                EventRecord(No).MoreEvent_SmallAddr = BlockAddr
                ProgressBar.Value = 20 + 75 * (No + 1) \ num
            Next
            If lastpoint > 0 And lastpoint < num Then
                Array.Reverse(EventRecord, 0, lastpoint)
                Array.Reverse(EventRecord, lastpoint, num - lastpoint)
            Else
                Array.Reverse(EventRecord)
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadMoreOverEvent_Big()
        End Try
    End Function

    ''' <summary>
    ''' Reads the snapshots of one extended record: two header words at startAddr (how many were
    ''' written, and whether the ring wrapped), then up to 60 snapshots of 30 words from startAddr + 6.
    ''' </summary>
    Public Function ReadMoreEventlog_Small(ByVal startAddr As UInt32) As Boolean
        Try
            ProgressBar.Visible = True
            ProgressBar.Value = 15
            If Not ReadWriteData(ModAddr, 3, startAddr, 2) Then Return False
            Dim Count As Integer = Math.Min(60, CInt(InData(0)))
            ReDim MoreEventRecord(Count - 1)
            If Count = 0 Then Return True
            If Not ReadWriteData(ModAddr, 3, startAddr + 6, CUShort(Count * 30), 0, 30) Then Return False
            For i As Integer = 0 To Count - 1
                MoreEventRecord(i) = New UInt16(29) {}
                Array.Copy(InData, i * 30, MoreEventRecord(i), 0, 30)
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Like ClearEvent, for the extended log's header at MoreEventAddr.</summary>
    Public Function ClearMoreEvent() As Boolean
        If Not ReadWriteData(0, 6, MoreEventAddr, 0) Then Return False
        If Not ReadWriteData(0, 6, MoreEventAddr + 1, 0) Then Return False
        RaiseEvent Clear_MoreEvent()
        Return True
    End Function

    ''' <summary>
    ''' Sends the start-up picture (Common.PicData, 8 rows of 132 bytes) to the flash at
    ''' StartPic_Addr: prepare with commands 0 and 1, write, then command 2.
    ''' </summary>
    Public Function WritePicture() As Boolean
        Dim PicHex As New System.Text.StringBuilder
        For Row As Integer = 0 To PicData.GetUpperBound(0)
            For Col As Integer = 0 To PicData.GetUpperBound(1)
                PicHex.Append(PicData(Row, Col).ToString("X2"))
            Next
        Next
        If Not ReadWriteZiKu(0, 9, Mod_Enum_7200N.StartPic_Addr, 0) Then Return False
        If Not ReadWriteZiKu(0, 9, Mod_Enum_7200N.StartPic_Addr, 1) Then Return False
        If Not ReadWriteZiKu(0, 10, Mod_Enum_7200N.StartPic_Addr, PicHex.Length, PicHex.ToString(), 90, 100) Then Return False
        Return ReadWriteZiKu(0, 9, Mod_Enum_7200N.StartPic_Addr, 2)
    End Function
End Module
