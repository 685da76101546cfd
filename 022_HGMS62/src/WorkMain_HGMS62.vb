''' <summary>
''' The communication cycle of the HGMS62 controller, one step a call (the main window's timer
''' calls Main_Cycle): the status and monitor words, reading and writing the configuration.
''' </summary>
Module WorkMain_HGMS62
    ''' <summary>The blocks in the order they are read, written and saved.</summary>
    Public Function AllBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1100, BigConfig_1200, BigConfig_1300, BigConfig_1400, BigConfig_1500, BigConfig_1600, BigConfig_1700,
                                BigConfig_1900, BigConfig_2000, BigConfig_2500, BigConfig_3000, BigConfig_4000, BigConfig_4100, BigConfig_4200, BigConfig_4500}
    End Function

    ''' <summary>
    ''' WorkNum is advanced first, so a step that sets WorkNum to N makes the next call run step
    ''' N + 1; 0 makes it run step 1, which drops every request after a failure. While a monitor
    ''' screen is open the live read repeats and a request is served next; otherwise the steps
    ''' follow one another.
    ''' </summary>
    Public Sub Main_BigCycle()
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RModeConfig = True
                AlarmType = _AlarmType.无报警
                If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                If Not Com_Err Then Com_Refresh = True
            Case 2
                If Not ReadLiveData() Then
                    WorkNum = 0
                    Exit Select
                End If
                If ComCmd.ReadMonitorData Then
                    If ComCmd.RModeConfig Then
                        WorkNum = 2
                    ElseIf ComCmd.RConfig Then
                        WorkNum = 3
                    ElseIf ComCmd.WConfig Then
                        WorkNum = 4
                    Else
                        WorkNum = 1
                    End If
                End If
            Case 3
                ComCmd.RModeConfig = False
            Case 4
                If ComCmd.RConfig Then
                    Dim ok As Boolean = ReadAllConfig()
                    ComCmd.RConfig = False
                    If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                    If ok Then
                        MsgBox(LangText("读取配置完成", "讀取配置完成", "Read configuration completed"), MsgBoxStyle.Information, LangText("提示", "提示", "Prompt"))
                    Else
                        WorkNum = 0
                        MsgBox(LangText("读取数据失败", "讀取數據失敗", "Read data failed"), MsgBoxStyle.Information, LangText("提示", "提示", "Prompt"))
                    End If
                End If
            Case 5
                If ComCmd.WConfig Then
                    Dim ok As Boolean = WriteAllConfig()
                    ComCmd.WConfig = False
                    If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                    If ok Then
                        MsgBox(LangText("模块配置写入完成", "模塊配置寫入完成", "Write configuration completed"), MsgBoxStyle.Information, LangText("提示", "提示", "Prompt"))
                    Else
                        WorkNum = 0
                        MsgBox(LangText("写入数据失败", "寫入數據失敗", "Write data failed"), MsgBoxStyle.Information, LangText("提示", "提示", "Prompt"))
                    End If
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads the status words into RealTimeByteData and the monitor block into RealTimeData, and
    ''' sets AlarmType from the common alarm bits of status word 0.
    ''' </summary>
    Public Function ReadLiveData() As Boolean
        If Not ReadWriteData(ModAddr, 3, Addr_JianKong, Mod_Enum_7200N.JianKong.总数, 0, -1) Then Return False
        For i As Integer = 0 To Mod_Enum_7200N.JianKong.总数 - 1
            RealTimeByteData(i) = InData(i)
        Next
        If BitUshortN(RealTimeByteData(0), Mod_Enum_7200N.JianKong1.公共停机报警) Then
            AlarmType = _AlarmType.报警停机
        ElseIf BitUshortN(RealTimeByteData(0), Mod_Enum_7200N.JianKong1.公共跳闸停机报警) Then
            AlarmType = _AlarmType.跳闸停机
        ElseIf BitUshortN(RealTimeByteData(0), Mod_Enum_7200N.JianKong1.公共跳闸不停机) Then
            AlarmType = _AlarmType.跳闸不停机
        ElseIf BitUshortN(RealTimeByteData(0), Mod_Enum_7200N.JianKong1.公共警告报警) Then
            AlarmType = _AlarmType.警告
        Else
            AlarmType = _AlarmType.无报警
        End If
        If Not ReadWriteData(ModAddr, 3, Addr_Monitor, Mod_Enum_7200N.Monitor.总数, 0, -1) Then Return False
        For i As Integer = 0 To Mod_Enum_7200N.Monitor.总数 - 1
            RealTimeData(i) = InData(i)
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reads the character table (so that the label texts decode), then every block, then lets
    ''' the open screen reload from them. The first read that fails stops the rest.
    ''' </summary>
    Public Function ReadAllConfig() As Boolean
        Dim Blocks() As BigConfig = AllBlocks()
        SetProgress(0)
        If Not HGM7200NMain_F.ReadAllUnicode() Then Return False
        For i As Integer = 0 To Blocks.Length - 1
            If Not Blocks(i).ReadConfig() Then Return False
            SetProgress((i + 1) * 100 \ Blocks.Length)
        Next
        HGM7200NMain_F.Config_to_String()
        ReadValueFlag = True
        NorleNix.Common.fr.Enabled = False
        NorleNix.Common.fr.Enabled = True
        ReadValueFlag = False
        Return True
    End Function

    ''' <summary>
    ''' Lets the open screen store its values, reads what the controller holds, then writes every
    ''' register that differs. The first block that fails, or CancelFlag, stops the write.
    ''' </summary>
    Public Function WriteAllConfig() As Boolean
        Dim Blocks() As BigConfig = AllBlocks()
        ReadValueFlag = False
        NorleNix.Common.fr.Enabled = False
        NorleNix.Common.fr.Enabled = True
        SetProgress(0)
        For Each b In Blocks
            If Not b.ReadModValue() Then Return False
        Next
        For i As Integer = 0 To Blocks.Length - 1
            If Not Blocks(i).WriteConfig(i * 100 \ Blocks.Length, 100 \ Blocks.Length) Then Return False
        Next
        Return True
    End Function
End Module
