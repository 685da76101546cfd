''' <summary>
''' Polling state machine of the HGM9510N-CHP / HGM9520N-CHP. Each call to Main_BigCycle advances
''' WorkNum by one and does that step's work. Case 2 reads the live data and sets WorkNum to one
''' below the step of the pending command (the increment at the top selects it next cycle). A
''' failed exchange sets WorkNum to 0, so the next cycle runs case 1, which drops every pending
''' command.
''' </summary>
Module WorkMain_9500N
    ''' <summary>
    ''' Raised after ReadMoreEventlog_Small succeeds, in place of a message box.
    ''' </summary>
    Public Event ReadMoreOverEvent_Small()

    Public Sub Main_BigCycle()
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.ReadMoreEventLog_Big = False
                ComCmd.ReadMoreEventLog_Small = False
                ComCmd.ClrMoreEventLog = False
                ComCmd.WriteMAC = False
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.NoAlarm
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                If Com_Err = False Then Com_Refresh = True
            Case 2
                '读取模块数据
                If Not BigConfig_Monitor.ReadConfig() Then WorkNum = 0 : Exit Select
                For i As Integer = 0 To RealTimeData.Length - 1
                    RealTimeData(i) = InData(i)
                Next
                ' Only the first bit found is reported, in this order of precedence.
                If BitUshortN(RealTimeData(0), 1) Then
                    AlarmType = _AlarmType.ShutDuanAlarm
                ElseIf BitUshortN(RealTimeData(0), 3) Then
                    AlarmType = _AlarmType.TrippingAlarm
                ElseIf BitUshortN(RealTimeData(0), 4) Then
                    AlarmType = _AlarmType.WarnAlarm
                ElseIf BitUshortN(RealTimeData(0), 5) Then
                    AlarmType = _AlarmType.TrippingStopAlarm
                ElseIf BitUshortN(RealTimeData(0), 2) Then
                    AlarmType = _AlarmType.HelpAlarm
                Else
                    AlarmType = _AlarmType.NoAlarm
                End If
                If ComCmd.RConfig Then
                    WorkNum = 2
                ElseIf ComCmd.WConfig Then
                    WorkNum = 3
                ElseIf ComCmd.ReadEventLog Then
                    WorkNum = 4
                ElseIf ComCmd.ClrEventLog Then
                    WorkNum = 5
                ElseIf ComCmd.ReadMoreEventLog_Big Or ComCmd.ReadMoreEventLog_Small Then
                    WorkNum = 6
                ElseIf ComCmd.ClrMoreEventLog Then
                    WorkNum = 7
                Else
                    WorkNum = 1
                End If
            Case 3
                '读取设置参数
                If ComCmd.RConfig = False Then Exit Select
                Common.ProgressBar.Visible = True
                Dim Blocks() As BigConfig = SettingBlocks()
                For i As Integer = 0 To Blocks.Length - 1
                    If Not HasBlock(Blocks(i)) Then Continue For
                    ' ReadConfig resets the cycle and tells the failure itself.
                    If Not ReadConfig(Blocks(i), 5 + i * 90 \ Blocks.Length) Then Exit Select
                Next
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                ComCmd.RConfig = False
                ToggleScreen(True)
                MsgBox(Info(ParaSet_9500N.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
            Case 4
                '写入设置参数
                If ComCmd.WConfig = False Then Exit Select
                Select Case ReadModulePassword()
                    Case ReadPWResult.通讯失败
                        ComCmd.WConfig = False
                        MsgBox(Info(ParaSet_9500N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                        Exit Sub
                    Case ReadPWResult.密码错误
                        ComCmd.WConfig = False
                        Common.ProgressBar.Visible = False
                        Exit Sub
                End Select
                ' The open screen stores its values into the blocks first.
                ToggleScreen(False)
                Common.ProgressBar.Visible = True
                Dim Blocks() As BigConfig = SettingBlocks()
                ' The module values of every block are read before any block is written, so only
                ' the registers that differ are sent.
                For i As Integer = 0 To Blocks.Length - 1
                    If HasBlock(Blocks(i)) AndAlso Not ReadModConfig(Blocks(i), 1 + i) Then Exit Select
                Next
                BtnCancel.Visible = True
                For i As Integer = 0 To Blocks.Length - 1
                    If HasBlock(Blocks(i)) AndAlso Not WriteConfig(Blocks(i), 20 + i * 75 \ Blocks.Length, 75 \ Blocks.Length) Then
                        BtnCancel.Visible = False
                        CancelFlag = False
                        Exit Select
                    End If
                Next
                BtnCancel.Visible = False
                CancelFlag = False
                '写入图片信息
                If ComCmd.WritePicture And ComStyle = 2 Then
                    If Not WritePicture() Then WorkNum = 0 : ComCmd.WConfig = False : Common.ProgressBar.Visible = False : MsgBox(Info(ParaSet_9500N.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示)) : Exit Sub
                End If
                ComCmd.WConfig = False
                ComCmd.WritePicture = False
                Common.ProgressBar.Visible = False
                MsgBox(Info(ParaSet_9500N.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
            Case 5
                '读历史事件记录
                If ComCmd.ReadEventLog = False Then Exit Select
                Common.ProgressBar.Visible = True
                Dim ok As Boolean = ReadEventlog()
                ComCmd.ReadEventLog = False
                Common.ProgressBar.Visible = False
                If ok Then
                    MsgBox(Info(ParaSet_9500N.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                Else
                    WorkNum = 0
                    MsgBox(Info(ParaSet_9500N.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                End If
            Case 6
                '清除历史事件
                If ComCmd.ClrEventLog = False Then Exit Select
                ComCmd.ClrEventLog = False
                If Not PasswordOK() Then Exit Sub
                If ClearEvent() Then
                    MsgBox(Info(ParaSet_9500N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                Else
                    MsgBox(Info(ParaSet_9500N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                End If
            Case 7
                ' The record list is read before a record's snapshots.
                If ComCmd.ReadMoreEventLog_Big Then
                    Common.ProgressBar.Visible = True
                    Dim ok As Boolean = ReadMoreEventlog_Big()
                    ComCmd.ReadMoreEventLog_Big = False
                    Common.ProgressBar.Visible = False
                    If ok Then
                        MsgBox(Info(ParaSet_9500N.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                    Else
                        WorkNum = 0
                        MsgBox(Info(ParaSet_9500N.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                        Exit Select
                    End If
                End If
                If ComCmd.ReadMoreEventLog_Small Then
                    Common.ProgressBar.Visible = True
                    Dim ok As Boolean = ReadMoreEventlog_Small(MoreEventRecord_SmallAddr)
                    ComCmd.ReadMoreEventLog_Small = False
                    Common.ProgressBar.Visible = False
                    If ok Then
                        RaiseEvent ReadMoreOverEvent_Small()
                    Else
                        WorkNum = 0
                        MsgBox(Info(ParaSet_9500N.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                    End If
                End If
            Case 8
                If ComCmd.ClrMoreEventLog = False Then Exit Select
                ComCmd.ClrMoreEventLog = False
                If Not PasswordOK() Then Exit Sub
                If ClearMoreEvent() Then
                    MsgBox(Info(ParaSet_9500N.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                Else
                    MsgBox(Info(ParaSet_9500N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Whether the connected controller has the block: the AIN16 (M02) block from software version
    ''' 60, the AIN8 block from 15 (RealTimeData(169)).
    ''' </summary>
    Public Function HasBlock(ByVal b As BigConfig) As Boolean
        If b Is BigConfig_AIN16_M02_1 Then Return RealTimeData(169) >= 60
        If b Is BigConfig_EXPAIN8 Then Return RealTimeData(169) >= 15
        Return True
    End Function

    ''' <summary>
    ''' Clearing a log asks for the module password first; a failed read tells the failure.
    ''' </summary>
    Private Function PasswordOK() As Boolean
        Select Case ReadModulePassword()
            Case ReadPWResult.通讯失败
                MsgBox(Info(ParaSet_9500N.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_9500N.info_Text.提示))
                Return False
            Case ReadPWResult.密码错误
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Toggling Enabled makes the open screen reload from the blocks (FromBlocks True) or store
    ''' its values into them. A screen already closed has stored its values when it closed.
    ''' </summary>
    Public Sub ToggleScreen(ByVal FromBlocks As Boolean)
        ReadValueFlag = FromBlocks
        If fr IsNot Nothing AndAlso Not fr.IsDisposed Then
            fr.Enabled = False
            fr.Enabled = True
        End If
        ReadValueFlag = False
    End Sub
End Module
