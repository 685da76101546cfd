' Drives all communication with one controller through Main_BigCycle, a state machine that the
' caller invokes again and again and that does one step per call, keeping its position in the
' shared WorkNum. Each call first increments WorkNum and then runs the matching case. A case that
' sets WorkNum to N therefore makes the next call run case N+1, and setting it to 0 sends the next
' call to case 1, which drops every pending ComCmd request. Case 2 polls live data into
' RealTimeByteData and RealTimeData and picks the next case from the ComCmd flags; the other cases
' each serve one request, most writing or clearing ones calling ReadModulePassword first, and
' report through MsgBox and ProgressBar. Most helper functions read or rebuild the character data
' kept in ZK_Info, choosing between two methods by the value held in RealTimeData(171).
Imports NorleNix.Common
Imports NorleNix.SharedFun
Module WorkMain_7200N
    ''' <summary>
    ''' Becomes True in case 2 once ReadMonitorData is set, and nothing in this module sets it back
    ''' to False. Together with ComCmd.ReadUnicode it makes Main_BigCycle jump to case 13, so the
    ''' character data is only read after monitoring has started.
    ''' </summary>
    Public ReadUnicodeFlag As Boolean = False

    ''' <summary>
    ''' Does one step per call. When case 2 picks a request, say ReadEventLog, it sets WorkNum to 6
    ''' and the next call runs case 7. Unless another jump happens, the following calls then fall
    ''' through cases 8 to 13, each doing nothing unless its own flag is set, and Case Else returns
    ''' WorkNum to 1 so polling resumes. A communication failure sets WorkNum to 0, so the next call
    ''' lands in the reset case 1.
    ''' </summary>
    Public Sub Main_BigCycle()
        ' With ComStyle 4 the state machine is skipped entirely: only RConfig and WConfig are
        ' honoured, through Cloud_ReadData and Cloud_WriteData. WorkNum is left untouched, and
        ' neither flag is cleared here.
        If ComStyle = 4 Then
            If ComCmd.RConfig = True Then
                Cloud_ReadData()
            ElseIf ComCmd.WConfig = True Then
                Cloud_WriteData()
            End If
            Exit Sub
        End If

        ' The increment comes before the overrides below, so an override picks the case that runs
        ' on this very call rather than on the next one.
        WorkNum += 1
        ' Any nonzero WriteJZData jumps straight to case 9, ahead of every other step, so the
        ' ULong.MaxValue check in case 2 is normally already caught here.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        ElseIf (ComCmd.ReadUnicode And ReadUnicodeFlag = True) Then
            WorkNum = 13
        End If

        Select Case WorkNum
            ' The reset state, reached at start and after every failure. It drops all pending
            ' requests and hides the progress bar. It re-arms RModeConfig and ReadUnicode, so the
            ' mode and the character data are read again.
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
                ComCmd.WriteLangString = False
                ComCmd.ReadMoreEventLog_Big = False
                ComCmd.ReadMoreEventLog_Small = False
                ComCmd.ClrMoreEventLog = False
                ComCmd.ReadUnicode = True
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.AlModuleNo
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ' Com_Refresh is raised only when Com_Err shows no communication error.
                If Com_Err = True Then
                Else
                    Com_Refresh = True
                End If
                ComCmd_Loc.WritePicture = False
                ComCmd_Loc.RestoreCharacterDB = False
            ' Case 2 first serves any pending character-data restore, then polls the live data,
            ' then chooses the next request.
            Case 2
                ' There are two restore procedures. When PD_ZK_NewMethod is True, the ZK_Info
                ' restore flags are served; otherwise the ComCmd_Loc.RestoreCharacterDB request is
                ' served through ReadAllUnicode and WriteFont.
                If PD_ZK_NewMethod() Then
                    ' Restore_ZK is cleared before the password check, so a failed or refused
                    ' check drops the request instead of retrying it. Any other ReadModulePassword
                    ' result lets the restore continue.
                    If ZK_Info.Restore_ZK = True Then
                        ZK_Info.Restore_ZK = False
                        Select Case ReadModulePassword()
                            Case ReadPWResult.通讯失败
                                ComCmd_Loc.RestoreCharacterDB = False
                                MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                                Exit Sub
                            Case ReadPWResult.密码错误
                                ComCmd_Loc.RestoreCharacterDB = False
                                Exit Sub
                        End Select
                        ZK_Info.Restore_ZK = False
                        ProgressBar.Visible = True
                        ProgressBar.Value = 10
                        If NewZK_Write() Then
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_7200N.info_Text.恢复成功), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        Else
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_7200N.info_Text.恢复失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))

                        End If

                    End If
                    ' Writes 0 to register 20001 at address 0, the same write ClearZK performs,
                    ' then clears the stored data with ClrFlashZK_New. It then re-reads ZK_Info
                    ' with ReadUnicode so it matches the module.
                    If ZK_Info.Restore_BZZK = True Then
                        ZK_Info.Restore_BZZK = False
                        Select Case ReadModulePassword()
                            Case ReadPWResult.通讯失败
                                ComCmd_Loc.RestoreCharacterDB = False
                                MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                                Exit Sub
                            Case ReadPWResult.密码错误
                                ComCmd_Loc.RestoreCharacterDB = False
                                Exit Sub
                        End Select
                        ZK_Info.Restore_BZZK = False
                        If ReadWriteData(0, 6, 20001, 0, 0, -1) = False Then
                            MsgBox(Info(ParaSet_7200N.info_Text.恢复失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        End If

                        If ClrFlashZK_New() Then
                            MsgBox(Info(ParaSet_7200N.info_Text.恢复成功), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        Else
                            MsgBox(Info(ParaSet_7200N.info_Text.恢复失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        End If
                        ReadUnicode()
                    End If
                Else
                    ' With the older method, ReadAllUnicode must succeed before WriteFont runs. A
                    ' failed read resets the machine and skips the poll below through Exit Select.
                    ' Every outcome ends with RestoreCharacterDB cleared.
                    If ComCmd_Loc.RestoreCharacterDB Then
                        Select Case ReadModulePassword()
                            Case ReadPWResult.通讯失败
                                ComCmd_Loc.RestoreCharacterDB = False
                                MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                                Exit Sub
                            Case ReadPWResult.密码错误
                                ComCmd_Loc.RestoreCharacterDB = False
                                Exit Sub
                        End Select
                        ProgressBar.Visible = True
                        ProgressBar.Value = 10
                        If HGM7200NMain_F.ReadAllUnicode() Then

                        Else
                            ComCmd_Loc.RestoreCharacterDB = False
                            WorkNum = 0
                            Exit Select
                        End If
                        If HGM7200NMain_F.WriteFont(10, 90) = False Then
                            WorkNum = 0
                            ComCmd_Loc.RestoreCharacterDB = False
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Sub
                        End If
                        ComCmd_Loc.RestoreCharacterDB = False
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_7200N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                    End If
                End If

                ' Copies 47 values into RealTimeByteData(0) to (46) from the read that starts at
                ' register 0.
                If ReadWriteData(ModAddr, 3, 0, 47, 0, -1) = False Then
                    WorkNum = 0
                Else

                    For I As Integer = 0 To 46
                        RealTimeByteData(I) = InData(I)
                    Next

                    ' A pending character-data read takes precedence over alarm decoding and the
                    ' main poll. WorkNum 12 makes the next call run case 13, which is also what
                    ' the override at the top picks.
                    If (ComCmd.ReadUnicode And ReadUnicodeFlag = True) Then

                        WorkNum = 12
                        Exit Select
                    End If


                    ' The tests run in order and the first true one wins. If the tests for index 1
                    ' and index 3 are both true, AlarmType becomes AlWarnning, not AlShutDown. If
                    ' none is true, it falls back to AlModuleNo.
                    If BitUshortN((RealTimeByteData(0)), 1) Then
                        AlarmType = _AlarmType.AlWarnning
                    ElseIf BitUshortN((RealTimeByteData(0)), 3) Then
                        AlarmType = _AlarmType.AlShutDown
                    ElseIf BitUshortN((RealTimeByteData(0)), 4) Then
                        AlarmType = _AlarmType.AlTrip
                    ElseIf BitUshortN((RealTimeByteData(0)), 2) Then
                        AlarmType = _AlarmType.AlTripStop
                    Else
                        AlarmType = _AlarmType.AlModuleNo
                    End If

#Region "读取实时数据"
                    '读取状态(遥测7)
                    If ReadWriteData(ModAddr, 3, Addr_Monitor, 307, 0, -1) = False Then
                        WorkNum = 0
                    Else

                        ' RealTimeData(0) to (306) is refreshed from Addr_Monitor on each
                        ' successful poll. PD_ZK_NewMethod reads index 171 of it, so the poll also
                        ' keeps that choice current.
                        For I As Integer = 0 To 306
                            RealTimeData(I) = InData(I)
                        Next

                        ' Requests are dispatched only when ReadMonitorData is set. Without it
                        ' WorkNum stays 2, and the following calls walk through cases 3 to 13
                        ' before returning to the poll.
                        If ComCmd.ReadMonitorData = True Then
                            ReadUnicodeFlag = True
                            ' The BigConfig groups are re-read once every 11 passes. On ten passes
                            ' the counter climbs from 0 to 10, and the eleventh pass, finding 10,
                            ' resets it and reads. Case 9 sets the counter to 10, so the groups
                            ' are re-read on the first poll after WriteJZData has been served.
                            If ReadModdataCount < 10 Then

                                ReadModdataCount += 1
                            Else
                                ReadModdataCount = 0

                                ' Each group read stops the rest of this poll on failure and
                                ' resets the machine. Groups after the failed one keep their
                                ' previous values.
                                If BigConfig_1000.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If

                                If BigConfig_1200.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If

                                If BigConfig_1300.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If

                                If BigConfig_1900.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If

                                If BigConfig_2000.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If

                                If BigConfig_2500.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If

                                If BigConfig_3000.ReadModValue = False Then
                                    WorkNum = 0
                                    Exit Select
                                End If
                            End If

                            ' While ReadJZData is set, 57 registers from Addr_Adjust_9000 are
                            ' copied into JZSJData on each refresh pass.
                            If ComCmd.ReadJZData Then

                                If ReadWriteData(ModAddr, 3, Addr_Adjust_9000, 57, 0, -1) = False Then
                                    WorkNum = 0
                                    Exit Select
                                Else

                                    For I As Integer = 0 To 56
                                        JZSJData(I) = InData(I)

                                    Next
                                End If
                            End If

                            ' The first set flag in this order wins. Each WorkNum is one below the
                            ' case that serves it, because the next call increments before
                            ' selecting. For example, with RConfig and ReadEventLog both set,
                            ' WorkNum becomes 4 and the next call reads the configuration in case
                            ' 5. Two calls after that, the walk reaches case 7 and reads the event
                            ' log too. Case 1 always sets RModeConfig, so it is the first pick
                            ' after a reset.
                            If ComCmd.RModeConfig = True Then
                                WorkNum = 2
                            ElseIf ComCmd.RemoteControl Then
                                WorkNum = 3
                            ElseIf ComCmd.RConfig = True Then
                                WorkNum = 4
                            ElseIf ComCmd.WConfig = True Then
                                WorkNum = 5
                            ElseIf ComCmd.ReadEventLog Then
                                WorkNum = 6
                            ElseIf ComCmd.ClrEventLog = True Then
                                WorkNum = 7
                            ElseIf ComCmd.WriteJZData = ULong.MaxValue Then
                                WorkNum = 8
                            ElseIf ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                                WorkNum = 9
                            ElseIf ComCmd.ClrMoreEventLog = True Then
                                WorkNum = 10
                            ElseIf ComCmd.WriteLangString = True Then
                                WorkNum = 11
                            Else
                                WorkNum = 1
                            End If
                        End If
                    End If
#End Region

                End If

            ' Only clears RModeConfig. Since case 1 sets that flag, the poll after each reset is
            ' followed by one walk through cases 4 to 13.
            Case 3
                If ComCmd.RModeConfig = True Then
                    ComCmd.RModeConfig = False
                End If
            Case 4
                ' RemoteControl holds an address plus one, so 0 means no request; a value of 5
                ' writes to address 4. The first command while RemoteContorlFlag is 0 sends 0, and
                ' later ones send &HFF00. The flag is set to 1 after each success, and nothing
                ' here sets it back.
                If ComCmd.RemoteControl <> 0 Then
                    If RemoteContorlFlag = 0 Then
                        If ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), 0, 0, -1) = False Then
                            WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    Else
                        If ReadWriteData(ModAddr, 5, CUShort(ComCmd.RemoteControl - 1), &HFF00, 0, -1) = False Then
                            WorkNum = 0
                            ComCmd.RemoteControl = 0
                            Exit Sub
                        End If
                    End If
                    RemoteContorlFlag = 1
                    ComCmd.RemoteControl = 0
                End If
            ' Case 5 reads the whole configuration but waits while ReadUnicode is pending. If any
            ' ReadConfig fails, RConfig stays set and the read is tried again when the walk next
            ' reaches this case. Config_to_String runs, and RConfig is cleared, only after every
            ' group has been read.
            Case 5
                If ComCmd.ReadUnicode Then Exit Select
                If ComCmd.RConfig = False Then Exit Select

                If ReadConfig(BigConfig_1000, 12) = False Then Exit Select
                If ReadConfig(BigConfig_1100, 14) = False Then Exit Select
                If ReadConfig(BigConfig_1200, 16) = False Then Exit Select
                If ReadConfig(BigConfig_1300, 20) = False Then Exit Select
                If ReadConfig(BigConfig_1400, 23) = False Then Exit Select
                If ReadConfig(BigConfig_1500, 30) = False Then Exit Select
                If ReadConfig(BigConfig_1600, 35) = False Then Exit Select
                If ReadConfig(BigConfig_GSM_1700, 38) = False Then Exit Select
                If ReadConfig(BigConfig_1900, 41) = False Then Exit Select
                If ReadConfig(BigConfig_2000, 47) = False Then Exit Select
                If ReadConfig(BigConfig_2500, 53) = False Then Exit Select
                If ReadConfig(BigConfig_3000, 58) = False Then Exit Select
                If ReadConfig(BigConfig_4000, 64) = False Then Exit Select
                If ReadConfig(BigConfig_4100, 70) = False Then Exit Select
                If ReadConfig(BigConfig_4200, 76) = False Then Exit Select
                If ReadConfig(BigConfig_4500, 80) = False Then Exit Select
                If ReadConfig(BigConfig_4600, 82) = False Then Exit Select
                If ReadConfig(BigConfig_4700, 94) = False Then Exit Select
                HGM7200NMain_F.Config_to_String()
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0

                ComCmd.RConfig = False

                ' ReadValueFlag is True only while fr.Enabled is switched off and on again, and is
                ' False again before the message box appears.
                ReadValueFlag = True
                NorleNix.Common.fr.Enabled = False
                NorleNix.Common.fr.Enabled = True
                ReadValueFlag = False
                MsgBox(Info(ParaSet_7200N.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
            ' Case 6 writes the configuration. It checks the password, then writes character data
            ' according to ComStyle and PD_ZK_NewMethod, then reads every group with
            ' ReadModConfig, then writes every group with WriteConfig, then writes the picture if
            ' one was requested. A failing ReadModConfig or WriteConfig exits without clearing
            ' WConfig, so the whole write, password check included, is tried again on a later
            ' pass.
            Case 6

                If ComCmd.ReadUnicode Then
                    Exit Select
                End If
                If ComCmd.WConfig = True Then
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WConfig = False
                            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select

                    ReadValueFlag = False
                    NorleNix.Common.fr.Enabled = False
                    NorleNix.Common.fr.Enabled = True
                    ProgressBar.Value = 0
                    ProgressBar.Visible = True

                    ' Only ComStyle 2 attempts character data. On other connections
                    ' String_to_Config still runs, but new characters only produce the 不支持写字库485
                    ' message, and no font write is made.
                    If ComStyle = 2 Then
                        ' Flag_WriteNewWord is cleared before String_to_Config, so a True value
                        ' afterwards can only come from that call.
                        Flag_WriteNewWord = False
                        If HGM7200NMain_F.String_to_Config() = False Then
                            WorkNum = 0
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            ComCmd.ReadUnicode = True
                            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Sub
                        Else
                            If PD_ZK_NewMethod() Then
                                ComCmd.WriteZiKuFlag = False
                                ' Without USB_Com, a pending ReWriteZK stops the whole write:
                                ' CancelFlag is set, WConfig is cleared and no group is written.
                                If USB_Com = False And ZK_Info.ReWriteZK = True Then
                                    MsgBox(Info(ParaSet_7200N.info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical)
                                    CancelFlag = True
                                    ComCmd.WConfig = False
                                    Exit Select
                                ElseIf Len(ZK_Info.NewZK_Str) > ZK_Info.NewZk_MaxNum Then
                                    If ClearZK() = False Then
                                        WorkNum = 0
                                        CancelFlag = True
                                        ComCmd.WConfig = False
                                    End If
                                    Exit Select
                                ElseIf Len(ByteNum) = 0 And ZK_Info.ReWriteZK = False Then

                                Else
                                    ProgressBar.Visible = True
                                    ProgressBar.Value = 10
                                    ' A failed NewZK_Write sets ReWriteZK, but the configuration
                                    ' write still continues below.
                                    If NewZK_Write() = False Then
                                        ProgressBar.Visible = False
                                        ZK_Info.ReWriteZK = True
                                        MsgBox(Info(ParaSet_7200N.info_Text.写字库失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                                    End If

                                End If
                            Else
                                ' With the older method, new words are written with WriteFont, and
                                ' then ReadUnicode is re-armed so case 13 re-reads the data
                                ' afterwards.
                                If Flag_WriteNewWord Then
                                    If HGM7200NMain_F.WriteFont(2, 20) = False Then
                                        WorkNum = 0
                                        ComCmd.WConfig = False
                                        ProgressBar.Visible = False
                                        ComCmd.ReadUnicode = True
                                        MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                                        Exit Sub
                                    End If
                                    ComCmd.ReadUnicode = True
                                End If
                            End If
                        End If
                    Else
                        Flag_WriteNewWord = False
                        If HGM7200NMain_F.String_to_Config() = False Then
                            MsgBox(Info(ParaSet_7200N.info_Text.不支持写字库485), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        ElseIf Flag_WriteNewWord Then
                            MsgBox(Info(ParaSet_7200N.info_Text.不支持写字库485), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        End If
                        Flag_WriteNewWord = False
                    End If

                    ' Every group goes through ReadModConfig before any WriteConfig runs.
                    ' BigConfig_1600 and BigConfig_GSM_1700 both pass 27.
                    If ReadModConfig(BigConfig_1000, 21) = False Then Exit Select
                    If ReadModConfig(BigConfig_1100, 22) = False Then Exit Select
                    If ReadModConfig(BigConfig_1200, 23) = False Then Exit Select
                    If ReadModConfig(BigConfig_1300, 24) = False Then Exit Select
                    If ReadModConfig(BigConfig_1400, 25) = False Then Exit Select
                    If ReadModConfig(BigConfig_1500, 26) = False Then Exit Select
                    If ReadModConfig(BigConfig_1600, 27) = False Then Exit Select
                    If ReadModConfig(BigConfig_GSM_1700, 27) = False Then Exit Select
                    If ReadModConfig(BigConfig_1900, 28) = False Then Exit Select
                    If ReadModConfig(BigConfig_2000, 29) = False Then Exit Select
                    If ReadModConfig(BigConfig_2500, 30) = False Then Exit Select
                    If ReadModConfig(BigConfig_3000, 31) = False Then Exit Select
                    If ReadModConfig(BigConfig_4000, 32) = False Then Exit Select
                    If ReadModConfig(BigConfig_4100, 33) = False Then Exit Select
                    If ReadModConfig(BigConfig_4200, 34) = False Then Exit Select
                    If ReadModConfig(BigConfig_4500, 35) = False Then Exit Select
                    If ReadModConfig(BigConfig_4600, 36) = False Then Exit Select
                    If ReadModConfig(BigConfig_4700, 40) = False Then Exit Select

                    If WriteConfig(BigConfig_1000, 40, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_1100, 43, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_1200, 46, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_1300, 49, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_1400, 52, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_1500, 55, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_1600, 58, 1) = False Then Exit Select
                    ' Runs between the BigConfig_1600 and BigConfig_GSM_1700 writes, and its
                    ' result is not checked.
                    GSM.WriteValueDes(Config_string.GSM站点信息, 40)


                    If WriteConfig(BigConfig_GSM_1700, 59, 2) = False Then Exit Select
                    If WriteConfig(BigConfig_1900, 61, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_2000, 64, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_2500, 67, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_3000, 70, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_4000, 73, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_4100, 76, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_4200, 79, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_4500, 82, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_4600, 85, 3) = False Then Exit Select
                    If WriteConfig(BigConfig_4700, 88, 2) = False Then Exit Select


                    ' If the picture write fails, RestoreInitPassword resets entry 3 of
                    ' BigConfig_1600 before the error is reported, and WConfig is cleared, so the
                    ' write is not retried.
                    If ComCmd_Loc.WritePicture Then
                        If WritePicture() = False Then
                            WorkNum = 0
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            RestoreInitPassword()
                            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Select
                        End If
                    End If
                    ' CancelFlag is set on successful completion as well as on the USB abort
                    ' above.
                    CancelFlag = True
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False

                    MsgBox(Info(ParaSet_7200N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                End If
            ' Case 7 reads the event log. ReadEventLog is cleared on both outcomes, and a failure
            ' also resets the machine.
            Case 7
                If ComCmd.ReadEventLog = True Then
                    If ReadEventlog() = True Then
                        ProgressBar.Visible = False
                        ComCmd.ReadEventLog = False
                        MsgBox(Info(ParaSet_7200N.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                    Else
                        WorkNum = 0
                        ComCmd.ReadEventLog = False
                        ProgressBar.Visible = False
                        MsgBox(Info(ParaSet_7200N.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                    End If
                End If
            ' Case 8 clears the event log. ClrEventLog ends False on every path, and a failed
            ' ClearEvent shows a message but does not reset WorkNum.
            Case 8

                If ComCmd.ClrEventLog = True Then
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrEventLog = False
                            MsgBox(Info(ParaSet_7200N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.ClrEventLog = False
                            ProgressBar.Visible = False
                            Exit Sub
                        Case ReadPWResult.密码正确

                    End Select

                    If ClearEvent() = False Then
                        MsgBox(Info(ParaSet_7200N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        ComCmd.ClrEventLog = False
                    Else
                        MsgBox(Info(ParaSet_7200N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                    End If
                    ComCmd.ClrEventLog = False
                End If

            ' Case 9 writes JZDataBuf to consecutive registers at address 0, starting at the low
            ' 16 bits of WriteJZData and skipping entries equal to &HFFFF. For example,
            ' WriteJZData &H10200 gives base &H0200, so JZDataBuf(3) goes to &H0203 unless it
            ' holds &HFFFF. A failed write resets the machine and abandons the remaining entries.
            Case 9
                If ComCmd.WriteJZData Then
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteJZData = 0
                            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteJZData = 0
                            ProgressBar.Visible = False
                            Exit Sub
                        Case ReadPWResult.密码正确

                    End Select

                    For I As Integer = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(I) <> &HFFFF Then
                            If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + I, JZDataBuf(I), 0, -1) = False Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                Exit Sub
                            End If
                        End If
                    Next
                    ' After success, the next call normally polls in case 2, and with the counter
                    ' at 10 it re-reads the BigConfig groups at once.
                    ComCmd.WriteJZData = 0
                    WorkNum = 1
                    ReadModdataCount = 10
                End If

            ' Case 10 runs the Big read first, and a failure there skips the Small read. A
            ' successful Small read raises ReadMoreOverEvent_Small instead of showing a message.
            Case 10
                If ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                    If ComCmd.ReadMoreEventLog_Big Then

                        If ReadMoreEventlog_Big() = True Then
                            ProgressBar.Visible = False
                            ComCmd.ReadMoreEventLog_Big = False
                            MsgBox(Info(ParaSet_7200N.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        Else
                            WorkNum = 0
                            ComCmd.ReadMoreEventLog_Big = False
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_7200N.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Select
                        End If
                    End If

                    If ComCmd.ReadMoreEventLog_Small Then
                        If ReadMoreEventlog_Small(MoreEventRecord_SmallAddr) = True Then
                            ProgressBar.Visible = False
                            ComCmd.ReadMoreEventLog_Small = False
                            RaiseEvent ReadMoreOverEvent_Small()
                        Else
                            WorkNum = 0
                            ComCmd.ReadMoreEventLog_Small = False
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_7200N.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        End If
                    End If
                End If

            ' Case 11 follows the same steps as case 8, using ClrMoreEventLog and ClearMoreEvent.
            Case 11
                If ComCmd.ClrMoreEventLog = True Then
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.ClrMoreEventLog = False
                            MsgBox(Info(ParaSet_7200N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.ClrMoreEventLog = False
                            ProgressBar.Visible = False
                            Exit Sub
                        Case ReadPWResult.密码正确

                    End Select

                    If ClearMoreEvent() = False Then
                        MsgBox(Info(ParaSet_7200N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        ComCmd.ClrMoreEventLog = False
                    Else
                        MsgBox(Info(ParaSet_7200N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                    End If
                    ComCmd.ClrMoreEventLog = False
                End If
            ' Case 12 writes the language strings, but waits while ReadUnicode is pending.
            Case 12
                If ComCmd.ReadUnicode Then Exit Select
                If ComCmd.WriteLangString Then
                    Select Case ReadModulePassword()
                        Case ReadPWResult.通讯失败
                            ComCmd.WriteLangString = False
                            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Sub
                        Case ReadPWResult.密码错误
                            ComCmd.WriteLangString = False
                            Exit Sub
                        Case ReadPWResult.密码正确

                    End Select

                    ProgressBar.Value = 0
                    ProgressBar.Visible = True
                    ' With the new method, WriteFlashString_New runs first. Then, when
                    ' LangString_WriteZk is set, the characters are written through NewZK_Write,
                    ' or through ClearZK when NewZK_Str is longer than NewZk_MaxNum. After a True
                    ' from ClearZK, WriteLangString stays set and the whole step repeats on a
                    ' later pass.
                    If PD_ZK_NewMethod() Then
                        If HGM7200NMain_F.WriteFlashString_New() = False Then
                            ComCmd.WriteLangString = False
                            WorkNum = 0
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Select
                        Else
                            If ZK_Info.LangString_WriteZk Then
                                If Len(ZK_Info.NewZK_Str) > ZK_Info.NewZk_MaxNum Then
                                    If ClearZK() = False Then
                                        WorkNum = 0
                                        ComCmd.WriteLangString = False
                                        ProgressBar.Visible = False
                                    End If
                                    Exit Select
                                Else
                                    If NewZK_Write() = False Then
                                        WorkNum = 0
                                        ComCmd.WriteLangString = False
                                        ProgressBar.Visible = False
                                        MsgBox(Info(ParaSet_7200N.info_Text.写字库失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                                        Exit Select
                                    End If
                                End If
                            End If
                        End If
                        ProgressBar.Visible = False
                    Else
                        ' With the older method, new words are sent with WriteFont before
                        ' WriteFlashString, and ReadUnicode is re-armed so case 13 re-reads the
                        ' data.
                        If Flag_WriteNewWord Then
                            If HGM7200NMain_F.WriteFont(2, 50) = False Then
                                WorkNum = 0
                                ComCmd.WriteLangString = False
                                ProgressBar.Visible = False
                                MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                                Exit Sub
                            End If
                            ComCmd.ReadUnicode = True
                        End If
                        If HGM7200NMain_F.WriteFlashString() = False Then
                            WorkNum = 0
                            ComCmd.WriteLangString = False
                            ProgressBar.Visible = False
                            MsgBox(Info(ParaSet_7200N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                            Exit Sub
                        End If
                    End If
                    ProgressBar.Visible = False
                    ComCmd.WriteLangString = False
                    MsgBox(Info(ParaSet_7200N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))

                End If
            ' Case 13 first calls ReadConVer, because the choice of method below depends on the
            ' value it refreshes. A ReadConVer failure resets the machine, and case 1 re-arms
            ' ReadUnicode, so the read is retried.
            Case 13
                If ComCmd.ReadUnicode Then
                    If ReadConVer() = False Then
                        WorkNum = 0
                    Else
                        If PD_ZK_NewMethod() Then
                            ' A failed ReadUnicode clears the request without resetting the
                            ' machine, so it is not retried automatically.
                            If ReadUnicode() = False Then
                                ComCmd.ReadUnicode = False
                                Exit Select
                            End If
                            ' The stored characters are checked only over USB_Com. A CheckZK
                            ' result of 1 accepts them, and 0 resets the machine with ReadUnicode
                            ' still set. Any other value asks whether to rewrite them, and Cancel
                            ' leaves ReWriteZK set, which case 6 then uses to refuse configuration
                            ' writes made without USB.
                            If USB_Com Then
                                If ZK_Info.NewZK_Num > 0 Then
                                    Dim ZKFlag As Integer = CheckZK()
                                    If ZKFlag = 1 Then
                                        ZK_Info.ReWriteZK = False

                                    ElseIf ZKFlag = 0 Then
                                        WorkNum = 0
                                        Exit Select

                                    Else
                                        Dim Result As MsgBoxResult

                                        Result = MsgBox(Info(ParaSet_7200N.info_Text.字库不正确是否重写字库), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))


                                        If Result = MsgBoxResult.Ok Then
                                            ProgressBar.Visible = True
                                            ProgressBar.Value = 10
                                            If NewZK_Write() Then
                                                ProgressBar.Visible = False
                                                ZK_Info.ReWriteZK = False
                                                MsgBox(Info(ParaSet_7200N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                                            Else
                                                ProgressBar.Visible = False
                                                ZK_Info.ReWriteZK = True
                                                MsgBox(Info(ParaSet_7200N.info_Text.写字库失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                                            End If
                                        ElseIf Result = MsgBoxResult.Cancel Then
                                            ZK_Info.ReWriteZK = True
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            If HGM7200NMain_F.ReadAllUnicode() Then
                                ComCmd.ReadUnicode = False
                            Else
                                WorkNum = 0
                                Exit Select
                            End If
                        End If
                        ' Clearing ReadUnicode here lets cases 5, 6 and 12 proceed on later
                        ' passes.
                        ComCmd.ReadUnicode = False
                    End If
                End If

            ' Values past 13, reached when the walk runs off the end, send the next call back to
            ' the poll in case 2.
            Case Else
                WorkNum = 1
        End Select
    End Sub
    ''' <summary>
    ''' Clears IFWriteContrPassword and copies InitValue into IndataValue for entry 3 of
    ''' BigConfig_1600. Case 6 calls it when the picture write fails.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1600.ConfigList(3).IndataValue = BigConfig_1600.ConfigList(3).InitValue
    End Sub
    Public Event ReadMoreOverEvent_Small()   '上位机读小历史记录所有数据成功后调入读大历史记录事件

    ''' <summary>
    ''' Performs the same steps as the new-method branch of case 13 as a callable function, but
    ''' without ReadConVer, so RealTimeData(171) must already be current. It returns False only when
    ''' ReadUnicode fails or CheckZK returns 0, and both cases also set WorkNum to 0. A declined or
    ''' failed rewrite still returns True, with ReWriteZK set accordingly.
    ''' </summary>
    Public Function NewReadAllUnicode() As Boolean
        If ReadUnicode() = False Then
            WorkNum = 0
            Return False
        End If
        If USB_Com Then
            If ZK_Info.NewZK_Num > 0 Then
                Dim ZKFlag As Integer = CheckZK()
                If ZKFlag = 1 Then
                    ZK_Info.ReWriteZK = False

                ElseIf ZKFlag = 0 Then
                    WorkNum = 0
                    Return False
                Else
                    Dim Result As MsgBoxResult

                    Result = MsgBox(Info(ParaSet_7200N.info_Text.字库不正确是否重写字库), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))


                    If Result = MsgBoxResult.Ok Then
                        ProgressBar.Visible = True
                        ProgressBar.Value = 10
                        If NewZK_Write() Then
                            ProgressBar.Visible = False
                            ZK_Info.ReWriteZK = False
                            MsgBox(Info(ParaSet_7200N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        Else
                            ProgressBar.Visible = False
                            ZK_Info.ReWriteZK = True
                            MsgBox(Info(ParaSet_7200N.info_Text.写字库失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                        End If
                    ElseIf Result = MsgBoxResult.Cancel Then
                        ZK_Info.ReWriteZK = True
                    End If
                End If

            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads two registers at Addr_Monitor + 170 into RealTimeData(170) and (171), the same slots
    ''' the full poll in case 2 fills. This lets PD_ZK_NewMethod be decided without a full poll.
    ''' </summary>
    Public Function ReadConVer() As Boolean
        If ReadWriteData(ModAddr, 3, Addr_Monitor + 170, 2, 0, -1) = False Then
            WorkNum = 0
            Return False
        Else
            RealTimeData(170) = InData(0)
            RealTimeData(171) = InData(1)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Chooses between the two character-data methods from RealTimeData(171): 43 gives False, and
    ''' 44 or more gives True. It uses whatever value the last poll or ReadConVer stored.
    ''' </summary>
    Public Function PD_ZK_NewMethod() As Boolean
        If RealTimeData(171) >= 44 Then
            Return True
        Else

            Return False
        End If
    End Function
    ''' <summary>
    ''' With the older method, it reads nothing and returns True. Otherwise it reads a count at
    ''' 11000 and that many registers from 11001 into FixZk_Str, then four registers at 20000, then
    ''' NewZK_Num registers from 20004 into NewZK_Str and NewZK_Unicode. It returns False on a
    ''' communication failure, after setting WorkNum to 0, or when the count exceeds the limit.
    ''' </summary>
    Public Function ReadUnicode() As Boolean
        Dim Str1 As String

        Dim pd1, pd2 As Boolean
        If PD_ZK_NewMethod() Then
            If ProgressBar.Visible Then
                ' Each step moves a visible progress bar on by 10, wrapping below 100, so 95
                ' becomes 5.
                ProgressBar.Value = (ProgressBar.Value + 10) Mod 100
            End If
            If ReadWriteData(ModAddr, 3, 11000, 1, 0, -1) = False Then
                WorkNum = 0
                Return False
            Else
                If ProgressBar.Visible Then
                    ProgressBar.Value = (ProgressBar.Value + 10) Mod 100
                End If
                ' With a count of 0, the previous FixZK_Num and FixZk_Str are kept, not cleared.
                If InData(0) > 0 Then
                    ZK_Info.FixZK_Num = InData(0)
                    If ReadWriteData(ModAddr, 3, 11001, ZK_Info.FixZK_Num, 0, -1) = False Then
                        WorkNum = 0
                        Return False
                    End If
                    ZK_Info.FixZk_Str = ""
                    For I As Integer = 0 To ZK_Info.FixZK_Num - 1
                        ' Each register value becomes one character through ChrW.
                        ZK_Info.FixZk_Str = ZK_Info.FixZk_Str & ChrW(InData(I))
                    Next
                End If
                If ProgressBar.Visible Then
                    ProgressBar.Value = (ProgressBar.Value + 10) Mod 100
                End If
                If ReadWriteData(ModAddr, 3, 20000, 4, 0, -1) = False Then
                    WorkNum = 0
                    Return False
                Else
                    ' InData(1) becomes NewZK_Num and InData(3) becomes NewZk_MaxNum. A count
                    ' above the limit, such as 30 against 20, clears the New fields, sets
                    ' WStrWordUcodeFlag and returns False without reading the characters.
                    If InData(1) > InData(3) Then
                        ZK_Info.NewZK_Num = 0
                        ZK_Info.NewZK_Str = ""
                        ZK_Info.NewZK_Unicode = ""
                        WStrWordUcodeFlag = True
                        Return False
                    Else
                        ZK_Info.NewZK_Num = InData(1)
                        ZK_Info.NewZk_MaxNum = InData(3)
                        ZK_Info.NewZK_Str = ""
                        ZK_Info.NewZK_Unicode = ""
                        '读出字符串ASCII码
                        If ProgressBar.Visible Then
                            ProgressBar.Value = (ProgressBar.Value + 10) Mod 100
                        End If
                        If ZK_Info.NewZK_Num > 0 Then
                            If ReadWriteData(ModAddr, 3, 20004, ZK_Info.NewZK_Num, 0, -1) = False Then
                                WorkNum = 0
                                Return False
                            Else
                                ' pd1 records any nonzero value and pd2 any value other than
                                ' &HFFFF. Both start False on each call.
                                For I As Integer = 0 To ZK_Info.NewZK_Num - 1
                                    If InData(I) Then
                                        pd1 = True
                                    End If
                                    If InData(I) <> &HFFFF Then
                                        pd2 = True
                                    End If
                                    ' Adding 65536 forces a five-digit hex string whose last four
                                    ' digits are kept, which pads each code with zeros. For
                                    ' example, &H41 becomes "10041" and then "0041", and &H1234
                                    ' becomes "11234" and then "1234". NewZK_Unicode therefore
                                    ' holds four hex digits per character.
                                    Str1 = Mid(Hex(InData(I) + 65536), 2, 4)
                                    ZK_Info.NewZK_Unicode = ZK_Info.NewZK_Unicode & Str1
                                    ZK_Info.NewZK_Str = ZK_Info.NewZK_Str & ChrW(InData(I))

                                Next
                                If pd1 = False Or pd2 = False Then '如果全是0.或全是ffff,则显示为0
                                    ZK_Info.NewZK_Num = 0
                                    ZK_Info.NewZK_Str = ""
                                    ZK_Info.NewZK_Unicode = ""
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Asks before clearing. On OK it writes 0 to register 20001 at address 0 and then tries
    ''' ClrFlashZK_New up to three times, stopping at the first success. Unless that first write
    ''' fails, it always ends by re-reading with ReadUnicode and returns that result, so Cancel can
    ''' still return True. In cases 6 and 12, a True result leaves the pending request set.
    ''' </summary>
    Public Function ClearZK() As Boolean
        Dim Result As MsgBoxResult
        Dim Flag As Boolean

        Result = MsgBox(Info(ParaSet_7200N.info_Text.字库超限), MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
        If Result = MsgBoxResult.Ok Then
            If ReadWriteData(0, 6, 20001, 0, 0, -1) = False Then
                MsgBox(Info(ParaSet_7200N.info_Text.清空字库失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Return False
            Else
                Flag = False
                For i As Integer = 0 To 2
                    If ClrFlashZK_New() = False Then

                    Else
                        Flag = True
                        Exit For
                    End If
                Next
                If Flag = False Then
                    MsgBox(Info(ParaSet_7200N.info_Text.清空字库失败), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                Else
                    MsgBox(Info(ParaSet_7200N.info_Text.清空字库成功), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                End If
            End If
        End If
        If ReadUnicode() = False Then

            Return False
        End If
        Return True
    End Function
End Module
