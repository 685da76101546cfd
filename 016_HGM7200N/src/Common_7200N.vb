Imports NorleNix.Common
Imports System.Threading
Imports NorleNix.Mod_HTTP

''' <summary>
''' Messages and the Modbus exchange of the HGM7200N controller: registers over the serial port
''' (ComStyle 1, RTU frame with CRC), TCP/IP (ComStyle 3, Common.TCPClient), the cloud (ComStyle
''' 4, the RTU frame through Mod_HTTP) or USB (NorleNix's Mod_Flash, which also sends the font
''' flash frames, ReadWriteZiKu); the module password, the event logs and the block reads and
''' writes the communication cycle runs.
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
