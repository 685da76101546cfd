''' <summary>
''' Communication and screen helpers of the HES7120-PV. The main window offers this model only
''' TCP/IP and USB; the registers are read and written over the Modbus TCP link (ComStyle 3).
''' </summary>
Module Common_HES7120PV
    ''' <summary>Largest number of registers one function 3 or 4 request asks for.</summary>
    Private Const MaxLeng As UShort = 120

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
    '输入： 站号、功能码（3、4 读寄存器，6 写单个寄存器）、起始地址、数据长度（功能码 6 时为写入的值）
    '返回： 成功返回True，读到的数据放在InData数组中；失败返回False
    '************************************************
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInteger, ByVal DataLeng As UShort) As Boolean
        Dim BigAddr As UShort = 0
        Dim ComLeng As UShort
        Dim RxdData() As Byte
        Com_Hold = True
        ReadWriteData = False
        Do
            If Com_Err Then Exit Do
            ' Reads go in chunks of at most MaxLeng registers; function 6 sends the value in the
            ' length field.
            If FunNum = 6 Then
                ComLeng = DataLeng
            Else
                ComLeng = Math.Min(DataLeng - BigAddr, MaxLeng)
            End If
            RxdData = Nothing
            For NoCount As Integer = 1 To 3
                RxdData = SendFrame(FunNum, StartAddr + BigAddr, ComLeng)
                If RxdData IsNot Nothing Then Exit For
            Next
            If RxdData Is Nothing Then Exit Do
            If FunNum = 6 Then
                ReadWriteData = True
                Exit Do
            End If
            ' Registers are big-endian: bytes &H12, &H34 give &H1234.
            ReDim Preserve InData(BigAddr + ComLeng - 1)
            For i As Integer = 0 To ComLeng - 1
                InData(BigAddr + i) = (CUShort(RxdData(2 * i)) << 8) Or RxdData(2 * i + 1)
            Next
            BigAddr += ComLeng
            If BigAddr >= DataLeng Then
                ReadWriteData = True
                Exit Do
            End If
        Loop
        ComData_Err = Not ReadWriteData
        Com_Hold = False
    End Function

    ''' <summary>
    ''' Sends one request and waits up to 5 s for the reply; returns its data bytes (two per
    ''' register, or the value echoed for function 6), or Nothing when no reply came.
    ''' </summary>
    Private Function SendFrame(ByVal FunNum As Byte, ByVal StartAddr As UInteger, ByVal ComLeng As UShort) As Byte()
        If ComStyle <> _ComType.TCP_IP OrElse Common.TCPClient Is Nothing OrElse Not Common.TCPClient.Connected Then Return Nothing
        Common.TCPClient.WriteAsyncData(StartAddr, ComLeng, FunNum)
        Dim Deadline As Date = Now.AddSeconds(5)
        Do Until Common.TCPClient.ReadSuccess
            If Now > Deadline Then Return Nothing
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
        Return Common.TCPClient.ReadData
    End Function
End Module
