Imports System.Threading

''' <summary>
''' The Modbus exchange of the HGM4000N controller over the serial port (ComStyle 1, RTU frame with
''' CRC), TCP/IP (ComStyle 3, Common.TCPClient) or the cloud (ComStyle 4, the RTU frame through
''' Mod_HTTP), the module password check and the event log.
''' </summary>
Module Common_4000N
    Public Event ReadOverEvent() '读事件记录结束事件
    Public Event Clear_Event() '清除事件记录完成事件

    Public Enum ReadPWResult As Integer
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' FunNum 3 reads DataLeng registers from StartAddr into InData, in requests of 120 registers
    ''' at most; FunNum 1 reads DataLeng coils into RealTimeByteData; FunNum 5 and 6 write the value
    ''' DataLeng to the coil or register StartAddr. Each request is tried three times. ComData_Err
    ''' tells the result. ByteNum (the reply length) is worked out from FunNum and is kept for the
    ''' callers' sake.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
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
                    Dim Data() As Byte = Exchange(Addr, FunNum, CUShort(StartAddr + Done), Count)
                    If Data IsNot Nothing Then
                        If FunNum = 3 Then
                            For i As Integer = 0 To Count - 1
                                InData(Done + i) = CUShort(Data(2 * i)) << 8 Or Data(2 * i + 1)
                            Next
                        ElseIf FunNum = 1 Then
                            Array.Copy(Data, RealTimeByteData, Math.Min((Count + 7) \ 8, RealTimeByteData.Length))
                        End If
                        DataOK = True
                        Exit For
                    End If
                    Thread.Sleep(5)
                Next
                If Not DataOK Then Exit Do
                Done += Count
            Loop While FunNum = 3 And Done < DataLeng
        Catch ex As Exception
            DataOK = False
        End Try
        ComData_Err = Not DataOK
        Com_Hold = False
        Return DataOK
    End Function

    ''' <summary>
    ''' Sends one request and returns the data bytes of its reply (the registers or coil bytes of a
    ''' read, the echoed value of a write), or Nothing when no valid reply came within the timeout.
    ''' </summary>
    Private Function Exchange(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal Count As UInt16) As Byte()
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        ' A read answers address, function, byte count, the data and the CRC; a write echoes the
        ' request.
        Dim DataNum As Integer = 2
        If FunNum = 3 Then DataNum = Count * 2
        If FunNum = 1 Then DataNum = (Count + 7) \ 8
        Dim ByteNum As Integer = If(FunNum = 1 Or FunNum = 3, DataNum + 5, 8)
        If ComStyle = _ComType.TCP_IP Then
            If NorleNix.Common.TCPClient Is Nothing OrElse Not NorleNix.Common.TCPClient.Connected Then Return Nothing
            NorleNix.Common.TCPClient.WriteAsyncData(StartAddr, Count, FunNum)
            While Not NorleNix.Common.TCPClient.ReadSuccess
                If Watch.ElapsedMilliseconds > 2000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Return NorleNix.Common.TCPClient.ReadData
        End If
        Dim SndByte() As Byte = {Addr, FunNum, CByte(StartAddr >> 8), CByte(StartAddr And &HFF), CByte(Count >> 8), CByte(Count And &HFF), 0, 0}
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To 5
            Calc_CRC(SndByte(i))
        Next
        SndByte(6) = CRCL
        SndByte(7) = CRCH
        Dim RevBuff(ByteNum - 1) As Byte
        If ComStyle = _ComType.COM Then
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
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To ByteNum - 3
            Calc_CRC(RevBuff(i))
        Next
        If RevBuff(ByteNum - 2) <> CRCL Or RevBuff(ByteNum - 1) <> CRCH Or RevBuff(1) <> FunNum Then Return Nothing
        Dim Data(DataNum - 1) As Byte
        Array.Copy(RevBuff, If(FunNum = 1 Or FunNum = 3, 3, 4), Data, 0, DataNum)
        Return Data
    End Function

    '读取模块密码
    ''' <summary>
    ''' Reads the module's password; when it differs from ContrPassword the InPW dialog decides,
    ''' with OK (the right password typed) counted as correct.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, &H3, Addr_Config_1000 + Index_ContrPassword, 1) Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> ContrPassword Then
            Using pwForm As New InPW
                If pwForm.ShowDialog() = DialogResult.OK Then
                    Return ReadPWResult.密码正确
                Else
                    Return ReadPWResult.密码错误
                End If
            End Using
        End If
        Return ReadPWResult.密码正确
    End Function

    ''' <summary>
    ''' Reads the event log: EventCount words from EventAddr, the record count, the pointer to the
    ''' last record, then four words a record (kind and code, year and month, day and hour, minute
    ''' and second, each high byte first). The newest record comes first. ReadOverEvent is raised on
    ''' every exit.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Try
            If Not ReadWriteData(ModAddr, &H3, EventAddr, EventCount) Then Return False
            Dim num As Integer = Math.Min(CInt(InData(0)), (EventCount - 2) \ 4)
            Dim lastpoint As Integer = InData(1)
            ReDim EventRecord(num - 1)
            For No As Integer = 0 To num - 1
                Dim k As Integer = 2 + No * 4
                Dim code As Integer = InData(k) And &HFF
                Select Case InData(k) >> 8
                    Case 0
                        EventRecord(No).EventType = Info(info_Text.开停机事件)
                    Case 1
                        EventRecord(No).EventType = Info(info_Text.停机报警事件)
                    Case Else
                        EventRecord(No).EventType = " "
                End Select
                EventRecord(No).EventItem = CStr(code)
                EventRecord(No).EventDate = "20" & Format(InData(k + 1) >> 8, "00") & "-" & Format(InData(k + 1) And &HFF, "00") & "-" & Format(InData(k + 2) >> 8, "00")
                EventRecord(No).EventTime = Format(InData(k + 2) And &HFF, "00") & ":" & Format(InData(k + 3) >> 8, "00") & ":" & Format(InData(k + 3) And &HFF, "00")
            Next
            ' The log is a ring: the records up to lastpoint are the newest.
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

    '清除事件记录
    ''' <summary>Zeroes the record count, then the pointer; Clear_Event is raised only if both writes succeed.</summary>
    Public Function ClearEvent() As Boolean
        If Not ReadWriteData(0, &H6, EventAddr, 0) Then Return False
        If Not ReadWriteData(0, &H6, EventAddr + 1, 0) Then Return False
        RaiseEvent Clear_Event()
        Return True
    End Function
End Module
