Imports NorleNix.Common

''' <summary>
''' The communication of this part: Modbus RTU frames with CRC over the serial port (ComStyle 1) or
''' the cloud server (ComStyle 4, Mod_HTTP), or Modbus TCP (ComStyle 3, Common.TCPClient), and the
''' jobs built on them.
''' </summary>
Module Common_EP4300
    ''' <summary>
    ''' 0 means the register could not be read, 1 means the password matched or was entered right,
    ''' and 2 means it was not.
    ''' </summary>
    Public Enum ReadPWResult
        通讯失败 = 0
        密码正确 = 1
        密码错误 = 2
    End Enum

    ''' <summary>Registers read in one request; longer reads are split.</summary>
    Private Const NumDataMax As UInt16 = 93

    ''' <summary>
    ''' Armed before each wait for a reply; when it elapses it raises Tmr_Rxd_Flag, which ends the
    ''' wait.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New System.Timers.Timer
    Private Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>通讯大类接口</summary>
    ''' <param name="Addr">地址</param>
    ''' <param name="FunNum">功能码 1, 3, 4 read; 5, 6 write DataLeng as the value</param>
    ''' <param name="StartAddr">起始地址</param>
    ''' <param name="DataLeng">数据长度 字数</param>
    ''' <param name="ByteNum">reply length in bytes, 0 to compute it from FunNum and DataLeng</param>
    ''' <returns>True为成功. Registers read land in InData, coils in RealTimeByteData.</returns>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim IsActive As Boolean = False
        Dim InitOs As Integer = 0
        Dim Times As Integer = 5
        Com_Hold = True
        Try
            Do
                Dim ReadDataLeng As UInt16 = DataLeng
                If (FunNum = 3 Or FunNum = 4) And DataLeng > NumDataMax Then ReadDataLeng = NumDataMax
                Dim StartOs As Integer = IIf(FunNum = 5 Or FunNum = 6, 4, 3)
                If ByteNum = 0 Then
                    Select Case FunNum
                        Case 1, 2
                            ByteNum = ReadDataLeng \ 8 + IIf(ReadDataLeng Mod 8 <> 0, 1, 0) + 5
                        Case 3, 4
                            ByteNum = ReadDataLeng * 2 + 5
                        Case 5, 6
                            ByteNum = 8
                        Case Else
                            Return False
                    End Select
                End If
                Dim TempOs As Integer = ByteNum - StartOs - 2
                IsActive = False
                Do
                    If Com_Err Then Return False
                    Dim Payload() As Byte = Nothing
                    Tmr_Rxd_Flag = False
                    If ComStyle = 1 Or ComStyle = 4 Then
                        Dim Oldcmd(7) As Byte
                        Oldcmd(0) = Addr
                        Oldcmd(1) = FunNum
                        Oldcmd(2) = CByte((StartAddr + InitOs) >> 8)
                        Oldcmd(3) = CByte((StartAddr + InitOs) And 255)
                        Oldcmd(4) = ReadDataLeng >> 8
                        Oldcmd(5) = ReadDataLeng And 255
                        CRCH = 255
                        CRCL = 255
                        For i As Integer = 0 To 5
                            Calc_CRC(Oldcmd(i))
                        Next
                        Oldcmd(6) = CRCL
                        Oldcmd(7) = CRCH
                        Dim Reply() As Byte = Nothing
                        If ComStyle = 1 Then
                            COM.WriteTimeout = 1000
                            COM.ReadTimeout = 2000
                            COM.DiscardOutBuffer()
                            COM.DiscardInBuffer()
                            COM.Write(Oldcmd, 0, 8)
                            Tmr_Rxd.Interval = 4000
                            Tmr_Rxd.Enabled = True
                            Do Until Tmr_Rxd_Flag
                                If COM.BytesToRead >= ByteNum Then Exit Do
                                System.Windows.Forms.Application.DoEvents()
                            Loop
                            Tmr_Rxd.Enabled = False
                            If COM.BytesToRead >= ByteNum Then
                                ReDim Reply(ByteNum - 1)
                                COM.Read(Reply, 0, ByteNum)
                            End If
                        Else
                            ' The cloud server carries the same frame; the sequence number runs 1 to 250.
                            If Mod_HTTP.YunMaoID = "" Then Return False
                            If TCPYzCode = 250 Then TCPYzCode = 0
                            TCPYzCode = TCPYzCode + 1
                            Mod_HTTP.Cloud_RetrunData.Retrun_SuccessFlag = False
                            Mod_HTTP.Cloud_RetrunData.ReadData_SuccessFlag = False
                            Mod_HTTP.Request_CloudData(Oldcmd, TCPYzCode)
                            Tmr_Rxd.Interval = Mod_HTTP.CloudRequstTimeOut
                            Tmr_Rxd.Enabled = True
                            Do Until Tmr_Rxd_Flag Or Mod_HTTP.Cloud_RetrunData.Retrun_SuccessFlag
                                System.Windows.Forms.Application.DoEvents()
                            Loop
                            Tmr_Rxd.Enabled = False
                            If Mod_HTTP.Cloud_RetrunData.ReadData_SuccessFlag AndAlso Mod_HTTP.Cloud_RetrunData.ReadDataBuf.Length >= ByteNum Then
                                Reply = Mod_HTTP.Cloud_RetrunData.ReadDataBuf
                            End If
                        End If
                        If Reply IsNot Nothing Then
                            ' The CRC covers every byte but the last two, which hold it low byte first.
                            CRCH = 255
                            CRCL = 255
                            For i As Integer = 0 To ByteNum - 3
                                Calc_CRC(Reply(i))
                            Next
                            If Reply(ByteNum - 2) = CRCL And Reply(ByteNum - 1) = CRCH Then
                                ReDim Payload(TempOs - 1)
                                Array.Copy(Reply, StartOs, Payload, 0, TempOs)
                            End If
                        End If
                    ElseIf ComStyle = 3 Then
                        If TCPClient Is Nothing OrElse Not TCPClient.Connected Then Return False
                        ' The TCP client builds the request itself and hands back the data bytes only.
                        TCPClient.WriteAsyncData(StartAddr + InitOs, ReadDataLeng, FunNum)
                        Tmr_Rxd.Interval = 5000
                        Tmr_Rxd.Enabled = True
                        Do Until Tmr_Rxd_Flag
                            If TCPClient.ReadSuccess Then Exit Do
                            System.Windows.Forms.Application.DoEvents()
                        Loop
                        Tmr_Rxd.Enabled = False
                        If TCPClient.ReadSuccess AndAlso TCPClient.ReadData.Length >= TempOs Then
                            Payload = TCPClient.ReadData
                        End If
                    Else
                        ' USB HID has no link in this part.
                        Return False
                    End If

                    If Payload IsNot Nothing Then
                        If FunNum = 1 Or FunNum = 2 Then
                            For i As Integer = 0 To TempOs - 1
                                RealTimeByteData(i) = Payload(i)
                            Next
                        Else
                            ' Registers arrive high byte first; each chunk goes after the ones before it.
                            ReDim Preserve InData(TempOs \ 2 - 1 + InitOs)
                            For i As Integer = 0 To TempOs - 1 Step 2
                                InData(i \ 2 + InitOs) = (CUShort(Payload(i)) << 8) + Payload(i + 1)
                            Next
                        End If
                        IsActive = True
                        Exit Do
                    End If
                    ' The tries are shared by all chunks of one call.
                    Times = Times - 1
                    If Times <= 0 Then Return False
                Loop

                If (FunNum = 3 Or FunNum = 4) And DataLeng > NumDataMax Then
                    InitOs = InitOs + NumDataMax
                    DataLeng = DataLeng - NumDataMax
                    ByteNum = 0
                Else
                    Exit Do
                End If
            Loop
        Catch ex As Exception
            IsActive = False
        Finally
            Tmr_Rxd.Enabled = False
            ComData_Err = Not IsActive
            Com_Hold = False
        End Try
        Return IsActive
    End Function

    ''' <summary>
    ''' Function 9 (a command with a count, to a 32-bit address) or function 10 (the bytes of Datas,
    ''' in packets of 52, to consecutive 32-bit addresses). Only the serial link carries these.
    ''' </summary>
    Public Function ReadWritePic(ByVal FunNum As Byte, ByVal StartAddr As UInteger, ByVal DataLeng As Integer, Optional ByVal Datas() As Byte = Nothing, Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Const PackMax As Integer = 52
        Dim IsActive As Boolean = False
        Dim InitCount As Integer = 0
        If ComStyle <> 1 Then Return False
        Com_Hold = True
        Try
            Do
                Dim Leng As Integer = IIf(FunNum = 10, Math.Min(PackMax, DataLeng - InitCount), DataLeng)
                Dim Addr As UInteger = StartAddr + IIf(FunNum = 10, InitCount, 0)
                Dim Oldcmd() As Byte
                If FunNum = 9 Then
                    Oldcmd = New Byte() {0, 9, Addr >> 24, (Addr >> 16) And 255, (Addr >> 8) And 255, Addr And 255, Leng >> 8, Leng And 255, 0, 0}
                Else
                    ReDim Oldcmd(8 + Leng)
                    Oldcmd(1) = 10
                    Oldcmd(2) = Addr >> 24
                    Oldcmd(3) = (Addr >> 16) And 255
                    Oldcmd(4) = (Addr >> 8) And 255
                    Oldcmd(5) = Addr And 255
                    Oldcmd(6) = Leng
                    Array.Copy(Datas, InitCount, Oldcmd, 7, Leng)
                End If
                CRCH = 255
                CRCL = 255
                For i As Integer = 0 To Oldcmd.Length - 3
                    Calc_CRC(Oldcmd(i))
                Next
                Oldcmd(Oldcmd.Length - 2) = CRCL
                Oldcmd(Oldcmd.Length - 1) = CRCH
                ' The reply is the 10-byte echo for function 9 and 8 bytes for function 10.
                Dim ReplyLen As Integer = IIf(FunNum = 9, 10, 8)
                Dim Times As Integer = 3
                IsActive = False
                Do
                    If Com_Err Then Return False
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(Oldcmd, 0, Oldcmd.Length)
                    Tmr_Rxd_Flag = False
                    Tmr_Rxd.Interval = 2000
                    Tmr_Rxd.Enabled = True
                    Do Until Tmr_Rxd_Flag
                        If COM.BytesToRead >= ReplyLen Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead >= ReplyLen Then
                        Dim Reply(ReplyLen - 1) As Byte
                        COM.Read(Reply, 0, ReplyLen)
                        CRCH = 255
                        CRCL = 255
                        For i As Integer = 0 To ReplyLen - 3
                            Calc_CRC(Reply(i))
                        Next
                        IsActive = Reply(ReplyLen - 2) = CRCL And Reply(ReplyLen - 1) = CRCH
                    End If
                    If IsActive Then Exit Do
                    Times = Times - 1
                    If Times <= 0 Then Return False
                Loop
                If FunNum <> 10 Then Exit Do
                InitCount = InitCount + Leng
                If startProgressBar <> -1 Then
                    ProgressBar.Value = startProgressBar + (endProgressBar - startProgressBar) * InitCount \ DataLeng
                End If
                If InitCount >= DataLeng Then Exit Do
            Loop
        Catch ex As Exception
            IsActive = False
        Finally
            Tmr_Rxd.Enabled = False
            ComData_Err = Not IsActive
            Com_Hold = False
        End Try
        Return IsActive
    End Function

    Public Function Info(ByVal inftxt As ParaSet_EP4300.info_Text) As String
        Select Case Language
            Case _Language.简体中文
                Return ParaSet_EP4300.info_Text_C(inftxt)
            Case _Language.繁体中文
                Return ParaSet_EP4300.info_Text_TW(inftxt)
            Case Else
                Return ParaSet_EP4300.info_Text_E(inftxt)
        End Select
    End Function

    ''' <summary>
    ''' 读事件记录: the count and the last-record pointer at EventAddr, then one 21-register record
    ''' each from EventAddr + 2. The newest record comes first in EventRecord.
    ''' </summary>
    Public Function ReadMoreEventlog() As Boolean
        Try
            ProgressBar.Value = 40
            If Not ReadWriteData(ModAddr, 3, EventAddr, 2) Then Return False
            ProgressBar.Value = 60
            Dim num As Integer = InData(0)
            Dim lastpoint As Integer = InData(1)
            ReDim EventRecord(num - 1)
            For i As Integer = 0 To num - 1
                If Not ReadWriteData(ModAddr, 3, EventAddr + 2 + 21 * i, 21) Then Return False
                ' The high byte of word 0 is the kind: 0 start/stop, 1 shutdown alarm with the
                ' readings of that moment in words 4 to 20. Its low byte is the event number.
                Dim type As Byte = InData(0) >> 8
                With EventRecord(i)
                    If type = 0 Then
                        .EventType = Info(info_Text.开停机事件)
                    ElseIf type = 1 Then
                        .EventType = Info(info_Text.停机报警事件)
                        .市电UAB = InData(4)
                        .市电UBC = InData(5)
                        .市电UCA = InData(6)
                        .市电频率 = Format(InData(7) / 10.0, "0.0")
                        .发电UAB = InData(8)
                        .发电UBC = InData(9)
                        .发电UCA = InData(10)
                        .发电频率 = Format(InData(11) / 10.0, "0.0")
                        .A相电流 = InData(12)
                        .B相电流 = InData(13)
                        .C相电流 = InData(14)
                        .水温温度值 = SharedFun.GetMonitorValue(InData(15), -1, False)
                        .油压值 = SharedFun.GetMonitorValue(InData(16), -1, False)
                        .液位值 = SharedFun.GetMonitorValue(InData(17), -1, False)
                        .转速 = SharedFun.GetMonitorValue(InData(18), -1, False)
                        .电池电压 = SharedFun.GetMonitorValue(InData(19), 1, False)
                        .有功功率 = SharedFun.Cint16(InData(20))
                    Else
                        .EventType = " "
                    End If
                    .EventItem = CStr(InData(0) And 255)
                    ' Words 1 to 3 hold year, month, day, hour, minute and second, one byte each.
                    .EventDate = "20" & Format(InData(1) >> 8, "00") & "-" & Format(InData(1) And 255, "00") & "-" & Format(InData(2) >> 8, "00")
                    .EventTime = Format(InData(2) And 255, "00") & ":" & Format(InData(3) >> 8, "00") & ":" & Format(InData(3) And 255, "00")
                End With
            Next
            ProgressBar.Value = 95
            ' The records form a ring: the one before lastpoint is the newest.
            If lastpoint <= 0 Or lastpoint >= num Then
                Array.Reverse(EventRecord)
            Else
                Array.Reverse(EventRecord, 0, lastpoint)
                Array.Reverse(EventRecord, lastpoint, num - lastpoint)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>清除事件记录: zero the count and the pointer.</summary>
    Public Function ClearEvent() As Boolean
        If Not ReadWriteData(0, 6, EventAddr, 0) Then Return False
        Return ReadWriteData(0, 6, EventAddr + 1, 0)
    End Function

    ''' <summary>
    ''' Reads the module password (entry 73 of block 1000). If it is not the one entered before, it
    ''' is asked for; a right entry is kept in ContrPassword for the rest of the session.
    ''' </summary>
    Public Function ReadModulePassword() As ReadPWResult
        If Not ReadWriteData(ModAddr, 3, Addr_Config_1000 + 73, 1) Then Return ReadPWResult.通讯失败
        ModPassword = InData(0)
        If ModPassword <> ContrPassword Then
            Dim Entered As Integer
            If Integer.TryParse(InputBox(Info(info_Text.请输入密码), Info(info_Text.提示)), Entered) AndAlso Entered = ModPassword Then
                ContrPassword = ModPassword
                Return ReadPWResult.密码正确
            End If
            Return ReadPWResult.密码错误
        End If
        Return ReadPWResult.密码正确
    End Function

    ''' <summary>
    ''' Sends the user picture (Common.PicData, 8 pages of 132 bytes): function 9 with counts 0 and
    ''' 1, the bytes by function 10, then function 9 with count 2. Any failing step stops it.
    ''' </summary>
    Public Function WritePicture() As Boolean
        ProgressBar.Value = 0
        If Not ReadWritePic(9, 0, 0) Then Return False
        If Not ReadWritePic(9, 0, 1) Then Return False
        Dim ByteList As New List(Of Byte)
        For i As Integer = 0 To PicData.GetLength(0) - 1
            For j As Integer = 0 To PicData.GetLength(1) - 1
                ByteList.Add(PicData(i, j))
            Next
        Next
        If Not ReadWritePic(10, 0, ByteList.Count, ByteList.ToArray(), 10, 90) Then Return False
        ProgressBar.Value = 90
        If Not ReadWritePic(9, 0, 2) Then Return False
        ProgressBar.Value = 100
        Return True
    End Function

    '读取模块配置
    Public Function ReadConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadConfig() Then
            WorkNum = 0
            ComCmd.RConfig = False
            ProgressBar.Visible = False
            WorkMain_EP4300.RestoreInitPassword()
            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    Public Function ReadModConfig(ByRef _BigConfig As BigConfig, ByVal _barValue As Integer) As Boolean
        ProgressBar.Value = _barValue
        If Not _BigConfig.ReadModValue() Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <summary>更新模块配置</summary>
    Public Function WriteConfig(ByRef _BigConfig As BigConfig, ByVal _CurrBarValue As Integer, ByVal _barValue As Integer) As Boolean
        If Not _BigConfig.WriteConfig(_CurrBarValue, _barValue) Then
            WorkNum = 0
            ComCmd.WConfig = False
            ProgressBar.Visible = False
            BtnCancel.Visible = False
            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
            Return False
        End If
        Return True
    End Function

    ''' <remarks>起始需要设置好，长度没有设置时默认为10，单位是word</remarks>
    Public Function stringFromConfig(ByRef Config As BigConfig, ByVal Start As Short, Optional ByVal Length As Short = 10, Optional ByVal fromModValue As Boolean = False) As String
        ' Each word is split low byte first. A byte below 128 is one ASCII character; a byte of
        ' 128 or more is joined with the next as lead * 256 + trail for Chr. Two zero bytes, or a
        ' zero in the last place, end the text.
        Dim str As String = ""
        Dim listCharByte As New List(Of Byte)
        For i As Integer = 0 To Length - 1
            Dim _value As UInt16
            If fromModValue Then
                _value = Config.ConfigList(Start + i).ModValue
            Else
                _value = Config.ConfigList(Start + i).IndataValue
            End If
            listCharByte.AddRange(BitConverter.GetBytes(_value))
        Next
        For i As Integer = 0 To listCharByte.Count - 1
            If listCharByte(i) = 0 Then
                If i = listCharByte.Count - 1 OrElse listCharByte(i + 1) = 0 Then
                    Exit For
                End If
            End If
            If listCharByte(i) < 128 Then
                str &= Chr(listCharByte(i))
                Continue For
            End If
            If i = listCharByte.Count - 1 Then
                Exit For
            End If
            str &= Chr(listCharByte(i) * 256 + listCharByte(i + 1))
            i += 1
        Next
        Return str.Trim
    End Function
End Module
