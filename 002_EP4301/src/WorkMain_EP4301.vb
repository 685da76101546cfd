' Runs the EP4301 controller's communication work one step per call to Main_BigCycle, with the
' module-level WorkNum kept between calls to choose which Select Case branch runs. In cloud mode
' (ComStyle 4) it only hands a pending config read or write to Cloud_RWData_EP4301 and leaves
' WorkNum alone. Otherwise it runs a reset step and then a real-time poll step. The poll step can
' move to a command step by setting WorkNum one below that step's number, because the next call
' adds one first. A failed transfer sets WorkNum to 0 so the next call runs the reset step, which
' clears every pending command. RestoreInitPassword puts two config entries back to their initial
' values and is called after a config read and when a picture write fails.
Imports NorleNix

Module WorkMain_EP4301

    ''' <summary>
    ''' Called once per cycle; each call does at most one case's worth of work and returns.
    ''' </summary>
    Public Sub Main_BigCycle()

        ' In cloud mode RConfig is checked first, so it wins when both RConfig and WConfig are
        ' set, and no WorkNum step runs at all.
        If Common.ComStyle = 4 Then
            If Common.ComCmd.RConfig = True Then
                Cloud_RWData_EP4301.Cloud_ReadData()
            ElseIf Common.ComCmd.WConfig = True Then
                Cloud_RWData_EP4301.Cloud_WriteData()
            End If
            Exit Sub
        End If

        ' WorkNum advances before the Select, so a case that sets WorkNum to N makes the next call
        ' run case N+1, and setting it to 0 makes the next call run case 1.
        WorkNum += 1
        ' While WriteJZData is above zero, every call jumps straight to case 9, ahead of any other
        ' pending command or the polling sequence.
        If Common.ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        End If

        Select Case WorkNum

            ' Setting RModeConfig True here means the first dispatch from case 2 after a reset
            ' goes to case 3, which clears it again.
            Case 1   '1 复位所有命令、进度条复位、监控数据个数复位
                Common.ComCmd.RConfig = False
                Common.ComCmd.WConfig = False
                Common.ComCmd.RData = 0
                Common.ComCmd.RLCDDisPlay = True
                Common.ComCmd.RModeConfig = True
                Common.ComCmd.WriteJZData = 0
                Common.ComCmd.RemoteControl = 0
                Common.ComCmd.ReadEventLog = False
                Common.ComCmd.ClrEventLog = False
                Common.ComCmd.WritePicture = False
                Common.AlarmType = Common._AlarmType.非法值
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                Common.BtnCancel.Visible = False
                ' ReDim without Preserve gives a fresh 15-element array, indexes 0 to 14, all
                ' zero, so no status bits from before the reset remain.
                ReDim RealTimeByteData(14)
                If Common.Com_Err = False Then '正常通探
                    Common.Com_Refresh = True
                End If

            Case 2   '2 读控制器实时数据
                ' The bit tests below read RealTimeByteData(0), so this read is relied on to fill
                ' that array; on failure WorkNum 0 sends the next call back to the reset step.
                If Common_EP4301.ReadWriteData(Common.ModAddr, 1, &H0, 120, &H0) = False Then
                    WorkNum = 0
                Else

                    ' Bit 2 is tested before bit 1, so when both are set the alarm is 故障, not 停机;
                    ' with neither set it falls back to 非法值.
                    If SharedFun.BitByteN(RealTimeByteData(0), 2) Then '停机故障
                        Common.AlarmType = Common._AlarmType.故障
                    ElseIf SharedFun.BitByteN(RealTimeByteData(0), 1) Then '停机故障
                        Common.AlarmType = Common._AlarmType.停机
                    Else
                        Common.AlarmType = Common._AlarmType.非法值
                    End If


                    ' Register &H53 (83) is read alone first because its value decides how long
                    ' the full block read must be.
                    If Common_EP4301.ReadWriteData(Common.ModAddr, 3, &H53, 1, &H0) = False Then
                        WorkNum = 0
                    Else
                        RealTimeData(&H53) = InData(0)
                        ' A value of 18 or more reads &H144 = 324 registers into
                        ' RealTimeData(0..323); for example 17 reads only &H12D = 301 registers
                        ' into 0..300. The same register 83 is also the one compared against 17
                        ' for BigConfig_2242 and passed to PDVer_Date in cases 5 and 6.
                        If RealTimeData(&H53) >= 18 Then
                            If Common_EP4301.ReadWriteData(Common.ModAddr, 3, &H0, &H144, &H0) Then
                                For i = 0 To 323
                                    RealTimeData(i) = InData(i)
                                Next
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If

                        Else
                            If Common_EP4301.ReadWriteData(Common.ModAddr, 3, &H0, &H12D, &H0) Then
                                For i = 0 To 300
                                    RealTimeData(i) = InData(i)
                                Next
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                        End If

                        ' The module value reads, the calibration read and the command dispatch
                        ' all sit inside this If. When ReadMonitorData is False, WorkNum stays 2
                        ' and the next call simply walks on to case 3.
                        If Common.ComCmd.ReadMonitorData Then
                            ' The counter holds the module value reads to one in seven passes:
                            ' from 0 it climbs 1 to 6 over six passes, and on the seventh pass it
                            ' sees 6, resets to 0 and reads.
                            If ReadModdataCount <= 5 Then
                                ReadModdataCount += 1
                            Else
                                ReadModdataCount = 0

                                ' Each block is read in turn, and the first failure abandons the
                                ' rest and sends the next call to the reset step.
                                If BigConfig_1000.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                If BigConfig_2000.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                If BigConfig_4500.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                If BigConfig_4600.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                If BigConfig_4800.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Sub
                                End If
                                ' BigConfig_2242 is only read when register 83 is 17 or more, the
                                ' same condition used for it in cases 5 and 6.
                                If RealTimeData(&H53) >= 17 Then
                                    If BigConfig_2242.ReadModValue = False Then
                                        WorkNum = 0
                                        Exit Sub
                                    End If
                                End If
                            End If

                            ' Calibration data is gathered from two ranges: 11 registers from
                            ' Addr_Adjust_1091 fill JZSJData(0..10), and 9 from Addr_Adjust_2226
                            ' fill JZSJData(11..19).
                            If Common.ComCmd.ReadJZData Then
                                If Common_EP4301.ReadWriteData(Common.ModAddr, 3, Mod_Enum_EP4301.Addr_Adjust_1091, &HB, &H0) = False Then
                                    WorkNum = 0
                                    Exit Sub
                                End If

                                For i = 0 To 10
                                    JZSJData(i) = InData(i)
                                Next

                                If Common_EP4301.ReadWriteData(Common.ModAddr, 3, Mod_Enum_EP4301.Addr_Adjust_2226, 9, &H0) = False Then
                                    WorkNum = 0
                                    Exit Sub
                                End If

                                ' InData restarts at 0 for the second read, so i - 11 maps
                                ' JZSJData(11) to InData(0) through JZSJData(19) to InData(8).
                                For i = 11 To 19
                                    JZSJData(i) = InData(i - 11)
                                Next
                            End If


                            ' Commands are served in this priority order, one per dispatch. Each
                            ' target is one below its case: for example, RConfig sets 4 so the
                            ' next call runs case 5. With no command pending, 1 makes the next
                            ' call poll again in case 2.
                            If Common.ComCmd.RModeConfig Then
                                WorkNum = 2
                            ElseIf Common.ComCmd.RemoteControl Then
                                WorkNum = 3
                            ElseIf Common.ComCmd.RConfig Then
                                WorkNum = 4
                            ElseIf Common.ComCmd.WConfig Then
                                WorkNum = 5
                            ElseIf Common.ComCmd.ReadEventLog Then
                                WorkNum = 6
                            ElseIf Common.ComCmd.ClrEventLog Then
                                WorkNum = 7
                            ElseIf Common.ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then
                                WorkNum = 8
                            Else
                                WorkNum = 1
                            End If
                        End If
                    End If
                End If

            ' Besides being a dispatch target, this case is reached by plain stepping after case
            ' 2. Each later case checks its own flag first, so stepping through cases with no
            ' pending command does nothing.
            Case 3
                If Common.ComCmd.RModeConfig Then
                    Common.ComCmd.RModeConfig = False
                End If


            Case 4   '遥控
                If Common.ComCmd.RemoteControl Then
                    ' RemoteControl is one-based: a value of 3 writes &HFF00 to address 2, so 0
                    ' means no command. It is cleared whether the write succeeds or fails, so a
                    ' failed command is never retried.
                    If Common_EP4301.ReadWriteData(Common.ModAddr, 5, Common.ComCmd.RemoteControl - 1, &HFF00, &H0) = False Then
                        WorkNum = 0
                        Common.ComCmd.RemoteControl = 0
                    Else
                        Common.ComCmd.RemoteControl = 0
                    End If
                End If


            Case 5    '从控制器读配置
                If Common.ComCmd.RConfig Then
                    ' The version check uses register 83 and registers 124 to 126 from the last
                    ' poll. If it fails, the read is dropped without any transfer.
                    If SharedFun.PDVer_Date(Common.ContrConfigName, RealTimeData(83), RealTimeData(124), RealTimeData(125), RealTimeData(126)) = False Then
                        Common.ProgressBar.Visible = False
                        Common.ProgressBar.Value = 0
                        Common.ComCmd.RConfig = False
                        Exit Sub
                    End If

                    ' The second argument rises from 40 to 99 across the blocks, and the bar is
                    ' set to 100 once all have been read. A failed read returns here with RConfig
                    ' still set by this code.
                    If Common_EP4301.ReadConfig(BigConfig_1000, 40) = False Then Exit Sub
                    ' This runs right after BigConfig_1000 is read and before BigConfig_2000 is
                    ' read, so the order of these two lines matters.
                    RestoreInitPassword()
                    If Common_EP4301.ReadConfig(BigConfig_1106, 50) = False Then Exit Sub
                    If Common_EP4301.ReadConfig(BigConfig_2000, 60) = False Then Exit Sub

                    If Common_EP4301.ReadConfig(BigConfig_4500, 80) = False Then Exit Sub
                    If Common_EP4301.ReadConfig(BigConfig_4600, 85) = False Then Exit Sub
                    If Common_EP4301.ReadConfig(BigConfig_4700, 90) = False Then Exit Sub
                    If Common_EP4301.ReadConfig(BigConfig_4800, 92) = False Then Exit Sub


                    If Common_EP4301.ReadConfig(BigConfig_2235, 94) = False Then Exit Sub
                    If RealTimeData(83) >= 17 Then
                        If Common_EP4301.ReadConfig(BigConfig_2242, 99) = False Then Exit Sub
                    End If

                    Common.ProgressBar.Value = 100
                    Common.ProgressBar.Visible = False
                    Common.ProgressBar.Value = 0
                    Common.ComCmd.RConfig = False
                    ' The form's Enabled is toggled while ReadValueFlag is True, so any code
                    ' reacting to that change sees the flag set. The flag is cleared straight
                    ' after.
                    ReadValueFlag = True
                    Common.fr.Enabled = False
                    Common.fr.Enabled = True
                    ReadValueFlag = False

                    MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.读取配置完成), MsgBoxStyle.Information, Common_EP4301.Info(ParaSet_EP4301.info_Text.提示))

                End If

            Case 6   '配置写入到控制器
                If Common.ComCmd.WConfig Then
                    If SharedFun.PDVer_Date(Common.ContrConfigName, RealTimeData(83), RealTimeData(124), RealTimeData(125), RealTimeData(126)) = False Then
                        Common.ProgressBar.Visible = False
                        Common.ProgressBar.Value = 0
                        Common.ComCmd.WConfig = False
                        Exit Sub
                    End If
                    ' The write only goes ahead when the password read returns neither 通讯失败 nor
                    ' 密码错误. On 密码错误 the flag is cleared without a message here.
                    Select Case Common_EP4301.ReadModulePassword()
                        Case Common_EP4301.ReadPWResult.通讯失败
                            Common.ComCmd.WConfig = False
                            MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.写入数据失败), MsgBoxStyle.Information, Common_EP4301.Info(ParaSet_EP4301.info_Text.提示))
                            Exit Sub
                        Case Common_EP4301.ReadPWResult.密码错误
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                        Case Else
                            ReadValueFlag = False
                            Common.fr.Enabled = False
                            Common.fr.Enabled = True

                            Common.ProgressBar.Visible = True
                            ' The current module values of every block are read first, with the
                            ' bar running from 5 to 20, before any block is written.
                            If Common_EP4301.ReadModConfig(BigConfig_1000, 5) = False Then Exit Sub
                            If Common_EP4301.ReadModConfig(BigConfig_1106, 10) = False Then Exit Sub
                            If Common_EP4301.ReadModConfig(BigConfig_2000, 15) = False Then Exit Sub
                            If Common_EP4301.ReadModConfig(BigConfig_4500, 17) = False Then Exit Sub
                            If Common_EP4301.ReadModConfig(BigConfig_4600, 18) = False Then Exit Sub
                            If Common_EP4301.ReadModConfig(BigConfig_4700, 19) = False Then Exit Sub
                            If Common_EP4301.ReadModConfig(BigConfig_4800, 20) = False Then Exit Sub
                            If Common_EP4301.ReadModConfig(BigConfig_2235, 20) = False Then Exit Sub
                            If RealTimeData(83) >= 17 Then
                                If Common_EP4301.ReadModConfig(BigConfig_2242, 20) = False Then Exit Sub
                            End If
                            Common.BtnCancel.Visible = True
                            ' The cancel button is shown only while the blocks are being written.
                            ' The third argument is 10 for the first three blocks and 5 for the
                            ' rest.
                            If Common_EP4301.WriteConfig(BigConfig_1000, 30, 10) = False Then Exit Sub
                            If Common_EP4301.WriteConfig(BigConfig_1106, 40, 10) = False Then Exit Sub
                            If Common_EP4301.WriteConfig(BigConfig_2000, 50, 10) = False Then Exit Sub
                            If Common_EP4301.WriteConfig(BigConfig_4500, 65, 5) = False Then Exit Sub
                            If Common_EP4301.WriteConfig(BigConfig_4600, 70, 5) = False Then Exit Sub
                            If Common_EP4301.WriteConfig(BigConfig_4700, 75, 5) = False Then Exit Sub
                            If Common_EP4301.WriteConfig(BigConfig_4800, 80, 5) = False Then Exit Sub
                            If Common_EP4301.WriteConfig(BigConfig_2235, 85, 5) = False Then Exit Sub
                            If RealTimeData(83) >= 17 Then
                                If Common_EP4301.WriteConfig(BigConfig_2242, 90, 5) = False Then Exit Sub
                            End If
                            Common.BtnCancel.Visible = False
                            Common.CancelFlag = False

                            ' A picture write is sent only when requested. If it fails, the write
                            ' is abandoned and RestoreInitPassword runs before the failure
                            ' message.
                            If Common.ComCmd.WritePicture = True Then
                                If Common_EP4301.WritePicture() = False Then '发送图片配置
                                    WorkNum = 0
                                    Common.ComCmd.WConfig = False
                                    Common.ProgressBar.Visible = False
                                    RestoreInitPassword()
                                    MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.写入数据失败), MsgBoxStyle.Information, Common_EP4301.Info(ParaSet_EP4301.info_Text.提示))
                                    Exit Sub
                                End If
                            End If
                            '将过载保护复位，故障停机
                            BigConfig_2000.ConfigList(126).IndataValue = 0
                            BigConfig_2000.ConfigList(135).IndataValue = 0
                            BigConfig_2000.ConfigList(144).IndataValue = 0
                            ' This success path ends like a config read: flags and bar are
                            ' cleared, then the form is toggled with ReadValueFlag set.
                            Common.ComCmd.WConfig = False
                            Common.ProgressBar.Visible = False
                            ReadValueFlag = True
                            Common.fr.Enabled = False
                            Common.fr.Enabled = True
                            ReadValueFlag = False

                            MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_EP4301.Info(ParaSet_EP4301.info_Text.提示))

                    End Select

                End If

            Case 7   '读历史记录
                If Common.ComCmd.ReadEventLog Then
                    ' Success and failure both clear ReadEventLog; only failure also sends the
                    ' next call to the reset step.
                    If Common_EP4301.ReadMoreEventlog() Then  '读历史记录
                        Common.ProgressBar.Visible = False
                        Common.ComCmd.ReadEventLog = False
                        MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.读历史记录成功))
                    Else
                        WorkNum = 0
                        Common.ComCmd.ReadEventLog = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.读历史记录失败))
                    End If
                End If


            Case 8   '清历史记录
                If Common.ComCmd.ClrEventLog Then
                    ' Clearing the event log is protected by the same password result as a config
                    ' write.
                    Select Case Common_EP4301.ReadModulePassword()
                        Case Common_EP4301.ReadPWResult.通讯失败
                            Common.ComCmd.ClrEventLog = False
                            MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_EP4301.Info(ParaSet_EP4301.info_Text.提示))
                            Exit Sub
                        Case Common_EP4301.ReadPWResult.密码错误
                            Common.ComCmd.ClrEventLog = False
                            Common.ProgressBar.Visible = False
                        Case Else
                            If Common_EP4301.ClearEvent() = False Then
                                MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_EP4301.Info(ParaSet_EP4301.info_Text.提示))
                                Common.ComCmd.ClrEventLog = False
                            Else
                                MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_EP4301.Info(ParaSet_EP4301.info_Text.提示))
                            End If
                            ' ClrEventLog is cleared after the ClearEvent attempt whether it
                            ' succeeded or not, so a failed clear is not retried.
                            Common.ComCmd.ClrEventLog = False
                    End Select
                End If

            Case 9   '写校正数据

                ' WriteJZData is cleared on every path below, which stops the jump to this case at
                ' the top of the next call.
                If Common.ComCmd.WriteJZData Then
                    Select Case Common_EP4301.ReadModulePassword()
                        Case Common_EP4301.ReadPWResult.通讯失败
                            Common.ComCmd.WriteJZData = 0
                            MsgBox(Common_EP4301.Info(ParaSet_EP4301.info_Text.写入数据失败), MsgBoxStyle.Information, Common_EP4301.Info(ParaSet_EP4301.info_Text.提示))
                            Exit Sub
                        Case Common_EP4301.ReadPWResult.密码错误
                            Common.ComCmd.WriteJZData = 0
                            Common.ProgressBar.Visible = False
                        Case Else
                            ' When JZDataBool is set, each buffer entry goes to its own address
                            ' taken from WriteJZDataList. Otherwise the entries go to consecutive
                            ' addresses.
                            If JZDataBool Then
                                For i = 0 To JZDataBuf.Length - 1
                                    ' An entry of &HFFFF means skip, so that value can never be
                                    ' written as calibration data.
                                    If JZDataBuf(i) <> &HFFFF Then
                                        ' Only the low 16 bits of the list entry are used as the
                                        ' address; the first argument here is 0, not
                                        ' Common.ModAddr.
                                        If Common_EP4301.ReadWriteData(0, 6, WriteJZDataList(i) And &HFFFF, JZDataBuf(i), 0) = False Then
                                            WorkNum = 0
                                            Common.ComCmd.WriteJZData = 0
                                            Exit Sub
                                        End If
                                    End If
                                Next
                            Else
                                For i = 0 To JZDataBuf.Length - 1
                                    If JZDataBuf(i) <> &HFFFF Then
                                        ' The start address is the low 16 bits of WriteJZData. For
                                        ' example, &H10091 with i = 2 writes to &H0093. Skipped
                                        ' entries still advance i, so later entries keep their
                                        ' fixed offsets.
                                        If Common_EP4301.ReadWriteData(0, 6, (Common.ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) = False Then
                                            WorkNum = 0
                                            Common.ComCmd.WriteJZData = 0
                                            Exit Sub
                                        End If
                                    End If
                                Next
                            End If
                            ' JZDataBool is reset only after a full successful pass, so the next
                            ' request uses consecutive addresses unless the flag is set again.
                            JZDataBool = False
                            Common.ComCmd.WriteJZData = 0
                    End Select
                End If

            ' After the last command case, and at WorkNum 10, this sets 1 so the next call goes
            ' back to polling in case 2 without running the reset step.
            Case Else
                WorkNum = 1

        End Select

    End Sub

    '还原密码
    Public Sub RestoreInitPassword()
        ' Both write flags are cleared, then BigConfig_1000 entry 73 and BigConfig_2000 entry 68
        ' are set back to their InitValue, replacing whatever value they held.
        IFWriteContrPassword = False
        IFWriteCloudPassword = False
        BigConfig_1000.ConfigList(73).IndataValue = BigConfig_1000.ConfigList(73).InitValue
        BigConfig_2000.ConfigList(68).IndataValue = BigConfig_2000.ConfigList(68).InitValue
    End Sub

End Module
