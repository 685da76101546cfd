Imports System.Threading

''' <summary>
''' The Modbus exchange of the HGM6110N/NC and HGM6120N/NC over the serial port (ComStyle 1, RTU
''' frame with CRC), TCP/IP (ComStyle 3, Common.TCPClient) or the cloud (ComStyle 4, the RTU frame
''' through Mod_HTTP); the block reads and writes of the settings transfer, the module password
''' check, the event log and the picture upload.
''' </summary>
Module Common_6100N
    Public Event ReadOverEvent() '读事件记录结束事件
    Public Event Clear_Event() '清除事件记录完成事件

    Public Enum ReadPWResult As Integer
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' FunNum 3 reads DataLeng registers from StartAddr into InData, in requests of 93 registers
    ''' at most (120 over the cloud); FunNum 1 reads DataLeng coils into RealTimeByteData, in
    ''' requests of 120 coils at most (Common.TCPClient takes no more); FunNum 5 and 6 write the
    ''' value DataLeng to the coil or register StartAddr. Each request is tried three times.
    ''' ComData_Err tells the result. ByteNum is kept for the callers' sake: the reply length
    ''' follows from FunNum.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim PakNum As Integer = If(ComStyle = _ComType.Cloud, 120, 93)
        Dim DataOK As Boolean = False
        Dim Done As Integer = 0
        Com_Hold = True
        Try
            If FunNum = 3 Then ReDim InData(Math.Max(CInt(DataLeng), 1) - 1)
            Do
                Dim Count As UInt16 = DataLeng
                If FunNum = 3 Then Count = CUShort(Math.Min(PakNum, DataLeng - Done))
                If FunNum = 1 Then Count = CUShort(Math.Min(120, DataLeng - Done))
                DataOK = False
                For Retry As Integer = 1 To 3
                    If Com_Err Then Exit Do
                    Dim Data() As Byte = Exchange(Addr, FunNum, CUShort(StartAddr + Done), Count)
                    If Data IsNot Nothing Then
                        If FunNum = 3 Then
                            For i As Integer = 0 To Count - 1
                                InData(Done + i) = CUShort(Data(2 * i)) << 8 Or Data(2 * i + 1)
                            Next
                        ElseIf FunNum = 1 Then
                            Array.Copy(Data, 0, RealTimeByteData, Done \ 8, Math.Min((Count + 7) \ 8, RealTimeByteData.Length - Done \ 8))
                        End If
                        DataOK = True
                        Exit For
                    End If
                Next
                If Not DataOK Then Exit Do
                Done += Count
            Loop While (FunNum = 3 Or FunNum = 1) And Done < DataLeng
        Catch ex As Exception
            DataOK = False
        End Try
        ComData_Err = Not DataOK
        Com_Hold = False
        Return DataOK
    End Function

    ''' <summary>
    ''' Sends one request and returns the data bytes of its reply (the registers or coil bytes of a
    ''' read, the echoed value of a write), or Nothing when no valid reply came in time. A cloud
    ''' failure leaves its reason in Cloud_RetrunData.errorMsg.
    ''' </summary>
    Private Function Exchange(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal Count As UInt16) As Byte()
        Dim DataNum As Integer = 2
        If FunNum = 3 Then DataNum = Count * 2
        If FunNum = 1 Then DataNum = (Count + 7) \ 8
        If ComStyle = _ComType.TCP_IP Then
            Dim Watch As Stopwatch = Stopwatch.StartNew()
            Dim Client As ModbusTCP = NorleNix.Common.TCPClient
            If Client Is Nothing OrElse Not Client.Connected Then Return Nothing
            Client.WriteAsyncData(StartAddr, Count, FunNum)
            While Not Client.ReadSuccess
                If Watch.ElapsedMilliseconds > 2000 OrElse Not Client.Connected Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            If Client.ReadData.Length < DataNum Then Return Nothing
            Return Client.ReadData.Take(DataNum).ToArray()
        End If
        ' A read answers address, function, byte count, the data and the CRC; a write echoes the
        ' request.
        Dim RevBuff() As Byte = Transfer(New Byte() {Addr, FunNum, CByte(StartAddr >> 8), CByte(StartAddr And &HFF), CByte(Count >> 8), CByte(Count And &HFF)}, If(FunNum = 1 Or FunNum = 3, DataNum + 5, 8))
        If RevBuff Is Nothing Then Return Nothing
        Dim Data(DataNum - 1) As Byte
        Array.Copy(RevBuff, If(FunNum = 1 Or FunNum = 3, 3, 4), Data, 0, DataNum)
        Return Data
    End Function

    ''' <summary>
    ''' Appends the CRC to Frame, sends it over the serial port or the cloud and returns the reply of
    ''' ByteNum bytes when its CRC and function code check out, else Nothing.
    ''' </summary>
    Private Function Transfer(ByVal Frame() As Byte, ByVal ByteNum As Integer) As Byte()
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Dim SndByte(Frame.Length + 1) As Byte
        Frame.CopyTo(SndByte, 0)
        CRCH = 255
        CRCL = 255
        For Each b As Byte In Frame
            Calc_CRC(b)
        Next
        SndByte(Frame.Length) = CRCL
        SndByte(Frame.Length + 1) = CRCH
        Dim RevBuff(ByteNum - 1) As Byte
        If ComStyle = _ComType.COM Then
            If COM Is Nothing OrElse Not COM.IsOpen Then Return Nothing
            COM.DiscardInBuffer()
            COM.Write(SndByte, 0, SndByte.Length)
            While COM.BytesToRead < ByteNum
                If Watch.ElapsedMilliseconds > 2000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Dim Got As Integer = 0
            While Got < ByteNum
                Got += COM.Read(RevBuff, Got, ByteNum - Got)
            End While
        ElseIf ComStyle = _ComType.Cloud Then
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
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To ByteNum - 3
            Calc_CRC(RevBuff(i))
        Next
        If RevBuff(ByteNum - 2) <> CRCL Or RevBuff(ByteNum - 1) <> CRCH Or RevBuff(1) <> Frame(1) Then Return Nothing
        Return RevBuff
    End Function

    ''' <summary>
    ''' The setting blocks of the HGM6100N in the order the files take them.
    ''' </summary>
    Public Function ConfigBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1106, BigConfig_2000, BigConfig_2070}
    End Function

    ''' <summary>
    ''' Toggling Enabled makes the open screen reload from the blocks (FromBlocks True) or store
    ''' its values into them. A screen already closed has stored its values when it closed.
    ''' </summary>
    Public Sub ToggleScreen(ByVal FromBlocks As Boolean)
        ReadValueFlag = FromBlocks
        If fr IsNot Nothing AndAlso Not fr.IsDisposed Then
            fr.Enabled = False
            fr.Enabled = True
        End If
        ReadValueFlag = False
    End Sub

    '信息
    Public Function Info(ByVal inftxt As ParaSet_6100N.info_Text) As String
        Return GetLanString(inftxt, ParaSet_6100N.info_Text_C, ParaSet_6100N.info_Text_TW, ParaSet_6100N.info_Text_E)
    End Function

    '读取模块密码
    ''' <summary>
    ''' Reads the module's password; when it differs from ContrPassword the InPW dialog decides,
    ''' with OK (the right password typed) counted as correct.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, 3, Addr_Config_1000 + Address_Enum.控制器密码, 1) Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> ContrPassword Then
            Using pwForm As New InPW
                If pwForm.ShowDialog() <> DialogResult.OK Then Return ReadPWResult.密码错误
            End Using
        End If
        Return ReadPWResult.密码正确
    End Function

    '读取模块配置
    ''' <summary>
    ''' Reads one block at progress _barValue; on failure ends the read command, restores the
    ''' password entry, shows the failure and restarts the cycle.
    ''' </summary>
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        Common.ProgressBar.Value = _barValue
        If _BigConfig.ReadConfig() Then Return True
        WorkNum = 0
        ComCmd.RConfig = False
        Common.ProgressBar.Visible = False
        RestoreInitPassword()
        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
        Return False
    End Function

    ''' <summary>
    ''' Refreshes the module values of one block before a write; a failure ends the write command.
    ''' </summary>
    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        Common.ProgressBar.Value = _barValue
        If _BigConfig.ReadModValue() Then Return True
        WorkNum = 0
        ComCmd.WConfig = False
        Common.ProgressBar.Visible = False
        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
        Return False
    End Function

    '更新模块配置
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then Return True
        WorkNum = 0
        ComCmd.WConfig = False
        Common.ProgressBar.Visible = False
        BtnCancel.Visible = False
        CancelFlag = False
        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
        Return False
    End Function

    ''' <summary>
    ''' Reads the event log: the record count and the pointer to the last record at EventAddr, then
    ''' four words a record from EventAddr + 2 (kind and code, year and month, day and hour, minute
    ''' and second, each high byte first). With More each record is 21 words and read alone, and a
    ''' shutdown record also carries the measurements at the shutdown. The newest record comes
    ''' first. ReadOverEvent is raised on every exit.
    ''' </summary>
    Public Function ReadEventlog(Optional ByVal More As Boolean = False) As Boolean
        Try
            Common.ProgressBar.Value = 40
            If Not ReadWriteData(ModAddr, 3, EventAddr, 2) Then Return False
            Common.ProgressBar.Value = 60
            Dim RecLen As Integer = If(More, 21, 4)
            Dim num As Integer = Math.Min(CInt(InData(0)), (EventCount - 2) \ RecLen)
            Dim lastpoint As Integer = InData(1) '最后一条的指针
            ReDim EventRecord(num - 1)
            If num = 0 Then Return True
            Dim Rec(RecLen - 1) As UShort
            If Not More Then
                If Not ReadWriteData(ModAddr, 3, EventAddr + 2, num * RecLen) Then Return False
            End If
            Common.ProgressBar.Value = 85
            Dim All() As UShort = InData
            For No As Integer = 0 To num - 1
                If More Then
                    If Not ReadWriteData(ModAddr, 3, EventAddr + 2 + No * RecLen, RecLen) Then Return False
                    Array.Copy(InData, Rec, RecLen)
                Else
                    Array.Copy(All, No * RecLen, Rec, 0, RecLen)
                End If
                Dim code As Integer = Rec(0) And &HFF
                With EventRecord(No)
                    Select Case Rec(0) >> 8
                        Case 0
                            .EventType = Info(info_Text.开停机事件)
                            .EventItem = GetLanString(code, StartEvent_C, StartEvent_TW, StartEvent_E)
                        Case 1
                            .EventType = Info(info_Text.停机报警事件)
                            ' Shutdown codes are 1-based; start/stop codes are 0-based.
                            .EventItem = GetLanString(code - 1, EventShutDown_C, EventShutDown_TW, EventShutDown_E)
                            If More Then
                                .市电UAB = Rec(4)
                                .市电UBC = Rec(5)
                                .市电UCA = Rec(6)
                                .市电频率 = Format(Rec(7) / 10.0, "0.0")
                                .发电UAB = Rec(8)
                                .发电UBC = Rec(9)
                                .发电UCA = Rec(10)
                                .发电频率 = Format(Rec(11) / 10.0, "0.0")
                                .A相电流 = Rec(12)
                                .B相电流 = Rec(13)
                                .C相电流 = Rec(14)
                                .水温温度值 = GetMonitorValue(Rec(15))
                                .油压值 = GetMonitorValue(Rec(16))
                                .液位值 = GetMonitorValue(Rec(17))
                                .转速 = GetMonitorValue(Rec(18))
                                .电池电压 = GetMonitorValue(Rec(19), 1)
                                .有功功率 = Cint16(Rec(20))
                            End If
                        Case Else
                            .EventType = " "
                            .EventItem = " "
                    End Select
                    .EventDate = "20" & Format(Rec(1) >> 8, "00") & "-" & Format(Rec(1) And &HFF, "00") & "-" & Format(Rec(2) >> 8, "00")
                    .EventTime = Format(Rec(2) And &HFF, "00") & ":" & Format(Rec(3) >> 8, "00") & ":" & Format(Rec(3) And &HFF, "00")
                End With
            Next
            Common.ProgressBar.Value = 95
            ' Below 99 records the whole log is reversed, so the last stored record comes first.
            ' A full log is a ring split at lastpoint: the records before it are the newest.
            If num < 99 OrElse lastpoint = 0 OrElse lastpoint >= num Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, lastpoint)
                Array.Reverse(EventRecord, lastpoint, num - lastpoint)
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function

    ''' <summary>
    ''' The event log of newer firmware: 21 words a record, with the measurements at a shutdown.
    ''' </summary>
    Public Function ReadMoreEventlog() As Boolean
        Return ReadEventlog(True)
    End Function

    '清除事件记录
    ''' <summary>Zeroes the record count, then the pointer; Clear_Event is raised only if both writes succeed.</summary>
    Public Function ClearEvent() As Boolean
        If Not ReadWriteData(0, 6, EventAddr, 0) Then Return False
        If Not ReadWriteData(0, 6, EventAddr + 1, 0) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function

    '写图片
    ''' <summary>
    ''' Uploads the user page picture (PicData): function 9 with the command 0 (erase) and 1
    ''' (begin) in its count field, the bytes in function A frames of 52 at most (offset, count,
    ''' data), then function 9 with 2 (done). Any failure stops the upload.
    ''' </summary>
    Public Function WritePicture() As Boolean
        Common.ProgressBar.Value = 0
        If Transfer(New Byte() {ModAddr, 9, 0, 0, 0, 0}, 8) Is Nothing Then Return False
        If Transfer(New Byte() {ModAddr, 9, 0, 0, 0, 1}, 8) Is Nothing Then Return False
        Dim Bytes As New List(Of Byte)
        For i As Integer = 0 To PicData.GetLength(0) - 1
            For j As Integer = 0 To PicData.GetLength(1) - 1
                Bytes.Add(PicData(i, j))
            Next
        Next
        For Off As Integer = 0 To Bytes.Count - 1 Step 52
            Dim n As Integer = Math.Min(52, Bytes.Count - Off)
            Dim Frame As New List(Of Byte) From {ModAddr, &HA, CByte(Off >> 8), CByte(Off And &HFF), CByte(n)}
            Frame.AddRange(Bytes.Skip(Off).Take(n))
            If Transfer(Frame.ToArray(), Frame.Count + 2) Is Nothing Then Return False
            Common.ProgressBar.Value = 90 * (Off + n) \ Bytes.Count
        Next
        Common.ProgressBar.Value = 90
        If Transfer(New Byte() {ModAddr, 9, 0, 0, 0, 2}, 8) Is Nothing Then Return False
        Common.ProgressBar.Value = 100
        Return True
    End Function
End Module
