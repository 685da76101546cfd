Imports System.Threading

''' <summary>
''' The exchanges with the HPC9800 controller: Modbus registers and coils (ReadWriteData) over the
''' serial port, TCP/IP or the cloud, and the flash areas of the character tables (ReadWriteZiKu,
''' functions 9 and 10 with 32-bit addresses, serial port only).
''' </summary>
Module Common_9800N
    ''' <summary>The character table areas in the controller's flash.</summary>
    Public Chinese_Addr As ULong = &H8004000
    Public Other_Addr As ULong = &H803E800

    ''' <summary>Moves the main window's progress bar, when there is one.</summary>
    Public Sub SetProgress(ByVal value As Integer)
        If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Value = Math.Max(0, Math.Min(100, value))
    End Sub

    ''' <summary>The text of the current language (Traditional Chinese, English, else Chinese).</summary>
    Public Function LangText(ByVal c As String, ByVal tw As String, ByVal en As String) As String
        Return GetLanString(0, {c}, {tw}, {en})
    End Function

    ''' <summary>
    ''' One Modbus exchange over the serial port (ComStyle COM, RTU frame with CRC), TCP/IP
    ''' (Common.TCPClient) or the cloud (Mod_HTTP carrying the RTU frame). FunNum 3 reads DataLeng
    ''' registers from StartAddr into InData, in requests of 120 registers at most; FunNum 5 and 6
    ''' write the value DataLeng to the coil or register StartAddr. Each request is tried three
    ''' times; ComData_Err tells the result. ByteNum is kept for the callers' form.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt32, ByVal DataLeng As UInt32, Optional ByVal ByteNum As UInt16 = 0) As Boolean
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

    ''' <summary>
    ''' Function 9 or 10 on a flash area at the 32-bit address StartAddr, serial port only. With
    ''' FunNum 9 DataLeng is the command (0 and then 1 erase the area). With FunNum 10 ByteNum holds
    ''' the data in hex, two characters a byte, and DataLeng counts its characters; it goes out in
    ''' frames of 52 bytes at most, each at the address its first byte belongs at. With writeFont
    ''' the progress bar moves from startProgressBar to endProgressBar over the frames.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Int32, Optional ByVal ByteNum As String = "0", Optional ByVal writeFont As Boolean = False, Optional ByVal startProgressBar As Integer = 0, Optional ByVal endProgressBar As Integer = 0) As Boolean
        Const MaxLength As Integer = 104
        Dim OK As Boolean = False
        If ComStyle <> _ComType.COM Then Return False
        Com_Hold = True
        Try
            If FunNum = 9 Then
                Dim A As UInteger = CUInt(StartAddr)
                OK = SendRtu(New Byte() {Addr, 9, CByte(A >> 24), CByte((A >> 16) And 255), CByte((A >> 8) And 255), CByte(A And 255),
                                         CByte((DataLeng >> 8) And 255), CByte(DataLeng And 255)}, 10) IsNot Nothing
            ElseIf FunNum = 10 Then
                Dim LastPos As Integer = 0
                Do
                    Dim Chars As Integer = Math.Min(MaxLength, DataLeng - LastPos)
                    Dim A As UInteger = CUInt(StartAddr + LastPos \ 2)
                    Dim Frame(6 + Chars \ 2) As Byte
                    Frame(0) = Addr
                    Frame(1) = 10
                    Frame(2) = CByte(A >> 24)
                    Frame(3) = CByte((A >> 16) And 255)
                    Frame(4) = CByte((A >> 8) And 255)
                    Frame(5) = CByte(A And 255)
                    Frame(6) = CByte(Chars \ 2)
                    For i As Integer = 0 To Chars \ 2 - 1
                        Frame(7 + i) = Convert.ToByte(ByteNum.Substring(LastPos + 2 * i, 2), 16)
                    Next
                    If SendRtu(Frame, 8) Is Nothing Then Exit Do
                    LastPos += Chars
                    If writeFont Then SetProgress(startProgressBar + (endProgressBar - startProgressBar) * LastPos \ Math.Max(DataLeng, 1))
                    If LastPos >= DataLeng Then
                        OK = True
                        Exit Do
                    End If
                Loop
            End If
        Catch ex As Exception
            OK = False
        End Try
        ComData_Err = Not OK
        Com_Hold = False
        Return OK
    End Function

    ''' <summary>
    ''' Registers the characters of a text that string_Conversion_A can store: within the first
    ''' CellNum cells, each character that needs a downloaded glyph (as string_Conversion_A tells
    ''' them: AscW 250 or more, or a double-byte Asc) and is in none of the three tables is added to
    ''' the label table (LabelStr) or the Chinese table, and to ByteNum, the characters to be written;
    ''' WriteChinese then asks for the glyphs. The label table comes last, so adding to it leaves
    ''' the codes of texts already stored as they are.
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False, Optional ByVal CellNum As Integer = 22)
        If DataGridstr Is Nothing Then Exit Sub
        Dim Cells As Integer = 0
        For Each Ch As Char In DataGridstr
            If Cells >= CellNum Then Exit For
            Dim Word As String = Ch
            If AscW(Word) >= &HFA Or Asc(Word) < 0 Then
                Cells += 2
                If InStr(StrWord, Word) = 0 And InStr(OtherStrWord, Word) = 0 And InStr(LabelStrWord, Word) = 0 Then
                    If LabelStr Then LabelStrWord &= Word Else StrWord &= Word
                    ByteNum &= Word
                    WriteChinese = True
                End If
            Else
                Cells += 1
            End If
        Next
    End Sub
End Module
