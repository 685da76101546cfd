' Runs one step of a polling state machine each time Main_BigCycle is called, and keeps its
' position in the shared WorkNum counter between calls. When ComStyle is 4, it only forwards a
' pending configuration read or write to Cloud_RWData_EP4300. Otherwise each call increments
' WorkNum and runs the matching case. Case 2 polls live data into RealTimeByteData, RealTimeData
' and JZSJData, then picks the next case from the ComCmd request flags, and cases 3 to 9 carry out
' those requests through ReadWriteData and the config helpers. Failures in polling and in several
' requests set WorkNum to 0, so the next call runs case 1, which clears pending requests and
' resets the UI.
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module WorkMain_EP4300
	Public Sub Main_BigCycle()
        ' In cloud mode there is no polling and WorkNum does not move. A set RConfig or WConfig is
        ' handed to the cloud routine on every call while it stays set, and RConfig is checked
        ' first.
        If ComStyle = 4 Then
            If ComCmd.RConfig Then
                Cloud_RWData_EP4300.Cloud_ReadData()
                Exit Sub
            ElseIf ComCmd.WConfig Then
                Cloud_RWData_EP4300.Cloud_WriteData()
                Exit Sub
            End If
        Else
            ' WorkNum is incremented before dispatch, so a case that leaves WorkNum at n makes the
            ' next call run case n+1. A case that exits without changing it cascades into the next
            ' case. Past case 9, Case Else restarts at 1, so the call after that polls again in
            ' case 2.
            WorkNum += 1
            ' A nonzero WriteJZData overrides whatever step is current and sends every call
            ' straight to case 9 until it is cleared back to 0.
            If ComCmd.WriteJZData > 0 Then
                WorkNum = 9
            End If
            Select Case WorkNum
                ' Reached when WorkNum was 0, at start-up or after a failure. It clears the
                ' pending commands, sets RModeConfig so the first poll routes to case 3, and
                ' resets the alarm and progress UI.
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
                    AlarmType = _AlarmType.无报警

                    ProgressBar.Visible = False
                    ProgressBar.Value = 0
                    BtnCancel.Visible = False

                    ' ReDim without Preserve gives a fresh 15-element array (indices 0 to 14) of
                    ' zeros and discards the previous snapshot.
                    ReDim RealTimeByteData(14)
                    If Com_Err = False Then
                        Com_Refresh = True
                    End If
                Case 2
                    ' Modbus function 1 (read coils) for 120 coils from address 0. The alarm test
                    ' below then reads RealTimeByteData(0).
                    If ReadWriteData(ModAddr, 1, 0, 120, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    ' Bit 2 outranks bit 1: with both set the alarm is 停机报警, not 警告报警. With
                    ' neither set it falls back to 无报警.
                    If BitByteN(RealTimeByteData(0), 2) = True Then
                        AlarmType = _AlarmType.停机报警
                    ElseIf BitByteN(RealTimeByteData(0), 1) = True Then
                        AlarmType = _AlarmType.警告报警
                    Else
                        AlarmType = _AlarmType.无报警
                    End If
                    ' Element 83 is tested before this cycle's copy, so the block length follows
                    ' the previous poll. If it is still below 25, 161 registers are read. Once it
                    ' holds 25 or more, later polls read 304.
                    If RealTimeData(83) >= 25 Then
                        If ReadWriteData(ModAddr, 3, 0, 304, 0) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If

                        ' Only the requested count is copied from InData, so after a short read,
                        ' entries 161 to 303 keep their earlier values.
                        For j As Integer = 0 To 303
                            RealTimeData(j) = InData(j)
                        Next
                    Else
                        If ReadWriteData(ModAddr, 3, 0, 161, 0) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If

                        For j As Integer = 0 To 160
                            RealTimeData(j) = InData(j)
                        Next
                    End If

                    ' Without ReadMonitorData, the rest of case 2, including the routing below, is
                    ' skipped. WorkNum stays 2, so the following calls step through cases 3 to 9,
                    ' each exiting unless its flag is set, and then back to polling.
                    If ComCmd.ReadMonitorData = False Then
                        Exit Select
                    End If
                    ' Throttles the three ReadModValue calls. Starting from 0, the counter climbs
                    ' to 6 over six polls, and the seventh poll resets it and reads. The blocks
                    ' are therefore refreshed once every seven monitored polls.
                    If ReadModdataCount <= 5 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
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

                    End If


                    If ComCmd.ReadJZData Then
                        ' Reads 22 registers starting at Mod_Enum_EP4300.Addr_Adjust_1084 into
                        ' JZSJData(0 to 21) on every monitored poll while ReadJZData is set.
                        If ReadWriteData(ModAddr, 3, Mod_Enum_EP4300.Addr_Adjust_1084, 22, 0) = False Then
                            WorkNum = 0
                            Exit Sub
                        End If

                        For j As Integer = 0 To 21
                            JZSJData(j) = InData(j)
                        Next
                    End If

                    ' Routes to one request per poll in this fixed priority. Each value is one
                    ' below its target case because of the increment at the top, so 4 leads to
                    ' case 5 and 1 leads back to case 2.
                    If ComCmd.RModeConfig = True Then
                        WorkNum = 2
                    ElseIf ComCmd.RemoteControl <> 0 Then
                        WorkNum = 3
                    ElseIf ComCmd.RConfig = True Then
                        WorkNum = 4
                    ElseIf ComCmd.WConfig = True Then
                        WorkNum = 5
                    ElseIf ComCmd.ReadEventLog = True Then
                        WorkNum = 6
                    ElseIf ComCmd.ClrEventLog = True Then
                        WorkNum = 7
                    ElseIf ComCmd.WriteJZData = ULong.MaxValue Then
                        WorkNum = 8
                    Else
                        WorkNum = 1
                    End If
                ' Only clears the RModeConfig request raised in case 1; no device traffic happens
                ' here.
                Case 3
                    If ComCmd.RModeConfig = False Then
                        Exit Select
                    End If
                    ComCmd.RModeConfig = False
                Case 4
                    ' Modbus function 5 writes coil RemoteControl - 1 with &HFF00, the ON value.
                    ' So RemoteControl 1 addresses coil 0, and 0 means no request. The request is
                    ' cleared whether the write succeeds or fails.
                    If ComCmd.RemoteControl <> 0 Then
                        'Modbus远程控制
                        If ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), &HFF00, 0) = False Then
                            WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                        ComCmd.RemoteControl = 0
                    End If
                Case 5
                    If ComCmd.RConfig = False Then
                        Exit Select
                    End If
                    ' Checked against the config name and RealTimeData entries 83 and 124 to 126
                    ' from the last poll. A failed check drops the read request and exits with
                    ' WorkNum still 5, so the next call continues at case 6.
                    If PDVer_Date(ContrConfigName, RealTimeData(83), RealTimeData(124), RealTimeData(125), RealTimeData(126)) = False Then
                        ProgressBar.Visible = False
                        ProgressBar.Value = 0
                        ComCmd.RConfig = False
                        Exit Sub
                    End If

                    ' The nine blocks are read in a fixed order, and the second arguments climb
                    ' from 40 to 90 before the bar is set to 100. A failed block leaves the case
                    ' at once, skipping the later blocks and the completion steps.
                    If ReadConfig(BigConfig_1000, 40) = False Then
                        Exit Select
                    End If
                    ' Placed right after the 1000 block, so whatever that read put in entry 73 is
                    ' replaced by its InitValue before the remaining blocks load.
                    RestoreInitPassword()

                    If ReadConfig(BigConfig_1106, 50) = False Then
                        Exit Select
                    End If

                    If ReadConfig(BigConfig_2000, 60) = False Then
                        Exit Select
                    End If

                    If ReadConfig(BigConfig_4000, 65) = False Then
                        Exit Select
                    End If

                    If ReadConfig(BigConfig_4500, 70) = False Then
                        Exit Select
                    End If

                    If ReadConfig(BigConfig_4600, 75) = False Then
                        Exit Select
                    End If

                    If ReadConfig(BigConfig_4700, 80) = False Then
                        Exit Select
                    End If

                    If ReadConfig(BigConfig_5000, 85) = False Then
                        Exit Select
                    End If

                    If ReadConfig(BigConfig_10000, 90) = False Then
                        Exit Select
                    End If

                    ProgressBar.Value = 100
                    ProgressBar.Visible = False
                    ProgressBar.Value = 0
                    ComCmd.RConfig = False
                    ' The read path toggles fr.Enabled with ReadValueFlag True and drops the flag
                    ' right after. The write path in case 6 toggles it with the flag False.
                    ReadValueFlag = True
                    fr.Enabled = False
                    fr.Enabled = True
                    ReadValueFlag = False
                    MsgBox(Info(ParaSet_EP4300.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_EP4300.info_Text.提示))
                Case 6
                    If ComCmd.WConfig = False Then
                        Exit Select
                    End If
                    If PDVer_Date(ContrConfigName, RealTimeData(83), RealTimeData(124), RealTimeData(125), RealTimeData(126)) = False Then
                        ProgressBar.Visible = False
                        ProgressBar.Value = 0
                        ComCmd.WConfig = False
                        Exit Sub
                    End If

                    ' Only the two listed results stop the write: 通讯失败 reports a failed write, and
                    ' 密码错误 just hides the bar. Any other result continues. WorkNum is left at 6,
                    ' so the next call moves on to case 7.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WConfig = False
                            MsgBox(Info(ParaSet_EP4300.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_EP4300.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select

                    ReadValueFlag = False
                    fr.Enabled = False
                    fr.Enabled = True
                    ProgressBar.Visible = True
                    ' Every block is read from the module (values 5 to 25) before any block is
                    ' written (30 to 90), in the same order. The first failure in either pass
                    ' exits the case.
                    If ReadModConfig(BigConfig_1000, 5) = False Then
                        Exit Select
                    End If
                    If ReadModConfig(BigConfig_1106, 10) = False Then
                        Exit Select
                    End If
                    If ReadModConfig(BigConfig_2000, 15) = False Then
                        Exit Select
                    End If

                    If ReadModConfig(BigConfig_4000, 16) = False Then
                        Exit Select
                    End If

                    If ReadModConfig(BigConfig_4500, 17) = False Then
                        Exit Select
                    End If

                    If ReadModConfig(BigConfig_4600, 18) = False Then
                        Exit Select
                    End If

                    If ReadModConfig(BigConfig_4700, 19) = False Then
                        Exit Select
                    End If

                    If ReadModConfig(BigConfig_5000, 20) = False Then
                        Exit Select
                    End If

                    If ReadModConfig(BigConfig_10000, 25) = False Then
                        Exit Select
                    End If

                    ' The cancel button is shown only during the write pass. It is hidden again,
                    ' with CancelFlag reset, once all nine blocks are written.
                    BtnCancel.Visible = True
                    If WriteConfig(BigConfig_1000, 30, 10) = False Then
                        Exit Select
                    End If
                    If WriteConfig(BigConfig_1106, 40, 10) = False Then
                        Exit Select
                    End If
                    If WriteConfig(BigConfig_2000, 50, 10) = False Then
                        Exit Select
                    End If

                    If WriteConfig(BigConfig_4000, 60, 5) = False Then
                        Exit Select
                    End If
                    If WriteConfig(BigConfig_4500, 65, 5) = False Then
                        Exit Select
                    End If

                    If WriteConfig(BigConfig_4600, 70, 5) = False Then
                        Exit Select
                    End If

                    If WriteConfig(BigConfig_4700, 75, 5) = False Then
                        Exit Select
                    End If

                    If WriteConfig(BigConfig_5000, 80, 10) = False Then
                        Exit Select
                    End If

                    If WriteConfig(BigConfig_10000, 90, 10) = False Then
                        Exit Select
                    End If

                    BtnCancel.Visible = False
                    CancelFlag = False

                    ' The picture write is optional. Unlike the block failures above, its failure
                    ' sets WorkNum to 0 and calls RestoreInitPassword.
                    If ComCmd.WritePicture Then
                        If WritePicture() = False Then
                            WorkNum = 0
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            RestoreInitPassword()
                            MsgBox(Info(ParaSet_EP4300.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_EP4300.info_Text.提示))
                            Exit Sub
                        End If
                    End If

                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    MsgBox(Info(ParaSet_EP4300.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_EP4300.info_Text.提示))
                Case 7
                    If ComCmd.ReadEventLog = False Then
                        Exit Select
                    End If

                    ' Success and failure both drop the request. Only failure sets WorkNum to 0,
                    ' which forces the reset in case 1 on the next call.
                    If ReadMoreEventlog() Then
                        ProgressBar.Visible = False
                        ComCmd.ReadEventLog = False
                        MsgBox(Info(ParaSet_EP4300.info_Text.读历史记录成功))
                    Else
                        WorkNum = 0
                        ComCmd.ReadEventLog = False
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_EP4300.info_Text.读历史记录失败))
                    End If
                Case 8
                    If ComCmd.ClrEventLog = False Then
                        Exit Select
                    End If
                    ' Uses the same password gate as the configuration write. Only a passing
                    ' result reaches ClearEvent, and ClrEventLog ends cleared on every path
                    ' through the case.
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(ParaSet_EP4300.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_EP4300.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.ClrEventLog = False
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select

                    If ClearEvent() = False Then
                        MsgBox(Info(ParaSet_EP4300.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_EP4300.info_Text.提示))
                        ComCmd.ClrEventLog = False
                    Else
                        MsgBox(Info(ParaSet_EP4300.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_EP4300.info_Text.提示))
                    End If
                    ComCmd.ClrEventLog = False
                Case 9
                    ' Entered directly from the top whenever WriteJZData is nonzero. Entries of
                    ' JZDataBuf equal to &HFFFF are skipped, and every other entry goes out as a
                    ' Modbus function 6 single-register write.
                    If ComCmd.WriteJZData = 0 Then
                        Exit Select
                    End If
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_EP4300.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_EP4300.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select
                    ' JZDataBool chooses where addresses come from: per index from the low 16 bits
                    ' of WriteJZDataList, or consecutively from the low 16 bits of WriteJZData.
                    ' For example, &H10440 with i = 2 gives &H0442.
                    If JZDataBool Then
                        For i As Integer = 0 To JZDataBuf.Length - 1
                            If JZDataBuf(i) <> &HFFFF Then
                                If ReadWriteData(0, 6, CUShort(WriteJZDataList(i) And &HFFFF), CUShort(JZDataBuf(i)), 0) = False Then
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0
                                    Exit Sub
                                End If
                            End If
                        Next
                    Else
                        For i As Integer = 0 To JZDataBuf.Length - 1
                            If JZDataBuf(i) <> &HFFFF Then
                                If ReadWriteData(0, 6, CUShort((ComCmd.WriteJZData And &HFFFF) + i), CUShort(JZDataBuf(i)), 0) = False Then
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0
                                    Exit Sub
                                End If
                            End If
                        Next
                    End If

                    ' Both flags are cleared only after every entry is written. A failed write
                    ' clears WriteJZData and sets WorkNum to 0 but leaves JZDataBool set.
                    JZDataBool = False
                    ComCmd.WriteJZData = 0
                ' Reached at WorkNum 10, after case 9, or at any other unlisted value. Setting 1
                ' makes the next call poll in case 2.
                Case Else
                    WorkNum = 1
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Clears IFWriteContrPassword and puts entry 73 of BigConfig_1000 back to its InitValue. It is
    ''' called after a configuration read and after a failed picture write.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(73).IndataValue = BigConfig_1000.ConfigList(73).InitValue
    End Sub
End Module
