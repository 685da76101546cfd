' Runs the CAN conversation with the module at ModAddr as a step machine driven by repeated calls
' to Main_BigCycle. Each call moves WorkNum up by one and runs one case. Case 1 clears every
' pending command. Case 2 polls and streams live data, then picks the next step from the ComCmd
' flags, and the other cases carry out those requests. readConfig fills the BigConfig blocks from
' the module. wirteConfig sends back only the entries whose IndataValue differs from ModValue, so
' a write needs a fresh read first. Results reach forms through the module's events and through
' shared arrays such as InData, CurveInData and EventRecord.
Imports NorleNix.CAN
Imports NorleNix.CAN_BOOT
Imports NorleNix.Common
Imports NorleNix.SharedFun

Module WorkMain_1548
    Public interval As UShort = 10
    ''' <summary>
    ''' Retry budget for failed receives while streaming. Case 1 sets it back to 3 and each failed
    ''' VCI_Receive takes one off, so the fourth failure since the last reset sends WorkNum to 0.
    ''' </summary>
    Private reTry = 3
    Private readCount = 0

    Public Event ReadOverEvent()
    Public Event Clear_Event()
    ''' <summary>
    ''' Handlers get SQBInData itself, and the list is cleared as soon as the event returns, so a
    ''' handler that keeps the values must copy them.
    ''' </summary>
    Public Event EventDataAccept(ByVal DataList As List(Of UShort))
    ''' <summary>
    ''' Passes CurveInData itself: 600 words with three channels of 200 samples at offsets 0, 200
    ''' and 400.
    ''' </summary>
    Public Event EventDataAccept2(ByVal DataList() As UShort)
    ''' <summary>
    ''' Raised with True on the first streaming pass after initOnce has been set False; case 1 sets
    ''' initOnce back to True.
    ''' </summary>
    Public Event EventStartCmd(ByVal okFlag As Boolean)
    Public Event EventSetData()

    ''' <summary>
    ''' WorkNum goes up before the Select, so a case that sets WorkNum to n makes the next call run
    ''' case n + 1. 0 leads to the reset in case 1 and 1 leads back to monitoring in case 2. After a
    ''' command case, later calls step through each following case, each doing nothing unless its
    ''' own flag is set, until Case Else sets 1.
    ''' </summary>
    Public Sub Main_BigCycle()
        WorkNum = WorkNum + 1

        ' A pending WriteJZData sends this same call straight to case 9, whatever step was due.
        If ComCmd.WriteJZData > 0 Then
            WorkNum = 9
        End If

        Dim i As Integer

        Select Case WorkNum
            ' Reset step, reached on the call after any step sets WorkNum to 0. RModeConfig is set
            ' True so that the first pass through case 2 routes to case 3, which clears it.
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
                AlarmType = _AlarmType.其他
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                BtnCancel.Visible = False
                ComCmd.SQBJZData = False
                ' Com_Refresh is raised only when no communication error is flagged; otherwise it
                ' keeps its value.
                If Com_Err = False Then
                    Com_Refresh = True
                End If
                SQBCount = 0
                SQBInData.Clear()
                initOnce = True
                ComCmd.Curve1 = 0
                ComCmd.Curve2 = 0
                ComCmd.StartReadSQBTWO = False
                readCount = 0
                ComCmd.Resore = 0
                reTry = 3
                NotifyState = 0 '方式管理
            ' Monitoring step. A pending firmware update runs first and holds this call until it
            ' ends. Then the notify register is polled, frames are received and decoded, and the
            ' dispatch at the end chooses the next step.
            Case 2 '监视数据
                If StartUpdata Then
                    ProgressBar.Value = 5
                    ProgressBar.Visible = True
                    ' Every update stage handles failure the same way: it shows the write-failure
                    ' message, drops StartUpdata and sets WorkNum to 0 so the next call resets.
                    If CAN_UpdataClearFirst(ModAddr, 30) = False Then
                        StartUpdata = False
                        ProgressBar.Visible = False
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.写入数据失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                        WorkNum = 0

                        Exit Sub
                    Else
                        ' Busy wait of 25,000,000 ticks. A tick is 100 ns, so this is about 2.5
                        ' seconds, and with no DoEvents the window processes no messages
                        ' meanwhile.
                        Dim outime = Now.Ticks
                        Do While True
                            If Now.Ticks - outime > 25000000 Then
                                Exit Do
                            End If
                        Loop
                    End If
                    ' Progress starts at 10 and each line adds 80 divided by the line count,
                    ' ending at 90. With 40 lines, each line adds 2.
                    Dim pro As Double = 10
                    ProgressBar.Value = pro
                    Dim proOne As Double = 80 / UpdataLines.Length
                    For i = 0 To UpdataLines.Length - 1 Step 1
                        ' Colons are removed and the rest of the line is sent in ceiling(length /
                        ' 14) frames. A 43-character line gives 4 frames: the count is announced
                        ' first, then frames 1 to 4 are sent.
                        Dim tmp As String = UpdataLines(i).Replace(":", "")
                        Dim j As Double
                        If CAN_UpdataSendAll(ModAddr, Math.Ceiling(tmp.Length / 14)) = False Then
                            StartUpdata = False
                            ProgressBar.Visible = False
                            MsgBox(Common_1548.Info(ParaSet_1548.info_Text.写入数据失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                            WorkNum = 0

                            Exit Sub
                        Else
                            For j = 1 To Math.Ceiling(tmp.Length / 14) Step 1
                                If CAN_UpdataData(ModAddr, j, tmp, Math.Ceiling(tmp.Length / 14)) = False Then
                                    StartUpdata = False
                                    ProgressBar.Visible = False
                                    MsgBox(Common_1548.Info(ParaSet_1548.info_Text.写入数据失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                                    WorkNum = 0

                                    Exit Sub
                                End If
                            Next
                            ' Pause of 10,000 ticks (about 1 ms) between lines, with DoEvents
                            ' keeping the window responsive.
                            Dim outime2 = Now.Ticks
                            Do While True
                                If Now.Ticks - outime2 > 10000 Then
                                    Exit Do
                                End If
                                Application.DoEvents()
                            Loop
                        End If
                        pro = pro + proOne
                        ProgressBar.Value = pro
                    Next
                    ' If CAN_UpdataFinish fails, a successful read of register &H4B0 (1200) still
                    ' counts as success after a 100,000,000-tick (10 s) wait. Only a failed read
                    ' reports failure.
                    If CAN_UpdataFinish(ModAddr) = False Then
                        If CAN_Read(ModAddr, &H4B0) = False Then
                            StartUpdata = False
                            ProgressBar.Visible = False
                            MsgBox(Common_1548.Info(ParaSet_1548.info_Text.写入数据失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                            WorkNum = 0

                            Exit Sub
                        Else
                            Dim outime = Now.Ticks
                            Do While True
                                If Now.Ticks - outime > 100000000 Then
                                    Exit Do
                                End If
                                Application.DoEvents()
                            Loop
                            MsgBox(Common_1548.Info(ParaSet_1548.info_Text.成功), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                        End If
                        StartUpdata = False
                        ProgressBar.Value = 0
                        ProgressBar.Visible = False
                    Else
                        Dim outime2 = Now.Ticks
                        Do While True
                            If Now.Ticks - outime2 > 100000000 Then
                                Exit Do
                            End If
                            Application.DoEvents()
                        Loop
                        ' A clean finish also waits 10 s and then selects the first tree node.
                        ' Monitoring then carries on in this same call.
                        ProgressBar.Value = 100
                        ProgressBar.Visible = False
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.成功), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                        StartUpdata = False
                        mTreeView.SelectedNode = mTreeView.Nodes(0)
                    End If
                End If

                ' Register 24 holds the notify state, and 1 enables the streaming block below. A
                ' failed read sets the state to 0, which skips streaming for this call.
                If CAN_Read(ModAddr, 24) Then
                    NotifyState = InReadData(0)
                    If NotifyState = 1 Then
                        System.Threading.Thread.Sleep(100)
                        ' The dispatch at the end of this case assigns WorkNum again, so this
                        ' value is replaced unless the call exits first.
                        WorkNum = 1 '方式管理
                    End If
                Else
                    NotifyState = 0
                End If


                ' NotifyStart writes 1 and NotifyStop writes 0 to register 24. Each request is
                ' cleared whether or not the write succeeds. A failed write exits with WorkNum 1,
                ' so the next call runs case 2 again.
                If NotifyStart Then
                    If CAN_Write1Reg(ModAddr, 24, 1) = False Then
                        WorkNum = 1 '方式管理
                        NotifyStart = False

                        Exit Sub
                    End If
                    NotifyStart = False
                    NotifyState = 1
                    System.Threading.Thread.Sleep(100)
                    WorkNum = 1
                ElseIf NotifyStop Then
                    If CAN_Write1Reg(ModAddr, 24, 0) = False Then
                        WorkNum = 1 '方式管理
                        NotifyStop = False
                        Exit Sub
                    End If
                    NotifyStop = False
                    NotifyState = 0
                    WorkNum = 1
                    AlarmType = _AlarmType.其他
                End If

                If NotifyState = 1 Then
                    ' A curve request is sent once. CurveInData is then rebuilt as 600 zeroed
                    ' words ready for the frames, and the request flags are cleared. A failed
                    ' request resets through case 1.
                    If ComCmd.StartReadSQBTWO Then
                        If CAN_Curve(ModAddr, ComCmd.Curve1, ComCmd.Curve2, ComCmd.Curve3) = False Then
                            WorkNum = 0
                            ComCmd.Curve1 = 0
                            ComCmd.Curve2 = 0
                            Exit Sub
                        Else
                            ReDim CurveInData(599)
                            ComCmd.Curve1 = 0
                            ComCmd.Curve2 = 0
                            ComCmd.StartReadSQBTWO = False
                        End If
                    End If
                    ' msgs has 401 slots and up to 400 frames are asked for, with a wait argument
                    ' of 2000. Slots the receive does not fill keep DataLen 0, and the decode loop
                    ' stops there.
                    Dim msgs(400) As VCI_CAN_OBJ
                    Dim reclen = VCI_Receive(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, msgs(0), 400, 2000)
                    Dim ErrInfo As New VCI_ERR_INFO
                    ' A result of 0 or less reads the error info, clears _CAN_StartStatus and uses
                    ' up one retry. Once the budget is gone, the call resets.
                    If reclen <= 0 Then
                        VCI_ReadErrInfo(_CAN_DeviceType, _CAN_DeviceInd, _CAN_CANInd, ErrInfo)
                        If reTry <= 0 Then
                            WorkNum = 0
                            Exit Sub
                        Else
                            _CAN_StartStatus = False
                            reTry = reTry - 1
                        End If
                    Else
                        For i = 0 To msgs.Length - 1 Step 1
                            Dim m = msgs(i)
                            If m.DataLen = 0 Then
                                Exit For
                            End If
                            ' Real-time frames have &H1815 above bit 16, and bits 8 to 15 of the
                            ' ID pick a block of four little-endian words. For example, ID
                            ' &H18150300 is block 3 and fills InData(12) to InData(15). Blocks
                            ' that would run past InData are skipped.
                            If ((m.ID >> 16) = &H1815) Then
                                Dim baseIdx = ((m.ID >> 8) And &HFF) * 4
                                If baseIdx + 3 >= InData.Length Then
                                    Continue For
                                End If

                                InData(baseIdx) = (Val(m.data1) << 8) + m.data0
                                InData(baseIdx + 1) = (Val(m.data3) << 8) + m.data2
                                InData(baseIdx + 2) = (Val(m.data5) << 8) + m.data4
                                InData(baseIdx + 3) = (Val(m.data7) << 8) + m.data6
                            ElseIf ((m.ID >> 8) = &H183001) Then
                                If CurveInData Is Nothing OrElse m.data0 + 400 >= CurveInData.Length Then
                                    Continue For
                                End If
                                CurveInData(m.data0) = (Val(m.data3) << 8) + m.data2
                                CurveInData(m.data0 + 200) = (Val(m.data5) << 8) + m.data4
                                CurveInData(m.data0 + 400) = (Val(m.data7) << 8) + m.data6
                                ' Sample 199 completes all three channels, so the full array is
                                ' handed out and the curve flags are cleared.
                                If m.data0 = 199 Then
                                    RaiseEvent EventDataAccept2(CurveInData)
                                    ComCmd.StartReadSQBTWO = False
                                    ComCmd.Curve1 = 0
                                    ComCmd.Curve2 = 0
                                End If
                            End If
                        Next


                        ' This cycle's whole InData is appended to DataByteList and sent to
                        ' handlers through SQBInData, which is emptied right after.
                        If frmSBQOpen = True And ComCmd.StartReadSQB = True Then
                            If initOnce = False Then
                                RaiseEvent EventStartCmd(True)
                                initOnce = True
                            End If

                            SQBInData.AddRange(InData)
                            DataByteList.AddRange(SQBInData)
                            RaiseEvent EventDataAccept(SQBInData)
                            SQBInData.Clear()
                        End If
                    End If

                    ' Runs on every streaming call, even after a failed receive. In that case
                    ' RealTimeData gets whatever InData already held.
                    For i = 0 To 79 Step 1
                        RealTimeData(i) = InData(i)
                    Next
                    ' The BitUshortN test with 2 on word 0 wins over the test with 1. If neither
                    ' holds, AlarmType is 其他.
                    If BitUshortN(RealTimeData(0), 2) Then
                        AlarmType = _AlarmType.停机
                    ElseIf BitUshortN(RealTimeData(0), 1) Then
                        AlarmType = _AlarmType.告警
                    Else
                        AlarmType = _AlarmType.其他
                    End If

                    ' While frmSBQOpen is set, registers 1200 to 1269 are read on every streaming
                    ' call. Any failed read resets through case 1 and EventSetData is not raised.
                    If frmSBQOpen = True Then
                        For i = 0 To 69 Step 1
                            Dim a = CAN_Read(ModAddr, 1200 + i)

                            If a = True Then
                                BigConfig_1200.ConfigList(i).ModValue = InReadData(0)
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                        Next
                        RaiseEvent EventSetData()
                    End If

                    ' One-shot read of 184 registers (1700–1851, 2000–2017, 3000–3013). The flag
                    ' is cleared only when all of them succeed, and case 1 does not clear it, so
                    ' after a failure the request is still pending.
                    If ComCmd.ReadMonitorData = True Then
                        For i = 0 To 151 Step 1
                            Dim a = CAN_Read(ModAddr, 1700 + i)

                            If a = True Then
                                BigConfig_1700.ConfigList(i).ModValue = InReadData(0)
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                        Next
                        For i = 0 To 17 Step 1
                            Dim a = CAN_Read(ModAddr, 2000 + i)

                            If a = True Then
                                BigConfig_2000.ConfigList(i).ModValue = InReadData(0)
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                        Next
                        For i = 0 To 13 Step 1
                            Dim a = CAN_Read(ModAddr, 3000 + i)

                            If a = True Then
                                BigConfig_3000.ConfigList(i).ModValue = InReadData(0)
                            Else
                                WorkNum = 0
                                Exit Sub
                            End If
                        Next

                        ComCmd.ReadMonitorData = False
                    End If
                End If

                ' Runs whatever the notify state is. Failed reads are skipped and leave the old
                ' values. Register &H6F0 is 1776, which is index 76 of the 1700 block.
                If ComCmd.ReadJZData = True Then
                    For i = 0 To 18
                        If CAN_Read(ModAddr, 9000 + i) Then
                            JZSJData(i) = InReadData(0)
                        End If
                    Next
                    If CAN_Read(ModAddr, &H6F0) Then
                        BigConfig_1700.ConfigList(76).ModValue = InReadData(0)
                    End If
                End If

                ' The order here sets priority: RModeConfig, then RemoteControl, then each flag in
                ' turn. Each target is one less than the case it runs because of the increment at
                ' the top, and 1 means poll again in case 2.
                If ComCmd.RModeConfig Then
                    WorkNum = 2
                Else
                    If (ComCmd.RemoteControl <> 0) Then
                        WorkNum = 3
                    Else
                        If (ComCmd.RConfig = True) Then
                            WorkNum = 4
                        ElseIf (ComCmd.WConfig = True) Then
                            WorkNum = 5
                        ElseIf (ComCmd.ReadEventLog = True) Then
                            WorkNum = 6
                        ElseIf (ComCmd.ClrEventLog = True) Then
                            WorkNum = 7
                        ElseIf ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then
                            WorkNum = 8
                        ElseIf ComCmd.SQBJZData = True Then
                            WorkNum = 9
                        ElseIf ComCmd.Resore > 0 Then
                            WorkNum = 10
                        Else
                            WorkNum = 1
                        End If
                    End If
                End If
            ' Only clears RModeConfig. Later calls then step through cases 4 to 11 before Case
            ' Else returns to case 2.
            Case 3
                If ComCmd.RModeConfig = True Then
                    ComCmd.RModeConfig = False
                End If

            Case 4
                If ComCmd.RemoteControl <> 0 Then
                    ' RemoteControl holds the control index plus one, so 0 means no request. The
                    ' request is cleared on success and on failure.
                    If CAN_Control(ModAddr, ComCmd.RemoteControl - 1, &HFF00) = False Then
                        WorkNum = 0
                        ComCmd.RemoteControl = 0
                        Exit Sub
                    End If
                    ComCmd.RemoteControl = 0
                End If
            Case 5
                ' The read is tried twice. With isRead True, IndataValue ends up equal to
                ' ModValue, so no entry looks edited afterwards.
                If ComCmd.RConfig Then
                    '读取参数
                    If readConfig(True) = False Then
                        If readConfig(True) = False Then
                            MsgBox(Common_1548.Info(ParaSet_1548.info_Text.读取数据失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                            WorkNum = 0
                            ComCmd.RConfig = False
                            Exit Sub
                        End If
                    End If

                    ' Puts the 1601 edit value back to its InitValue and turns off
                    ' IFWriteContrPassword, so wirteConfig skips register 1601 until that flag is
                    ' set again.
                    RestoreInitPassword()

                    ProgressBar.Value = 100
                    ProgressBar.Visible = False

                    ProgressBar.Value = 0
                    ComCmd.RConfig = False
                    ReadValueFlag = True

                    fr.Enabled = False
                    fr.Enabled = True

                    ReadValueFlag = False
                    MsgBox(Common_1548.Info(ParaSet_1548.info_Text.读取配置完成), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                End If

            Case 6
                If ComCmd.WConfig Then
                    '写参数
                    Select Case Common_1548.ReadModulePassword()
                        Case Common_1548.ReadPWResult.通讯失败
                            ComCmd.WConfig = False
                            MsgBox(Common_1548.Info(ParaSet_1548.info_Text.写入数据失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                            Exit Sub
                        Case Common_1548.ReadPWResult.密码错误
                            ComCmd.WConfig = False
                            ProgressBar.Visible = False
                            Exit Sub
                    End Select

                    ReadValueFlag = False

                    fr.Enabled = False
                    fr.Enabled = True
                    CAN_Read(ModAddr, 1200) '客户密码
                    CAN_Read(ModAddr, 1201) '工厂密码
                    ProgressBar.Visible = True
                    ' Called without isRead, readConfig refreshes ModValue from the module but
                    ' keeps the edited IndataValue. wirteConfig therefore sends only values that
                    ' differ from what the module holds now.
                    If readConfig() = False Then
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.写入数据失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                        ' On either failure the progress bar and BtnCancel stay visible until case
                        ' 1 hides them on the next call.
                        WorkNum = 0
                        ComCmd.WConfig = False
                        Exit Sub
                    End If

                    BtnCancel.Visible = True
                    If wirteConfig() = False Then
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.写入数据失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                        WorkNum = 0
                        ComCmd.WConfig = False
                        Exit Sub
                    End If

                    BtnCancel.Visible = False

                    CancelFlag = False
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False

                    MsgBox(Common_1548.Info(ParaSet_1548.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                End If

            Case 7
                If (ComCmd.ReadEventLog = True) Then
                    ' ReadMoreEventlog rebuilds EventRecord. On failure the progress bar is hidden
                    ' here and the call after next runs the reset.
                    If ReadMoreEventlog() Then
                        ProgressBar.Visible = False
                        ComCmd.ReadEventLog = False
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.读历史记录成功), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                    Else
                        WorkNum = 0
                        ComCmd.ReadEventLog = False
                        ProgressBar.Visible = False
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.读历史记录失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                    End If
                End If

            Case 8
                If ComCmd.ClrEventLog Then
                    ' Register 1601 is read and passed to the clear request as p. A failed read
                    ' resets through case 1, which also drops ClrEventLog.
                    Dim p As Integer = 0
                    If (CAN_Read(ModAddr, 1601)) Then
                        p = InReadData(0)
                    Else
                        WorkNum = 0
                        Exit Sub
                    End If

                    If ClearEvent(p) = False Then
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                        ComCmd.ClrEventLog = False
                    Else
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                    End If

                    ComCmd.ClrEventLog = False
                End If
            Case 9
                ' Entries equal to &HFFFF are skipped. With JZAddrUsed, each value goes to its own
                ' address in JZAddrDataBuf. Otherwise the low 16 bits of WriteJZData are the base
                ' address: base 9000 with values {5, &HFFFF, 7} writes 5 to 9000 and 7 to 9002.
                If ComCmd.WriteJZData Then
                    If JZAddrUsed = True Then
                        For i = 0 To JZDataBuf.Length - 1 Step 1
                            If JZDataBuf(i) <> &HFFFFUS Then
                                If CAN_Write1Reg(ModAddr, JZAddrDataBuf(i), JZDataBuf(i)) = False Then
                                    WorkNum = 0
                                    JZAddrUsed = False
                                    ComCmd.WriteJZData = 0
                                    Exit Sub
                                End If
                            End If
                        Next
                    Else
                        For i = 0 To JZDataBuf.Length - 1 Step 1
                            If JZDataBuf(i) <> &HFFFFUS Then
                                If CAN_Write1Reg(ModAddr, (ComCmd.WriteJZData And &HFFFF&) + i, JZDataBuf(i)) = False Then
                                    WorkNum = 0
                                    JZAddrUsed = False
                                    ComCmd.WriteJZData = 0
                                    Exit Sub
                                End If
                            End If
                        Next
                    End If

                    ' Both flags are cleared on success. A failed write clears them too and
                    ' resets.
                    JZAddrUsed = False
                    ComCmd.WriteJZData = 0
                End If
            Case 10
                If ComCmd.SQBJZData Then
                    ' Same &HFFFF skip rule as case 9, but always using the addresses in
                    ' JZAddrDataBuf.
                    For i = 0 To JZDataBuf.Length - 1 Step 1
                        If JZDataBuf(i) <> &HFFFFUS Then
                            If CAN_Write1Reg(ModAddr, JZAddrDataBuf(i), JZDataBuf(i)) = False Then
                                WorkNum = 0
                                ComCmd.SQBJZData = False
                                Exit Sub
                            End If
                        End If
                    Next

                    ComCmd.SQBJZData = False
                End If

            Case 11
                ' The Resore value goes to CAN_Clear as its number argument, with register 1601 as
                ' p. It is cleared whether or not the request succeeds.
                If ComCmd.Resore Then
                    Dim p As Integer = 0
                    If (CAN_Read(ModAddr, 1601)) Then
                        p = InReadData(0)
                    Else
                        WorkNum = 0
                        Exit Sub
                    End If

                    If Restory(ComCmd.Resore, p) Then
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.成功), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                        ComCmd.ClrEventLog = False
                    Else
                        MsgBox(Common_1548.Info(ParaSet_1548.info_Text.写入数据失败), MsgBoxStyle.Information, Common_1548.Info(ParaSet_1548.info_Text.提示))
                    End If

                    ComCmd.Resore = 0
                End If
            ' Reached after case 11 on the walk. The next call returns to case 2.
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads 307 registers in eight blocks: 1000–1013, 1100–1132, 1200–1269, 1600–1604, 1700–1851,
    ''' 2000–2017, 3000–3013 and 4001. Values go into ModValue, and into IndataValue as well when
    ''' isRead is set. It returns False at the first failed read, and blocks already read keep their
    ''' new values. Each block sets a fixed progress value.
    ''' </summary>
    Public Function readConfig(Optional ByVal isRead As Boolean = False) As Boolean
        Dim i As Integer
        For i = 0 To 13
            If CAN_Read(ModAddr, 1000 + i) Then
                BigConfig_1000.ConfigList(i).ModValue = InReadData(0)
                If isRead Then
                    BigConfig_1000.ConfigList(i).IndataValue = InReadData(0)
                End If
                ProgressBar.Value = 20
            Else
                Return False
            End If
        Next

        For i = 0 To 32
            If CAN_Read(ModAddr, 1100 + i) Then
                BigConfig_1100.ConfigList(i).ModValue = InReadData(0)
                If isRead Then
                    BigConfig_1100.ConfigList(i).IndataValue = InReadData(0)
                End If
                ProgressBar.Value = 30
            Else
                Return False
            End If
        Next

        For i = 0 To 69
            If CAN_Read(ModAddr, 1200 + i) Then
                BigConfig_1200.ConfigList(i).ModValue = InReadData(0)
                If isRead Then
                    BigConfig_1200.ConfigList(i).IndataValue = InReadData(0)
                End If
                ProgressBar.Value = 40
            Else
                Return False
            End If
        Next

        For i = 0 To 4
            If CAN_Read(ModAddr, 1600 + i) Then
                BigConfig_1600.ConfigList(i).ModValue = InReadData(0)
                If isRead Then
                    BigConfig_1600.ConfigList(i).IndataValue = InReadData(0)
                End If
                ProgressBar.Value = 50
            Else
                Return False
            End If
        Next

        For i = 0 To 151
            If CAN_Read(ModAddr, 1700 + i) Then
                BigConfig_1700.ConfigList(i).ModValue = InReadData(0)
                If isRead Then
                    BigConfig_1700.ConfigList(i).IndataValue = InReadData(0)
                End If
                ProgressBar.Value = 70
            Else
                Return False
            End If
        Next

        For i = 0 To 17
            If CAN_Read(ModAddr, 2000 + i) Then
                BigConfig_2000.ConfigList(i).ModValue = InReadData(0)
                If isRead Then
                    BigConfig_2000.ConfigList(i).IndataValue = InReadData(0)
                End If
                ProgressBar.Value = 80
            Else
                Return False
            End If
        Next

        For i = 0 To 13
            If CAN_Read(ModAddr, 3000 + i) Then
                BigConfig_3000.ConfigList(i).ModValue = InReadData(0)
                If isRead Then
                    BigConfig_3000.ConfigList(i).IndataValue = InReadData(0)
                End If
                ProgressBar.Value = 90
            Else
                Return False
            End If
        Next

        For i = 0 To 0
            If CAN_Read(ModAddr, 4001 + i) Then
                BigConfig_4001.ConfigList(i).ModValue = InReadData(0)
                If isRead Then
                    BigConfig_4001.ConfigList(i).IndataValue = InReadData(0)
                End If
                ProgressBar.Value = 90
            Else
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Writes, in the same block order as readConfig, every entry whose IndataValue differs from
    ''' ModValue, and returns False at the first failed write. ModValue is not updated after a
    ''' write, so calling this again without readConfig in between sends the same entries again.
    ''' </summary>
    Public Function wirteConfig() As Boolean
        Dim i As Integer
        For i = 0 To 13
            If BigConfig_1000.ConfigList(i).ModValue <> BigConfig_1000.ConfigList(i).IndataValue Then
                If CAN_Write1Reg(ModAddr, 1000 + i, BigConfig_1000.ConfigList(i).IndataValue) = False Then
                    Return False
                End If
            End If
        Next
        ProgressBar.Value = 20

        For i = 0 To 32
            If BigConfig_1100.ConfigList(i).ModValue <> BigConfig_1100.ConfigList(i).IndataValue Then
                If CAN_Write1Reg(ModAddr, 1100 + i, BigConfig_1100.ConfigList(i).IndataValue) = False Then
                    Return False
                End If
            End If
        Next
        ProgressBar.Value = 40

        For i = 0 To 69
            If BigConfig_1200.ConfigList(i).ModValue <> BigConfig_1200.ConfigList(i).IndataValue Then
                If CAN_Write1Reg(ModAddr, 1200 + i, BigConfig_1200.ConfigList(i).IndataValue) = False Then
                    Return False
                End If
            End If
        Next
        ProgressBar.Value = 50

        For i = 0 To 4
            If BigConfig_1600.ConfigList(i).ModValue <> BigConfig_1600.ConfigList(i).IndataValue Then
                ' Register 1601 (index 1 of the 1600 block) is left out unless
                ' IFWriteContrPassword is set, even when edited.
                If i = 1 And IFWriteContrPassword = False Then
                    Continue For
                End If

                If CAN_Write1Reg(ModAddr, 1600 + i, BigConfig_1600.ConfigList(i).IndataValue) = False Then
                    Return False
                End If
            End If
        Next
        ProgressBar.Value = 60

        For i = 0 To 151
            If BigConfig_1700.ConfigList(i).ModValue <> BigConfig_1700.ConfigList(i).IndataValue Then
                If CAN_Write1Reg(ModAddr, 1700 + i, BigConfig_1700.ConfigList(i).IndataValue) = False Then
                    Return False
                End If
            End If
        Next
        ProgressBar.Value = 80

        For i = 0 To 17
            If BigConfig_2000.ConfigList(i).ModValue <> BigConfig_2000.ConfigList(i).IndataValue Then
                If CAN_Write1Reg(ModAddr, 2000 + i, BigConfig_2000.ConfigList(i).IndataValue) = False Then
                    Return False
                End If
            End If
        Next
        ProgressBar.Value = 90

        For i = 0 To 13
            If BigConfig_3000.ConfigList(i).ModValue <> BigConfig_3000.ConfigList(i).IndataValue Then
                If CAN_Write1Reg(ModAddr, 3000 + i, BigConfig_3000.ConfigList(i).IndataValue) = False Then
                    Return False
                End If
            End If
        Next

        For i = 0 To 0
            If BigConfig_4001.ConfigList(i).ModValue <> BigConfig_4001.ConfigList(i).IndataValue Then
                If CAN_Write1Reg(ModAddr, 4001 + i, BigConfig_4001.ConfigList(i).IndataValue) = False Then
                    Return False
                End If
            End If
        Next
        ProgressBar.Value = 95

        Return True
    End Function

    ''' <summary>
    ''' Record 0 gives the record count in its first word, then records 1 to count are read one by
    ''' one. Any failed read or exception returns False and may leave EventRecord partly filled.
    ''' ReadOverEvent is raised only after every record has been read.
    ''' </summary>
    Public Function ReadMoreEventlog() As Boolean
        Try
            Dim i As Integer, LogNum As Short
            If (CAN_Log(ModAddr, 0)) Then
                LogNum = InLogData(0)
            Else
                Return False
            End If

            ' With no records, EventRecord becomes an empty array and True is returned without
            ' raising ReadOverEvent.
            If LogNum = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If

            ReDim EventRecord(0 To (LogNum - 1))
            Dim b As Byte
            For i = 0 To LogNum - 1
                If (CAN_Log(ModAddr, i + 1)) Then
                    b = InLogData(0) >> 8
                Else
                    Return False
                End If

                ' The high byte of the first word picks the type and the low byte indexes the
                ' three language tables. Any type other than 0 or 1 leaves the type and item
                ' empty.
                Select Case b
                    Case &H0
                        EventRecord(i).EventType = Common_1548.Info(ParaSet_1548.info_Text.开停机事件)
                        EventRecord(i).EventItem = GetLanString((InLogData(0) Mod 256), ParaSet_1548.StartEvent_C, ParaSet_1548.StartEvent_TW, ParaSet_1548.StartEvent_E)
                    Case &H1
                        EventRecord(i).EventType = Common_1548.Info(ParaSet_1548.info_Text.停机报警事件)
                        EventRecord(i).EventItem = GetLanString((InLogData(0) Mod 256), ParaSet_1548.ShutDown_C, ParaSet_1548.ShutDown_TW, ParaSet_1548.ShutDown_E)
                End Select
                ' Word 1 is followed by the low byte and then the high byte of word 2. For
                ' example, 12 and &H1E05 give "12 : 5 : 30".
                EventRecord(i).EventDate = InLogData(1) & " : " & (InLogData(2) Mod 256) & " : " & (InLogData(2) >> 8)
            Next
            RaiseEvent ReadOverEvent()
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Passes 3 as CAN_Clear's number argument. Clear_Event is raised only when the clear succeeds.
    ''' </summary>
    Public Function ClearEvent(ByVal p As Integer) As Boolean
        If (CAN_Clear(ModAddr, 3, p)) Then
            RaiseEvent Clear_Event()
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Passes the caller's num to CAN_Clear and raises no event.
    ''' </summary>
    Public Function Restory(ByVal num As Integer, ByVal p As Integer) As Boolean
        If (CAN_Clear(ModAddr, num, p)) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Called after a configuration read so that the control password at 1601 is not written back
    ''' unless IFWriteContrPassword is set again later.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1600.ConfigList(1).IndataValue = BigConfig_1600.ConfigList(1).InitValue
    End Sub

End Module
