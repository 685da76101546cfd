Imports System.Threading

''' <summary>
''' Messages and the Modbus exchange of the HGM4100LT controller.
''' </summary>
Module Common_4100LT
    ''' <summary>The message text of inftxt in the current language.</summary>
    Public Function Info(ByVal inftxt As ParaSet_4100LT.info_Text) As String
        Return GetLanString(inftxt, info_Text_C, info_Text_TW, info_Text_E)
    End Function

    ''' <summary>
    ''' One Modbus exchange over the serial port (ComStyle 1, RTU frame with CRC), TCP/IP
    ''' (ComStyle 3, Common.TCPClient) or the cloud (ComStyle 4, Mod_HTTP carrying the RTU frame).
    ''' FunNum 1 reads DataLeng coils from StartAddr into RealTimeByteData; FunNum 3 reads DataLeng
    ''' registers into InData, in requests of 120 registers at most; FunNum 5 and 6 write the value
    ''' DataLeng to the coil or register StartAddr. Each request is tried three times. ComData_Err
    ''' tells the result. ByteNum is kept for the callers' form; the reply length follows FunNum.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Const ReadDataNum As Integer = 120
        Dim DataOK As Boolean = False
        Dim StartIndex As Integer = 0
        Com_Hold = True
        Try
            If FunNum = 3 Then ReDim InData(Math.Max(CInt(DataLeng), 1) - 1)
            Do
                Dim Count As UInt16 = DataLeng
                If FunNum = 3 Then Count = Math.Min(ReadDataNum, DataLeng - StartIndex)
                DataOK = False
                For Retry As Integer = 1 To 3
                    If Com_Err Then Exit Do
                    Dim Data() As Byte = Exchange(Addr, FunNum, CUShort(StartAddr + StartIndex), Count)
                    If Data IsNot Nothing Then
                        If FunNum = 3 Then
                            For i As Integer = 0 To Count - 1
                                InData(StartIndex + i) = CUShort(Data(2 * i)) << 8 Or Data(2 * i + 1)
                            Next
                        ElseIf FunNum = 1 Then
                            If RealTimeByteData Is Nothing OrElse RealTimeByteData.Length < Data.Length Then ReDim Preserve RealTimeByteData(Data.Length - 1)
                            Array.Copy(Data, RealTimeByteData, Data.Length)
                        End If
                        DataOK = True
                        Exit For
                    End If
                    Thread.Sleep(5)
                Next
                If Not DataOK Then Exit Do
                StartIndex += Count
            Loop While FunNum = 3 And StartIndex < DataLeng
        Catch ex As Exception
            DataOK = False
        End Try
        ComData_Err = Not DataOK
        Com_Hold = False
        Return DataOK
    End Function

    ''' <summary>
    ''' Sends one request and returns the data bytes of its reply (the coil bytes or registers of a
    ''' read, the echoed value of a write), or Nothing when no valid reply came within the timeout.
    ''' </summary>
    Private Function Exchange(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal Count As UInt16) As Byte()
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        ' Bytes of data in the reply: one bit a coil, two bytes a register, the echoed value of a write.
        Dim DataNum As Integer = If(FunNum = 1, (Count + 7) \ 8, If(FunNum = 3, Count * 2, 2))
        If ComStyle = _ComType.TCP_IP Then
            If TCPClient Is Nothing OrElse Not TCPClient.Connected Then Return Nothing
            TCPClient.WriteAsyncData(StartAddr, Count, FunNum)
            While Not TCPClient.ReadSuccess
                If Watch.ElapsedMilliseconds > 2000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Dim TcpData(DataNum - 1) As Byte
            Array.Copy(TCPClient.ReadData, TcpData, DataNum)
            Return TcpData
        End If
        Dim SndByte() As Byte = {Addr, FunNum, CByte(StartAddr >> 8), CByte(StartAddr And &HFF), CByte(Count >> 8), CByte(Count And &HFF), 0, 0}
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To 5
            Calc_CRC(SndByte(i))
        Next
        SndByte(6) = CRCL
        SndByte(7) = CRCH
        ' A read answers address, function, byte count, the data and the CRC; a write echoes the
        ' request.
        Dim ByteNum As Integer = If(FunNum = 1 Or FunNum = 3, DataNum + 5, 8)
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
            If TCPYzCode >= 250 Then TCPYzCode = 0
            TCPYzCode += 1
            Cloud_RetrunData.Retrun_SuccessFlag = False
            Cloud_RetrunData.ReadData_SuccessFlag = False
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
End Module
