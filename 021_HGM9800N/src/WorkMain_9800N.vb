''' <summary>
''' The communication cycle of the HPC9800, one step a call (Main_Cycle from the main window's
''' timer): the status words and the live data, remote control, reading and writing the
''' configuration, the adjustment data and the event log.
''' </summary>
Module WorkMain_9800N
    ''' <summary>The status words (0..46) and the live data (47..284) that RealTimeByteData and RealTimeData hold.</summary>
    Public Const Addr_Status As UShort = 0
    Public Const Addr_Monitor As UShort = 47
    ''' <summary>Date, time and the accumulated data (JZSJData), from 9000.</summary>
    Public Const Addr_Adjust As UShort = 9000
    Public BigConfig_Adjust As New BigConfig(New UShort(JZSJData.Length - 1) {}, Addr_Adjust, JZSJData.Length, "Adjust")
    Public BigConfig_Event As New BigConfig(New UShort(EventCount - 1) {}, EventAddr, EventCount, "Event")

    ''' <summary>The blocks in the order they are read, written and saved.</summary>
    Public Function AllBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1100, BigConfig_1200, BigConfig_1300, BigConfig_1400, BigConfig_1500, BigConfig_1600, BigConfig_1900,
                                BigConfig_2000, BigConfig_2500, BigConfig_3000, BigConfig_4000, BigConfig_4100, BigConfig_4200, BigConfig_4300, BigConfig_5000}
    End Function

    ''' <summary>
    ''' WorkNum is advanced first, so a step that sets WorkNum to N makes the next call run step
    ''' N + 1. Step 2 reads the live data and points at the step of the first pending request, or
    ''' back at itself; a request's step goes back to step 2 when done. A failure sets WorkNum to
    ''' 0, and step 1 then drops every request. On the cloud link only the configuration is read or
    ''' written.
    ''' </summary>
    Public Sub Main_BigCycle()
        If ComStyle = _ComType.Cloud Then
            If ComCmd.RConfig Then
                ReadAllConfig()
                ComCmd.RConfig = False
                Unlock_Cloud()
            ElseIf ComCmd.WConfig Then
                WriteAllConfig()
                ComCmd.WConfig = False
                Unlock_Cloud()
            End If
            Exit Sub
        End If
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                AlarmType = _AlarmType.无报警
                If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                If Not Com_Err Then Com_Refresh = True
            Case 2
                If Not ReadLiveData() Then
                    WorkNum = 0
                ElseIf ComCmd.RemoteControl <> 0 Then
                    WorkNum = 2
                ElseIf ComCmd.RConfig Then
                    WorkNum = 3
                ElseIf ComCmd.WConfig Then
                    WorkNum = 4
                ElseIf ComCmd.ReadEventLog Then
                    WorkNum = 5
                Else
                    WorkNum = 1
                End If
            Case 3
                ' RemoteControl is the coil number plus one. The coil is switched on, or off when a
                ' screen cleared RemoteContorlFlag for this command.
                WorkNum = If(ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), If(RemoteContorlFlag = 0, 0US, &HFF00US)), 1, 0)
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0
            Case 4
                Dim ok As Boolean = ReadAllConfig()
                ComCmd.RConfig = False
                If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                WorkNum = If(ok, 1, 0)
                MsgBox(If(ok, LangText("读取配置完成", "讀取配置完成", "Read configuration completed"), LangText("读取数据失败", "讀取數據失敗", "Read data failed")),
                       MsgBoxStyle.Information, LangText("提示", "提示", "Prompt"))
            Case 5
                Dim ok As Boolean = WriteAllConfig()
                ComCmd.WConfig = False
                If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Visible = False
                WorkNum = If(ok, 1, 0)
                MsgBox(If(ok, LangText("模块配置写入完成", "模塊配置寫入完成", "Write configuration completed"), LangText("写入数据失败", "寫入數據失敗", "Write data failed")),
                       MsgBoxStyle.Information, LangText("提示", "提示", "Prompt"))
            Case 6
                ComCmd.ReadEventLog = False
                WorkNum = 0
                If BigConfig_Event.ReadConfig() Then
                    WorkNum = 1
                    NorleNix.Common.fr.Enabled = False
                    NorleNix.Common.fr.Enabled = True
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads the status words into RealTimeByteData and the live data into RealTimeData, and sets
    ''' AlarmType from the common alarm bits of status word 0 (shutdown 3, trip and stop 2, trip 4,
    ''' warning 1). While a monitor screen reads (ReadMonitorData), every eleventh pass also reads
    ''' the ModValue of the blocks the status screen shows; the adjustment data follow ReadJZData.
    ''' </summary>
    Public Function ReadLiveData() As Boolean
        If Not ReadWriteData(ModAddr, 3, Addr_Status, RealTimeByteData.Length) Then Return False
        Array.Copy(InData, RealTimeByteData, RealTimeByteData.Length)
        If BitUshortN(RealTimeByteData(0), 3) Then
            AlarmType = _AlarmType.报警停机
        ElseIf BitUshortN(RealTimeByteData(0), 2) Then
            AlarmType = _AlarmType.跳闸停机
        ElseIf BitUshortN(RealTimeByteData(0), 4) Then
            AlarmType = _AlarmType.跳闸不停机
        ElseIf BitUshortN(RealTimeByteData(0), 1) Then
            AlarmType = _AlarmType.警告
        Else
            AlarmType = _AlarmType.无报警
        End If
        If Not ReadWriteData(ModAddr, 3, Addr_Monitor, RealTimeData.Length) Then Return False
        Array.Copy(InData, RealTimeData, RealTimeData.Length)
        If ComCmd.ReadMonitorData Then
            If ReadModdataCount < 10 Then
                ReadModdataCount += 1
            Else
                ReadModdataCount = 0
                For Each b In {BigConfig_1200, BigConfig_1900, BigConfig_2000, BigConfig_2500, BigConfig_3000, BigConfig_5000}
                    If Not b.ReadModValue() Then Return False
                Next
            End If
        End If
        If ComCmd.ReadJZData Then
            If Not BigConfig_Adjust.ReadConfig() Then Return False
            Array.Copy(InData, JZSJData, JZSJData.Length)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads every block, then the texts they hold (Config_string), then lets the open screen
    ''' reload from them. The first read that fails stops the rest.
    ''' </summary>
    Public Function ReadAllConfig() As Boolean
        Dim Blocks() As BigConfig = AllBlocks()
        SetProgress(0)
        For i As Integer = 0 To Blocks.Length - 1
            If Not Blocks(i).ReadConfig() Then Return False
            SetProgress((i + 1) * 100 \ Blocks.Length)
        Next
        HGM9800NMain_F.Config_string_Conversion_B()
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
