Imports System.Threading

''' <summary>
''' Messages, list filling and the Modbus exchange of the HGM1791 controller.
''' </summary>
Module Common_7200N
    ''' <summary>The message text of inftxt in the current language.</summary>
    Public Function Info(ByVal inftxt As ParaSet_7200N.info_Text) As String
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>Replaces the items of Combo with the list of the current language.</summary>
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
    ''' One Modbus exchange over the serial port (ComStyle 1, RTU frame with CRC) or TCP/IP
    ''' (ComStyle 3, Common.TCPClient). FunNum 3 reads DataLeng registers from StartAddr into
    ''' InData, in requests of 120 registers at most; FunNum 5 and 6 write the value DataLeng to the
    ''' coil or register StartAddr. Each request is tried three times. ComData_Err tells the result.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16) As Boolean
        Const ReadDataNum As Integer = 120
        Dim DataOK As Boolean = False
        Dim StartIndex As Integer = 0
        Com_Hold = True
        Try
            If FunNum = 3 Then ReDim InData(Math.Max(DataLeng, 1) - 1)
            Do
                Dim Count As UInt16 = DataLeng
                If FunNum = 3 And DataLeng - StartIndex > ReadDataNum Then
                    Count = ReadDataNum
                ElseIf FunNum = 3 Then
                    Count = DataLeng - StartIndex
                End If
                DataOK = False
                For Retry As Integer = 1 To 3
                    If Com_Err Then Exit Do
                    Dim Data() As Byte = Exchange(Addr, FunNum, CUShort(StartAddr + StartIndex), Count)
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
        If ComStyle = _ComType.TCP_IP Then
            If NorleNix.Common.TCPClient Is Nothing OrElse Not NorleNix.Common.TCPClient.Connected Then Return Nothing
            NorleNix.Common.TCPClient.WriteAsyncData(StartAddr, Count, FunNum)
            While Not NorleNix.Common.TCPClient.ReadSuccess
                If Watch.ElapsedMilliseconds > 2000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Return NorleNix.Common.TCPClient.ReadData
        ElseIf ComStyle = _ComType.COM Then
            If COM Is Nothing OrElse Not COM.IsOpen Then Return Nothing
            Dim SndByte() As Byte = {Addr, FunNum, CByte(StartAddr >> 8), CByte(StartAddr And &HFF), CByte(Count >> 8), CByte(Count And &HFF), 0, 0}
            CRCH = 255
            CRCL = 255
            For i As Integer = 0 To 5
                Calc_CRC(SndByte(i))
            Next
            SndByte(6) = CRCL
            SndByte(7) = CRCH
            ' A read answers address, function, byte count, two bytes a register and the CRC; a
            ' write echoes the request.
            Dim ByteNum As Integer = If(FunNum = 3, Count * 2 + 5, 8)
            COM.DiscardInBuffer()
            COM.Write(SndByte, 0, 8)
            While COM.BytesToRead < ByteNum
                If Watch.ElapsedMilliseconds > 1000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Dim RevBuff(ByteNum - 1) As Byte
            Dim Got As Integer = 0
            While Got < ByteNum
                Got += COM.Read(RevBuff, Got, ByteNum - Got)
            End While
            CRCH = 255
            CRCL = 255
            For i As Integer = 0 To ByteNum - 3
                Calc_CRC(RevBuff(i))
            Next
            If RevBuff(ByteNum - 2) <> CRCL Or RevBuff(ByteNum - 1) <> CRCH Or RevBuff(1) <> FunNum Then Return Nothing
            Dim Data(If(FunNum = 3, Count * 2, 2) - 1) As Byte
            Array.Copy(RevBuff, If(FunNum = 3, 3, 4), Data, 0, Data.Length)
            Return Data
        End If
        Return Nothing
    End Function
End Module
