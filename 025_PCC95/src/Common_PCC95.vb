Imports System.Text
Imports System.Threading

''' <summary>
''' The exchanges with the PCC95 controller and the helpers its screens share: Modbus registers
''' and coils (ReadWriteData) over the serial port (RTU frames with CRC), TCP/IP (Common.TCPClient)
''' or the cloud (Mod_HTTP carrying the RTU frame); the texts of the current language.
''' </summary>
Module Common_PCC95

    ''' <summary>The message of the current language (English for any other).</summary>
    Public Function Info(ByVal inftxt As info_Text) As String
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>Fills Combo with the list of the current language (English for any other).</summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>Moves the main window's progress bar, when there is one.</summary>
    Public Sub SetProgress(ByVal value As Integer)
        If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Value = Math.Max(0, Math.Min(100, value))
    End Sub

    ''' <summary>
    ''' Reads Length registers from Start as a string. Each register carries two UTF-8 bytes, low
    ''' byte first; reading stops at a zero low byte, or after a low byte whose high byte is zero.
    ''' </summary>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        Dim tmpByteList As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            Dim tmpValue As UInt16 = If(fromModValue, Config.ConfigList(Start + i).ModValue, Config.ConfigList(Start + i).IndataValue)
            Dim tmpByteA() As Byte = BitConverter.GetBytes(tmpValue)
            If tmpByteA(0) = 0 Then Exit For
            If tmpByteA(1) = 0 Then
                tmpByteList.Add(tmpByteA(0))
                Exit For
            End If
            tmpByteList.AddRange(tmpByteA)
        Next
        Return New UTF8Encoding().GetString(tmpByteList.ToArray).Trim
    End Function

    ''' <summary>
    ''' One Modbus exchange. FunNum 3 reads DataLeng registers from StartAddr into InData, in
    ''' requests of 120 registers at most; FunNum 5 and 6 write the value DataLeng to the coil or
    ''' register StartAddr. Each request is tried three times; ComData_Err tells the result.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt32, ByVal DataLeng As UInt32) As Boolean
        Const ReadDataNum As Integer = 120
        Dim DataOK As Boolean = False
        Dim StartIndex As Integer = 0
        Com_Hold = True
        Try
            If FunNum = 3 Then ReDim InData(Math.Max(CInt(DataLeng), 1) - 1)
            Do
                Dim Count As UInt16 = CUShort(DataLeng And &HFFFF)
                If FunNum = 3 Then Count = CUShort(Math.Min(ReadDataNum, DataLeng - StartIndex))
                DataOK = False
                For Retry As Integer = 1 To 3
                    If Com_Err Then Exit Do
                    Dim Data() As Byte = Exchange(Addr, FunNum, CUShort((StartAddr + StartIndex) And &HFFFF), Count)
                    If Data IsNot Nothing Then
                        If FunNum = 3 Then
                            For i As Integer = 0 To Count - 1
                                InData(StartIndex + i) = CUShort(Data(2 * i)) << 8 Or Data(2 * i + 1)
                            Next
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
    ''' Sends one request and returns the data bytes of its reply (the registers of a read, the
    ''' echoed value of a write), or Nothing when no valid reply came within the timeout.
    ''' </summary>
    Private Function Exchange(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal Count As UInt16) As Byte()
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Dim DataNum As Integer = If(FunNum = 3, Count * 2, 2)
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
        ' A read answers address, function, byte count, the data and the CRC; a write echoes the
        ' request.
        Dim ReplyLen As Integer = If(FunNum = 3, DataNum + 5, 8)
        Dim Reply() As Byte = SendRtu(New Byte() {Addr, FunNum, CByte(StartAddr >> 8), CByte(StartAddr And &HFF), CByte(Count >> 8), CByte(Count And &HFF)}, ReplyLen)
        If Reply Is Nothing Then Return Nothing
        Dim Data(DataNum - 1) As Byte
        Array.Copy(Reply, If(FunNum = 3, 3, 4), Data, 0, DataNum)
        Return Data
    End Function

    ''' <summary>
    ''' Sends Frame with its CRC on the serial port or through the cloud and returns the reply of
    ''' ReplyLen bytes when it came in time with a good CRC and the same function, else Nothing.
    ''' </summary>
    Private Function SendRtu(ByVal Frame() As Byte, ByVal ReplyLen As Integer) As Byte()
        Dim SndByte(Frame.Length + 1) As Byte
        Array.Copy(Frame, SndByte, Frame.Length)
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To Frame.Length - 1
            Calc_CRC(Frame(i))
        Next
        SndByte(Frame.Length) = CRCL
        SndByte(Frame.Length + 1) = CRCH
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Dim RevBuff(ReplyLen - 1) As Byte
        If ComStyle = _ComType.COM Then
            If COM Is Nothing OrElse Not COM.IsOpen Then Return Nothing
            COM.DiscardInBuffer()
            COM.Write(SndByte, 0, SndByte.Length)
            While COM.BytesToRead < ReplyLen
                If Watch.ElapsedMilliseconds > 1000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Dim Got As Integer = 0
            While Got < ReplyLen
                Got += COM.Read(RevBuff, Got, ReplyLen - Got)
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
            If Not Cloud_RetrunData.ReadData_SuccessFlag OrElse Cloud_RetrunData.ReadDataBuf.Length < ReplyLen Then Return Nothing
            Array.Copy(Cloud_RetrunData.ReadDataBuf, RevBuff, ReplyLen)
        Else
            Return Nothing
        End If
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To ReplyLen - 3
            Calc_CRC(RevBuff(i))
        Next
        If RevBuff(ReplyLen - 2) <> CRCL Or RevBuff(ReplyLen - 1) <> CRCH Or RevBuff(1) <> Frame(1) Then Return Nothing
        Return RevBuff
    End Function
End Module
