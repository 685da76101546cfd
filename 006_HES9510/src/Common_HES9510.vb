''' <summary>
''' Communication and screen helpers of the HES9510: Modbus RTU over the serial port (ComStyle 1)
''' and Modbus TCP (ComStyle 3).
''' </summary>
Module Common_HES9510
    ''' <summary>Largest number of registers one function 3 or 4 request asks for.</summary>
    Private Const MaxLeng As UShort = 120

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

    '************************************************
    '名称： Function ReadWriteData(byval Addr as byte,byval FunNum as byte, byval StartAddr as uinteger,byval DataLeng as ushort) as boolean
    '输入： 站号、功能码（3、4 读寄存器，5、6 写单个线圈/寄存器）、起始地址、数据长度（功能码 5、6 时为写入的值）
    '返回： 成功返回True，读到的数据放在InData数组中；失败返回False
    '************************************************
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInteger, ByVal DataLeng As UShort) As Boolean
        Dim Done As UShort = 0
        Dim ComLeng As UShort
        Dim RxdData() As Byte
        Dim IsRead As Boolean = (FunNum = 3 Or FunNum = 4)
        Com_Hold = True
        ReadWriteData = False
        Do
            If Com_Err Then Exit Do
            ' Reads go in chunks of at most MaxLeng registers; functions 5 and 6 send the value in
            ' the length field.
            ComLeng = IIf(IsRead, Math.Min(DataLeng - Done, MaxLeng), DataLeng)
            RxdData = Nothing
            For NoCount As Integer = 1 To 3
                If ComStyle = _ComType.TCP_IP Then
                    RxdData = SendTcp(FunNum, StartAddr + Done, ComLeng)
                ElseIf ComStyle = _ComType.COM Then
                    RxdData = SendRtu(Addr, FunNum, StartAddr + Done, ComLeng)
                End If
                If RxdData IsNot Nothing Then Exit For
            Next
            If RxdData Is Nothing Then Exit Do
            If Not IsRead Then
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
        ComData_Err = Not ReadWriteData
        Com_Hold = False
    End Function

    ''' <summary>
    ''' Sends one RTU frame (address, function, start, length or value, CRC low byte first) and
    ''' waits up to 2 s for the reply. Returns its data bytes (two per register, or the value echoed
    ''' for functions 5 and 6), or Nothing when no reply or a reply with a bad CRC came.
    ''' </summary>
    Private Function SendRtu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInteger, ByVal ComLeng As UShort) As Byte()
        If COM Is Nothing OrElse Not COM.IsOpen Then Return Nothing
        Dim Cmd(7) As Byte
        Cmd(0) = Addr
        Cmd(1) = FunNum
        Cmd(2) = CByte((StartAddr >> 8) And 255)
        Cmd(3) = CByte(StartAddr And 255)
        Cmd(4) = CByte(ComLeng >> 8)
        Cmd(5) = CByte(ComLeng And 255)
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To 5
            Calc_CRC(Cmd(i))
        Next
        Cmd(6) = CRCL
        Cmd(7) = CRCH
        Dim RxdLeng As Integer = IIf(FunNum = 3 Or FunNum = 4, 5 + 2 * ComLeng, 8)
        COM.DiscardInBuffer()
        COM.Write(Cmd, 0, Cmd.Length)
        Dim Deadline As Date = Now.AddSeconds(2)
        Do While COM.BytesToRead < RxdLeng
            If Now > Deadline Then Return Nothing
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
        Dim Rxd(RxdLeng - 1) As Byte
        Dim Got As Integer = 0
        Do While Got < RxdLeng
            Got += COM.Read(Rxd, Got, RxdLeng - Got)
        Loop
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To RxdLeng - 3
            Calc_CRC(Rxd(i))
        Next
        If Rxd(1) <> FunNum Or Rxd(RxdLeng - 2) <> CRCL Or Rxd(RxdLeng - 1) <> CRCH Then Return Nothing
        Dim DataStart As Integer = IIf(FunNum = 3 Or FunNum = 4, 3, 4)
        Dim RxdData(RxdLeng - DataStart - 3) As Byte
        Array.Copy(Rxd, DataStart, RxdData, 0, RxdData.Length)
        Return RxdData
    End Function

    ''' <summary>
    ''' Sends one request over the Modbus TCP link and waits up to 5 s for the reply; returns its
    ''' data bytes, or Nothing when no reply came.
    ''' </summary>
    Private Function SendTcp(ByVal FunNum As Byte, ByVal StartAddr As UInteger, ByVal ComLeng As UShort) As Byte()
        If Common.TCPClient Is Nothing OrElse Not Common.TCPClient.Connected Then Return Nothing
        Common.TCPClient.WriteAsyncData(CUShort(StartAddr And &HFFFF), ComLeng, FunNum)
        Dim Deadline As Date = Now.AddSeconds(5)
        Do Until Common.TCPClient.ReadSuccess
            If Now > Deadline Then Return Nothing
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
        Return Common.TCPClient.ReadData
    End Function
End Module
