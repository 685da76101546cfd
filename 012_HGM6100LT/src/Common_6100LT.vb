Imports System.Threading

''' <summary>
''' The Modbus exchange of the HGM6110LT / HGM6120LT controller over the serial port (ComStyle 1,
''' RTU frame with CRC), TCP/IP (ComStyle 3, Common.TCPClient) or the cloud (ComStyle 4, the RTU
''' frame through Mod_HTTP), and the module password check.
''' </summary>
Module Common_6100LT
    Public Enum ReadPWResult As Integer
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>
    ''' FunNum 3 reads DataLeng registers from StartAddr into InData, in requests of 100 registers at
    ''' most; FunNum 1 reads DataLeng coils into RealTimeByteData, in requests of 120 coils at most
    ''' (Common.TCPClient takes no more); FunNum 5 and 6 write the value DataLeng to the coil or
    ''' register StartAddr. Each request is tried three times. ComData_Err tells the result.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim DataOK As Boolean = False
        Dim Done As Integer = 0
        Com_Hold = True
        Try
            If FunNum = 3 Then ReDim InData(Math.Max(CInt(DataLeng), 1) - 1)
            Do
                Dim Count As UInt16 = DataLeng
                If FunNum = 3 Then Count = CUShort(Math.Min(100, DataLeng - Done))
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
    ''' read, the echoed value of a write), or Nothing when no valid reply came in time.
    ''' </summary>
    Private Function Exchange(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal Count As UInt16) As Byte()
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Dim DataNum As Integer = 2
        If FunNum = 3 Then DataNum = Count * 2
        If FunNum = 1 Then DataNum = (Count + 7) \ 8
        ' A read answers address, function, byte count, the data and the CRC; a write echoes the
        ' request.
        Dim ByteNum As Integer = If(FunNum = 1 Or FunNum = 3, DataNum + 5, 8)
        If ComStyle = _ComType.TCP_IP Then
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
        If RevBuff(ByteNum - 2) <> CRCL Or RevBuff(ByteNum - 1) <> CRCH Or RevBuff(1) <> FunNum Then Return Nothing
        Dim Data(DataNum - 1) As Byte
        Array.Copy(RevBuff, If(FunNum = 1 Or FunNum = 3, 3, 4), Data, 0, DataNum)
        Return Data
    End Function

    '信息
    Public Function Info(ByVal inftxt As ParaSet_6100LT.info_Text) As String
        Return GetLanString(inftxt, ParaSet_6100LT.info_Text_C, ParaSet_6100LT.info_Text_TW, ParaSet_6100LT.info_Text_E)
    End Function

    '读取模块密码
    ''' <summary>
    ''' Reads the module's password (口令 of block 1000); when it differs from ContrPassword the InPW
    ''' dialog decides, OK (the right password typed) counting as correct.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, 3, Addr_Config_1000 + Config_1000.口令, 1) Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> ContrPassword Then
            Using pwForm As New InPW
                If pwForm.ShowDialog() <> DialogResult.OK Then Return ReadPWResult.密码错误
            End Using
        End If
        Return ReadPWResult.密码正确
    End Function
End Module
