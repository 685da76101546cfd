' Runs the controller link as a step machine. Each call of Main_BigCycle adds one to WorkNum and
' then runs the matching case, so a case that wants case N to run next sets WorkNum to N-1. Case 2
' polls coils and registers into RealTimeByteData, RealTimeData and RealTimeData2500, then picks
' the next step from the ComCmd flags. Cases 3 to 9 each serve one request and first check their
' own flag, so a pass walks through them until Case Else returns to polling. A failed transfer
' sets WorkNum to 0, which sends the next call to case 1, where the request flags are cleared.
Imports NorleNix

Module WorkMain_6100N
    Public Sub Main_BigCycle()
        ' ComStyle 4 bypasses the step machine and leaves WorkNum unchanged. RConfig is tested
        ' before WConfig, so when both are set only the cloud read runs on this call.
        If ComStyle = 4 Then '云端通信
            If ComCmd.RConfig Then
                Cloud_RWData_6100N.Cloud_ReadData()
            ElseIf ComCmd.WConfig Then
                Cloud_RWData_6100N.Cloud_WriteData()
            End If
            Exit Sub
        End If
        ' The increment happens before dispatch, so a case that leaves WorkNum at 5 is followed by
        ' case 6 on the next call.
        WorkNum += 1

        ' WriteJZData is a ULong, so any nonzero value forces case 9 on this call, whatever step
        ' came before.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        End If
        Select Case WorkNum
            ' Reached after a failure (0 plus 1). RModeConfig is set True, so the first poll
            ' afterwards dispatches to case 3.
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WritePicture = False
                AlarmType = 8
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                BtnCancel.Visible = False
                ' ReDim without Preserve gives a fresh 11-element array (indices 0 to 10) and
                ' drops the old coil bits.
                ReDim RealTimeByteData(10)
                If Com_Err = False Then
                    Com_Refresh = True
                End If
            Case 2
                '2-采集并分析实时数据
                If CurrentDiffName = "HGM6100CAN" Then
                    ' Function code 1 (read coils) from address 0: 88 coils (&H58) for HGM6100CAN,
                    ' 80 (&H50) for any other name.
                    If ReadWriteData(ModAddr, 1, 0, &H58, 0) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                Else
                    If ReadWriteData(ModAddr, 1, 0, &H50, 0) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                End If

                ' Bit 2 is tested first, so when both bits are set AlarmType becomes 0, not 3.
                If BitByteN(RealTimeByteData(0), 2) Then
                    AlarmType = 0
                ElseIf BitByteN(RealTimeByteData(0), 1) Then
                    AlarmType = 3
                Else
                    AlarmType = 8
                End If
                Dim DataLength As UShort = &H73
                ' This test still sees RealTimeData(50) from the previous poll, because the array
                ' is refilled only below. A 0 (nothing read yet) takes the long read. For example,
                ' 52 reads &H62 = 98 registers, while 53 reads &H73 = 115.
                If RealTimeData(50) >= 53 Or RealTimeData(50) = 0 Then
                    DataLength = &H73
                Else
                    DataLength = &H62
                End If
                If ReadWriteData(ModAddr, 3, 0, DataLength, 0) = False Then
                    WorkNum = 0
                    Exit Select
                End If

                For i As Integer = 0 To CInt(DataLength - 1)
                    RealTimeData(i) = InData(i)
                Next
                ' Unlike the length test above, this sees the freshly copied value. At 51 or more,
                ' or 0, it reads 12 more registers.
                If RealTimeData(50) >= 51 Or RealTimeData(50) = 0 Then
                    If ReadWriteData(ModAddr, 3, Mod_Enum_6100N.Addr_Monitor2500, 12, 0) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                    For i As Integer = 0 To &HB
                        RealTimeData2500(i) = InData(i)
                    Next
                End If
                ' Skipping the dispatch leaves WorkNum at 2. The next calls still step through
                ' cases 3 to 9, each checking its own flag, before Case Else returns to polling.
                If ComCmd.ReadMonitorData = False Then
                    Exit Select
                End If

                ' The counter climbs from 0 to 6 over six passes, so BigConfig_1000 and
                ' BigConfig_2000 are reread on every seventh pass.
                If ReadModdataCount > 5 Then
                    ReadModdataCount = 0
                    If BigConfig_1000.ReadModValue = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                    If BigConfig_2000.ReadModValue = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                Else
                    ReadModdataCount += 1
                End If
                If ComCmd.ReadJZData Then
                    ' Reads 22 registers (&H16), filling JZSJData(0) to JZSJData(21).
                    If ReadWriteData(ModAddr, 3, Mod_Enum_6100N.Addr_Adjust_1084, &H16, 0) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                    For i As Integer = 0 To &H15
                        JZSJData(i) = InData(i)
                    Next
                End If
                ' The order of the tests sets the priority. Each value is one below its target
                ' case, so RemoteControl sets 3 and case 4 runs next.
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
                ElseIf ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then
                    WorkNum = 8
                Else
                    ' Sets 1, so the next call runs case 2 and polls again.
                    WorkNum = 1
                End If
            Case 3
                ' Clearing RModeConfig lets later polls dispatch the other requests. The next call
                ' continues to case 4.
                If ComCmd.RModeConfig Then
                    ComCmd.RModeConfig = False
                End If
            Case 4
                '4-发送远程控制各参数
                If ComCmd.RemoteControl <> 0 Then
                    ' Function code 5 (write single coil), where &HFF00 means on. RemoteControl
                    ' holds the coil number plus one, with 0 meaning none, so a value of 3
                    ' switches coil 2. The flag is cleared whether or not the write succeeds; only
                    ' a failure also sends the machine to case 1.
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) = False Then
                        WorkNum = 0
                        ComCmd.RemoteControl = 0
                    Else
                        ComCmd.RemoteControl = 0
                    End If
                End If
            Case 5
                '5-读取设置参数
                If ComCmd.RConfig = False Then
                    Exit Select
                End If
                ' If PDVer_Date returns False, the request is dropped. Exit Sub keeps WorkNum at
                ' 5, so the next call goes on to case 6.
                If PDVer_Date(ContrConfigName, RealTimeData(50), RealTimeData(79), RealTimeData(80), RealTimeData(81)) = False Then
                    Common.ProgressBar.Visible = False
                    Common.ProgressBar.Value = 0
                    ComCmd.RConfig = False
                    Exit Sub
                End If

                ' The second arguments rise 40, 60, 70, 75 and 80 before the bar is set to 100
                ' below. Block 2070 is read only for HGM6100N and block 3000 only for HGM6100CAN.
                If Not ReadConfig(BigConfig_1000, 40) Then
                    Exit Select
                End If
                ' Once BigConfig_1000 is read, the password item is put back to its initial value
                ' and IFWriteContrPassword is cleared.
                RestoreInitPassword()
                If Not ReadConfig(BigConfig_1106, 60) Then
                    Exit Select
                End If
                If Not ReadConfig(BigConfig_2000, 70) Then
                    Exit Select
                End If
                If CurrentDiffName = "HGM6100N" Then
                    If Not ReadConfig(BigConfig_2070, 75) Then
                        Exit Select
                    End If
                End If
                If CurrentDiffName = "HGM6100CAN" Then
                    If Not ReadConfig(BigConfig_3000, 80) Then
                        Exit Select
                    End If
                End If
                Common.ProgressBar.Value = 100
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                ComCmd.RConfig = False
                ' ReadValueFlag is True only while fr is disabled and re-enabled. Code run by that
                ' toggle can therefore tell a finished read from the write path, which toggles fr
                ' with the flag False.
                ReadValueFlag = True
                fr.Enabled = False
                fr.Enabled = True
                ReadValueFlag = False
                MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))

            Case 6
                '6-写入设置参数
                If ComCmd.WConfig = False Then
                    Exit Select
                End If

                If PDVer_Date(ContrConfigName, RealTimeData(50), RealTimeData(79), RealTimeData(80), RealTimeData(81)) = False Then
                    Common.ProgressBar.Visible = False
                    Common.ProgressBar.Value = 0
                    ComCmd.WConfig = False
                    Exit Sub
                End If
                ' The password is checked before anything is written. On 通讯失败 an error box is
                ' shown. On 密码错误 the request simply ends, with WorkNum left at 6.
                Dim r As ReadPWResult = ReadModulePassword()
                If r = ReadPWResult.通讯失败 Then

                    ComCmd.WConfig = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                ElseIf r = ReadPWResult.密码错误 Then

                    ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Exit Sub
                End If

                ReadValueFlag = False
                fr.Enabled = False
                fr.Enabled = True
                Common.ProgressBar.Visible = True
                ' The current module values are read into each block before writing, with second
                ' arguments 5, 10, 15 and 20.
                If Not ReadModConfig(BigConfig_1000, 5) Then
                    Exit Select
                End If
                If Not ReadModConfig(BigConfig_1106, 10) Then
                    Exit Select
                End If
                If Not ReadModConfig(BigConfig_2000, 15) Then
                    Exit Select
                End If
                If CurrentDiffName = "HGM6100N" Then
                    If Not ReadModConfig(BigConfig_2070, 20) Then
                        Exit Select
                    End If
                End If
                If CurrentDiffName = "HGM6100CAN" Then
                    If Not ReadModConfig(BigConfig_3000, 20) Then
                        Exit Select
                    End If
                End If
                ' BtnCancel is shown only while the WriteConfig calls run. Their first numbers
                ' step through 20, 40, 60 and 80, in steps equal to the third argument, 20.
                BtnCancel.Visible = True
                If Not WriteConfig(BigConfig_1000, 20, 20) Then
                    Exit Select
                End If
                If Not WriteConfig(BigConfig_1106, 40, 20) Then
                    Exit Select
                End If
                If Not WriteConfig(BigConfig_2000, 60, 20) Then
                    Exit Select
                End If
                If CurrentDiffName = "HGM6100N" Then
                    If Not WriteConfig(BigConfig_2070, 80, 20) Then
                        Exit Select
                    End If
                End If
                If CurrentDiffName = "HGM6100CAN" Then
                    If Not WriteConfig(BigConfig_3000, 80, 20) Then
                        Exit Select
                    End If
                End If
                BtnCancel.Visible = False
                ' CancelFlag is reset after the writes so a cancel does not carry over into the
                ' next write.
                CancelFlag = False
                If ComCmd.WritePicture Then
                    If WritePicture() = False Then
                        WorkNum = 0
                        ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        ' When the picture write fails, the password item is restored and WorkNum
                        ' 0 sends the next call to case 1.
                        RestoreInitPassword()
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    End If
                End If
                ComCmd.WConfig = False
                Common.ProgressBar.Visible = False

                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))

            Case 7
                '7-读历史事件记录
                If ComCmd.ReadEventLog = False Then
                    Exit Select
                End If
                ' For example, HGM6100N with 20 uses ReadMoreEventlog, while 19 falls back to
                ' ReadEventlog. Any other name always uses ReadEventlog.
                If (CurrentDiffName = "HGM6100CAN" And RealTimeData(50) >= 13) Or (CurrentDiffName = "HGM6100N" And RealTimeData(50) >= 20) Then
                    If ReadMoreEventlog() = True Then
                        Common.ProgressBar.Visible = False
                        ComCmd.ReadEventLog = False
                        MsgBox(Info(info_Text.读历史记录成功))
                    Else
                        ' Setting WorkNum to 0 makes the next call run case 1, which clears the
                        ' remaining request flags.
                        WorkNum = 0
                        ComCmd.ReadEventLog = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读历史记录失败))
                    End If
                Else
                    If ReadEventlog() = True Then
                        Common.ProgressBar.Visible = False
                        ComCmd.ReadEventLog = False
                        MsgBox(Info(info_Text.读历史记录成功))
                    Else
                        WorkNum = 0
                        ComCmd.ReadEventLog = False
                        Common.ProgressBar.Visible = False
                        MsgBox(Info(info_Text.读历史记录失败))
                    End If
                End If

            Case 8
                '8-清除历史事件
                If Not ComCmd.ClrEventLog Then '清事件
                    Exit Select
                End If
                Dim r As ReadPWResult = ReadModulePassword()
                If r = ReadPWResult.通讯失败 Then
                    ComCmd.ClrEventLog = False
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                ElseIf r = ReadPWResult.密码错误 Then
                    ComCmd.ClrEventLog = False
                    Common.ProgressBar.Visible = False
                    Exit Sub
                End If

                ' ClrEventLog is cleared on either outcome. Unlike the other failures, a failed
                ' clear does not reset WorkNum.
                If ClearEvent() = False Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    ComCmd.ClrEventLog = False
                Else
                    MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
                ComCmd.ClrEventLog = False
            Case 9
                If ComCmd.WriteJZData <> 0 Then
                    Dim r As ReadPWResult = ReadModulePassword()
                    If r = ReadPWResult.通讯失败 Then
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    ElseIf r = ReadPWResult.密码错误 Then
                        ComCmd.WriteJZData = 0
                        Common.ProgressBar.Visible = False
                        Exit Sub
                    End If
                    ' Entries equal to 65535 are skipped. Each register address is the low 16 bits
                    ' of WriteJZData plus the index, so with &H1084 entry 3 goes to &H1087. Each
                    ' is sent with function code 6 to device address 0, not ModAddr.
                    For i As Integer = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(i) <> 65535 Then
                            If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) = False Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit Sub
                            End If
                        End If
                    Next
                    ' Clearing the value stops the next call from forcing case 9. WorkNum goes to
                    ' 10 and lands in Case Else.
                    ComCmd.WriteJZData = 0
                End If
            Case Else
                ' Catches 10, reached after case 9. Setting 1 makes the next call poll in case 2
                ' without the case 1 reset.
                WorkNum = 1
        End Select
    End Sub

    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(ParaSet_6100N.Address_Enum.控制器密码).IndataValue = _
        BigConfig_1000.ConfigList(ParaSet_6100N.Address_Enum.控制器密码).InitValue
    End Sub

End Module
