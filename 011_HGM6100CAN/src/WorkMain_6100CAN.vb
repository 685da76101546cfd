Imports NorleNix.Common

Module WorkMain_6100CAN
    ''' <summary>
    ''' The setting blocks in the order they are read, written and saved.
    ''' </summary>
    Public Function ConfigBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1106, BigConfig_2000, BigConfig_2100, BigConfig_3000}
    End Function

    ''' <summary>
    ''' Called once per polling cycle; runs one step of the state machine kept in WorkNum. Case 2
    ''' reads the live data and sets WorkNum to one below the step of the pending command (the
    ''' increment at the top selects it next cycle). Any failed exchange sets WorkNum to 0, so the
    ''' next cycle runs Case 1, which drops every pending command. Over the cloud only the read and
    ''' write commands run, through Cloud_RWData_6100CAN.
    ''' </summary>
    Public Sub Main_BigCycle()
        If ComStyle = _ComType.Cloud Then '云端通信
            If ComCmd.RConfig Then
                Cloud_RWData_6100CAN.Cloud_ReadData()
            ElseIf ComCmd.WConfig Then
                Cloud_RWData_6100CAN.Cloud_WriteData()
            End If
            Exit Sub
        End If
        WorkNum += 1
        ' A pending calibration write goes first: Case 9 runs in this same cycle.
        If ComCmd.WriteJZData > 0 Then WorkNum = 9
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.RModeConfig = True
                ComCmd.WriteJZData = 0
                ComCmd.RemoteControl = 0
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                AlarmType = _AlarmType.无报警
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                BtnCancel.Visible = False
                If Com_Err = False Then
                    Com_Refresh = True
                End If
            Case 2
                '2-采集并分析实时数据
                If ReadWriteData(ModAddr, 1, Addr_JianKong, JianKong.总数 * 8, 0) = False Then
                    WorkNum = 0
                    Exit Select
                End If
                ' Coil 2 is the common shutdown alarm and coil 1 the common warning.
                If BitByteN(RealTimeByteData(0), JianKong1.公共停机报警) Then
                    AlarmType = _AlarmType.报警停机
                ElseIf BitByteN(RealTimeByteData(0), JianKong1.公共警告报警) Then
                    AlarmType = _AlarmType.警告
                Else
                    AlarmType = _AlarmType.无报警
                End If
                If ReadWriteData(ModAddr, 3, Addr_Monitor, Monitor.总数, 0) = False Then
                    WorkNum = 0
                    Exit Select
                End If
                Array.Copy(InData, RealTimeData, RealTimeData.Length)
                ' From software version 51 on (0 before the first read) the three-phase totals
                ' follow at 2500.
                If RealTimeData(Monitor.软件版本) >= 51 Or RealTimeData(Monitor.软件版本) = 0 Then
                    If ReadWriteData(ModAddr, 3, Addr_Monitor2500, Monitor2500.总数, 0) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                    Array.Copy(InData, RealTimeData2500, RealTimeData2500.Length)
                End If
                ' Exiting here leaves WorkNum at 2; the following cycles step through Cases 3 to 9,
                ' each acting only on its own command.
                If ComCmd.ReadMonitorData = False Then
                    Exit Select
                End If
                ' The status screen also shows the ECU's data and the module's settings, the
                ' latter refreshed every 7th pass.
                If ReadWriteData(ModAddr, 3, AddrEcuData, EcuData.总数, 0) = False Then
                    WorkNum = 0
                    Exit Select
                End If
                Array.Copy(InData, RealEcuData, RealEcuData.Length)
                If ReadModdataCount > 5 Then
                    ReadModdataCount = 0
                    If BigConfig_1000.ReadModValue = False OrElse BigConfig_2000.ReadModValue = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                Else
                    ReadModdataCount += 1
                End If
                If ComCmd.ReadJZData Then
                    If ReadWriteData(ModAddr, 3, Addr_Adjust_1084, Adjust.总数, 0) = False Then
                        WorkNum = 0
                        Exit Select
                    End If
                    Array.Copy(InData, JZSJData, JZSJData.Length)
                End If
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
                Else
                    WorkNum = 1
                End If
            Case 3
                ComCmd.RModeConfig = False
            Case 4
                '4-发送远程控制各参数
                ' RemoteControl holds the coil number plus one; &HFF00 switches the coil on.
                If ComCmd.RemoteControl <> 0 Then
                    If ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) = False Then
                        WorkNum = 0
                    End If
                    ComCmd.RemoteControl = 0
                End If
            Case 5
                '5-读取设置参数
                If ComCmd.RConfig = False Then Exit Select
                If PDVer_Date(ContrConfigName, RealTimeData(Monitor.软件版本), RealTimeData(Monitor.发布年), RealTimeData(Monitor.发布月), RealTimeData(Monitor.发布日)) = False Then
                    ProgressBar.Visible = False
                    ProgressBar.Value = 0
                    ComCmd.RConfig = False
                    Exit Sub
                End If
                ProgressBar.Visible = True
                If Not ReadConfig(BigConfig_1000, 40) Then Exit Select
                ' The module's password is not kept: the entry goes back to its default.
                RestoreInitPassword()
                If Not ReadConfig(BigConfig_1106, 60) Then Exit Select
                If Not ReadConfig(BigConfig_2000, 70) Then Exit Select
                If Not ReadConfig(BigConfig_2100, 75) Then Exit Select
                If Not ReadConfig(BigConfig_3000, 80) Then Exit Select
                ProgressBar.Value = 100
                ProgressBar.Visible = False
                ProgressBar.Value = 0
                ComCmd.RConfig = False
                ToggleScreen(True)
                MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
            Case 6
                '6-写入设置参数
                If ComCmd.WConfig = False Then Exit Select
                If PDVer_Date(ContrConfigName, RealTimeData(Monitor.软件版本), RealTimeData(Monitor.发布年), RealTimeData(Monitor.发布月), RealTimeData(Monitor.发布日)) = False Then
                    ProgressBar.Visible = False
                    ProgressBar.Value = 0
                    ComCmd.WConfig = False
                    Exit Sub
                End If
                Dim r As ReadPWResult = ReadModulePassword()
                If r = ReadPWResult.通讯失败 Then
                    ComCmd.WConfig = False
                    MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                ElseIf r = ReadPWResult.密码错误 Then
                    ComCmd.WConfig = False
                    ProgressBar.Visible = False
                    Exit Sub
                End If
                ' The open screen stores its values into the blocks first.
                ToggleScreen(False)
                ProgressBar.Visible = True
                ' The module values of every block are read before any block is written, so only
                ' the registers that differ are sent.
                Dim bar As Integer = 0
                For Each b As BigConfig In ConfigBlocks()
                    bar += 4
                    If Not ReadModConfig(b, bar) Then Exit Select
                Next
                BtnCancel.Visible = True
                For Each b As BigConfig In ConfigBlocks()
                    If Not WriteConfig(b, bar, 16) Then Exit Select
                    bar += 16
                Next
                BtnCancel.Visible = False
                CancelFlag = False
                ComCmd.WConfig = False
                ProgressBar.Visible = False
                MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
            Case 7
                '7-读历史事件记录
                If ComCmd.ReadEventLog = False Then Exit Select
                ProgressBar.Visible = True
                ' From software version 13 on, each record also carries the measurements at the
                ' shutdown.
                Dim ok As Boolean = ReadEventlog(RealTimeData(Monitor.软件版本) >= 13)
                ComCmd.ReadEventLog = False
                ProgressBar.Visible = False
                If ok Then
                    MsgBox(Info(info_Text.读历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                Else
                    WorkNum = 0
                    MsgBox(Info(info_Text.读历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                End If
            Case 8
                '8-清除历史事件
                If ComCmd.ClrEventLog = False Then Exit Select
                Dim r As ReadPWResult = ReadModulePassword()
                ComCmd.ClrEventLog = False
                If r = ReadPWResult.通讯失败 Then
                    MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                ElseIf r = ReadPWResult.密码正确 Then
                    If ClearEvent() Then
                        MsgBox(Info(info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        MsgBox(Info(info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                End If
            Case 9
                '9-写校准数据
                If ComCmd.WriteJZData <> 0 Then
                    Dim r As ReadPWResult = ReadModulePassword()
                    If r = ReadPWResult.通讯失败 Then
                        ComCmd.WriteJZData = 0
                        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Exit Sub
                    ElseIf r = ReadPWResult.密码错误 Then
                        ComCmd.WriteJZData = 0
                        Exit Sub
                    End If
                    ' Entries of 65535 are skipped; the low 16 bits of WriteJZData give the first
                    ' register.
                    For i As Integer = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(i) <> 65535 Then
                            If ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF) + i, JZDataBuf(i), 0) = False Then
                                WorkNum = 0
                                Exit For
                            End If
                        End If
                    Next
                    ComCmd.WriteJZData = 0
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads one block; on failure ends the read command, shows the failure and restarts the cycle.
    ''' </summary>
    Private Function ReadConfig(ByVal b As BigConfig, ByVal barValue As Integer) As Boolean
        If b.ReadConfig() Then
            ProgressBar.Value = barValue
            Return True
        End If
        WorkNum = 0
        ComCmd.RConfig = False
        ProgressBar.Visible = False
        RestoreInitPassword()
        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
        Return False
    End Function

    Private Function ReadModConfig(ByVal b As BigConfig, ByVal barValue As Integer) As Boolean
        If b.ReadModValue() Then
            ProgressBar.Value = barValue
            Return True
        End If
        WriteFailed()
        Return False
    End Function

    Private Function WriteConfig(ByVal b As BigConfig, ByVal barValue As Integer, ByVal avgBar As Integer) As Boolean
        If b.WriteConfig(barValue, avgBar) Then Return True
        BtnCancel.Visible = False
        CancelFlag = False
        WriteFailed()
        Return False
    End Function

    Private Sub WriteFailed()
        WorkNum = 0
        ComCmd.WConfig = False
        ProgressBar.Visible = False
        MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
    End Sub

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

    ''' <summary>
    ''' Puts the controller-password entry back to its default and clears IFWriteContrPassword.
    ''' </summary>
    Public Sub RestoreInitPassword()
        IFWriteContrPassword = False
        BigConfig_1000.ConfigList(Config_1000.口令).IndataValue = BigConfig_1000.ConfigList(Config_1000.口令).InitValue
    End Sub
End Module
