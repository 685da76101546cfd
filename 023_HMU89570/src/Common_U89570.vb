''' <summary>
''' The HMU8-9570's helpers and its link to the controller: Modbus RTU frames with CRC over the
''' serial port (ComStyle 1) or Modbus TCP (ComStyle 3).
''' </summary>
Module Common_U89570
    ''' <summary>Largest number of registers one function 3 request asks for.</summary>
    Private Const MaxLeng As UShort = 120
    ''' <summary>How long one request waits for its reply, in milliseconds.</summary>
    Private Const ReplyTimeout As Integer = 1000

    ''' <summary>Fills a list with the items of the current language.</summary>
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

    ''' <summary>The text at Index in the current language's list, or "---" past its end.</summary>
    Public Function GetStr(ByVal Index As Integer, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String) As String
        Dim List() As String = Str_E
        If Language = _Language.简体中文 Then
            List = Str_C
        ElseIf Language = _Language.繁体中文 Then
            List = Str_TW
        End If
        If Index < 0 OrElse Index >= List.Length Then Return "---"
        Return List(Index)
    End Function

    '************************************************
    '名称： Function ReadWriteData(byval Addr as byte,byval FunNum as byte, byval StartAddr as uinteger,byval DataLeng as ushort) as boolean
    '输入： 站号、功能码（3 读寄存器，6 写单个寄存器）、起始地址、数据长度（功能码 6 时为写入的值）
    '返回： 成功返回True，读到的数据放在InData数组中；失败返回False
    '************************************************
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInteger, ByVal DataLeng As UShort) As Boolean
        Dim Done As UShort = 0
        Dim ComLeng As UShort
        Dim RxdData() As Byte
        Com_Hold = True
        ReadWriteData = False
        Try
            Do
                If Com_Err Then Exit Do
                ' Reads go in chunks of at most MaxLeng registers; function 6 sends the value in
                ' the length field.
                If FunNum = 6 Then
                    ComLeng = DataLeng
                Else
                    ComLeng = Math.Min(DataLeng - Done, MaxLeng)
                End If
                RxdData = Nothing
                For NoCount As Integer = 1 To 3
                    RxdData = SendFrame(Addr, FunNum, StartAddr + Done, ComLeng)
                    If RxdData IsNot Nothing Then Exit For
                Next
                If RxdData Is Nothing Then Exit Do
                If FunNum = 6 Then
                    ReadWriteData = True
                    Exit Do
                End If
                ' Registers are big-endian: bytes &H12, &H34 give &H1234.
                ReDim Preserve InData(Done + ComLeng - 1)
                For i As Integer = 0 To ComLeng - 1
                    InData(Done + i) = (CUShort(RxdData(2 * i)) << 8) Or RxdData(2 * i + 1)
                Next
                Done += ComLeng
                If Done >= DataLeng Then
                    ReadWriteData = True
                    Exit Do
                End If
            Loop
        Catch ex As Exception
            ' A port closed or lost while waiting counts as no reply.
            ReadWriteData = False
        End Try
        ComData_Err = Not ReadWriteData
        Com_Hold = False
    End Function

    ''' <summary>
    ''' Sends one request and waits up to ReplyTimeout for the reply; returns its data bytes (two
    ''' per register, or the value echoed for function 6), or Nothing when no valid reply came.
    ''' </summary>
    Private Function SendFrame(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UShort, ByVal ComLeng As UShort) As Byte()
        Dim Deadline As Date = Now.AddMilliseconds(ReplyTimeout)
        Select Case ComStyle
            Case _ComType.COM
                ' Request: address, function, start register, count (or value), CRC low byte first.
                Dim Frame() As Byte = {Addr, FunNum, StartAddr >> 8, StartAddr And 255, ComLeng >> 8, ComLeng And 255, 0, 0}
                AddCrc(Frame)
                ' A read replies address, function, byte count, two bytes a register and the CRC;
                ' a write echoes the request.
                Dim ByteNum As Integer = If(FunNum = 6, 8, ComLeng * 2 + 5)
                Dim StartOs As Integer = If(FunNum = 6, 4, 3)
                COM.DiscardInBuffer()
                COM.Write(Frame, 0, Frame.Length)
                Do Until COM.BytesToRead >= ByteNum
                    If Now > Deadline Then Return Nothing
                    Application.DoEvents()
                    Threading.Thread.Sleep(1)
                Loop
                Dim Reply(ByteNum - 1) As Byte
                Dim Got As Integer = 0
                Do While Got < ByteNum
                    Got += COM.Read(Reply, Got, ByteNum - Got)
                Loop
                Dim Sum() As Byte = Reply.Clone()
                AddCrc(Sum)
                If Reply(0) <> Addr OrElse Reply(1) <> FunNum OrElse Sum(ByteNum - 2) <> Reply(ByteNum - 2) OrElse Sum(ByteNum - 1) <> Reply(ByteNum - 1) Then Return Nothing
                Dim Data(ByteNum - StartOs - 3) As Byte
                Array.Copy(Reply, StartOs, Data, 0, Data.Length)
                Return Data
            Case _ComType.TCP_IP
                ' The TCP client builds the request itself and hands back the data bytes only.
                If Common.TCPClient Is Nothing OrElse Not Common.TCPClient.Connected Then Return Nothing
                Common.TCPClient.WriteAsyncData(StartAddr, ComLeng, FunNum)
                Do Until Common.TCPClient.ReadSuccess
                    If Now > Deadline Then Return Nothing
                    Application.DoEvents()
                    Threading.Thread.Sleep(1)
                Loop
                Return Common.TCPClient.ReadData
            Case Else
                Return Nothing
        End Select
    End Function
End Module
