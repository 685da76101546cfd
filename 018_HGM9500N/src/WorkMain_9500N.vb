' Runs communication with the controller module as a state machine that does one step per call.
' Each call of Main_BigCycle adds one to the shared WorkNum, lets pending flags in ComCmd and
' ComCmd_Loc redirect it, and then runs one Case. Case 2 is the normal poll. It reads live
' registers into shared arrays, decodes the alarm, and uses ReadMonitorData to choose extra blocks
' from the firmware version word. At its end it sets WorkNum one below the Case that serves the
' highest-priority pending flag. Each command Case clears its own flag when it finishes, and a
' failed read sets WorkNum to 0 so the next call runs Case 1, which clears all flags and queues a
' text read.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module WorkMain_9500N
    ''' <summary>
    ''' Raised from Case 10, in place of a message box, once the small extended event log has been
    ''' read successfully.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()
    ''' <summary>
    ''' Version word last stored by ReadMonitorData. The Case 2 branches set it to zero first, then
    ''' gate the AIN23, MIO14 and 8600 reads on it at 60, 62 and 66.
    ''' </summary>
    Private TempSoftVer As UShort
    ''' <summary>
    ''' Runs one step per call. WorkNum is incremented before dispatch, so a step that wants Case N
    ''' next stores N - 1. A step that leaves WorkNum alone lets the next call fall through to the
    ''' following Case. After any command, the calls therefore walk through the later Cases, each
    ''' doing nothing unless its flag is set, until Case Else returns to 1 and the call after that
    ''' polls in Case 2.
    ''' </summary>
    Public Sub Main_BigCycle()
        '主线程
        WorkNum = WorkNum + 1
        ' Case 1 is the reset step reached from WorkNum 0, so it is never redirected. On every
        ' other call these flags jump straight to their own Case, ahead of anything Case 2 would
        ' pick; a pending RConfig on the call after Case 13 (WorkNum 14) gives 5, not Case Else.
        ' While RealTimeDataFlag stays set and no higher flag is pending, every call is forced
        ' back to 13, so Case 2 polling pauses.
        If WorkNum <> 1 Then
            If CULng(ComCmd.WriteJZData) > 0 Then
                WorkNum = 9
            ElseIf ComCmd.RConfig Then
                WorkNum = 5
            ElseIf ComCmd.ReadUnicode Then
                WorkNum = 12
            ElseIf RealTimeDataFlag Then
                WorkNum = 13
            End If
        End If
        Select Case WorkNum
            ' Reset step: clears every pending command and local flag and hides progress. It sets
            ' ReadUnicode, so the next call (WorkNum 2) is redirected to Case 12 and rereads the
            ' texts before normal polling resumes.
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = False
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.ReadSyncConfig = False
                ComCmd.ReadMoreEventLog_Big = False
                ComCmd.ReadMoreEventLog_Small = False
                ComCmd.ClrMoreEventLog = False
                ComCmd.WritePLC = False
                ComCmd.WriteMAC = False
                ComCmd.ReadUnicode = True
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.NoAlarm
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ' A refresh is requested only when no communication error is flagged.
                If Com_Err = False Then Com_Refresh = True
                ComCmd_Loc.ReadExpConfig = False
                ComCmd_Loc.EditPLC = False
            Case 2
                '读取PLC调试数据
                If ComCmd.ReadPLCDebugData Then
                    If Not ReadWriteData(ModAddr, 3, 50000, PLC_Debug_Data.Length) Then WorkNum = 0 : Exit Select
                    For i = 0 To PLC_Debug_Data.Length - 1
                        PLC_Debug_Data(i) = InData(i)
                    Next
                End If
                '读取模块数据
                If ComCmd_Loc.EditPLC And ComCmd.RConfig = False And ComCmd.WConfig = False Then Exit Select
                ' 120 registers from address 0 go into RealTimeByteData. Word 0 holds the alarm
                ' bits decoded below.
                If Not ReadWriteData(ModAddr, 3, 0, 120) Then WorkNum = 0 : Exit Select
                For i = 0 To 119
                    RealTimeByteData(i) = InData(i)
                Next
                ' Bits are tested in the order 1, 3, 4, 5, 6, 7, 2, 14, and the first one
                ' BitUshortN reports wins. A word with bits 2 and 4 set gives WarnAlarm, because 4
                ' is tested before 2.
                If BitUshortN(RealTimeByteData(0), 1) Then
                    AlarmType = _AlarmType.ShutDuanAlarm
                ElseIf BitUshortN(RealTimeByteData(0), 3) Then
                    AlarmType = _AlarmType.TrippingAlarm
                ElseIf BitUshortN(RealTimeByteData(0), 4) Then
                    AlarmType = _AlarmType.WarnAlarm
                ElseIf BitUshortN(RealTimeByteData(0), 5) Then
                    AlarmType = _AlarmType.TrippingStopAlarm
                ElseIf BitUshortN(RealTimeByteData(0), 6) Then
                    AlarmType = _AlarmType.NiVaAlarm
                ElseIf BitUshortN(RealTimeByteData(0), 7) Then
                    AlarmType = _AlarmType.McbNoCloseAlarm
                ElseIf BitUshortN(RealTimeByteData(0), 2) Then
                    AlarmType = _AlarmType.HelpAlarm
                ElseIf BitUshortN(RealTimeByteData(0), 14) Then
                    AlarmType = _AlarmType.OutOfSyncAlarm
                Else
                    AlarmType = _AlarmType.NoAlarm
                End If
                '判断是否同步配置
                If ComCmd.ReadSyncConfig Then
                    If Not ReadMonitorData() Then Exit Select
                    If Not BigConfig_Sync.ReadModValue() Then WorkNum = 0 : Exit Select
                End If
                If ComCmd.ReadMonitorData Then
                    ' Zeroed so the version gates below use only the value ReadMonitorData has
                    ' just stored.
                    TempSoftVer = 0
                    If Not ReadMonitorData() Then Exit Select
                    ' ReadModdataCount is shared by all the throttled branches below. It counts
                    ' from 0 to 7, and the blocks are reread only on the pass that finds it at 7,
                    ' so once in eight passes. If two flags are set together, each advances it in
                    ' the same call.
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0
                        If Not BigConfig_Mains.ReadModValue() Then WorkNum = 0 : Exit Select
                        If Not BigConfig_Gen.ReadModValue() Then WorkNum = 0 : Exit Select
                        If Not BigConfig_Engine.ReadModValue() Then WorkNum = 0 : Exit Select
                        If Not BigConfig_Start.ReadModValue() Then WorkNum = 0 : Exit Select
                        If Not BigConfig_Sensor.ReadModValue() Then WorkNum = 0 : Exit Select
                        If Not BigConfig_Input.ReadModValue() Then WorkNum = 0 : Exit Select
                        If Not BigConfig_Output.ReadModValue() Then WorkNum = 0 : Exit Select
                        ' Blocks that only newer firmware provides are read only when the version
                        ' is high enough: 60 for AIN23, 62 for MIO14 and 66 for the 8600 block.
                        If TempSoftVer >= 60 Then
                            If Not BigConfig_EXPAIN23_1.ReadModValue() Then WorkNum = 0 : Exit Select
                            If Not BigConfig_EXPAIN23_2.ReadModValue() Then WorkNum = 0 : Exit Select
                        End If
                        If TempSoftVer >= 62 Then
                            If Not BigConfig_MIO14_1.ReadModValue() Then WorkNum = 0 : Exit Select
                            If Not BigConfig_MIO14_2.ReadModValue() Then WorkNum = 0 : Exit Select
                        End If
                        '读取汇川充电机
                        If TempSoftVer >= 66 Then
                            If Not BigConfig_8600.ReadModValue() Then WorkNum = 0 : Exit Select
                        End If
                    End If
                End If
                ' Expansion input and output settings use the same one-in-eight throttle but read
                ' no monitor data first.
                If ComCmd_Loc.ReadExpConfig Then
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0
                        If Not BigConfig_EXPInput.ReadModValue() Then WorkNum = 0 : Exit Select
                        If Not BigConfig_EXPOutput.ReadModValue() Then WorkNum = 0 : Exit Select
                    End If
                End If
                ' The AIN23, AIN24 and AIN8 branches refresh monitor data on every pass and their
                ' settings on the throttled pass. Unlike the ReadMonitorData branch, they are not
                ' gated on the version here.
                If ComCmd_Loc.ReadAIN23Config Then
                    If Not ReadMonitorData() Then Exit Select
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0
                        If Not BigConfig_EXPAIN23_1.ReadModValue() Then WorkNum = 0 : Exit Select
                        If Not BigConfig_EXPAIN23_2.ReadModValue() Then WorkNum = 0 : Exit Select
                    End If
                End If
                If ComCmd_Loc.ReadAIN24Config Then
                    If Not ReadMonitorData() Then Exit Select
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0
                        If Not BigConfig_EXPAIN24_1.ReadModValue() Then WorkNum = 0 : Exit Select
                        If Not BigConfig_EXPAIN24_2.ReadModValue() Then WorkNum = 0 : Exit Select
                    End If
                End If
                If ComCmd_Loc.ReadAIN8Config Then
                    If Not ReadMonitorData() Then Exit Select
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0
                        If Not BigConfig_EXPAIN8.ReadModValue() Then WorkNum = 0 : Exit Select
                    End If
                End If
                If ComCmd_Loc.ReadExpMIO14 Then
                    ' Same zero-then-read pattern as above, so MIO14 settings are read only when
                    ' the fresh version is at least 62.
                    TempSoftVer = 0
                    If Not ReadMonitorData() Then Exit Select
                    If ReadModdataCount < 7 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0
                        If TempSoftVer >= 62 Then
                            If Not BigConfig_MIO14_1.ReadModValue() Then WorkNum = 0 : Exit Select
                            If Not BigConfig_MIO14_2.ReadModValue() Then WorkNum = 0 : Exit Select
                        End If
                    End If
                End If
                ' With a threshold of 5, Sensor settings are reread once in six passes, while the
                ' 53 words at Addr_Adjust_9000 are read on every pass into JZSJData.
                If ComCmd.ReadJZData Then
                    If Not ReadMonitorData() Then Exit Select
                    If ReadModdataCount < 5 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0
                        If Not BigConfig_Sensor.ReadModValue() Then WorkNum = 0 : Exit Select
                    End If
                    If Not ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 53) Then WorkNum = 0 : Exit Select
                    For i = 0 To 52
                        JZSJData(i) = InData(i)
                    Next
                End If
                '9500N ECU
                If (fr.Name Is Frm_Monitor_ECU.Name Or fr.Name Is Frm_Monitor1.Name) AndAlso RealTimeData(169) >= 59 Then
                    If Not ReadWriteData(ModAddr, 3, Addr_ECU, 91) Then WorkNum = 0 : Exit Select
                    For i = 0 To 90
                        TealTimeData_ECU(i) = InData(i)
                    Next
                End If
                ' Each target is one less than its Case because the next call adds 1: RConfig
                ' stores 4 and runs Case 5, and RModeConfig stores 2 and runs Case 3. The order of
                ' the If chain sets priority when several flags are pending. With none pending, 1
                ' makes the next call poll again.
                If ComCmd.RModeConfig Then
                    WorkNum = 2
                ElseIf (ComCmd.RemoteControl) Then
                    WorkNum = 3
                ElseIf ComCmd.RConfig Then
                    WorkNum = 4
                ElseIf ComCmd.WConfig Then
                    WorkNum = 5
                ElseIf ComCmd.ReadEventLog Then
                    WorkNum = 6
                ElseIf ComCmd.ClrEventLog Then
                    WorkNum = 7
                ElseIf CULng(ComCmd.WriteJZData) > 0 Then
                    WorkNum = 8
                ElseIf (ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small) Then
                    WorkNum = 9
                ElseIf ComCmd.ClrMoreEventLog Then
                    WorkNum = 10
                ElseIf ComCmd.ReadUnicode Then
                    WorkNum = 11
                Else
                    WorkNum = 1
                End If
            Case 3
                '读取自动，手动等状态
                If ComCmd.RModeConfig Then
                    ComCmd.RModeConfig = False
                End If
            Case 4
                ' RemoteControl holds a 1-based command number, written to address RemoteControl -
                ' 1 by passing 5 to ReadWriteData.
                If ComCmd.RemoteControl <> 0 Then
                    ' The value sent is 0 while RemoteContorlFlag is 0 and 65280 (&HFF00) after
                    ' that, because each successful write sets the flag to 1. A failed write drops
                    ' the command and resets through WorkNum 0.
                    If RemoteContorlFlag = 0 Then
                        If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0) Then WorkNum = 0 : ComCmd.RemoteControl = 0 : Exit Select
                    Else
                        If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 65280) Then WorkNum = 0 : ComCmd.RemoteControl = 0 : Exit Select
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                End If
            Case 5
                If ComCmd.RConfig Then
                    ' The version word decides which blocks are read below. If no poll has filled
                    ' RealTimeData(169) yet, it is read directly from Addr_Monitor + 169.
                    If RealTimeData(169) = 0 Then
                        If Not ReadWriteData(ModAddr, 3, Addr_Monitor + 169, 1) Then WorkNum = 0 : ComCmd.RConfig = False : ProgressBar.Visible = False : MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示)) : Exit Select
                        RealTimeData(169) = InData(0)
                    End If
                    ' Blocks are read in a fixed order, and the second argument climbs from 15 to
                    ' 95 in step with the ProgressBar values set after the list. A False return
                    ' stops the step without the cleanup below.
                    If Not ReadConfig(BigConfig_Mains, 15) Then Exit Select
                    If Not ReadConfig(BigConfig_Timer, 18) Then Exit Select
                    If Not ReadConfig(BigConfig_Engine, 22) Then Exit Select
                    If Not ReadConfig(BigConfig_Gen, 26) Then Exit Select
                    If Not ReadConfig(BigConfig_Load, 30) Then Exit Select
                    If Not ReadConfig(BigConfig_Switch, 34) Then Exit Select
                    If Not ReadConfig(BigConfig_Module, 38) Then Exit Select
                    If Not ReadConfig(BigConfig_4700, 40) Then Exit Select
                    If Not ReadConfig(BigConfig_Start, 42) Then Exit Select
                    If Not ReadConfig(BigConfig_Sensor, 46) Then Exit Select
                    If Not ReadConfig(BigConfig_Input, 50) Then Exit Select
                    If Not ReadConfig(BigConfig_Output, 55) Then Exit Select
                    If Not ReadConfig(BigConfig_Content1, 60) Then Exit Select
                    If Not ReadConfig(BigConfig_Content2, 65) Then Exit Select
                    If Not ReadConfig(BigConfig_Content3, 70) Then Exit Select
                    If Not ReadConfig(BigConfig_Sync, 75) Then Exit Select
                    If Not ReadConfig(BigConfig_EXPInput, 80) Then Exit Select
                    If Not ReadConfig(BigConfig_EXPOutput, 84) Then Exit Select
                    ' Version-tied blocks are read only from version 60 (AIN23), 15 (AIN8), 62
                    ' (MIO14) and 66 (8600). AIN24 and DefXY are read for any version.
                    If RealTimeData(169) >= 60 Then
                        If Not ReadConfig(BigConfig_EXPAIN23_1, 86) Then Exit Select
                        If Not ReadConfig(BigConfig_EXPAIN23_2, 86) Then Exit Select
                    End If
                    If Not ReadConfig(BigConfig_EXPAIN24_1, 88) Then Exit Select
                    If Not ReadConfig(BigConfig_EXPAIN24_2, 89) Then Exit Select
                    If Not ReadConfig(BigConfig_DefXY, 90) Then Exit Select
                    If RealTimeData(169) >= 15 Then
                        If Not ReadConfig(BigConfig_EXPAIN8, 91) Then Exit Select
                    End If
                    If RealTimeData(169) >= 62 Then
                        If Not ReadConfig(BigConfig_MIO14_1, 92) Then Exit Select
                        If Not ReadConfig(BigConfig_MIO14_2, 93) Then Exit Select
                    End If
                    If RealTimeData(169) >= 66 Then
                        If Not ReadConfig(BigConfig_8600, 95) Then Exit Select
                    End If
                    ProgressBar.Value = 94
                    ' PLC data is read last. On failure the run is abandoned and the message
                    ' carries the [PLC] suffix.
                    If Not ReadPLCData() Then WorkNum = 0 : ComCmd.RConfig = False : ProgressBar.Visible = False : MsgBox(Info(info_Text.读取数据失败) & "[PLC]", MsgBoxStyle.Information, Info(info_Text.提示)) : Exit Select
                    ProgressBar.Value = 100
                    ProgressBar.Visible = False
                    ProgressBar.Value = 0
                    ProgressBarFont.Visible = False
                    ProgressBarFont.Value = 0
                    ComCmd.RConfig = False
                    ' ReadValueFlag is True only across the form enable toggle and the tree
                    ' refresh that follow a completed read.
                    ReadValueFlag = True
                    fr.Enabled = False
                    fr.Enabled = True
                    SetTreeviewDisplay(True)
                    ReadValueFlag = False
                    MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
            Case 6
                If ComCmd.WConfig Then
                    ' The password is checked first. On a communication failure or a wrong
                    ' password, the flag is dropped and the Sub exits, leaving WorkNum at 6 so the
                    ' next call moves on to Case 7.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WConfig = False
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                    If RealTimeData(169) = 0 Then
                        If Not ReadWriteData(ModAddr, 3, Addr_Monitor + 169, 1) Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示)) : Exit Select
                        RealTimeData(169) = InData(0)
                    End If
                    ReadValueFlag = False
                    fr.Enabled = False
                    fr.Enabled = True
                    ProgressBar.Visible = True
                    ' Every block is read from the module with ReadModConfig before any block is
                    ' written, so a read failure ends the step before anything is written.
                    If Not ReadModConfig(BigConfig_Mains, 2) Then Exit Select
                    If Not ReadModConfig(BigConfig_Timer, 3) Then Exit Select
                    If Not ReadModConfig(BigConfig_Engine, 4) Then Exit Select
                    If Not ReadModConfig(BigConfig_Gen, 5) Then Exit Select
                    If Not ReadModConfig(BigConfig_Load, 6) Then Exit Select
                    If Not ReadModConfig(BigConfig_Switch, 7) Then Exit Select
                    If Not ReadModConfig(BigConfig_Module, 8) Then Exit Select
                    If Not ReadModConfig(BigConfig_4700, 8) Then Exit Select
                    If Not ReadModConfig(BigConfig_Start, 9) Then Exit Select
                    If Not ReadModConfig(BigConfig_Sensor, 10) Then Exit Select
                    If Not ReadModConfig(BigConfig_Input, 11) Then Exit Select
                    If Not ReadModConfig(BigConfig_Output, 12) Then Exit Select
                    If Not ReadModConfig(BigConfig_Content1, 13) Then Exit Select
                    If Not ReadModConfig(BigConfig_Content2, 14) Then Exit Select
                    If Not ReadModConfig(BigConfig_Content3, 15) Then Exit Select
                    If Not ReadModConfig(BigConfig_Sync, 16) Then Exit Select
                    If Not ReadModConfig(BigConfig_EXPInput, 17) Then Exit Select
                    If Not ReadModConfig(BigConfig_EXPOutput, 18) Then Exit Select
                    If RealTimeData(169) >= 60 Then
                        If Not ReadModConfig(BigConfig_EXPAIN23_1, 19) Then Exit Select
                        If Not ReadModConfig(BigConfig_EXPAIN23_2, 19) Then Exit Select
                    End If
                    If Not ReadModConfig(BigConfig_EXPAIN24_1, 19) Then Exit Select
                    If Not ReadModConfig(BigConfig_EXPAIN24_2, 20) Then Exit Select
                    If Not ReadModConfig(BigConfig_DefXY, 20) Then Exit Select
                    If RealTimeData(169) >= 15 Then
                        If Not ReadModConfig(BigConfig_EXPAIN8, 20) Then Exit Select
                    End If
                    If RealTimeData(169) >= 62 Then
                        If Not ReadModConfig(BigConfig_MIO14_1, 20) Then Exit Select
                        If Not ReadModConfig(BigConfig_MIO14_2, 20) Then Exit Select
                    End If
                    '充电机
                    If RealTimeData(169) >= 66 Then
                        If Not ReadModConfig(BigConfig_8600, 20) Then Exit Select
                    End If
                    ' In most steps the second argument equals the previous call's second plus
                    ' third argument: Mains 20 + 4 gives Timer's 24, and Module 44 + 2 gives
                    ' 4700's 46. The same version gates as in the read apply.
                    If Not WriteConfig(BigConfig_Mains, 20, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Timer, 24, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Engine, 28, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Gen, 32, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Load, 36, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Switch, 40, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Module, 44, 2) Then Exit Select
                    If Not WriteConfig(BigConfig_4700, 46, 2) Then Exit Select
                    If Not WriteConfig(BigConfig_Start, 48, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Sensor, 52, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Input, 56, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Output, 60, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Content1, 64, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Content2, 68, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Content3, 72, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_Sync, 76, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_EXPInput, 80, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_EXPOutput, 84, 4) Then Exit Select
                    If RealTimeData(169) >= 60 Then
                        If Not WriteConfig(BigConfig_EXPAIN23_1, 86, 4) Then Exit Select
                        If Not WriteConfig(BigConfig_EXPAIN23_2, 86, 4) Then Exit Select
                    End If
                    If Not WriteConfig(BigConfig_EXPAIN24_1, 88, 4) Then Exit Select
                    If Not WriteConfig(BigConfig_EXPAIN24_2, 92, 2) Then Exit Select
                    If Not WriteConfig(BigConfig_DefXY, 94, 2) Then Exit Select
                    If RealTimeData(169) >= 15 Then
                        If Not WriteConfig(BigConfig_EXPAIN8, 96, 1) Then Exit Select
                    End If
                    If RealTimeData(169) >= 62 Then
                        If Not WriteConfig(BigConfig_MIO14_1, 97, 1) Then Exit Select
                        If Not WriteConfig(BigConfig_MIO14_2, 98, 1) Then Exit Select
                    End If
                    If RealTimeData(169) >= 66 Then
                        If Not WriteConfig(BigConfig_8600, 99, 1) Then Exit Select
                    End If
                    '写PLC
                    If ComCmd.WritePLC Then
                        If Not WritePLCData() Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : MsgBox(Info(info_Text.写入数据失败) & "[PLC]", MsgBoxStyle.Information, Info(info_Text.提示)) : Exit Select
                    End If
                    '写入图片信息
                    If ComCmd.WritePicture And ComStyle = 2 Then
                        If Not WritePicture() Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示)) : Exit Sub
                    End If
                    '写入字体信息
                    If Not WriteFont() Then WorkNum = 0 : ComCmd.WConfig = False : ProgressBar.Visible = False : MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示)) : Exit Select
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
            Case 7
                ' Success and failure both clear the flag and hide progress; only failure resets
                ' through WorkNum 0.
                If ComCmd.ReadEventLog Then
                    If ReadEventlog() Then
                        ProgressBar.Visible = False
                        ComCmd.ReadEventLog = False
                        MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        WorkNum = 0
                        ComCmd.ReadEventLog = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                End If
            Case 8
                If ComCmd.ClrEventLog Then
                    ' Same password gate as the configuration write. Both early exits leave
                    ' WorkNum at 8.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.ClrEventLog = False
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                    '清除数据
                    If ClearEvent() Then
                        MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        ComCmd.ClrEventLog = False
                    End If
                    ComCmd.ClrEventLog = False
                End If
            Case 9
                ' WriteJZData holds the target start address. Its low 16 bits are the base, and
                ' JZDataBuf(i) goes to base + i by passing 6 to ReadWriteData; for example, 9100
                ' with i = 3 writes register 9103.
                If CULng(ComCmd.WriteJZData) <> 0 Then
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                    For i = 0 To JZDataBuf.Length - 1
                        ' Entries equal to &HFFFF are skipped but keep their place, so later
                        ' entries still land at base + i.
                        If JZDataBuf(i) <> &HFFFF& Then
                            If Not ReadWriteData(0, 6, CULng(ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit Select
                            End If
                            ' For targets 9100 and 9101, the restore message is shown inside the
                            ' loop, once for each entry written.
                            If ComCmd.WriteJZData = 0& + 9100 Or ComCmd.WriteJZData = 0& + 9101 Then
                                MsgBox(Info(info_Text.恢复成功), MsgBoxStyle.Information, Info(info_Text.提示))
                            End If
                        End If
                    Next
                    ' WorkNum 1 makes the next call poll. ReadModdataCount 5 makes the next
                    ' ReadJZData pass take its reread branch at once, because 5 is not below 5;
                    ' the one-in-eight branches reach theirs on their third pass.
                    ComCmd.WriteJZData = 0
                    WorkNum = 1
                    ReadModdataCount = 5
                End If
            Case 10
                ' The big log is read before the small one, and a failed big read skips the small
                ' one.
                If Not ComCmd.ReadMoreEventLog_Big And Not ComCmd.ReadMoreEventLog_Small Then Exit Select
                If ComCmd.ReadMoreEventLog_Big Then
                    If ReadMoreEventlog_Big() Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Big = False
                        MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Big = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Select
                    End If
                End If
                If ComCmd.ReadMoreEventLog_Small Then
                    If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                        ProgressBar.Visible = False
                        ComCmd.ReadMoreEventLog_Small = False
                        ' The small log reports completion through the ReadMoreOverEvent_Small
                        ' event instead of a message.
                        RaiseEvent ReadMoreOverEvent_Small()
                    Else
                        WorkNum = 0
                        ComCmd.ReadMoreEventLog_Small = False
                        ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                End If
            Case 11
                If ComCmd.ClrMoreEventLog Then
                    ' Unlike Case 8, a communication failure here also resets through WorkNum 0.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            WorkNum = 0
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.ClrMoreEventLog = False
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                    '清除数据
                    If ClearMoreEvent() Then
                        MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        ComCmd.ClrEventLog = False
                    End If
                    ComCmd.ClrMoreEventLog = False
                End If
            Case 12
                ' On failure ReadUnicode stays set, and WorkNum 0 sends the next call to Case 1,
                ' which sets it again. The call after that is redirected back here, so the text
                ' read is retried after the reset.
                If ComCmd.ReadUnicode Then
                    If Not ReadAllUnicode() Then WorkNum = 0 : Exit Sub
                    ComCmd.ReadUnicode = False
                End If
            Case 13
                ' While the flag is set, each call reads the first 144 monitor registers. A failed
                ' read clears the flag, which ends the forced return to 13 at the top and lets
                ' polling resume.
                If RealTimeDataFlag = True Then
                    If ReadWriteData(ModAddr, 3, Addr_Monitor, 144) Then
                        For i = 0 To 143
                            RealTimeData(i) = InData(i)
                        Next
                    Else
                        RealTimeDataFlag = False
                    End If
                End If
            ' Past the last Case (WorkNum 14 and up) the cycle returns to 1, so the next call
            ' polls in Case 2.
            Case Else
                WorkNum = 1
        End Select
    End Sub
    ''' <summary>
    ''' Reads the firmware version word at Addr_Monitor + 169, stores it in TempSoftVer, then reads
    ''' the monitor blocks that version provides. Any failed read sets WorkNum to 0 and returns
    ''' False, so callers only need Exit Select to get a reset. Each result sits in the shared
    ''' InData buffer and is copied out before the next read overwrites it.
    ''' </summary>
    Private Function ReadMonitorData() As Boolean
        If Not ReadWriteData(ModAddr, 3, Addr_Monitor + 169, 1) Then
            WorkNum = 0
            Return False
        End If
        Dim tempVer As Integer = InData(0)
        TempSoftVer = InData(0)
        ' From version 15 the main block is 383 registers. Further blocks are added at 58 (THD,
        ' 66), 60 (expand, 61, plus AIN23, 105, when ComCmd.ReadMonitorData is set), 62 (MIO14,
        ' 6), 64 (indication, 3) and 66 (V66, 50). Version 62, for example, reads the main, THD,
        ' expand and MIO14 blocks but not the last two.
        If InData(0) >= 15 Then
            If Not ReadWriteData(ModAddr, 3, Addr_Monitor, 383) Then
                WorkNum = 0
                Return False
            End If
            For j = 0 To 382
                RealTimeData(j) = InData(j)
            Next
            If tempVer >= 58 Then
                If Not ReadWriteData(ModAddr, 3, Addr_Monitor_THD, 66) Then
                    WorkNum = 0
                    Return False
                End If
                For j = 0 To 65
                    THDData(j) = InData(j)
                Next
            End If
            If tempVer >= 60 Then
                If Not ReadWriteData(ModAddr, 3, Addr_Monitor_Expand, 61) Then
                    WorkNum = 0
                    Return False
                End If
                For j = 0 To 60
                    RealTimeDataExpand(j) = InData(j)
                Next
                ' The live AIN23 block is fetched only when the full monitor refresh is requested,
                ' not for the other callers of this function.
                If ComCmd.ReadMonitorData Then
                    If Not ReadWriteData(ModAddr, 3, Addr_JianKong_AIN23, 105) Then
                        WorkNum = 0
                        Return False
                    End If
                    For j = 0 To 104
                        RealTimeByteData_AIN23(j) = InData(j)
                    Next
                End If
            End If
            If tempVer >= 62 Then
                If Not ReadWriteData(ModAddr, 3, Addr_Monitor_MIO14, 6) Then
                    WorkNum = 0
                    Return False
                End If
                For j = 0 To 5
                    RealTimeDataMIO14(j) = InData(j)
                Next
            End If
            If tempVer >= 64 Then
                If Not ReadWriteData(ModAddr, 3, Addr_Indication_V64, 3) Then
                    WorkNum = 0
                    Return False
                End If
                For j = 0 To 2
                    RealTimeData_Indication_V64(j) = InData(j)
                Next
            End If
            If tempVer >= 66 Then
                If Not ReadWriteData(ModAddr, 3, Addr_Monitor_V66, 50) Then
                    WorkNum = 0
                    Return False
                End If
                For j = 0 To 49
                    RealTimeData_V66(j) = InData(j)
                Next
            End If
            Return True
        Else
            ' Versions below 15 read only this shorter 264-register block and none of the extras.
            ' The version still lands in RealTimeData(169), since index 169 is inside the copied
            ' range.
            If Not ReadWriteData(ModAddr, 3, Addr_Monitor, 264) Then
                WorkNum = 0
                Return False
            End If
            For j = 0 To 263
                RealTimeData(j) = InData(j)
            Next
            Return True
        End If
    End Function
End Module
