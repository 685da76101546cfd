' Runs one step of a polling state machine on each call to Main_BigCycle, keeping its place in the
' shared WorkNum counter. WorkNum is incremented on entry, so setting it to n makes the next call
' run Case n+1. Case 2 polls the alarm and monitor registers. While the monitor view asks for
' data, Case 2 also picks the next step from the pending ComCmd flags; otherwise the steps from
' Case 3 run in order and Case Else wraps back to polling. Each command step checks and clears its
' own flag, and a failure that sets WorkNum to 0 sends the next call to Case 1, which resets every
' flag.
Imports NorleNix

Module WorkMain_3020
    '-----------------------------------------------------------------------------------------
    '大循环功能
    '-----------------------------------------------------------------------------------------
    Public Sub Main_BigCycle()
        ' When ComStyle is 4, the call only hands over to Cloud_RWData_3020: it reads if RConfig
        ' is set, otherwise it writes if WConfig is set. It returns without touching WorkNum, so
        ' the serial steps below never run in that mode.
        If Common.ComStyle = 4 Then
            If Common.ComCmd.RConfig = True Then
                Call Cloud_RWData_3020.Cloud_ReadData()
                Exit Sub
            Else
                If Common.ComCmd.WConfig = True Then
                    Call Cloud_RWData_3020.Cloud_WriteData()
                    Exit Sub
                End If
            End If
            Exit Sub
        End If


        ' Advancing first means a step that leaves WorkNum alone is followed by the next numbered
        ' step on the next call, and a step that sets WorkNum to 0 leads to Case 1.
        WorkNum = WorkNum + 1
        ' A positive WriteJZData jumps straight to Case 9 within this same call, ahead of whatever
        ' step was due. WorkNum stays 9 afterward unless a write fails, so the next call falls
        ' into Case Else and resumes polling.
        If Common.ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        End If
        Select Case WorkNum
            ' Clears every pending command and the alarm state and hides the progress bar; this is
            ' where a failure that sets WorkNum to 0 lands. RModeConfig is set True here, so the
            ' first dispatch in Case 2 routes to Case 3.
            Case 1 '初始串口命令
                Common.ComCmd.RConfig = False
                Common.ComCmd.WConfig = False
                Common.ComCmd.RData = 0
                Common.ComCmd.RLCDDisPlay = True ' 远程更改界面
                Common.ComCmd.RModeConfig = True ' 从模块中读机组状态
                Common.ComCmd.WriteJZData = 0
                Common.ComCmd.RemoteControl = 0
                Common.ComCmd.ReadEventLog = False
                Common.ComCmd.ClrEventLog = False
                Common.ComCmd.WritePicture = False
                Common.AlarmType = Common._AlarmType.NoAlarm
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                ' A refresh is requested only while no communication error is flagged.
                If Common.Com_Err = False Then
                    Common.Com_Refresh = True
                End If

            Case 2
                ' Any failed read sets WorkNum to 0 and returns, so the next call starts again
                ' from Case 1.
                If ReadWriteData(Common.ModAddr, 3, 0, 22, 0) = False Then  '实时记录状态 
                    WorkNum = 0
                    Exit Sub
                End If
                ' Bit 2 of the first status word is tested before bit 1, so when both are set the
                ' shutdown alarm takes precedence over the ordinary alarm.
                If SharedFun.BitUshortN(RealTimeByteData(0), 2) Then
                    Common.AlarmType = Common._AlarmType.ShutdownAlarm
                Else
                    If SharedFun.BitUshortN(RealTimeByteData(0), 1) Then
                        Common.AlarmType = Common._AlarmType.Alarm
                    Else
                        Common.AlarmType = Common._AlarmType.NoAlarm
                    End If
                End If
                ' InData holds the latest read result and the calibration read below reuses it, so
                ' the 85 monitor values are copied into RealTimeData before any further read.
                If ReadWriteData(Common.ModAddr, 3, Mod_Enum_3020.Addr_Monitor, 85, 0) = False Then  '实时记录状态 
                    WorkNum = 0
                    Exit Sub
                End If

                Dim i As Integer
                For i = 0 To 84
                    RealTimeData(i) = InData(i)
                Next

                ' ReadMonitorData gates both the extra reads and the command dispatch below. With
                ' it False, this case only updates AlarmType and RealTimeData and leaves WorkNum
                ' at 2.
                If Common.ComCmd.ReadMonitorData = True Then '需要更新控制界面ReadMonitorData=true
                    ' The three block reads run once in seven passes. Starting from 0, the counter
                    ' climbs to 6 over six passes, and on the seventh it resets to 0 and reads,
                    ' provided ReadMonitorData stays True.
                    If ReadModdataCount <= 5 Then
                        ReadModdataCount = ReadModdataCount + 1
                    Else
                        ReadModdataCount = 0
                        ' The empty Then branches mean only a False result matters; it aborts the
                        ' pass and restarts from Case 1.
                        If BigConfig_1000.ReadModValue Then
                        Else
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_2000.ReadModValue Then
                        Else
                            WorkNum = 0
                            Exit Sub
                        End If
                        If BigConfig_1100.ReadModValue Then
                        Else
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If

                    ' Calibration values are read on every pass while ReadJZData is set, unlike
                    ' the throttled block reads above.
                    If Common.ComCmd.ReadJZData = True Then '需要更新校准界面 
                        If ReadWriteData(Common.ModAddr, 3, Mod_Enum_3020.Addr_Adjust_9000, 32, 0) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If

                        ' The 32 calibration values are copied out of InData right after their
                        ' read, before a later read reuses the buffer.
                        For i = 0 To 31
                            JZSJData(i) = InData(i)
                        Next
                    End If


                    ' Each value chosen here is one less than the step wanted, because WorkNum is
                    ' incremented on entry: 2 runs Case 3, 3 runs Case 4, and so on up to 8
                    ' running Case 9. Earlier flags take priority, but the cases then run in
                    ' sequence, so a remote command pending behind RModeConfig is handled one call
                    ' later in Case 4. With nothing pending, 1 keeps the machine on Case 2 for
                    ' continuous polling.
                    If Common.ComCmd.RModeConfig = True Then
                        WorkNum = 2
                    Else
                        If Common.ComCmd.RemoteControl <> 0 Then
                            WorkNum = 3
                        Else
                            If Common.ComCmd.RConfig = True Then
                                WorkNum = 4
                            Else
                                If Common.ComCmd.WConfig = True Then
                                    WorkNum = 5
                                Else
                                    If Common.ComCmd.ReadEventLog = True Then
                                        WorkNum = 6
                                    Else
                                        If Common.ComCmd.ClrEventLog = True Then
                                            WorkNum = 7
                                        Else
                                            ' Only this exact value routes to Case 9 here; a
                                            ' positive value is already caught at the top of the
                                            ' call.
                                            If Common.ComCmd.WriteJZData = &HFFFFFFFF Then
                                                WorkNum = 8
                                            Else
                                                WorkNum = 1
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case 3
                ' Only the flag is cleared; WorkNum is left at 3, so the next call runs Case 4.
                If Common.ComCmd.RModeConfig = True Then
                    Common.ComCmd.RModeConfig = False
                End If


            Case 4
                ' RemoteControl holds the target address plus one so that 0 can mean no command;
                ' for example, RemoteControl 1 writes at address 0. The command is cleared whether
                ' or not the write succeeds, so a failed command is not retried.
                If Common.ComCmd.RemoteControl <> 0 Then
                    If Common_3020.ReadWriteData(Common.ModAddr, 5, Common.ComCmd.RemoteControl - 1, 65280, 0) = False Then
                        WorkNum = 0
                        Common.ComCmd.RemoteControl = 0
                    Else
                        Common.ComCmd.RemoteControl = 0
                    End If
                End If


            Case 5
                If Common.ComCmd.RConfig = True Then
                    ' The ten block reads run in a fixed order and stop at the first failure. A
                    ' failure resets WorkNum, clears RConfig, hides the progress bar and shows the
                    ' read-failed message; the bar values mark progress through that sequence.
                    Common.ProgressBar.Value = 20
                    If Define_3020.BigConfig_1000.ReadConfig = False Then
                        WorkNum = 0
                        Common.ComCmd.RConfig = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                    Else
                        Common.ProgressBar.Value = 40
                        If Define_3020.BigConfig_1100.ReadConfig = False Then
                            WorkNum = 0
                            Common.ComCmd.RConfig = False
                            Common.ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                        Else
                            If Define_3020.BigConfig_1200.ReadConfig = False Then
                                WorkNum = 0
                                Common.ComCmd.RConfig = False
                                Common.ProgressBar.Visible = False
                                MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                            Else
                                If Define_3020.BigConfig_1300.ReadConfig = False Then
                                    WorkNum = 0
                                    Common.ComCmd.RConfig = False
                                    Common.ProgressBar.Visible = False
                                    MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                                Else
                                    If Define_3020.BigConfig_1400.ReadConfig = False Then
                                        WorkNum = 0
                                        Common.ComCmd.RConfig = False
                                        Common.ProgressBar.Visible = False
                                        MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                                    Else
                                        If Define_3020.BigConfig_1500.ReadConfig = False Then
                                            WorkNum = 0
                                            Common.ComCmd.RConfig = False
                                            Common.ProgressBar.Visible = False
                                            MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                                        Else
                                            Common.ProgressBar.Value = 60
                                            If Define_3020.BigConfig_1600.ReadConfig = False Then
                                                WorkNum = 0
                                                Common.ComCmd.RConfig = False
                                                Common.ProgressBar.Visible = False
                                                ' RestoreInitPassword runs on both outcomes of the
                                                ' BigConfig_1600 read, so ConfigList(3) of that
                                                ' block returns to its InitValue whenever the
                                                ' sequence gets this far.
                                                RestoreInitPassword()
                                                MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                                            Else
                                                RestoreInitPassword()
                                                Common.ProgressBar.Value = 80
                                                If Define_3020.BigConfig_2000.ReadConfig = False Then
                                                    WorkNum = 0
                                                    Common.ComCmd.RConfig = False
                                                    Common.ProgressBar.Visible = False
                                                    MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                                                Else
                                                    Common.ProgressBar.Value = 90
                                                    If Define_3020.BigConfig_2300.ReadConfig = False Then
                                                        WorkNum = 0
                                                        Common.ComCmd.RConfig = False
                                                        Common.ProgressBar.Visible = False
                                                        MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                                                    Else
                                                        Common.ProgressBar.Value = 95
                                                        If Define_3020.BigConfig_2400.ReadConfig = False Then
                                                            WorkNum = 0
                                                            Common.ComCmd.RConfig = False
                                                            Common.ProgressBar.Visible = False
                                                            MsgBox(Info(ParaSet_3020.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                                                        Else
                                                            Common.ProgressBar.Value = 100
                                                            Common.ProgressBar.Visible = False
                                                            Common.ProgressBar.Value = 0
                                                            Common.ComCmd.RConfig = False
                                                            ' Enabled is turned off and back on while
                                                            ' ReadValueFlag is True, so any handler reacting to
                                                            ' that change sees the flag set; the flag is cleared
                                                            ' straight after.
                                                            ReadValueFlag = True
                                                            Common.fr.Enabled = False
                                                            Common.fr.Enabled = True
                                                            ReadValueFlag = False
                                                            MsgBox(Info(ParaSet_3020.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_3020.info_Text.提示))
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Case 6
                If Common.ComCmd.WConfig = True Then
                    ' Only the two listed results stop the write; any other result from
                    ' ReadModulePassword lets it proceed. Both stops clear WConfig but leave
                    ' WorkNum at 5, so the next call moves on to Case 7.
                    Select Case Common_3020.ReadModulePassword
                        ' A communication failure reports a write error, while the other stop
                        ' result exits with no message, only hiding the progress bar.
                        Case Common_3020.ReadPWResult.通讯失败
                            Common.ComCmd.WConfig = False
                            MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                            Exit Sub
                        Case Common_3020.ReadPWResult.密码错误
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            Exit Sub
                    End Select
                    ' ReadValueFlag is False during this Enabled toggle, the opposite of the read
                    ' path in Case 5.
                    ReadValueFlag = False
                    Common.fr.Enabled = False
                    Common.fr.Enabled = True
                    Common.ProgressBar.Visible = True
                    Common.ProgressBar.Value = 5
                    ' All ten ReadModValue calls finish before the first WriteConfig call, so a
                    ' failure in any of them aborts before any WriteConfig runs. Every failure
                    ' path below resets WorkNum, clears WConfig, hides the bar, calls
                    ' RestoreInitPassword and shows the write-failed message.
                    If BigConfig_1000.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    Common.ProgressBar.Value = 10
                    If BigConfig_1100.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_1200.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_1300.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_1400.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_1500.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_1600.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    Common.ProgressBar.Value = 15
                    If BigConfig_2000.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_2300.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    Common.ProgressBar.Value = 20
                    If BigConfig_2400.ReadModValue() = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If

                    ' The number pairs passed to WriteConfig rise with call order, and for most
                    ' calls the first plus the second gives the next call's first. For example,
                    ' 70+5 gives 75, 80+15 gives 95, and the last pair, 98+2, reaches 100.
                    If BigConfig_1000.WriteConfig(20, 30) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If


                    If BigConfig_1100.WriteConfig(30, 10) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_1200.WriteConfig(40, 10) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If


                    If BigConfig_1300.WriteConfig(50, 10) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If


                    If BigConfig_1400.WriteConfig(60, 10) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If

                    If BigConfig_1500.WriteConfig(70, 5) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If

                    If BigConfig_1600.WriteConfig(75, 3) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_2000.WriteConfig(80, 15) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_2300.WriteConfig(95, 3) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    If BigConfig_2400.WriteConfig(98, 2) = False Then
                        WorkNum = 0
                        Common.ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        RestoreInitPassword()
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Exit Sub
                    End If
                    ' The picture is written only when WritePicture was requested, and only after
                    ' every configuration block has been written.
                    If Common.ComCmd.WritePicture = True Then
                        If Common_3020.WritePicture = False Then
                            WorkNum = 0
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            RestoreInitPassword()
                            MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                            Exit Sub
                        End If
                    End If
                    ' On success WorkNum is left at 6, so the next call runs Case 7.
                    Common.ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    MsgBox(Common_3020.Info(ParaSet_3020.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                End If
            Case 7
                ' A failed event-log read resets WorkNum to 0; on either outcome the flag is
                ' cleared, so the read is not repeated.
                If Common.ComCmd.ReadEventLog = True Then
                    If Common_3020.ReadEventlog = True Then
                        Common.ProgressBar.Visible = False
                        Common.ComCmd.ReadEventLog = False
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.读历史记录成功))
                    Else
                        WorkNum = 0
                        Common.ComCmd.ReadEventLog = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.读历史记录失败))
                    End If
                End If
            Case 8
                If Common.ComCmd.ClrEventLog = True Then
                    ' Same password gate as the configuration write; both stop results clear
                    ' ClrEventLog without resetting WorkNum.
                    Select Case Common_3020.ReadModulePassword
                        Case Common_3020.ReadPWResult.通讯失败
                            Common.ComCmd.ClrEventLog = False
                            MsgBox(Common_3020.Info(ParaSet_3020.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                            Exit Sub
                        Case Common_3020.ReadPWResult.密码错误
                            Common.ComCmd.ClrEventLog = False
                            Common.ProgressBar.Visible = False
                            Exit Sub
                    End Select
                    ' A failed clear only shows a message and does not reset WorkNum, unlike the
                    ' communication failures elsewhere. ClrEventLog is cleared on both outcomes.
                    If Common_3020.ClearEvent = False Then
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                        Common.ComCmd.ClrEventLog = False
                    Else
                        MsgBox(Common_3020.Info(ParaSet_3020.info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                    End If
                    Common.ComCmd.ClrEventLog = False
                End If
            Case 9
                If Common.ComCmd.WriteJZData <> 0 Then
                    ' Same password gate again; both stop results clear WriteJZData, so neither
                    ' the jump at the top nor the dispatch re-enters Case 9.
                    Select Case Common_3020.ReadModulePassword
                        Case Common_3020.ReadPWResult.通讯失败
                            Common.ComCmd.WriteJZData = 0
                            MsgBox(Common_3020.Info(ParaSet_3020.info_Text.写入数据失败), MsgBoxStyle.Information, Common_3020.Info(ParaSet_3020.info_Text.提示))
                            Exit Sub
                        Case Common_3020.ReadPWResult.密码错误
                            Common.ComCmd.WriteJZData = 0
                            Common.ProgressBar.Visible = False
                            Exit Sub
                    End Select

                    ' Buffer entries equal to &HFFFF are skipped. Each other entry is written to
                    ' the low 16 bits of WriteJZData plus its index, sent with device address 0
                    ' rather than ModAddr. For example, with low bits 100 and a buffer of 5,
                    ' &HFFFF, 7, the values 5 and 7 go to 100 and 102, and 101 is untouched.
                    For i As Integer = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(i) <> &HFFFF& Then
                            If Common_3020.ReadWriteData(0, 6, (Common.ComCmd.WriteJZData And &HFFFF&) + i, JZDataBuf(i), 0) = False Then
                                ' The first failed write abandons the remaining entries; entries
                                ' already written stay written.
                                WorkNum = 0
                                Common.ComCmd.WriteJZData = 0
                                Exit Sub
                            End If
                        End If

                    Next
                    ' Clearing the command stops the jump at the top of the call from re-entering
                    ' Case 9.
                    Common.ComCmd.WriteJZData = 0
                End If
            Case Else
                ' Past Case 9 the machine wraps to 1, so the next call runs Case 2 again; a normal
                ' wrap does not revisit Case 1.
                WorkNum = 1
        End Select
    End Sub

    '-----------------------------------------------------------------------------------------
    '修改访问者密码
    '-----------------------------------------------------------------------------------------
    Sub RestoreInitPassword()
        ' Clears IFWriteContrPassword and puts ConfigList(3) of BigConfig_1600 back to its
        ' InitValue, discarding whatever value the read or write sequence left there. It is called
        ' from Case 5 and from every failure path in Case 6 after the password check.
        IFWriteContrPassword = False
        BigConfig_1600.ConfigList(3).IndataValue = BigConfig_1600.ConfigList(3).InitValue
    End Sub
 End Module
