Imports System.Threading

''' <summary>
''' Messages, list filling, the Modbus exchange of the HGM7100N controller and the layout of a
''' translated menu line.
''' </summary>
Module Common_7100N
    ''' <summary>The message text of inftxt in the current language.</summary>
    Public Function Info(ByVal inftxt As ParaSet_7100N.info_Text) As String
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
    ''' One Modbus exchange over the serial port (ComStyle COM, RTU frame with CRC), USB (USB_Com,
    ''' the same frame through Mod_Flash.UsbSend), the cloud (ComStyle Cloud, the same frame
    ''' through Mod_HTTP) or TCP/IP (ComStyle TCP_IP, Common.TCPClient). FunNum 3 reads DataLeng
    ''' registers from StartAddr into InData, in requests of 120 registers at most; FunNum 5 and 6
    ''' write the value DataLeng to the coil or register StartAddr. Each request is tried three times. ComData_Err tells the result.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt32, ByVal DataLeng As UInt32) As Boolean
        Const ReadDataNum As Integer = 120
        Dim DataOK As Boolean = True
        Dim StartIndex As Integer = 0
        Com_Hold = True
        Try
            If FunNum = 3 Then ReDim InData(Math.Max(CInt(DataLeng), 1) - 1)
            While DataOK And (FunNum <> 3 Or StartIndex < DataLeng)
                Dim Count As UInt16 = CUShort(DataLeng And &HFFFF)
                If FunNum = 3 Then Count = CUShort(Math.Min(ReadDataNum, DataLeng - StartIndex))
                DataOK = False
                For Retry As Integer = 1 To 3
                    If Com_Err Then Exit While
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
                If FunNum <> 3 Then Exit While
                StartIndex += Count
            End While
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
            If TCPClient Is Nothing OrElse Not TCPClient.Connected Then Return Nothing
            TCPClient.WriteAsyncData(StartAddr, Count, FunNum)
            While Not TCPClient.ReadSuccess
                If Watch.ElapsedMilliseconds > 2000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Return TCPClient.ReadData
        ElseIf USB_Com Or ComStyle = _ComType.COM Or ComStyle = _ComType.Cloud Then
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
            Dim ReplyLen As Integer = If(FunNum = 3, Count * 2 + 5, 8)
            Dim RevBuff(ReplyLen - 1) As Byte
            If USB_Com Then
                ' The reply comes back with the rolling code in place of the address.
                If Not UsbSend(SndByte) OrElse Not HidDevice.ReadReply(RevBuff, YzCode) Then Return Nothing
            ElseIf ComStyle = _ComType.COM Then
                If COM Is Nothing OrElse Not COM.IsOpen Then Return Nothing
                COM.DiscardInBuffer()
                COM.Write(SndByte, 0, 8)
                While COM.BytesToRead < ReplyLen
                    If Watch.ElapsedMilliseconds > 1000 Then Return Nothing
                    Application.DoEvents()
                    Thread.Sleep(1)
                End While
                Dim Got As Integer = 0
                While Got < ReplyLen
                    Got += COM.Read(RevBuff, Got, ReplyLen - Got)
                End While
            Else
                ' The cloud server passes the same frame to the controller and returns its reply.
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
                If Not Cloud_RetrunData.ReadData_SuccessFlag OrElse Cloud_RetrunData.ReadDataBuf.Length < ReplyLen Then Return Nothing
                Array.Copy(Cloud_RetrunData.ReadDataBuf, RevBuff, ReplyLen)
            End If
            CRCH = 255
            CRCL = 255
            For i As Integer = 0 To ReplyLen - 3
                Calc_CRC(RevBuff(i))
            Next
            If RevBuff(ReplyLen - 2) <> CRCL Or RevBuff(ReplyLen - 1) <> CRCH Or RevBuff(1) <> FunNum Then Return Nothing
            Dim Data(If(FunNum = 3, Count * 2, 2) - 1) As Byte
            Array.Copy(RevBuff, If(FunNum = 3, 3, 4), Data, 0, Data.Length)
            Return Data
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Lays out a translated line in Width display cells (a character the table lacks takes two)
    ''' and adds each character the controller's table (StrWord, OtherStrWord) lacks to
    ''' OtherStrWord, or to LabelStrWord for a label. For a menu line each cell's character goes to
    ''' MenuString in hex: a table character as the two bytes of 64000 plus its index, any other as
    ''' its one byte. Example: the third character of StrWord gives "FA02", "A" gives "41".
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, ByVal LabelStr As Boolean, ByVal Width As Integer)
        Dim j As Integer = 1
        Dim i As Integer = 0
        Dim DataTemp As String
        For k As Integer = 1 To Width
            If i >= Width Then Exit Sub
            ' Past the end of the text, cells are filled with spaces.
            If Len(DataGridstr) < j Then
                DataTemp = " "
            Else
                DataTemp = Mid(DataGridstr, j, 1)
                j += 1
            End If
            If AscW(DataTemp) >= 247 Then
                ' A wide character that would start in the last cell does not fit.
                If i = Width - 1 Then
                    DataTemp = " "
                    i += 1
                Else
                    i += 2
                    k += 1
                    If InStr(StrWord, DataTemp) = 0 And InStr(OtherStrWord, DataTemp) = 0 Then
                        If LabelStr Then
                            If InStr(LabelStrWord, DataTemp) = 0 Then LabelStrWord &= DataTemp
                        Else
                            OtherStrWord &= DataTemp
                            OtherStrWordUcode &= Mid(Hex(AscW(DataTemp) + 65536), 2, 4)
                            ZK_Num_OHZ += 1
                        End If
                        ByteNum &= DataTemp
                        Wi += 1
                    End If
                End If
            Else
                i += 1
            End If
            If Not LabelStr Then
                If InStr(StrWord, DataTemp) > 0 Then
                    MenuString &= Hex(InStr(StrWord, DataTemp) + 64000 - 1)
                ElseIf InStr(OtherStrWord, DataTemp) > 0 Then
                    ' The added characters follow the fixed ones in the same code range.
                    MenuString &= Hex(InStr(OtherStrWord, DataTemp) + 64000 + Len(StrWord) - 1)
                Else
                    MenuString &= Hex(Asc(DataTemp))
                End If
            End If
        Next
    End Sub
End Module
