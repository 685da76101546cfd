''' <summary>
''' The second channel, to the HGM8510's display module (HGM8510-D): the same frames as
''' Common_8510.ReadWriteData sends to the controller, over COMShow (serial, ComStyleShow
''' SSerial_Com) or TCPClientShow (SSIP_Com). Register reads land in InDataShow, and
''' ComDataShow_Err tells the outcome.
''' </summary>
Module Mod_ReadWriteData
    ''' <summary>The function codes of the display module's settings.</summary>
    Public Enum ShowParaCmdWord As Byte
        ReadParameter = 3
        WriteParameter = 6
    End Enum

    ''' <summary>The station address a write is sent to: 0, which every station takes.</summary>
    Public Enum DataSource As Byte
        PC = 0
    End Enum

    ''' <summary>The function code of a single-register write.</summary>
    Public Enum ReadWriteCmd As Byte
        WriteNum = 6
    End Enum

    ''' <summary>
    ''' Sends one request per chunk and checks the reply. Reads (3, 4) move 120 registers a frame and
    ''' block writes (10) 96 bytes a frame; 6 writes DataLeng as the value, and 9 sends DataLeng as
    ''' the command word of a 32-bit address. Replies to 9 and 10 are 8 bytes that echo the
    ''' address, the function and the low 16 bits of the target address. A chunk is tried three
    ''' times, 2 s each on serial and 5 s on TCP.
    ''' </summary>
    Public Function ReadWriteDataShow(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, ByVal DataLeng As Integer, Optional ByVal ByteDatas As Byte() = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Dim Ok As Boolean = False
        Dim MaxLength As Integer = If(FunNum = 10, 96, 120)
        Dim PackNum As Integer = Math.Max(1, CInt(Math.Ceiling(DataLeng / MaxLength)))
        Dim LastPos As Integer = 0
        Dim Result As New List(Of UShort)
        Try
            Do
                Dim MaxBytes As Integer = DataLeng
                If (FunNum = 3 Or FunNum = 4 Or FunNum = 10) And DataLeng > MaxLength Then MaxBytes = MaxLength
                If FunNum = 10 And MaxBytes = 0 Then Exit Do
                Dim Reply() As Byte = Nothing
                For TryNum As Integer = 1 To 3
                    Reply = ExchangeShow(Addr, FunNum, StartAddr + CULng(LastPos), MaxBytes, ByteDatas, LastPos)
                    If Reply IsNot Nothing Then Exit For
                Next
                If Reply Is Nothing Then Return SetShowResult(False)
                If FunNum = 3 Or FunNum = 4 Then
                    For i As Integer = 0 To MaxBytes - 1
                        Result.Add(CUShort(Reply(2 * i)) << 8 Or Reply(2 * i + 1))
                    Next
                ElseIf FunNum = 6 Then
                    Result.Add(CUShort(Reply(0)) << 8 Or Reply(1))
                End If
                If startProgressBar <> -1 Then
                    Common.ProgressBar.Value = startProgressBar + CInt(Math.Floor((LastPos \ MaxLength + 1) * (endProgressBar - startProgressBar) / PackNum))
                End If
                If MaxBytes = DataLeng Then Exit Do
                LastPos += MaxLength
                DataLeng -= MaxLength
            Loop
            If Result.Count > 0 Then InDataShow = Result.ToArray()
            Ok = True
        Catch ex As Exception
            Ok = False
        End Try
        Return SetShowResult(Ok)
    End Function

    ''' <summary>
    ''' One request and its reply on the display channel: the reply's data bytes (registers for 3
    ''' and 4, the written value for 6, nothing for 9 and 10), or Nothing when no valid reply came.
    ''' </summary>
    Private Function ExchangeShow(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal Start As UInt64, ByVal Count As Integer, ByVal ByteDatas() As Byte, ByVal Offset As Integer) As Byte()
        Dim Frame As New List(Of Byte) From {Addr, FunNum}
        If FunNum = 9 Or FunNum = 10 Then
            Frame.AddRange(New Byte() {CByte(Start >> 24 And 255), CByte(Start >> 16 And 255), CByte(Start >> 8 And 255), CByte(Start And 255)})
            If FunNum = 9 Then
                Frame.AddRange(New Byte() {CByte(Count >> 8 And 255), CByte(Count And 255)})
            Else
                Frame.Add(CByte(Count))
                For i As Integer = 0 To Count - 1
                    Frame.Add(ByteDatas(Offset + i))
                Next
            End If
        Else
            Frame.AddRange(New Byte() {CByte(Start >> 8 And 255), CByte(Start And 255), CByte(Count >> 8 And 255), CByte(Count And 255)})
        End If
        If ComStyleShow = _ComType.SSIP_Com Then
            If TCPClientShow Is Nothing OrElse Not TCPClientShow.Connected Then Return Nothing
            TCPClientShow.WriteAsyncData(CUShort(Start), CUShort(Count), FunNum, Frame.ToArray())
            Dim t As Date = Date.Now
            While Not TCPClientShow.ReadSuccess AndAlso (Date.Now - t).TotalMilliseconds < 5000
                Application.DoEvents()
            End While
            If Not TCPClientShow.ReadSuccess Then Return Nothing
            Return TCPClientShow.ReadData
        End If
        If Not COMShow.IsOpen Then Return Nothing
        CRCH = 255 : CRCL = 255
        For Each b As Byte In Frame
            Calc_CRC(b)
        Next
        Frame.Add(CRCL) : Frame.Add(CRCH)
        Dim ReturnLen As Integer
        Select Case FunNum
            Case 3, 4
                ReturnLen = Count * 2 + 5
            Case Else
                ReturnLen = 8
        End Select
        COMShow.WriteTimeout = 1000
        COMShow.DiscardOutBuffer()
        COMShow.DiscardInBuffer()
        COMShow.Write(Frame.ToArray(), 0, Frame.Count)
        Dim Begin As Date = Date.Now
        While COMShow.BytesToRead < ReturnLen AndAlso (Date.Now - Begin).TotalMilliseconds < 2000
            Application.DoEvents()
        End While
        If COMShow.BytesToRead < ReturnLen Then Return Nothing
        Dim Rev(ReturnLen - 1) As Byte
        COMShow.Read(Rev, 0, ReturnLen)
        COMShow.DiscardInBuffer()
        CRCH = 255 : CRCL = 255
        For i As Integer = 0 To ReturnLen - 3
            Calc_CRC(Rev(i))
        Next
        If Rev(ReturnLen - 2) <> CRCL Or Rev(ReturnLen - 1) <> CRCH Then Return Nothing
        If Rev(0) <> Addr Or Rev(1) <> FunNum Then Return Nothing
        Select Case FunNum
            Case 3, 4
                Dim Data(Count * 2 - 1) As Byte
                Array.Copy(Rev, 3, Data, 0, Data.Length)
                Return Data
            Case 6
                Return New Byte() {Rev(4), Rev(5)}
            Case Else
                ' 9 and 10 echo the low 16 bits of the target address in bytes 4 and 5.
                If Rev(4) <> (Start >> 8 And 255) Or Rev(5) <> (Start And 255) Then Return Nothing
                Return New Byte() {}
        End Select
    End Function

    Private Function SetShowResult(ByVal Ok As Boolean) As Boolean
        ComDataShow_Err = Not Ok
        Return Ok
    End Function
End Module
