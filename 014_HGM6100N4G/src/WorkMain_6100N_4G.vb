' Runs a state machine, one step per call of Main_BigCycle, that polls a controller with Modbus
' function codes 1, 3, 5 and 6 and carries out requests raised through ComCmd flags. WorkNum is
' the shared state: each call increments it and then runs the matching Case. A failure sets it to
' 0, so the next call lands on Case 1, which clears every request. RealTimeData(50) holds the
' controller version word, which decides how many coils and registers are read; it is fetched
' alone first whenever it is 0. Config writes, event-log clearing and calibration writes first
' check the module password, and in cloud mode the state machine is skipped entirely.
Imports HGM6100N_4G.Common_6100N_4G
Imports HGM6100N_4G.ParaSet_6100N_4G
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module WorkMain_6100N_4G
    ''' <summary>
    ''' Each call runs exactly one Case branch or the cloud path, so working through the pending
    ''' requests takes several calls.
    ''' </summary>
    Sub Main_BigCycle()

        '-------------------------Cloud ---------------------------------
        If NorleNix.Common.ComStyle = 4 Then
            ' With ComStyle 4 only RConfig or WConfig is acted on, with RConfig taking precedence,
            ' and this routine does not clear either flag itself.
            If ComCmd.RConfig Then            ''''''读取配置
                Cloud_RWData_6100N_4G.Cloud_ReadData()
            ElseIf ComCmd.WConfig Then        ''''''写入配置
                Cloud_RWData_6100N_4G.Cloud_WriteData()
            End If
            Exit Sub
        End If
        ''------------------------------------End----------------------------
        WorkNum += 1
        ' Any nonzero WriteJZData forces Case 9 on every call until that branch clears it, whether
        ' it succeeds or fails. WorkNum then becomes 10, falls to Case Else, and polling resumes.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        End If

        Select Case WorkNum
            ' Reached only when WorkNum was 0 before the increment, that is, after a branch set it
            ' to 0. Case Else sends a finished cycle to 1, so the next call goes to Case 2 and
            ' skips this reset.
            Case 1 '循环发送,读取实时数据包括读取configin内容，实时参数，遥信等

                ' Drops every pending request. RModeConfig is set rather than cleared, so when
                ' ReadMonitorData is set the next Case 2 schedules the Case 3 pass that clears it.
                ComCmd.RConfig = False                              ''''''清空所有的标志处理
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0

                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WritePicture = False
                AlarmType = NorleNix.Common._AlarmType.正常
                NorleNix.Common.ProgressBar.Visible = False         ''''读取后隐藏进度条
                NorleNix.Common.ProgressBar.Value = 0
                NorleNix.Common.BtnCancel.Visible = False
                ' ReDim without Preserve allocates a new 16-element array (indices 0 to 15) filled
                ' with zeros, so the alarm bits tested in Case 2 start cleared.
                ReDim RealTimeByteData(15)
                If Not Com_Err Then
                    Com_Refresh = True
                End If

            Case 2 'cmd = 0x03 读取数据 共计字节
                ' A version word of 0 means it is not known yet. It is read alone from
                ' Addr_Monitor + 50 and cached, because the coil and register counts below depend
                ' on it.
                If RealTimeData(50) = 0 Then  '读取configin[0]
                    '---------------------------------------------------------------------------------------------------------------------------
                    If Not ReadWriteData(ModAddr, 3, Mod_Enum_6100N_4G.Addr_Monitor + 50, 1, 0) Then  '读取configin[0]起始地址和字数据 兼容HMV以前联机程序
                        WorkNum = 0
                        ComCmd.RConfig = False
                        ProgressBar.Visible = False
                        MsgBox(info(info_Text.读取数据失败), MsgBoxStyle.Information, info(info_Text.提示)) : Exit Sub
                    End If
                    RealTimeData(50) = InData(0)
                End If

                '---------------------------------------------------------------------------------------------------------------------------
                '2.7、读取可调参数（参数共计210个字节）
                If RealTimeData(50) < 51 Then '1.0版本
                    ' Function 1 reads coils from address 0, and the count follows the version
                    ' word: below 51 reads 96, 51 to 53 reads 120, and 54 and above reads 128. For
                    ' example, version 55 reads 128 coils.
                    If Not ReadWriteData(ModAddr, 1, 0, 96, 0) Then : WorkNum = 0 : Exit Sub : End If
                ElseIf RealTimeData(50) < 54 Then '1.4
                    If Not ReadWriteData(ModAddr, 1, 0, 120, 0) Then : WorkNum = 0 : Exit Sub : End If
                Else
                    If Not ReadWriteData(ModAddr, 1, 0, 128, 0) Then : WorkNum = 0 : Exit Sub : End If
                End If

                '---------------------------------------------------------------------------------------------------------------------------
                If BitByteN(RealTimeByteData(0), 2) Then
                    ' Bit 2 is tested before bit 1, so a byte with both bits set reports 停机报警
                    ' rather than 报警.
                    AlarmType = _AlarmType.停机报警
                ElseIf BitByteN(RealTimeByteData(0), 1) Then
                    AlarmType = _AlarmType.报警
                Else
                    AlarmType = _AlarmType.正常
                End If
                ''''''''''''''''遥测
                If RealTimeData(50) >= 58 Then
                    ' The register count grows with the version: 214 from 58, 213 at 57, and 207
                    ' from 54 to 56. Below 54 nothing is read and RealTimeData keeps its earlier
                    ' values. The copy starts at Addr_Monitor, so index 50 is overwritten with the
                    ' freshly read version word.
                    If Not ReadWriteData(ModAddr, 3, Mod_Enum_6100N_4G.Addr_Monitor, 214, 0) Then : WorkNum = 0 : Exit Sub : End If
                    For i = 0 To 213
                        RealTimeData(i) = InData(i)
                    Next

                ElseIf RealTimeData(50) >= 57 Then
                    If Not ReadWriteData(ModAddr, 3, Mod_Enum_6100N_4G.Addr_Monitor, 213, 0) Then : WorkNum = 0 : Exit Sub : End If
                    For i = 0 To 212
                        RealTimeData(i) = InData(i)
                    Next
                ElseIf RealTimeData(50) >= 54 Then    ''1.4版本和以后
                    If Not ReadWriteData(ModAddr, 3, Mod_Enum_6100N_4G.Addr_Monitor, 207, 0) Then : WorkNum = 0 : Exit Sub : End If
                    For i = 0 To 206
                        RealTimeData(i) = InData(i)
                    Next
                End If

                '----------------------------2.12.1、读取实时参数-----------------------------------------
                If ComCmd.ReadMonitorData Then
                    ' Starting from 0, six passes only increment the counter, and the seventh
                    ' resets it and reads both blocks. So the module values refresh on every
                    ' seventh pass through here.
                    If ReadModdataCount <= 5 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        If Not BigConfig_1000.ReadModValue() Then
                            WorkNum = 0
                            Exit Sub
                        End If
                        If Not BigConfig_2000.ReadModValue() Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If

                    ''''''''''''读取校准参数
                    If ComCmd.ReadJZData Then
                        ' Function 3 reads the 22 calibration registers into JZSJData(0) to
                        ' JZSJData(21) on every pass while ReadJZData is set; the counter above
                        ' does not throttle this read.
                        If Not ReadWriteData(ModAddr, 3, Mod_Enum_6100N_4G.Addr_Adjust_1084, 22, 0) Then : WorkNum = 0 : Exit Sub : End If
                        For i = 0 To 21
                            JZSJData(i) = InData(i)
                        Next

                    End If

                    ' Because of that increment, 2 leads to Case 3, 3 to the remote command, 4 to
                    ' the config read, 5 to the config write, 6 to the event-log read and 7 to its clearing. The
                    ' first true flag wins, so a pending mode-config read delays other requests by
                    ' one tick.
                    If ComCmd.RModeConfig Then
                        WorkNum = 2
                    ElseIf ComCmd.RemoteControl <> 0 Then
                        WorkNum = 3
                    ElseIf ComCmd.RConfig Then
                        WorkNum = 4
                    ElseIf ComCmd.WConfig Then
                        WorkNum = 5
                    ElseIf ComCmd.ReadEventLog Then
                        WorkNum = 6
                    ElseIf ComCmd.ClrEventLog Then
                        WorkNum = 7
                    ElseIf ComCmd.WriteJZData = ULong.MaxValue Then
                        WorkNum = 8
                    Else
                        ' With no request pending, the next call is Case 2 again and repeats the
                        ' live read. If ReadMonitorData is False, none of this runs and WorkNum
                        ' stays 2, so the following calls walk through Cases 3 to 9 before Case
                        ' Else returns to 2.
                        WorkNum = 1
                    End If
                End If

            Case 3 '读取遥控命令
                '----------------------------2.11、遥控操作-----------------------------------------

                If ComCmd.RModeConfig Then '遥控操作 关闭
                    ' Clearing the flag stops the next live read from choosing this pass again.
                    ComCmd.RModeConfig = False
                End If

            Case 4 '遥控合分闸命令，无写数据操作

                '1.7、遥控操作
                If ComCmd.RemoteControl <> 0 Then
                    ' Function 5 writes a single coil. RemoteControl holds the coil number plus
                    ' one, with 0 meaning no command, and &HFF00 is the Modbus ON value. For
                    ' example, RemoteControl 3 switches on coil 2.
                    If Not ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), (&HFF00US), 0) Then
                        WorkNum = 0
                        ' The command is dropped on success too, so a failed command is not
                        ' retried.
                        ComCmd.RemoteControl = 0
                    Else
                        ComCmd.RemoteControl = 0
                    End If
                End If

            Case 5 '读取数据设置，无写数据操作
                If ComCmd.RConfig Then                              '读取机组配置,包括读取版本号
                    ' PDVer_Date receives the configuration name, version word 50 and words 79 to
                    ' 81. If it returns False, the read stops before any transfer and the request
                    ' is cleared.
                    If Not PDVer_Date(ContrConfigName, RealTimeData(50), RealTimeData(79), RealTimeData(80), RealTimeData(81)) Then : ProgressBar.Visible = False : ProgressBar.Value = 0 : ComCmd.RConfig = False : Exit Sub : End If
                    If RealTimeData(50) = 0 Then
                        '---------------------------------------------------------------------------------------------------------------------------
                        If Not ReadWriteData(ModAddr, 3, Mod_Enum_6100N_4G.Addr_Monitor + 50, 1, 0) Then  '读取configin[50]，获取版本号等基本信息 兼容HMV以前联机程序
                            WorkNum = 0
                            ComCmd.RConfig = False
                            ProgressBar.Visible = False
                            MsgBox(info(info_Text.读取数据失败), MsgBoxStyle.Information, info(info_Text.提示)) : Exit Sub
                        End If
                        RealTimeData(50) = InData(0)
                    End If
                    ' Blocks are read in a fixed order with second arguments rising from 40 to 90,
                    ' and the first block that fails ends the call.
                    If Not ReadConfig(BigConfig_1000, 40) Then : Exit Sub : End If
                    ' Runs right after the 1000 block is read, so entry 73 holds its initial value
                    ' rather than the value read from the module.
                    RestoreInitPassword()


                    If Not ReadConfig(BigConfig_1106, 50) Then : Exit Sub : End If
                    If Not ReadConfig(BigConfig_2000, 60) Then : Exit Sub : End If
                    If Not ReadConfig(BigConfig_2100, 65) Then : Exit Sub : End If
                    If Not ReadConfig(BigConfig_3000, 70) Then : Exit Sub : End If
                    If Not ReadConfig(BigConfig_2500, 80) Then : Exit Sub : End If
                    If Not ReadConfig(BigConfig_GSM_2600, 90) Then : Exit Sub : End If

                    ' The GSM site description is read separately from the blocks and kept in
                    ' Config_string, which the write path sends back.
                    Config_string.GSM站点信息 = GSM.ReadValueDes()

                    ProgressBar.Value = 100
                    ProgressBar.Visible = False '----------------------------读取配置完成----------------------------------------------------------
                    ProgressBar.Value = 0
                    ComCmd.RConfig = False
                    ' ReadValueFlag is True only while fr is disabled and re-enabled, and it is
                    ' lowered again before the message box.
                    ReadValueFlag = True
                    fr.Enabled = False
                    fr.Enabled = True '页面的读取数据。。

                    ReadValueFlag = False
                    MsgBox(info(info_Text.读取配置完成), MsgBoxStyle.Information, info(info_Text.提示))
                End If
            Case 6 '写入参数，遥控操作--
                '写配置
                If ComCmd.WConfig Then  '写入机组配置
                    ' Same version check as the read path, but here a failure clears WConfig.
                    If Not PDVer_Date(ContrConfigName, RealTimeData(50), RealTimeData(79), RealTimeData(80), RealTimeData(81)) Then : ProgressBar.Visible = False : ProgressBar.Value = 0 : ComCmd.WConfig = False : Exit Sub : End If
                    If RealTimeData(50) = 0 Then

                        '---------------------------------------------------------------------------------------------------------------------------
                        If Not ReadWriteData(ModAddr, 3, Mod_Enum_6100N_4G.Addr_Monitor + 50, 1, 0) Then  '读取configin[50]，获取版本号等基本信息 兼容HMV以前联机程序
                            WorkNum = 0
                            ComCmd.RConfig = False
                            ProgressBar.Visible = False
                            MsgBox(info(info_Text.读取数据失败), MsgBoxStyle.Information, info(info_Text.提示)) : Exit Sub
                        End If
                        RealTimeData(50) = InData(0)
                    End If

                    ' Writing needs the module password. A communication failure shows a
                    ' write-failed message, while a wrong password only hides the progress bar;
                    ' both drop the request.
                    Dim readByte = ReadModulePassword()
                    If readByte = ReadPWResult.通讯失败 Then
                        ComCmd.WConfig = False
                        MsgBox(info(info_Text.写入数据失败), MsgBoxStyle.Information, info(info_Text.提示))
                        Exit Sub
                    ElseIf readByte = ReadPWResult.密码错误 Then
                        ComCmd.WConfig = False
                        ProgressBar.Visible = False
                        Exit Sub
                    End If

                    ''''''''尝试新的获取参数方法
                    ReadValueFlag = False
                    fr.Enabled = False
                    fr.Enabled = True '页面的读取数据。。
                    ProgressBar.Visible = True
                    ' The current module values of every block are read, with second arguments 5
                    ' to 30, before any block is written.
                    If Not ReadModConfig(BigConfig_1000, 5) Then : Exit Sub : End If
                    If Not ReadModConfig(BigConfig_1106, 10) Then : Exit Sub : End If
                    If Not ReadModConfig(BigConfig_2000, 15) Then : Exit Sub : End If
                    If Not ReadModConfig(BigConfig_2100, 18) Then : Exit Sub : End If
                    If Not ReadModConfig(BigConfig_3000, 20) Then : Exit Sub : End If
                    If Not ReadModConfig(BigConfig_2500, 25) Then : Exit Sub : End If
                    If Not ReadModConfig(BigConfig_GSM_2600, 30) Then : Exit Sub : End If
                    ' The cancel button is visible only during the write phase. It is hidden
                    ' again, and CancelFlag lowered, once every block has been written.
                    BtnCancel.Visible = True

                    If Not WriteConfig(BigConfig_1000, 30, 10) Then : Exit Sub : End If
                    If Not WriteConfig(BigConfig_1106, 40, 10) Then : Exit Sub : End If
                    If Not WriteConfig(BigConfig_2000, 50, 5) Then : Exit Sub : End If
                    If Not WriteConfig(BigConfig_2100, 55, 5) Then : Exit Sub : End If
                    If Not WriteConfig(BigConfig_3000, 60, 20) Then : Exit Sub : End If
                    ' Writes the text from Config_string.GSM站点信息 between the 3000 and 2500 blocks;
                    ' its result is not checked.
                    GSM.WriteValueDes(Config_string.GSM站点信息, 40)
                    If Not WriteConfig(BigConfig_2500, 80, 10) Then : Exit Sub : End If
                    If Not WriteConfig(BigConfig_GSM_2600, 90, 10) Then : Exit Sub : End If

                    BtnCancel.Visible = False : CancelFlag = False
                    If ComCmd.WritePicture Then
                        ' A failed picture write also restores entry 73 of the 1000 block and sets
                        ' WorkNum to 0, so the next call resets all flags in Case 1.
                        If Not WritePicture() Then
                            WorkNum = 0
                            ComCmd.WConfig = False : ProgressBar.Visible = False
                            RestoreInitPassword()


                            MsgBox(info(info_Text.写入数据失败), MsgBoxStyle.Information, info(info_Text.提示))
                            Exit Sub
                        End If
                    End If
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    MsgBox(info(info_Text.模块配置写入完成), MsgBoxStyle.Information, info(info_Text.提示))

                End If

            Case 7 '读取历史记录

                If ComCmd.ReadEventLog = True Then
                    ' Both outcomes clear the request, but only a failure sets WorkNum to 0 and so
                    ' forces the Case 1 reset.
                    If ReadMoreEventlog() Then  '包含eventlog属性设置false
                        ProgressBar.Visible = False
                        ComCmd.ReadEventLog = False
                        MsgBox(info(info_Text.读历史记录成功))
                    Else
                        WorkNum = 0
                        ComCmd.ReadEventLog = False
                        ProgressBar.Visible = False
                        MsgBox(info(info_Text.读历史记录失败))
                    End If
                End If

            Case 8 '清除历史记录
                If ComCmd.ClrEventLog Then
                    ' Same password gate as the config write. ClearEvent runs only after a
                    ' successful check, and the flag is cleared whatever it returns.
                    Dim readByte = ReadModulePassword()
                    If readByte = ReadPWResult.通讯失败 Then
                        ComCmd.ClrEventLog = False
                        MsgBox(info(info_Text.清除历史记录失败), MsgBoxStyle.Information, info(info_Text.提示))
                        Exit Sub
                    ElseIf readByte = ReadPWResult.密码错误 Then
                        ComCmd.ClrEventLog = False
                        ProgressBar.Visible = False
                        Exit Sub
                    Else
                        If ClearEvent() Then
                            MsgBox(info(info_Text.清除历史记录成功), MsgBoxStyle.Information, info(info_Text.提示))
                        Else
                            MsgBox(info(info_Text.清除历史记录失败), MsgBoxStyle.Information, info(info_Text.提示))
                            ComCmd.ClrEventLog = False
                        End If
                        ComCmd.ClrEventLog = False
                    End If
                End If

            Case 9 '校准标定
                If ComCmd.WriteJZData <> 0 Then
                    Dim readByte = ReadModulePassword()
                    If readByte = ReadPWResult.通讯失败 Then
                        ComCmd.WriteJZData = 0
                        MsgBox(info(info_Text.写入数据失败), MsgBoxStyle.Information, info(info_Text.提示))
                        Exit Sub
                    ElseIf readByte = ReadPWResult.密码错误 Then
                        ComCmd.WriteJZData = 0
                        ProgressBar.Visible = False
                        Exit Sub
                    Else
                        ' Entries equal to 65535 are skipped, and the others are sent with
                        ' function 6 to slave address 0, at the low 16 bits of WriteJZData plus
                        ' the index. For example, a low word of 1100 and JZDataBuf {5, 65535, 7}
                        ' writes 5 to 1100 and 7 to 1102. The first failure stops the loop and
                        ' drops the request.
                        For i = 0 To JZDataBuf.Length - 1
                            If JZDataBuf(i) <> 65535 Then
                                If Not ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) Then
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0
                                    Exit Sub
                                End If
                            End If
                        Next

                        ComCmd.WriteJZData = 0

                    End If
                End If

            Case Else
                ' WorkNum 10, after Case 9, lands here. Setting it to 1 makes the next call Case
                ' 2, not the Case 1 reset.
                WorkNum = 1
        End Select
    End Sub


    ''' <summary>
    ''' Clears IFWriteContrPassword and puts entry 73 of BigConfig_1000 back to its InitValue,
    ''' discarding whatever value was read or entered there.
    ''' </summary>
    Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(73).IndataValue = BigConfig_1000.ConfigList(73).InitValue
    End Sub

End Module
