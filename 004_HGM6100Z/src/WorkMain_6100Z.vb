Module WorkMain_6100Z
    ''' <summary>
    ''' Called once per polling cycle; runs one step of the state machine kept in WorkNum. Case 2
    ''' reads the live data and sets WorkNum to one below the step of the pending command (the
    ''' increment at the top selects it next cycle). Any failed exchange sets WorkNum to 0, so the
    ''' next cycle runs Case 1, which drops every pending command.
    ''' </summary>
    Public Sub Main_BigCycle()
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.ReadEventLog = False
                ComCmd.ClrEventLog = False
                ComCmd.WritePicture = False
                AlarmType = _AlarmType.无报警
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                BtnCancel.Visible = False
                ReDim RealTimeByteData(10)
                If Com_Err = False Then
                    Com_Refresh = True
                End If
            Case 2
                '2-采集并分析实时数据
                If ReadWriteData(ModAddr, 1, 0, &H50, 0) = False Then
                    WorkNum = 0
                    Exit Select
                End If
                ' Coil 2 is the common shutdown alarm and coil 1 the common warning.
                If BitByteN(RealTimeByteData(0), 2) Then
                    AlarmType = _AlarmType.报警停机
                ElseIf BitByteN(RealTimeByteData(0), 1) Then
                    AlarmType = _AlarmType.警告
                Else
                    AlarmType = _AlarmType.无报警
                End If
                If BigConfig_Monitor.ReadConfig() = False Then
                    WorkNum = 0
                    Exit Select
                End If
                For i As Integer = 0 To RealTimeData.Length - 1
                    RealTimeData(i) = InData(i)
                Next
                If ComCmd.RConfig Then
                    WorkNum = 2
                ElseIf ComCmd.WConfig Then
                    WorkNum = 3
                ElseIf ComCmd.ReadEventLog Then
                    WorkNum = 4
                ElseIf ComCmd.ClrEventLog Then
                    WorkNum = 5
                Else
                    WorkNum = 1
                End If
            Case 3
                '3-读取设置参数
                If ComCmd.RConfig = False Then Exit Select
                Common.ProgressBar.Visible = True
                Common.ProgressBar.Value = 0
                If Not ReadBlock(BigConfig_1000, 40) Then Exit Select
                ' The module's password is not kept: the entry goes back to its default.
                RestoreInitPassword()
                If Not ReadBlock(BigConfig_1106, 70) Then Exit Select
                If Not ReadBlock(BigConfig_2000, 100) Then Exit Select
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                ComCmd.RConfig = False
                ToggleScreen(True)
                MsgBox(Info(ParaSet_6100Z.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_6100Z.info_Text.提示))
            Case 4
                '4-写入设置参数
                If ComCmd.WConfig = False Then Exit Select
                Dim r As ReadPWResult = ReadModulePassword()
                If r = ReadPWResult.通讯失败 Then
                    ComCmd.WConfig = False
                    MsgBox(Info(ParaSet_6100Z.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_6100Z.info_Text.提示))
                    Exit Sub
                ElseIf r = ReadPWResult.密码错误 Then
                    ComCmd.WConfig = False
                    Common.ProgressBar.Visible = False
                    Exit Sub
                End If
                ' The open screen stores its values into the blocks first.
                ToggleScreen(False)
                Common.ProgressBar.Visible = True
                Common.ProgressBar.Value = 0
                ' The module values of every block are read before any block is written, so only
                ' the registers that differ are sent.
                For Each b As BigConfig In New BigConfig() {BigConfig_1000, BigConfig_1106, BigConfig_2000}
                    If Not b.ReadModValue() Then
                        WriteFailed()
                        Exit Sub
                    End If
                Next
                BtnCancel.Visible = True
                If Not BigConfig_1000.WriteConfig(10, 30) OrElse Not BigConfig_1106.WriteConfig(40, 30) OrElse Not BigConfig_2000.WriteConfig(70, 30) Then
                    BtnCancel.Visible = False
                    CancelFlag = False
                    WriteFailed()
                    Exit Sub
                End If
                BtnCancel.Visible = False
                CancelFlag = False
                If ComCmd.WritePicture Then
                    If WritePicture() = False Then
                        RestoreInitPassword()
                        WriteFailed()
                        Exit Sub
                    End If
                End If
                ComCmd.WConfig = False
                ComCmd.WritePicture = False
                Common.ProgressBar.Visible = False
                MsgBox(Info(ParaSet_6100Z.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_6100Z.info_Text.提示))
            Case 5
                '5-读历史事件记录
                If ComCmd.ReadEventLog = False Then Exit Select
                Common.ProgressBar.Visible = True
                ' From software version 13 on, each record also carries the measurements at the
                ' shutdown.
                Dim ok As Boolean
                If RealTimeData(50) >= 13 Then
                    ok = ReadMoreEventlog()
                Else
                    ok = ReadEventlog()
                End If
                ComCmd.ReadEventLog = False
                Common.ProgressBar.Visible = False
                If ok Then
                    MsgBox(Info(ParaSet_6100Z.info_Text.读历史记录成功), MsgBoxStyle.Information, Info(ParaSet_6100Z.info_Text.提示))
                Else
                    WorkNum = 0
                    MsgBox(Info(ParaSet_6100Z.info_Text.读历史记录失败), MsgBoxStyle.Information, Info(ParaSet_6100Z.info_Text.提示))
                End If
            Case 6
                '6-清除历史事件
                If ComCmd.ClrEventLog = False Then Exit Select
                Dim r As ReadPWResult = ReadModulePassword()
                If r = ReadPWResult.通讯失败 Then
                    ComCmd.ClrEventLog = False
                    MsgBox(Info(ParaSet_6100Z.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_6100Z.info_Text.提示))
                    Exit Sub
                ElseIf r = ReadPWResult.密码错误 Then
                    ComCmd.ClrEventLog = False
                    Exit Sub
                End If
                ComCmd.ClrEventLog = False
                If ClearEvent() Then
                    MsgBox(Info(ParaSet_6100Z.info_Text.清除历史记录成功), MsgBoxStyle.Information, Info(ParaSet_6100Z.info_Text.提示))
                Else
                    MsgBox(Info(ParaSet_6100Z.info_Text.清除历史记录失败), MsgBoxStyle.Information, Info(ParaSet_6100Z.info_Text.提示))
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' Reads one block; on failure ends the read command, shows the failure and restarts the
    ''' cycle.
    ''' </summary>
    Private Function ReadBlock(ByVal b As BigConfig, ByVal barValue As Integer) As Boolean
        If b.ReadConfig() Then
            Common.ProgressBar.Value = barValue
            Return True
        End If
        WorkNum = 0
        ComCmd.RConfig = False
        Common.ProgressBar.Visible = False
        MsgBox(Info(ParaSet_6100Z.info_Text.通讯失败), MsgBoxStyle.Exclamation, Info(ParaSet_6100Z.info_Text.提示))
        Return False
    End Function

    Private Sub WriteFailed()
        WorkNum = 0
        ComCmd.WConfig = False
        Common.ProgressBar.Visible = False
        MsgBox(Info(ParaSet_6100Z.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_6100Z.info_Text.提示))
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
        BigConfig_1000.ConfigList(73).IndataValue = BigConfig_1000.ConfigList(73).InitValue
    End Sub
End Module
