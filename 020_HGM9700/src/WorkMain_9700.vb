' Polls a device over a register protocol and carries out one queued user command per call,
' through a state machine in Main_BigCycle keyed on the shared WorkNum. Each call first increments
' WorkNum and lets a pending calibration write, config read or config write jump straight to its
' case. It then runs the selected case. Case 2 reads live registers and alarm state and picks the
' next command by setting WorkNum one below the case it wants. Commands arrive as flags in ComCmd
' and ComCmd_Loc and are cleared here once handled; results are copied out of InData after each
' ReadWriteData call into shared arrays such as RealTimeByteData, RealTimeData, JZSJData and
' MultiGenSetData.
Imports NorleNix.SharedFun
Imports NorleNix.Common
Imports System.Windows

Module WorkMain_9700
    ''' <summary>
    ''' Advances the state machine by one step per call and must be called repeatedly, with WorkNum
    ''' holding the step between calls. Storing n in WorkNum makes the next call run case n+1. That
    ''' is why the dispatch at the end of case 2 and the reset value 0 are one below the cases they
    ''' lead to.
    ''' </summary>
    Sub Main_BigCycle()

        WorkNum += 1
        ' The override is skipped only when the increment produced 1, which happens right after a
        ' reset, so case 1 can never be preempted by a queued command.
        If WorkNum <> 1 Then
            ' Priority is calibration write, then config read, then config write. These values are
            ' assigned without the minus one because the increment has already run. While RConfig
            ' or WConfig stays set, an early Exit Sub in case 5 or 6 leaves WorkNum on that case,
            ' and the next call's increment is overridden back to it, so the case re-runs each
            ' call until its flag is cleared.
            If ComCmd.WriteJZData > 0 Then
                WorkNum = 9
            ElseIf ComCmd.RConfig Then
                WorkNum = 5
            ElseIf ComCmd.WConfig Then
                WorkNum = 6
            End If
        End If
        Dim i As Integer
    Select Case WorkNum
            '----------------------------------------------------------------------------------------------
        Case 1   '初始化
            ' Paths that set WorkNum to 0 land here on the next call, so every command queued
            ' before a reset is dropped. RLCDDisPlay and ReadUnicode are the only requests left
            ' set.
            ComCmd.RConfig = False
            ComCmd.WConfig = False
            ComCmd.RData = 0
            ComCmd.RLCDDisPlay = True
            ComCmd.RModeConfig = False
            ComCmd.WriteJZData = 0
            ComCmd.RemoteControl = 0
            ComCmd.ReadEventLog = False
            ComCmd.ClrEventLog = False
            ComCmd.ReadMoreEventLog_Big = False
            ComCmd.ReadMoreEventLog_Small = False
            ComCmd.ClrMoreEventLog = False
            ComCmd.WritePLC = False
            ComCmd.WriteMAC = False
            ComCmd.ReadUnicode = True
            ComCmd.WritePicture = False
            AlarmType = _AlarmType.无报警
            ProgressBar.Visible = False
            ProgressBar.Value = 0
            ' A refresh is requested only while no communication error is flagged.
            If Com_Err = False Then
                Com_Refresh = True
            End If


            ComCmd_Loc.ReadExpConfig = False
            ComCmd_Loc.EditPLC = False

            '----------------------------------------------------------------------------------------------
        Case 2  '读取参数
            ' Optional debug block: PLC_Debug_Data.Length registers are read from address 50000
            ' and copied one to one, so the array's length sets the read size.
            If ComCmd.ReadPLCDebugData Then
                If ReadWriteData(ModAddr, Cmd03, 50000, PLC_Debug_Data.Length) = False Then
                    WorkNum = 0
                    Exit Sub
                Else
                    For i = 0 To PLC_Debug_Data.Length - 1
                        PLC_Debug_Data(i) = InData(i)
                    Next
                End If
            End If

            ' While EditPLC is set and no config transfer is pending, the pass stops after the
            ' debug read. WorkNum stays 2, so the following calls step through cases 3 to 11, each
            ' acting only on its own flag, and wrap back here through Case Else.
            If ComCmd_Loc.EditPLC And ComCmd.RConfig = False And ComCmd.WConfig = False Then Exit Sub

            ' Live block: 155 registers from address 0. On failure the reset skips the alarm
            ' decoding and every later read in this pass.
            If ReadWriteData(ModAddr, Cmd03, 0, 155) = False Then
                WorkNum = 0
            Else
                For i = 0 To 155 - 1
                    RealTimeByteData(i) = InData(i)
                Next

                '1.7    报警分类
                If BitUshortN(RealTimeByteData(0), 1) Then
                    ' Bits of register 0 are tested in the order 1, 3, 4, 5, 6, 7, 2, and the
                    ' first set bit wins. For example, bits 1 and 5 both set give 警告, and bit 2
                    ' counts only when none of the others is set.
                    AlarmType = _AlarmType.警告
                ElseIf BitUshortN(RealTimeByteData(0), 3) Then
                    AlarmType = _AlarmType.故障
                ElseIf BitUshortN(RealTimeByteData(0), 4) Then
                    AlarmType = _AlarmType.停机
                ElseIf BitUshortN(RealTimeByteData(0), 5) Then
                    AlarmType = _AlarmType.重故障
                ElseIf BitUshortN(RealTimeByteData(0), 6) Then
                    AlarmType = _AlarmType.重停机
                ElseIf BitUshortN(RealTimeByteData(0), 7) Then
                    AlarmType = _AlarmType.三段保护
                ElseIf BitUshortN(RealTimeByteData(0), 2) Then
                    AlarmType = _AlarmType.延迟停机
                Else
                    AlarmType = _AlarmType.无报警
                End If

                ' The Sync group is reread on every pass, with no ReadModdataCount throttle.
                ' ReadMonitorData sets WorkNum to 0 itself on failure, so only Exit Sub is needed
                ' here.
                If ComCmd.ReadSyncConfig Then
                    If ReadMonitorData() = False Then Exit Sub
                    If BigConfig_Sync.ReadModValue = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If
                ' Register 9400 holds a count N. With N = 0 the array is resized to a single
                ' element. Otherwise 15*N+1 registers are read again from 9400, so index 0 keeps
                ' the count and 15 entries follow per unit of N; for N = 2 that is 31 registers,
                ' indexes 0 to 30. ReDim without Preserve drops the previous contents on each
                ' pass.
                If ComCmd_Loc.ReadMultiGenSet Then
                    If ReadWriteData(ModAddr, Cmd03, 9400, 1) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        If InData(0) = 0 Then
                            ReDim MultiGenSetData(0)
                        Else
                            If ReadWriteData(ModAddr, Cmd03, 9400, 15 * InData(0) + 1) = False Then
                                WorkNum = 0
                                Exit Sub
                            Else
                                ReDim MultiGenSetData(15 * InData(0))
                                For i = 0 To MultiGenSetData.Length - 1
                                    MultiGenSetData(i) = InData(i)
                                Next
                            End If
                        End If
                    End If
                End If
                ' The monitor block is read on every pass, but the seven groups below are reloaded
                ' only when ReadModdataCount has reached 7. Counts 0 to 6 just increment, and the
                ' eighth pass reloads and resets. The counter is shared with the ExpConfig, AIN24,
                ' AIN8 and JZData branches, so with several flags set it advances more than once
                ' per pass and the reloads are split between branches.
                If ComCmd.ReadMonitorData Then
                    If ReadMonitorData() = False Then Exit Sub
                    If ReadModdataCount < 7 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        '读写参数

                        If BigConfig_Mains.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Gen.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Engine.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Start.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Sensor.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Input.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_Output.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                End If
                ' Uses the same eight-pass throttle and shared counter, but without a monitor read
                ' first.
                If ComCmd_Loc.ReadExpConfig Then
                    If ReadModdataCount < 7 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        If BigConfig_EXPInput.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_EXPOutput.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                End If

                ' AIN24 settings follow the same pattern: monitor read every pass, and both groups
                ' reloaded on the eighth.
                If ComCmd_Loc.ReadAIN24Config Then
                    If ReadMonitorData() = False Then Exit Sub
                    If ReadModdataCount < 7 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        If BigConfig_EXPAIN24_1.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_EXPAIN24_2.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                End If

                ' AIN8 settings follow the same pattern with a single group.
                If ComCmd_Loc.ReadAIN8Config Then
                    If ReadMonitorData() = False Then Exit Sub
                    If ReadModdataCount < 7 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        If BigConfig_EXPAIN8.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If
                End If
                
                ' Uses a lower threshold: counts 0 to 4 increment and the sixth pass reloads the
                ' sensor group. Case 9 sets the counter to 5, so the first pass after a
                ' calibration write reloads immediately.
                If ComCmd.ReadJZData Then
                    If ReadMonitorData() = False Then Exit Sub
                    If ReadModdataCount < 5 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        If BigConfig_Sensor.ReadModValue = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If


                    ' The 53 registers from Addr_Adjust_9000 are read on every pass while
                    ' ReadJZData is set, independent of the counter.
                    If ReadWriteData(ModAddr, Cmd03, Addr_Adjust_9000, 53) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        For i = 0 To 53 - 1
                            JZSJData(i) = InData(i)
                        Next
                    End If
                End If
                ' Only the first set flag in this order is taken, and the rest wait for a later
                ' pass. Each value is one below the case that runs; for example, a nonzero
                ' RemoteControl gives 3, so the next call runs case 4. With no flag set, 1 sends
                ' the next call back to case 2.
                If ComCmd.RModeConfig Then
                    WorkNum = 2
                ElseIf ComCmd.RemoteControl Then
                    WorkNum = 3
                ElseIf ComCmd.RConfig Then
                    WorkNum = 4
                ElseIf ComCmd.WConfig Then
                    WorkNum = 5
                ElseIf ComCmd.ReadEventLog Then
                    WorkNum = 6
                ElseIf ComCmd.ClrEventLog Then
                    WorkNum = 7
                ElseIf ComCmd.WriteJZData > 0 Then
                    WorkNum = 8
                ElseIf ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                    WorkNum = 9
                ElseIf ComCmd.ClrMoreEventLog Then
                    WorkNum = 10
                Else
                    WorkNum = 1
                End If
            End If
            '----------------------------------------------------------------------------------------------
        Case 3

            ' This case only clears the mode-config request; nothing is read or written here.
            If ComCmd.RModeConfig = True Then
                ComCmd.RModeConfig = False
            End If
            '----------------------------------------------------------------------------------------------
        Case 4  '远程控制
            ' RemoteControl holds the coil number plus one, so 0 means nothing is pending and
            ' command n goes to coil n-1.
            If ComCmd.RemoteControl <> 0 Then
                ' &H0 is sent while RemoteContorlFlag is 0 and &HFF00 once it is 1, the usual
                ' Modbus single-coil off and on values. The flag is set after the first command is
                ' sent. RemoteControl is cleared on success and on failure, so each command is
                ' sent at most once.
                If RemoteContorlFlag = 0 Then
                    If ReadWriteData(ModAddr, Cmd05, ComCmd.RemoteControl - 1, &H0) = False Then
                        WorkNum = 0
                        ComCmd.RemoteControl = 0
                        Exit Sub
                    End If
                Else
                    If ReadWriteData(ModAddr, Cmd05, ComCmd.RemoteControl - 1, &HFF00) = False Then
                        WorkNum = 0
                        ComCmd.RemoteControl = 0
                        Exit Sub
                    End If
                End If
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0
            End If
            '----------------------------------------------------------------------------------------------
        Case 5   '读取配置参数
            '具体顺序和个数需注意各个Readconfig函数的最后一个参数
            If ComCmd.RConfig = False Then Exit Sub
            ' The call order is the read order. The second argument rises through the list and
            ' ends at 94, the value ProgressBar is given right after, so new groups belong in
            ' ascending position. A False return leaves RConfig set, so the override brings the
            ' next call back to this case.
            If ReadConfig(BigConfig_Mains, 15) = False Then Exit Sub
            If ReadConfig(BigConfig_Timer, 18) = False Then Exit Sub
            If ReadConfig(BigConfig_Engine, 22) = False Then Exit Sub
            If ReadConfig(BigConfig_Gen, 26) = False Then Exit Sub
            If ReadConfig(BigConfig_Load, 30) = False Then Exit Sub
            If ReadConfig(BigConfig_Switch, 34) = False Then Exit Sub
            If ReadConfig(BigConfig_Module, 38) = False Then Exit Sub
            If ReadConfig(BigConfig_Start, 42) = False Then Exit Sub
            If ReadConfig(BigConfig_Maintenance, 44) = False Then Exit Sub
            If ReadConfig(BigConfig_Sensor, 46) = False Then Exit Sub
            If ReadConfig(BigConfig_Input, 50) = False Then Exit Sub
            If ReadConfig(BigConfig_Output, 55) = False Then Exit Sub
            If ReadConfig(BigConfig_Content1, 60) = False Then Exit Sub
            If ReadConfig(BigConfig_Content2, 65) = False Then Exit Sub
            If ReadConfig(BigConfig_Content3, 70) = False Then Exit Sub
            If ReadConfig(BigConfig_Sync, 73) = False Then Exit Sub
            If ReadConfig(BigConfig_EXPInput, 75) = False Then Exit Sub
            If ReadConfig(BigConfig_EXPOutput, 78) = False Then Exit Sub
            If ReadConfig(BigConfig_EXPAIN24_1, 80) = False Then Exit Sub
            If ReadConfig(BigConfig_EXPAIN24_2, 85) = False Then Exit Sub
            If ReadConfig(BigConfig_EXPAIN8, 88) = False Then Exit Sub
            If ReadConfig(BigConfig_DefineXY, 90) = False Then Exit Sub
            If ReadConfig(BigConfig_DefineBus, 94) = False Then Exit Sub
            ProgressBar.Value = 94
            ' The PLC data is read last. Its failure is the only one in this case that resets the
            ' machine, clears RConfig and tells the user.
            If ReadPLCData() = False Then
                WorkNum = 0
                ComCmd.RConfig = False
                ProgressBar.Visible = False
                MsgBox(Info(ParaSet_9700.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Exit Sub
            Else
                ' Both progress bars are zeroed so the next operation starts from empty.
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ProgressBarFont.Visible = False
                ProgressBarFont.Value = 0
                ComCmd.RConfig = False

                ' ReadValueFlag is True only across the fr.Enabled off and on toggle and is False
                ' again before the message; case 6 performs the same toggle with the flag False.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False

                MsgBox(Info(ParaSet_9700.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            End If

            '----------------------------------------------------------------------------------------------
        Case 6   '写入配置参数
            If ComCmd.WConfig = False Then Exit Sub
            ' On 通讯失败 the request is cleared and reported. On 密码错误 it is cleared with only the bar
            ' hidden. Any other result proceeds to the write.
            Select Case ReadModulePassword()
                Case ReadPWResult.通讯失败
                    ComCmd.WConfig = False
                    MsgBox(Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    Exit Sub
                Case ReadPWResult.密码错误
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    Exit Sub

                Case Else

                    '这里增加写参数前的刷新界面

                    ReadValueFlag = False
                    fr.Enabled = False
                    fr.Enabled = True
                    ProgressBar.Visible = True

                    ' Every group goes through ReadModConfig before any WriteConfig runs, so a
                    ' failure here stops the case before the write sequence starts. The second
                    ' argument rises from 2 to 20.
                    If ReadModConfig(BigConfig_Mains, 2) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Timer, 3) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Engine, 4) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Gen, 5) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Load, 6) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Switch, 7) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Module, 8) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Start, 9) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Maintenance, 9) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Sensor, 10) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Input, 11) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Output, 12) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Content1, 13) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Content2, 13) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Content3, 14) = False Then Exit Sub
                    If ReadModConfig(BigConfig_Sync, 14) = False Then Exit Sub
                    If ReadModConfig(BigConfig_EXPInput, 15) = False Then Exit Sub
                    If ReadModConfig(BigConfig_EXPOutput, 16) = False Then Exit Sub
                    If ReadModConfig(BigConfig_EXPAIN24_1, 17) = False Then Exit Sub
                    If ReadModConfig(BigConfig_EXPAIN24_2, 18) = False Then Exit Sub
                    If ReadModConfig(BigConfig_EXPAIN8, 19) = False Then Exit Sub
                    If ReadModConfig(BigConfig_DefineXY, 20) = False Then Exit Sub
                    If ReadModConfig(BigConfig_DefineBus, 20) = False Then Exit Sub


                    ' Each call's second argument plus its third equals the next call's second
                    ' argument; for example 20+4 = 24 for Timer, 48+2 = 50 for Maintenance, and
                    ' DefineBus ends at 96+2 = 98. Keep that chain unbroken when adding a group.
                    If WriteConfig(BigConfig_Mains, 20, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Timer, 24, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Engine, 28, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Gen, 32, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Load, 36, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Switch, 40, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Module, 44, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Start, 48, 2) = False Then Exit Sub
                    If WriteConfig(BigConfig_Maintenance, 50, 2) = False Then Exit Sub
                    If WriteConfig(BigConfig_Sensor, 52, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Input, 56, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Output, 60, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Content1, 64, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Content2, 68, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Content3, 72, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_Sync, 76, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_EXPInput, 80, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_EXPOutput, 84, 4) = False Then Exit Sub
                    If WriteConfig(BigConfig_EXPAIN24_1, 88, 2) = False Then Exit Sub
                    If WriteConfig(BigConfig_EXPAIN24_2, 90, 2) = False Then Exit Sub
                    If WriteConfig(BigConfig_EXPAIN8, 92, 2) = False Then Exit Sub
                    If WriteConfig(BigConfig_DefineXY, 94, 2) = False Then Exit Sub
                    If WriteConfig(BigConfig_DefineBus, 96, 2) = False Then Exit Sub
                    ' WritePLC decides whether PLC data is written as well. Both successful
                    ' outcomes clear WConfig and show the same completion message.
                    If ComCmd.WritePLC Then
                        If WritePLCData() = False Then
                            WorkNum = 0
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        Else
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False

                            MsgBox(Info(ParaSet_9700.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        End If
                    Else
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False

                        MsgBox(Info(ParaSet_9700.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    End If
                    ' WorkNum is left at 6, so the next call steps into case 7, whose guard exits
                    ' unless a log read is pending.
                    Exit Sub
            End Select

            '----------------------------------------------------------------------------------------------
        Case 7 '读历史记录
            If ComCmd.ReadEventLog = False Then Exit Sub
            ' On success WorkNum stays 7 and the next call enters case 8. On failure the reset
            ' returns the machine to case 1.
            If ReadEventlog() Then
                ProgressBar.Visible = False
                ComCmd.ReadEventLog = False
                MsgBox(Info(ParaSet_9700.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            Else
                WorkNum = 0
                ComCmd.ReadEventLog = False
                ProgressBar.Visible = False
                MsgBox(Info(ParaSet_9700.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
            End If
            '----------------------------------------------------------------------------------------------
        Case 8  '清除历史记录
            If ComCmd.ClrEventLog = False Then Exit Sub
            ' Same password gate as case 6, using the clear-log failure message.
            Select Case ReadModulePassword()
                Case ReadPWResult.通讯失败
                    ComCmd.ClrEventLog = False
                    MsgBox(Info(ParaSet_9700.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    Exit Sub
                Case ReadPWResult.密码错误
                    ComCmd.ClrEventLog = False
                    ProgressBar.Visible = False
                    Exit Sub
                Case Else

                    If ClearEvent() = False Then
                        MsgBox(Info(ParaSet_9700.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        ComCmd.ClrEventLog = False
                    Else
                        MsgBox(Info(ParaSet_9700.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    End If
            End Select
            ' The request is cleared after any outcome, so each request triggers at most one clear
            ' attempt.
            ComCmd.ClrEventLog = False
            '----------------------------------------------------------------------------------------------
        Case 9  '写入校准数据
            ' A nonzero WriteJZData is the target start register. Password failures clear it and
            ' exit before any write.
            If ComCmd.WriteJZData Then
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(ParaSet_9700.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WriteJZData = 0
                        ProgressBar.Visible = False
                        Exit Sub
                    Case Else
                        ' Entries equal to &HFFFF are skipped. Each other entry i is written with
                        ' Cmd06 to (WriteJZData And &HFFFF)+i, using device address 0 rather than
                        ' ModAddr. For example, start 9100 with buffer {5, &HFFFF, 7} writes 5 to
                        ' 9100 and 7 to 9102. A failed write resets the machine and abandons the
                        ' remaining entries.
                        For i = 0 To JZDataBuf.Length - 1
                            If JZDataBuf(i) <> &HFFFF Then
                                If ReadWriteData(0, Cmd06, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i)) = False Then
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0
                                    Exit Sub
                                Else
                                    ' For start values 9100 and 9101 the 恢复成功 message appears
                                    ' after every entry written, not once per request.
                                    If ComCmd.WriteJZData = 9100 Or ComCmd.WriteJZData = 9101 Then
                                        MsgBox(Info(ParaSet_9700.info_Text.恢复成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                                    End If
                                End If
                            End If
                        Next
                End Select
                ' This point is reached only after the loop has finished. WorkNum 1 makes the next
                ' call run case 2 directly. A count of 5 makes the JZData branch reload the sensor
                ' group on that pass.
                ComCmd.WriteJZData = 0
                WorkNum = 1
                ReadModdataCount = 5
            End If
            '----------------------------------------------------------------------------------------------
        Case 10 '读历史记录more
            ' Both log kinds can be read in one call, the big one first. A failure on the big read
            ' exits before the small read is tried.
            If ComCmd.ReadMoreEventLog_Big = False And ComCmd.ReadMoreEventLog_Small = False Then Exit Sub
            If ComCmd.ReadMoreEventLog_Big = True Then
                If ReadMoreEventlog_Big() Then
                    ProgressBar.Visible = False
                    ComCmd.ReadMoreEventLog_Big = False
                    MsgBox(Info(ParaSet_9700.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                Else
                    WorkNum = 0
                    ComCmd.ReadMoreEventLog_Big = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9700.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    Exit Sub
                End If
            End If
            If ComCmd.ReadMoreEventLog_Small = True Then
                ' The small log is read from MoreEventRecord_SmallAddr. On success it raises
                ' ReadMoreOverEvent_Small instead of showing a message, so listeners receive the
                ' completion.
                If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) Then
                    ProgressBar.Visible = False
                    ComCmd.ReadMoreEventLog_Small = False
                    RaiseEvent ReadMoreOverEvent_Small()

                Else
                    WorkNum = 0
                    ComCmd.ReadMoreEventLog_Small = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_9700.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    Exit Sub
                End If

            End If
            '----------------------------------------------------------------------------------------------
        Case 11  '清除历史记录
            If ComCmd.ClrMoreEventLog = False Then Exit Sub
            ' Same password gate as case 8, except that a communication failure here also resets
            ' the machine.
            Select Case ReadModulePassword()
                Case ReadPWResult.通讯失败
                    WorkNum = 0
                    ComCmd.ClrMoreEventLog = False
                    MsgBox(Info(ParaSet_9700.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    Exit Sub
                Case ReadPWResult.密码错误
                    ComCmd.ClrMoreEventLog = False
                    ProgressBar.Visible = False
                    Exit Sub
                Case Else

                    If ClearMoreEvent() = False Then
                        MsgBox(Info(ParaSet_9700.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                        ComCmd.ClrMoreEventLog = False
                    Else
                        MsgBox(Info(ParaSet_9700.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9700.info_Text.提示))
                    End If
            End Select
            ' The request is cleared after any outcome.
            ComCmd.ClrMoreEventLog = False

            '----------------------------------------------------------------------------------------------
        Case Else
            ' Any value past the defined cases, such as 12 after case 11, becomes 1, so the next
            ' call resumes polling at case 2.
            WorkNum = 1
    End Select
    End Sub

    ''' <summary>
    ''' Reads 411 registers from Addr_Monitor into RealTimeData(0) through RealTimeData(410). On
    ''' failure it sets WorkNum to 0 itself and returns False, so callers only need to exit.
    ''' </summary>
    Private Function ReadMonitorData() As Boolean
        If ReadWriteData(ModAddr, Cmd03, Addr_Monitor, 411) = False Then
            WorkNum = 0
            Return False
        Else
            For i As Integer = 0 To 410
                RealTimeData(i) = InData(i)
            Next
        End If
        Return True
    End Function
    ''' <summary>
    ''' Raised from case 10 after the small log read succeeds; that read signals completion only
    ''' through this event.
    ''' </summary>
    Event ReadMoreOverEvent_Small()
End Module
