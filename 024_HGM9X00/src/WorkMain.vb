''' <summary>
''' Runs a polling state machine that talks to the connected controller through ReadWriteData,
''' performing one step per call to HGM7200_Main with the step chosen by WorkNum. Each call advances
''' WorkNum by one, but two cases override that: a pending calibration write forces step 11, and a
''' pending first font-library read forces step 15. Any step that fails sets WorkNum to 0, so the
''' next call runs step 1, which reopens the port and resets the ComCmd request flags; Case Else
''' restarts the normal cycle at step 2. Most steps act only while their ComCmd flag is set by other
''' code, and clear that flag when done. RealTimeData(170) and RealTimeData(171), filled by
''' ReadMonitor or ReadConVer, decide which extra blocks are read and whether the newer font-library
''' path applies; that path runs through PD_ZK_NewMethod, ReadUnicode and ClearZK. Results are
''' shared through arrays such as InData, RealTimeData, ModConfig and ZK_Info.
''' </summary>
Module WorkMain

    ''' <summary>
    ''' Set True once step 2 has read monitor data since the port was opened. Together with
    ''' ComCmd.ReadUcode it sends the next call to step 15 for the font-library read. Step 1 clears
    ''' it, so that read waits for a fresh monitor read after every reopen.
    ''' </summary>
    Public ReadUnicodeFlag As Boolean = False

    ''' <summary>
    ''' The increment comes first, so a step that sets WorkNum to 0 runs step 1 next (0 + 1). A step
    ''' that sets WorkNum to 1 runs step 2 next, skipping the port-opening step. The two overrides
    ''' below replace the incremented value outright.
    ''' </summary>
    Public Sub HGM7200_Main()
        WorkNum += 1
        ' A nonzero WriteJZData takes priority over everything else. While a calibration write is
        ' pending, every call lands in step 11 until that step clears it.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 11
        ElseIf ComCmd.ReadUcode And ReadUnicodeFlag = True Then
            WorkNum = 15
        End If
        Select Case (WorkNum)
            Case 1  '打开端口
                ' Pending requests are dropped so nothing queued before the reconnect runs against
                ' the new session. RLCDDisPlay, RModeConfig and ReadUcode are set instead, so the
                ' LCD text, the mode configuration and the font library are read again.
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.WriteFlag = False
                ComCmd.WriteChars = False
                ComCmd.RData = 0
                ComCmd.RLCDDisPlay = True
                ComCmd.RModeConfig = True
                ComCmd.ReadUcode = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.WritePLC = False     '本地PLC配置下载
                ComCmd.WritePicture = False '画面编辑文件下载
                ReadUnicodeFlag = False
                ZK_Info.Restore_ZK = False
                ZK_Info.Restore_BZZK = False
                ComCmd.WriteLangString = False
                FrmMain.ToolStripProgressBar1.Visible = False
                FrmMain.TLSBtnCancel.Visible = False
                ' With Com_Err set, the port is not opened and WorkNum 0 makes the next call try
                ' step 1 again. The same happens when OpenCom returns False.
                If NorleNix.Common.Com_Err = False Then
                    If OpenCom() Then
                    Else
                        WorkNum = 0
                        Exit Sub
                    End If
                Else
                    WorkNum = 0
                End If
                ' ReDim without Preserve replaces RealTimeData with 266 zeros. Until the next
                ' monitor read, RealTimeData(170) and (171) are 0, so version checks such as
                ' PD_ZK_NewMethod return False in the meantime.
                ReDim RealTimeData(265)

            Case 2 '实时值
                ' A font-library restore requested through ZK_Info.Restore_ZK is handled once. The
                ' flag is cleared before NewZK_Write runs, so a failed restore is reported but not
                ' retried automatically.
                If ZK_Info.Restore_ZK = True Then
                    ZK_Info.Restore_ZK = False
                    FrmMain.ToolStripProgressBar1.Visible = True
                    FrmMain.ToolStripProgressBar1.Value = 10
                    If NewZK_Write() = True Then '恢复字库
                        FrmMain.ToolStripProgressBar1.Visible = False
                        MsgBox(Info(info_Text.恢复成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        FrmMain.ToolStripProgressBar1.Visible = False
                        MsgBox(Info(info_Text.恢复失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                End If

                If ZK_Info.Restore_BZZK = True Then
                    ZK_Info.Restore_BZZK = False
                    ' The standard-library restore writes 0 to register 20001 at address 0, then
                    ' clears the flash library and reloads the font data with ReadUnicode. The
                    ' clear and the reload still run when that first write fails, so a failure
                    ' message can be followed by a second message.
                    If Not ReadWriteData(0, 6, 20001, 0, 0) Then '恢复
                        MsgBox(Info(info_Text.恢复失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                    If HGM7200MainF.ClrFlashZK_New() Then
                        MsgBox(Info(info_Text.恢复成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        MsgBox(Info(info_Text.恢复失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                    ReadUnicode()
                End If

                ' While the E01 calibration form is shown, register 0 is checked for 3585. On a
                ' match, six coefficients and nine values are read, and WorkNum 1 brings the next
                ' call straight back to step 2, skipping the rest of the cycle while calibrating.
                ' Any other value falls through to the normal monitor read below.
                If fr Is My.Forms.m_Frm_Calibrate_E01 Then '电阻校准
                    If ReadWriteData(ModAddr, 3, 0, 1, 0) Then ' RealTimeData(170)
                        If InData(0) = 3585 Then
                            RealTimeData(170) = 3585
                            If ReadWriteData(NorleNix.Common.ModAddr, 3, Addr_JZE01, 6, 0) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            ' Each block is copied out of InData before the next ReadWriteData
                            ' call, because every read reuses InData.
                            For I As Integer = 0 To 5
                                E01_RXishu(I) = InData(I)
                            Next I
                            ' A failure in either follow-up read reopens the port on the next
                            ' call. The identification check then starts over in step 2.
                            If ReadWriteData(NorleNix.Common.ModAddr, 3, addr_Monitor_E01, 9, 0) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            For I As Integer = 0 To 8
                                E01_RValue(I) = InData(I)
                            Next I
                            WorkNum = 1
                            Exit Sub
                        End If
                    End If
                ElseIf fr Is My.Forms.m_Frm_Calibrate_AIN24 Or fr Is My.Forms.m_Frm_Calibrate_AIN24_S02 Then ' 24Vto5V 校
                    If ReadWriteData(ModAddr, 3, 25, 1, 0) Then ' RealTimeData(170)
                        If InData(0) = 2596 Then
                            RealTimeData(170) = 2596
                            If ReadWriteData(ModAddr, 3, 0, 27, 0) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            For I As Integer = 0 To 26
                                AIN24_RValue(I) = InData(I)
                            Next I
                            If ReadWriteData(ModAddr, 3, 10000, 31, 0) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            For I As Integer = 0 To 30
                                AIN24_RXishu(I) = InData(I)
                            Next I
                            If ReadWriteData(ModAddr, 3, AIN24_15_19_Addr, 10, 0) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            For I As Integer = 0 To 9
                                AIN24_15_19(I) = InData(I)
                            Next I
                            WorkNum = 1
                            Exit Sub
                        ElseIf InData(0) = 10788 Then
                            RealTimeData(170) = 10788
                            If ReadWriteData(ModAddr, 3, 0, 27, 0) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            For I As Integer = 0 To 26
                                AIN24_RValue(I) = InData(I)
                            Next I
                            If ReadWriteData(ModAddr, 3, 10000, 31, 0) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            For I As Integer = 0 To 30
                                AIN24_RXishu(I) = InData(I)
                            Next I
                            If ReadWriteData(ModAddr, 3, AIN24_15_19_Addr, 10, 0) = False Then
                                WorkNum = 0
                                Exit Sub
                            End If
                            For I As Integer = 0 To 9
                                AIN24_15_19(I) = InData(I)
                            Next I
                            WorkNum = 1
                            Exit Sub
                        End If
                    End If
                End If


                ' Hands over to step 15 through the increment on the next call (14 + 1) when a
                ' font read is still pending after monitor data exists.
                If ComCmd.ReadUcode And ReadUnicodeFlag = True Then
                    WorkNum = 14
                    Exit Sub
                End If
                '读取PLC虚拟数据
                If ComCmd.ReadPLCDebugData Then
                    ' The read length is PLC_Debug_Data.Length, counted from register 50000, so
                    ' resizing that array changes how many registers are read.
                    If ReadWriteData(ModAddr, 3, 50000, PLC_Debug_Data.Length, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        For ii As Integer = 0 To PLC_Debug_Data.Length - 1
                            PLC_Debug_Data(ii) = InData(ii)
                        Next
                    End If
                End If

                ' When the PLC editor form is shown and no configuration read or write is pending,
                ' the full monitor read is replaced by two words at JianKongAddr + 170. That is
                ' the offset ReadMonitor places in RealTimeData(170) and (171).
                If fr Is My.Forms.m_Frm_PLC And ComCmd.RConfig = False And ComCmd.WConfig = False Then  'PLC和画面编辑器只需读取端口
                    If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                        Dim iTemp As Integer
                        ' iTemp becomes 0 on both outcomes, so this input-register read does not
                        ' change the flow. The step continues with the two-word read either way.
                        If ReadWriteData(ModAddr, 4, 0, 16, 0) = False Then    '修改tPLCShortDIPoll函数里的配置DI值所需
                            iTemp = 0
                        Else
                            iTemp = 0
                        End If
                    End If
                    ' Only the module code and its companion word are refreshed here. BitData,
                    ' RealTimeSync and the other monitor arrays keep their last values while this
                    ' form is shown.
                    If ReadWriteData(ModAddr, 3, JianKongAddr + 170, 2, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        RealTimeData(170) = InData(0)
                        RealTimeData(171) = InData(1)
                    End If
                Else
                    '实时数据
                    If ReadMonitor() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If

                    '测试疑问
                    ReadUnicodeFlag = True

                    ' ReadSyncFlag is raised only for the duration of the sync read, and is
                    ' lowered on both the failure path and the success path.
                    ReadSyncFlag = True
                    ' The sync block is 104 words long. It becomes 105 words when
                    ' RealTimeData(170) is 9560 and RealTimeData(171) is at least 36.
                    Dim temp_ As Integer = 104
                    If RealTimeData(171) >= 36 And RealTimeData(170) = 9560 Then
                        temp_ = 105
                    End If
                    '同步数据
                    If ReadWriteData(ModAddr, 3, 4300, temp_, 0) = False Then
                        WorkNum = 0
                        ReadSyncFlag = False
                        Exit Sub
                    Else
                        ' The copy reads InData from index 988 onward, so RealTimeSync(0) comes
                        ' from InData(988). With temp_ = 105 the loop runs I = 988 to 1092 and
                        ' fills RealTimeSync(0) to (104).
                        For I As Integer = 988 To 988 + temp_ - 1
                            RealTimeSync(I - 988) = InData(I)
                        Next I
                        ReadSyncFlag = False
                        ' The AIN24 monitor form adds two 438-word reads at 7000 and 7438. Each
                        ' loop copies InData into ModConfig at the same index, filling
                        ' ModConfig(1635..2072) and then (2073..2510). The two ranges are
                        ' contiguous, 876 words in all, and ReadAIN24Flag stays raised across both
                        ' reads.
                        If fr Is My.Forms.m_Frm_AIN24_Monitor Then
                            ReadAIN24Flag = True
                            If ReadWriteData(ModAddr, 3, 7000, 438, 0) = False Then
                                WorkNum = 0
                                ReadAIN24Flag = False
                                Exit Sub
                            Else
                                For I As Integer = 1635 To 2072
                                    ModConfig(I) = InData(I)
                                Next I
                                If ReadWriteData(ModAddr, 3, 7438, 438, 0) = False Then
                                    WorkNum = 0
                                    ReadAIN24Flag = False
                                    Exit Sub
                                Else
                                    For I As Integer = 2073 To 2510
                                        ModConfig(I) = InData(I)
                                    Next I
                                End If
                            End If
                            ReadAIN24Flag = False
                        End If
                        ' The AIN8 form has two version-gated variants. For 9311/9321 with
                        ' RealTimeData(171) >= 47, 360 words at &H8000 go into
                        ' ModConfig(2616..2975). For 9530/9540 with RealTimeData(171) >= 52, 346
                        ' words at the same address go into ModConfig(2976..3321). Each variant
                        ' then reads the eight live AIN8 values at &H7C00.
                        If fr Is My.Forms.m_Frm_AIN8_Minitor Then ' AIN8设置
                            ' 9311 9321 V47
                            If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) And RealTimeData(171) >= 47 Then
                                ReadAIN8Flag = True
                                If ReadWriteData(ModAddr, 3, &H8000&, 360, 0) = False Then
                                    WorkNum = 0
                                    ReadAIN8Flag = False
                                    Exit Sub
                                Else
                                    For I As Integer = 2616 To 2975
                                        ModConfig(I) = InData(I)
                                    Next I
                                    ReadAIN8Flag = False
                                End If
                                If ReadWriteData(ModAddr, 3, &H7C00, 8, 0) = False Then
                                    WorkNum = 0
                                    Exit Sub
                                Else
                                    ' ReDim replaces RealTimeData_AIN8 with eight zeroed elements,
                                    ' which the loop then fills from InData(0..7).
                                    ReDim RealTimeData_AIN8(7)
                                    For I As Integer = 0 To 7
                                        RealTimeData_AIN8(I) = InData(I)
                                    Next
                                End If
                            End If

                            If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                                If RealTimeData(171) >= 52 Then
                                    ReadAIN8Flag = True
                                    If ReadWriteData(ModAddr, 3, &H8000&, 346, 0) = False Then
                                        WorkNum = 0
                                        ReadAIN8Flag = False
                                        Exit Sub
                                    Else
                                        For I As Integer = 2976 To 3321
                                            ModConfig(I) = InData(I)
                                        Next I
                                        ReadAIN8Flag = False
                                    End If
                                    If ReadWriteData(ModAddr, 3, &H7C00, 8, 0) = False Then
                                        WorkNum = 0
                                        Exit Sub
                                    Else
                                        ReDim RealTimeData_AIN8(7)
                                        For I As Integer = 0 To 7
                                            RealTimeData_AIN8(I) = InData(I)
                                        Next
                                    End If
                                End If
                            End If
                        End If

                        ' This read is not tied to a form. For 9311/9321 with RealTimeData(171) >=
                        ' 84, each full pass through step 2 also reads 434 input/output status
                        ' words at &H8500 into ModConfig(3322..3755), with ReadMIO14Flag raised
                        ' during the read.
                        If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                            If RealTimeData(171) >= 84 Then '输入输出状态
                                ReadMIO14Flag = True
                                If ReadWriteData(ModAddr, 3, &H8500, 434, 0) = False Then
                                    WorkNum = 0
                                    ReadMIO14Flag = False
                                    Exit Sub
                                Else
                                    For I As Integer = 3322 To 3755
                                        ModConfig(I) = InData(I)
                                    Next I
                                    ReadMIO14Flag = False
                                End If
                            End If
                        End If

                    End If
                End If
            Case 3 '当前配置
                ' Runs only while RModeConfig is set. Step 1 sets it after every reopen, and this
                ' step clears it on both outcomes. A failed read therefore reopens the port, and
                ' step 1 then requests the read again.
                If ComCmd.RModeConfig = False Then Exit Sub
                If ReadModConfig() = False Then
                    WorkNum = 0
                    ComCmd.RModeConfig = False
                Else
                    ' CopyTo copies all of InData starting at ModConfig(0), so ModConfig must be
                    ' at least as long as InData or the copy throws.
                    InData.CopyTo(ModConfig, 0)
                    ComCmd.RModeConfig = False
                End If
            Case 4
                ' RemoteControl holds a one-based command number, and the written index is
                ' RemoteControl - 1; for example, 3 writes index 2. The value sent is 0 while
                ' RemoteContorlFlag is 0 and &HFF00 otherwise. The flag is set to 1 after each
                ' successful write.
                If ComCmd.RemoteControl = 0 Then Exit Sub
                If RemoteContorlFlag = 0 Then
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0) = False Then WorkNum = 0 : Exit Sub
                Else
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00&, 0) = False Then WorkNum = 0 : Exit Sub
                End If
                RemoteContorlFlag = 1
                ComCmd.RemoteControl = 0
            Case 5
                '读取26ASC码数据
                If ComCmd.RLCDDisPlay = False Then Exit Sub
                ' Skipped while the font read is pending and for modules 9311/9321, because LCD
                ' text is not read for them.
                If ComCmd.ReadUcode = True Then Exit Sub
                If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then Exit Sub
                If ReadWriteData(ModAddr, 3, 500, 44, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                ' Each of the 44 words read from register 500 is split high byte first into two
                ' LCD_Buffer bytes, giving 88 bytes. For example, 16706 becomes 65 and 66.
                For I As Integer = 0 To 43
                    LCD_Buffer(2 * I) = InData(I) >> 8
                    LCD_Buffer(2 * I + 1) = InData(I) Mod 256
                Next I
            Case 6 ' 和重载区分开来
                '读取配置数据
                If ComCmd.ReadUcode = True Then Exit Sub
                If ComCmd.RConfig = False Then Exit Sub
                ' PDVer_Date checks the module name against version words RealTimeData(171) and
                ' (173) to (175). When it returns False, the read request is dropped here without
                ' a message.
                If NorleNix.SharedFun.PDVer_Date(CurrentMonitorModuleName, RealTimeData(171), RealTimeData(173), RealTimeData(174), RealTimeData(175)) = False Then
                    ComCmd.RConfig = False
                    Exit Sub
                End If
                FrmMain.ToolStripProgressBar1.Value = 0
                FrmMain.ToolStripProgressBar1.Visible = True
                ' SetControlUI aligns InitValue(0) and the selected menu with RealTimeData(170)
                ' before ReadConfig runs.
                SetControlUI()
                If ReadConfig() Then
                    FrmMain.ToolStripProgressBar1.Value = 100
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                    ' The raw configuration is kept in IndataConfig, and the GSM site text is
                    ' taken from value 40. Then the form is hidden and shown again to reload its
                    ' controls. ReadWriteOneOnly is True only for the duration of that hide/show
                    ' pair.
                    InData.CopyTo(IndataConfig, 0)
                    Config_string.GSM站点信息 = ReadValueDes(40)
                    ReadWriteFlag = True
                    fr.Enabled = False
                    ReadWriteOneOnly = True
                    fr.Visible = False      '界面重新加载
                    fr.Visible = True
                    fr.Enabled = True
                    ReadWriteOneOnly = False
                    ' InitValue(1) = 1 selects the English label; any other value selects the
                    ' Chinese one. The same rule is used for the Cancel button text below.
                    FrmMain.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Current Module:", "当前模块：")
                    FrmMain.ToolStripLabel4.Visible = True
                    FrmMain.ToolStripTextBox4.Text = InitValue(0)
                    FrmMain.ToolStripTextBox4.Visible = True
                    ComCmd.RConfig = False
                    MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    ComCmd.RConfig = False
                    MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
            Case 7 ' 和重载区分开来

                '写参数
                If ComCmd.ReadUcode = True Then Exit Sub
                If ComCmd.WConfig = False Then Exit Sub
                ' Levels 0 and 3 ask for a password first. After the dialog, the write goes ahead
                ' only for levels 1, 2, 4 or 5. A level still at 0 or 3 ends in the no-permission
                ' message.
                If OperatePower = 0 Or OperatePower = 3 Then
                    InPW.ShowDialog()
                End If
                If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then
                    FrmMain.ToolStripProgressBar1.Value = 0
                    FrmMain.ToolStripProgressBar1.Visible = True
                    FrmMain.TLSBtnCancel.Text = IIf(InitValue(1) = 1, "Cancel", "取消")
                    FrmMain.TLSBtnCancel.Visible = True

                    ' While a mode-configuration read is still pending, the step leaves with
                    ' WConfig still set. The write is tried again on a later cycle, once step 3
                    ' has cleared RModeConfig.
                    If ComCmd.RModeConfig = True Then Exit Sub

                    ReadWriteFlag = False
                    fr.Enabled = False
                    fr.Enabled = True

                    ' Modules without the new font method load the older library counts through
                    ' ReadOldReadUnicode. If that fails, the write is abandoned and the port is
                    ' reopened.
                    If PD_ZK_NewMethod() = False Then
                        If ReadOldReadUnicode() = False Then
                            ComCmd.RModeConfig = False
                            WorkNum = 0
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        End If
                    End If
                    '先看看字库是否足够，不够，就清空，清空后，重新读取字库信息，再写入文字和标签，在启用。
                    If Config_string_Conversion_A() = False Then
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.TLSBtnCancel.Visible = False
                        MsgBox(Info(info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical)
                        CancelFlag = 1
                        ComCmd.WConfig = False
                        Exit Sub
                    End If
                    ' With the new font method, a pending ReWriteZK on a non-USB link blocks the
                    ' write. Otherwise, a library longer than NewZk_MaxNum (for example 300
                    ' characters against 256) is cleared first, and the step ends with WConfig
                    ' still set so a later pass performs the write. A library within the limit
                    ' jumps straight to label 44.
                    If PD_ZK_NewMethod() Then
                        NorleNix.Common.ComCmd.WriteZiKuFlag = False
                        If USB_Com = False And ZK_Info.ReWriteZK = True Then
                            MsgBox(Info(info_Text.用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替), MsgBoxStyle.Critical)
                            CancelFlag = 1
                            ComCmd.WConfig = False
                            Exit Sub
                        End If
                        If Len(ZK_Info.NewZK_Str) > ZK_Info.NewZk_MaxNum Then  '超出最大范围限定，先清空字库，再重新写入
                            If ClearZK() = False Then
                                WorkNum = 0
                                CancelFlag = 1
                                ComCmd.WConfig = False
                                Exit Sub
                            End If
                        Else '不超出。
                            GoTo 44
                        End If
                        Exit Sub
                    End If

                    ' This applies to the old method only. When ByteNum holds characters and
                    ' WriteZiKuFlag is set, steps 12 and 13 are requested to clear the flash and
                    ' write the characters, and this step exits with WConfig still set. Once step
                    ' 13 clears WriteChars, the next pass falls through to label 44.
                    If Len(ByteNum) = 0 Or NorleNix.Common.ComCmd.WriteZiKuFlag = False Then
                    ElseIf (Len(ByteNum) = 0) = False And NorleNix.Common.ComCmd.WriteZiKuFlag = True Then
                        ComCmd.WriteFlag = True
                        ComCmd.WriteChars = True
                    End If
                    If ComCmd.WriteChars = False Then
                        GoTo 44
                    Else
                        Exit Sub
                    End If
44:                 ComCmd.RModeConfig = True
                    ' Label 44 re-reads the mode configuration and copies it into ModConfig before
                    ' WriteConfig, so the write starts from the module's current values.
                    ' RModeConfig is held True around the read and cleared on both outcomes.
                    If ReadModConfig() = False Then
                        ComCmd.RModeConfig = False
                        WorkNum = 0
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    Else
                        ComCmd.RModeConfig = False
                    End If
                    InData.CopyTo(ModConfig, 0)
                    ' The GSM site text is stored back into value 40 before the configuration is
                    ' sent.
                    WriteValueDes(Config_string.GSM站点信息, 40)
                    If WriteConfig() Then

                        ' After a successful write, the new-method font library is written as well
                        ' when ByteNum has characters or ReWriteZK is set. A failed font write
                        ' leaves ReWriteZK True, so the next configuration write tries the library
                        ' again.
                        If PD_ZK_NewMethod() Then
                            If Len(ByteNum) = 0 And ZK_Info.ReWriteZK = False Then
                                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                            Else
                                FrmMain.ToolStripProgressBar1.Visible = True
                                FrmMain.ToolStripProgressBar1.Value = 10
                                If NewZK_Write() = True Then
                                    FrmMain.ToolStripProgressBar1.Visible = False
                                    MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                                Else
                                    FrmMain.ToolStripProgressBar1.Visible = False
                                    ZK_Info.ReWriteZK = True
                                    MsgBox(Info(info_Text.写字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                End If

                            End If
                        Else
                            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                    Else
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                Else
                    MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(info_Text.提示))
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.TLSBtnCancel.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                End If
                ' Every path that reaches this point ends the request, including a refused
                ' password and a failed write.
                CancelFlag = 1
                ComCmd.WConfig = False
            Case 8
                '读取历史数据
                '读取日志
                If ComCmd.ReadUcode = True Then Exit Sub
                If ComCmd.ReadEventLog = False Then Exit Sub
                ' Modules 9311/9321 read the log with ReadEventlog_More and the others with
                ' ReadEventlog. The request flag is cleared however the read ends.
                If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                    If (ReadEventlog_More() = True) Then
                        MsgBox(Info(info_Text.读历史记录成功))
                    Else
                        MsgBox(Info(info_Text.读历史记录失败))
                    End If
                Else
                    If (ReadEventlog() = True) Then
                        MsgBox(Info(info_Text.读历史记录成功))
                    Else
                        MsgBox(Info(info_Text.读历史记录失败))
                    End If
                End If
                FrmMain.ToolStripProgressBar1.Visible = False
                FrmMain.ToolStripProgressBar1.Value = 0
                ComCmd.ReadEventLog = False
            Case 9
                '清除历史数据记录
                If ComCmd.ClrEventLog = False Then Exit Sub
                ' Here only level 0 prompts for a password, and levels 1 to 5 may clear the log.
                If OperatePower = 0 Then
                    InPW.ShowDialog()
                End If
                If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                    ' Clearing writes 0 to &H2710 and then to &H2711 at address 0. The grids of
                    ' both event forms are emptied only when both writes succeed.
                    If ReadWriteData(0, 6, &H2710, 0, 0) = False Then
                        MsgBox(Info(info_Text.清除历史记录失败))
                    Else
                        If ReadWriteData(0, 6, &H2711, 0, 0) = False Then
                            MsgBox(Info(info_Text.清除历史记录失败))
                        Else
                            Frm_Event.DataGridView1.Rows.Clear()
                            Frm_Event.DataGridView1.Refresh()
                            Frm_Event_More.DataGridView1.Rows.Clear()
                            Frm_Event_More.DataGridView1.Refresh()
                            MsgBox(Info(info_Text.清除历史记录成功))
                        End If
                    End If

                End If
                ' The request is cleared even when the password is refused, so nothing is retried.
                ComCmd.ClrEventLog = False
            Case 10
                If ComCmd.ReadJZData = False Then Exit Sub
                ' The 57 words from CompanyJZAddr go into a new JZSJData array. ReadJZData is not
                ' cleared here, so this read repeats on every cycle while it stays set.
                If ReadWriteData(ModAddr, 3, CompanyJZAddr, 57, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                Else
                    ReDim JZSJData(56)
                    For I As Integer = 0 To 56
                        JZSJData(I) = InData(I)
                    Next I
                    ' Word 0 picks the radio button: 0 checks RadioButton2 and 1 checks
                    ' RadioButton1. When neither button is checked, these values set one. Once one
                    ' is checked, it is re-synced only while no calibration write is pending and
                    ' ControlTypeFlag is False, so a user's choice is not overwritten mid-write.
                    If Frm_Calibrate_VoltCurrent.RadioButton1.Checked = False And Frm_Calibrate_VoltCurrent.RadioButton2.Checked = False Then
                        If JZSJData(0) = 0 Then '主电
                            Frm_Calibrate_VoltCurrent.RadioButton2.Checked = True
                        ElseIf JZSJData(0) = 1 Then '市电
                            Frm_Calibrate_VoltCurrent.RadioButton1.Checked = True
                        End If
                    ElseIf (Frm_Calibrate_VoltCurrent.RadioButton1.Checked = True Or Frm_Calibrate_VoltCurrent.RadioButton2.Checked = True) Then
                        If JZSJData(0) = 0 And ComCmd.WriteJZData = 0 And ControlTypeFlag = False Then '主电 '校准恢复出厂设置需要用到ControlTypeFlag
                            Frm_Calibrate_VoltCurrent.RadioButton2.Checked = True
                        ElseIf JZSJData(0) = 1 And ComCmd.WriteJZData = 0 And ControlTypeFlag = False Then '市电
                            Frm_Calibrate_VoltCurrent.RadioButton1.Checked = True
                        End If
                    End If
                End If
            Case 11
                '写校准
                If ComCmd.WriteJZData = 0 Then GoTo 50
                ' Password levels differ here: 0 or 2 prompt, and 1, 3, 4 or 5 may write.
                If OperatePower = 0 Or OperatePower = 2 Then
                    InPW.ShowDialog()
                End If
                If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                    For I As Integer = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(I) = &HFFFF Then
                        Else
                            If ReadWriteData(ComCmd.WriteJZData >> 16, 6, (ComCmd.WriteJZData And &HFFFF&) + I, JZDataBuf(I), 0) = False Then
                                WorkNum = 0
                                ComCmd.WriteJZData = 0
                                ControlTypeFlag = False '20210305
                                GoTo 50
                            End If
                        End If
                    Next I
                End If
                ' Cleared even when the password is refused, which also stops the override to step
                ' 11 at the top of the Sub.
                ComCmd.WriteJZData = 0
                ControlTypeFlag = False '20210305
            Case 12
                If ComCmd.ReadUcode = True Then Exit Sub
                If ComCmd.WriteFlag = False Then Exit Sub
                ' Clears the flash font area. Step 13 waits while WriteFlag is still set, so the
                ' clear always comes before the character write.
                ClrFlashZK()
                ComCmd.WriteFlag = False
            Case 13
                If ComCmd.ReadUcode = True Then Exit Sub
                If ComCmd.WriteChars = False Then Exit Sub
                If ComCmd.WriteFlag = True Then Exit Sub
                ' The progress bar starts at 20 when this write is part of a configuration write
                ' and at 40 otherwise.
                If ComCmd.WConfig = True Then
                    FrmMain.ToolStripProgressBar1.Value = 20
                Else
                    FrmMain.ToolStripProgressBar1.Value = 40
                End If
                WriteFlashZK_OK = False
                ' WriteFlashZK reports through WriteFlashZK_OK. On failure, WriteChars stays set
                ' and WorkNum 0 reopens the port, so the download starts again after reconnecting.
                WriteFlashZK()
                If WriteFlashZK_OK = False Then

                    WorkNum = 0
                    '中断后，要重新下载字库，因下载时，需要重新下载 字库标志
                Else
                    ' The character list is written with WriteUcode only after the characters are
                    ' in flash. Both write flags are lowered afterward.
                    WriteUcode()
                    ComCmd.WriteChars = False
                    NorleNix.Common.ComCmd.WriteZiKuFlag = False
                End If
            Case 14

                '需要发信息到模块;把虚拟液晶屏的数据传到组态窗口 Add
                If ComCmd.ReadUcode = True Then Exit Sub
                If ComCmd.WriteLangString = False Then Exit Sub
                ' Modules above 9500 and modules 9311/9321 use the HGM9500 string writers; all
                ' others use WriteFlashString. With the new method, a failure re-enables
                ' Frm_Translate.Button2 and reopens the port.
                If PD_ZK_NewMethod() Then
                    If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If HGM9500_WriteFlashString_New() = True Then
                        Else
                            ComCmd.WriteLangString = False
                            Frm_Translate.Button2.Enabled = True
                            WorkNum = 0
                            FrmMain.ToolStripProgressBar1.Visible = False
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                            Exit Sub
                        End If
                    Else
                        WriteFlashString()
                    End If
                    ' When the strings need new characters, the library is written, or cleared
                    ' first if it exceeds NewZk_MaxNum. After a clear, the step exits with
                    ' WriteLangString still set, so a later pass writes the strings again.
                    If ZK_Info.LangString_WriteZk Then
                        If Len(ZK_Info.NewZK_Str) > ZK_Info.NewZk_MaxNum Then  '超出最大范围限定，先清空字库，再重新写入
                            If ClearZK() = False Then
                                WorkNum = 0
                                ComCmd.WriteLangString = False
                                FrmMain.ToolStripProgressBar1.Visible = False
                                Frm_Translate.Button2.Enabled = True
                                Exit Sub
                            End If
                            Exit Sub
                        Else
                            If NewZK_Write() = False Then
                                WorkNum = 0
                                ComCmd.WriteLangString = False
                                FrmMain.ToolStripProgressBar1.Visible = False
                                Frm_Translate.Button2.Enabled = True
                                MsgBox(Info(info_Text.写字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                Exit Sub
                            End If
                        End If
                    End If
                    Frm_Translate.Button2.Enabled = True
                    FrmMain.ToolStripProgressBar1.Visible = False
                    MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    If RealTimeData(170) > 9500 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        HGM9500_WriteFlashString()
                    Else
                        WriteFlashString()
                    End If
                End If

                ComCmd.WriteLangString = False
            Case 15
                '上电首次读取ZK
                If ComCmd.ReadUcode = False Then Exit Sub
                ' ReadConVer refreshes the module code and its companion word, so PD_ZK_NewMethod
                ' decides on current values.
                If ReadConVer() = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                If PD_ZK_NewMethod() Then
                    If ReadUnicode() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If

                    ' The library is checked only over USB and only when it holds characters.
                    ' CheckZK 1 accepts it, 0 counts as a communication failure, and any other
                    ' result asks whether to rewrite it. Cancel leaves ReWriteZK set, so a later
                    ' configuration write tries again.
                    If USB_Com Then
                        If ZK_Info.NewZK_Num > 0 Then
                            Dim ReadZK_Flag As Integer = CheckZK()
                            If ReadZK_Flag = 1 Then
                                ZK_Info.ReWriteZK = False
                            ElseIf ReadZK_Flag = 0 Then
                                WorkNum = 0
                                Exit Sub
                            Else
                                Dim Result As MsgBoxResult
                                Result = MsgBox(Info(info_Text.字库不正确是否重写字库), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, Info(info_Text.提示))
                                If Result = MsgBoxResult.Ok Then
                                    FrmMain.ToolStripProgressBar1.Visible = True
                                    FrmMain.ToolStripProgressBar1.Value = 10
                                    If NewZK_Write() = True Then
                                        FrmMain.ToolStripProgressBar1.Visible = False
                                        ZK_Info.ReWriteZK = False
                                        MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                                    Else
                                        FrmMain.ToolStripProgressBar1.Visible = False
                                        ZK_Info.ReWriteZK = True
                                        MsgBox(Info(info_Text.写字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
                                    End If
                                ElseIf Result = MsgBoxResult.Cancel Then
                                    ZK_Info.ReWriteZK = True
                                End If
                            End If
                        End If
                    End If
                Else
                    ReadOldReadUnicode()
                End If
                ' The flag is cleared before ReadMonitor runs, so the override at the top of the
                ' Sub stops sending calls here.
                ComCmd.ReadUcode = False

                If ReadMonitor() = False Then
                    WorkNum = 0
                Else
                    ' A configuration read requested meanwhile is served next: WorkNum 5 becomes
                    ' step 6 on the next call.
                    If ComCmd.RConfig Then
                        WorkNum = 5
                    End If
                End If

            Case Else
                ' Past the last step the cycle restarts. The next call gives 1 + 1 = step 2, so
                ' the port-opening step is not repeated.
                WorkNum = 1
        End Select
50:
    End Sub
    Public Function ReadOldReadUnicode() As Boolean
        ' Reads four counts at &H4E20, which the inline notes label as Chinese characters, other
        ' Chinese, other ASCII and labels. All characters are then read from &H4E24 in that order,
        ' and a hex string and a text string are rebuilt for each group.
        If ReadWriteData(ModAddr, 3, &H4E20, 4, 0) = False Then
            WorkNum = 0
            Return False
        Else
            ' A first count above 1000 is rejected: WStrWordUcodeFlag is set and False is returned
            ' before any characters are read.
            If InData(0) > 1000 Then
                WStrWordUcodeFlag = True
                Return False
            End If
            ZK_Num_HZ = InData(0)
            ZK_Num_OHZ = InData(1)  '其他中文
            ZK_Num_OASC = InData(2)  '其他ASCii码
            ZK_Num_Label = InData(3)
            ' The second read's length is the sum of the four counts; for example, 10 + 2 + 3 + 5
            ' reads 20 words.
            If ReadWriteData(ModAddr, 3, &H4E24, ZK_Num_HZ + ZK_Num_OHZ + ZK_Num_OASC + ZK_Num_Label, 0) = False Then
                WorkNum = 0
                Return False
            Else

                StrWordUcode = ""
                StrWord = ""
                OtherStrWordUcode = ""
                OtherStrWord = ""
                OtherStrAscUcode = ""
                OtherStrAsc = ""
                LabelStrWordUcode = ""
                LabelStrWord = ""
                For I As Integer = 0 To ZK_Num_HZ - 1
                    ' Adding 65536 makes Hex return five digits, and Mid keeps the last four, so
                    ' each code is zero-padded to four hex digits. For example, 65 gives
                    ' Hex(65601) = "10041", which becomes "0041", and ChrW turns that into "A".
                    Dim Str As String = Mid(Hex(InData(I) + 65536), 2, 4)
                    StrWordUcode = StrWordUcode + Str
                    StrWord = StrWord + ChrW(CInt("&h" + Str))
                Next I
                For I As Integer = 0 To ZK_Num_OHZ - 1
                    ' Each later group starts where the previous one ended in InData, so its
                    ' offset is the sum of the earlier counts.
                    Dim Str As String = Mid(Hex(InData(I + ZK_Num_HZ) + 65536), 2, 4)
                    OtherStrWordUcode = OtherStrWordUcode + Str
                    OtherStrWord = OtherStrWord + ChrW(CInt("&h" + Str))
                Next I


                For I As Integer = 0 To ZK_Num_OASC - 1
                    Dim Str As String = Mid(Hex(InData(I + ZK_Num_HZ + ZK_Num_OHZ) + 65536), 2, 4)
                    OtherStrAscUcode = OtherStrAscUcode + Str
                    OtherStrAsc = OtherStrAsc + ChrW(CInt("&h" + Str))
                Next I
                For I As Integer = 0 To ZK_Num_Label - 1
                    Dim Str As String = Mid(Hex(InData(I + ZK_Num_HZ + ZK_Num_OHZ + ZK_Num_OASC) + 65536), 2, 4)
                    LabelStrWordUcode = LabelStrWordUcode + Str
                    LabelStrWord = LabelStrWord + ChrW(CInt("&h" + Str))
                Next I
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' 读取自定义字库
    ''' </summary>
    ''' <returns></returns>
    Public Function ReadUnicode() As Boolean
        Dim readstr As String
        '  读取固定数量
        If PD_ZK_NewMethod() Then
            Dim HasOtherLan As Boolean = False
            Dim HasReserve As Boolean = False
            If FrmMain.ToolStripProgressBar1.Visible Then
                ' Each stage advances a visible progress bar by 10 and wraps at 100; for example,
                ' 95 becomes 5.
                FrmMain.ToolStripProgressBar1.Value = (FrmMain.ToolStripProgressBar1.Value + 10) Mod 100
            End If
            If ReadWriteData(ModAddr, 3, 14000, 1, 0) = False Then
                WorkNum = 0
                Return False
            Else
                If FrmMain.ToolStripProgressBar1.Visible Then
                    FrmMain.ToolStripProgressBar1.Value = (FrmMain.ToolStripProgressBar1.Value + 10) Mod 100
                End If

                ' Register 14000 holds the fixed-library count, and the characters follow from
                ' 14001. A count of 0 leaves the previous FixZk_Str in place.
                If InData(0) > 0 Then  '固定数量
                    ZK_Info.FixZK_Num = InData(0)
                    If ReadWriteData(ModAddr, 3, 14000 + 1, ZK_Info.FixZK_Num, 0) = False Then
                        WorkNum = 0
                        Return False
                    End If
                    ZK_Info.FixZk_Str = ""
                    For I As Integer = 0 To ZK_Info.FixZK_Num - 1
                        ZK_Info.FixZk_Str = ZK_Info.FixZk_Str + ChrW(CInt(InData(I)))
                    Next
                End If
                If FrmMain.ToolStripProgressBar1.Visible Then
                    FrmMain.ToolStripProgressBar1.Value = (FrmMain.ToolStripProgressBar1.Value + 10) Mod 100
                End If
                If ReadWriteData(ModAddr, 3, 20000, 4, 0) = False Then
                    WorkNum = 0
                    Return False
                Else

                    ' Of the four words at 20000, word 1 is the user-library count and word 3 its
                    ' maximum. A count above the maximum is rejected: the library is emptied,
                    ' WStrWordUcodeFlag is set, and False is returned.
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

                        If FrmMain.ToolStripProgressBar1.Visible Then
                            FrmMain.ToolStripProgressBar1.Value = (FrmMain.ToolStripProgressBar1.Value + 10) Mod 100
                        End If
                        If ZK_Info.NewZK_Num > 0 Then
                            If ReadWriteData(ModAddr, 3, 20000 + 4, ZK_Info.NewZK_Num, 0) = False Then
                                WorkNum = 0
                                Return False
                            Else
                                ' HasOtherLan records any nonzero entry and HasReserve any entry
                                ' other than &HFFFF. A table that is all zeros or all &HFFFF is
                                ' discarded as empty.
                                For I As Integer = 0 To ZK_Info.NewZK_Num - 1
                                    If InData(I) <> 0 Then '说明有其他国家的语言
                                        HasOtherLan = True
                                    End If
                                    If InData(I) <> &HFFFF Then
                                        HasReserve = True
                                    End If
                                    ' Uses the same five-digit Hex trick as ReadOldReadUnicode, so
                                    ' NewZK_Unicode holds four hex digits per character, aligned
                                    ' with NewZK_Str.
                                    readstr = Mid(Hex(InData(I) + 65536), 2, 4)
                                    ZK_Info.NewZK_Unicode = ZK_Info.NewZK_Unicode + readstr
                                    ZK_Info.NewZK_Str = ZK_Info.NewZK_Str + ChrW(CInt(InData(I)))

                                Next I
                                If HasOtherLan = False Or HasReserve = False Then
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


    Public Function ClearZK() As Boolean
        Dim Result As MsgBoxResult
        ' Asks before clearing. Cancel skips the clear but still reloads the library below.
        Result = MsgBox(Info(info_Text.字库超限), MsgBoxStyle.Information Or MsgBoxStyle.OkCancel, Info(info_Text.提示))
        If Result = MsgBoxResult.Ok Then
            ' Writing 0 to register 20001 at address 0 starts the clear, then ClrFlashZK_New is
            ' tried up to three times until it reports success. A failed clear is only reported.
            ' The function returns False only when this first write or the reload fails.
            If ReadWriteData(0, 6, 20001, 0, 0) = True Then
                Dim result2 As Boolean = False
                For i As Integer = 0 To 2
                    If HGM7200MainF.ClrFlashZK_New() = False Then
                    Else
                        result2 = True
                        Exit For
                    End If
                Next
                If result2 = False Then
                    MsgBox(Info(info_Text.清空字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    MsgBox(Info(info_Text.清空字库成功), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
            Else
                MsgBox(Info(info_Text.清空字库失败), MsgBoxStyle.Information, Info(info_Text.提示))
                Return False
            End If
        End If
        ' The reload refreshes NewZK_Str and NewZk_MaxNum, so callers compare fresh values after a
        ' clear.
        If ReadUnicode() = False Then
            Return False
        End If
        Return True
    End Function

    Public Function ReadConVer() As Boolean
        ' JianKongAddr + 170 lines up with RealTimeData(170) because ReadMonitor loads
        ' RealTimeData starting from JianKongAddr. This read refreshes just the code and its
        ' companion word.
        If ReadWriteData(ModAddr, 3, JianKongAddr + 170, 2, 0) = False Then
            WorkNum = 0
            Return False
        Else
            RealTimeData(170) = InData(0)
            RealTimeData(171) = InData(1)
        End If
        Return True
    End Function

    Public Function PD_ZK_NewMethod() As Boolean
        '新方法
        If (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 84 Then
            Return True
        ElseIf (RealTimeData(170) = 9310 Or RealTimeData(170) = 9320 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) And RealTimeData(171) >= 81 Then
            Return True
        End If
        Return False
    End Function

    Public Function PD_iGMP6_Ver() As Boolean
        If PD_ZK_NewMethod() Then
            Dim CompareValue As Integer
            Dim Verison As Version = New Version(Application.ProductVersion)
            Dim strVersion As String
            strVersion = CStr((RealTimeData(20) >> 8) And &HFF&) + "." + CStr(RealTimeData(20) And &HFF&) + "." + CStr((RealTimeData(21) >> 8) And &HFF&) + "." + CStr(RealTimeData(21) And &HFF&)
            Dim iminVer As New Version(strVersion) 'iGMP6支持的最低版本
            CompareValue = Verison.CompareTo(iminVer)
            If CompareValue >= 0 Then
                Return True
            Else
                MsgBox(Info(info_Text.上位机版本低请使用最新版本上位机), MsgBoxStyle.Information, Info(info_Text.提示))
                Return False
            End If
        End If
        Return True
    End Function

    Public Function ReadMonitor() As Boolean
        ' The result starts False and becomes True only at the end, so every early Exit Function
        ' reports failure.
        ReadMonitor = False
        '实时数据
        If ReadWriteData(ModAddr, 3, CompanyJZAddr, 1, 0) = False Then
            WorkNum = 0
        Else
            ContorlType = InData(0)
            If ReadWriteData(ModAddr, 3, JianKongAddr, 266, 0) = False Then
                WorkNum = 0
            Else
                ReDim RealTimeData(265)
                For I As Integer = 0 To 265
                    RealTimeData(I) = InData(I)
                Next I
                ' Called only after RealTimeData has been replaced, so it sees the values just
                ' read.
                Check_MonitoringControl()
                If ReadWriteData(ModAddr, 3, &H0, 52, 0) = False Then
                    WorkNum = 0
                Else
                    ReDim BitData(51)
                    For I As Integer = 0 To 51
                        BitData(I) = InData(I)
                    Next I

                    ' Modules 9510 to 9540 with RealTimeData(171) >= 92 add one word from
                    ' JianKongAddrNew into BitDataV92(0).
                    If (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 92 Then
                        If ReadWriteData(ModAddr, 3, JianKongAddrNew, 1, 0) = False Then
                            WorkNum = 0
                            Exit Function
                        Else
                            BitDataV92(0) = InData(0) '保持不变
                        End If
                    End If
                    ' Modules 9311/9321 add four words at Addr_HGM9300MPU_V78 from version 78
                    ' onward. They also read a display block at 491: 35 words from version 89, or
                    ' 26 words for versions 84 to 88.
                    If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
                        If RealTimeData(171) >= 78 Then
                            If ReadWriteData(ModAddr, 3, Addr_HGM9300MPU_V78, 4, 0) = False Then
                                WorkNum = 0
                                Exit Function
                            End If
                            ReDim HGM9300MPU_V78_Data(3)
                            For I As Integer = 0 To 3
                                HGM9300MPU_V78_Data(I) = InData(I)
                            Next
                        End If
                        If RealTimeData(171) >= 89 Then '增加显示温度条件
                            If ReadWriteData(ModAddr, 3, 491, 35, 0) = False Then  '显示温度 显示类型  407-10c 10d:
                                WorkNum = 0
                                Exit Function
                            Else
                                ReDim RealTimeData2(34)
                                For I As Integer = 0 To 34
                                    RealTimeData2(I) = InData(I)
                                Next I
                            End If
                        ElseIf RealTimeData(171) >= 84 Then
                            If ReadWriteData(ModAddr, 3, 491, 26, 0) = False Then  '显示温度 显示类型  407-10c 10d:
                                WorkNum = 0
                                Exit Function
                            Else
                                ReDim RealTimeData2(25)
                                For I As Integer = 0 To 25
                                    RealTimeData2(I) = InData(I)
                                Next I
                            End If
                        End If
                    End If

                    ReadMonitor = True
                End If  '遥脉 遥信 遥控
            End If  '遥测 
        End If  '控制方式
    End Function
    ''' <summary>
    ''' 根据不同模块设置界面
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetControlUI(Optional ByVal ifChangeUI As Boolean = True)
        ' Some codes are compared as string literals and others as numbers; Visual Basic converts
        ' either way, so both forms match the same code. InitValue(0) and the menu change only
        ' when the module differs from the current one. With ifChangeUI False, only the name is
        ' updated, and an unlisted code leaves everything as it is.
        If RealTimeData(170) = "9210" Then
            If InitValue(0) <> "HGM9210" Then
                InitValue(0) = "HGM9210"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    ' PerformClick raises the menu item's Click event as if the user had chosen
                    ' it.
                    FrmMain.HGM9210MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9220" Then
            If InitValue(0) <> "HGM9220" Then
                InitValue(0) = "HGM9220"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9220MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9310" Then
            If InitValue(0) <> "HGM9310" Then
                InitValue(0) = "HGM9310"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9310MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9320" Then
            If InitValue(0) <> "HGM9320" Then
                InitValue(0) = "HGM9320"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9320MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9410" Then
            If InitValue(0) <> "HGM9410" Then
                InitValue(0) = "HGM9410"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9410MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9420" Then
            If InitValue(0) <> "HGM9420" Then
                InitValue(0) = "HGM9420"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9420MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9510" Then
            If InitValue(0) <> "HGM9510" Then
                InitValue(0) = "HGM9510"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9510MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9520" Then
            If InitValue(0) <> "HGM9520" Then
                InitValue(0) = "HGM9520"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9520MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9610" Then
            If InitValue(0) <> "HGM9610" Then
                InitValue(0) = "HGM9610"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9610MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9620" Then
            If InitValue(0) <> "HGM9620" Then
                InitValue(0) = "HGM9620"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9620MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9560" Then
            If InitValue(0) <> "HGM9560" Then
                InitValue(0) = "HGM9560"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9560MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = "9580" Then
            If InitValue(0) <> "HGM9580" Then
                InitValue(0) = "HGM9580"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9580MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = 9120 Then
            If InitValue(0) <> "HGM9120" Then
                InitValue(0) = "HGM9120"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9120MenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = 9311 Then
            ' Modules 9311 and 9321 map to the MPU(CAN) names, which are separate from the names
            ' used for 9310 and 9320.
            If InitValue(0) <> "HGM9310MPU(CAN)" Then
                InitValue(0) = "HGM9310MPU(CAN)"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9310MPUMenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = 9321 Then
            If InitValue(0) <> "HGM9320MPU(CAN)" Then
                InitValue(0) = "HGM9320MPU(CAN)"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9320MPUMenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = 9530 Then
            If InitValue(0) <> "HGM9530" Then
                InitValue(0) = "HGM9530"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9530ToolStripMenuItem.PerformClick()
                End If
            End If
        ElseIf RealTimeData(170) = 9540 Then
            If InitValue(0) <> "HGM9540" Then
                InitValue(0) = "HGM9540"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(InitValue(0))
                    FrmMain.HGM9540ToolStripMenuItem.PerformClick()
                End If
            End If
        End If
    End Sub


End Module
