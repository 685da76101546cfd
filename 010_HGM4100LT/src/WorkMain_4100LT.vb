''' <summary>
''' The communication cycle of the HGM4100LT controller: live data, configuration read and write,
''' event log.
''' </summary>
Module WorkMain_4100LT
    ''' <summary>
    ''' Called once per polling cycle; runs one step of the state machine kept in WorkNum. Case 2
    ''' reads the live data and sets WorkNum to one below the step of the pending command (the
    ''' increment at the top selects it next cycle). Any failed exchange sets WorkNum to 0, so the
    ''' next cycle runs Case 1, which drops every pending command. On the cloud link only the
    ''' configuration is read or written, and the controller is unlocked afterwards.
    ''' </summary>
    Public Sub Main_BigCycle()
        If ComStyle = _ComType.Cloud Then
            If ComCmd.RConfig Then
                ReadAllConfig()
                Unlock_Cloud()
            ElseIf ComCmd.WConfig Then
                WriteAllConfig()
                Unlock_Cloud()
            End If
            Exit Sub
        End If
        WorkNum += 1
        Select Case WorkNum
            Case 1
                ComCmd.RConfig = False
                ComCmd.WConfig = False
                ComCmd.ReadEventLog = False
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
                Else
                    WorkNum = 1
                End If
            Case 3
                '3-读取设置参数
                If ComCmd.RConfig Then ReadAllConfig()
            Case 4
                '4-写入设置参数
                If ComCmd.WConfig Then WriteAllConfig()
            Case 5
                '5-读历史事件记录
                If ComCmd.ReadEventLog = False Then Exit Select
                ComCmd.ReadEventLog = False
                If BigConfig_Event.ReadConfig() Then
                    ToggleScreen(True)
                Else
                    WorkNum = 0
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub

    ''' <summary>
    ''' The configuration blocks in the order they are read and written; the adjust block (date,
    ''' time and accumulated data) goes with them.
    ''' </summary>
    Private Function ConfigBlocks() As BigConfig()
        Return New BigConfig() {BigConfig_1000, BigConfig_1084, BigConfig_1101, BigConfig_2000, BigConfig_2059, BigConfig_2060}
    End Function

    ''' <summary>
    ''' Reads every configuration block, then the open screen reloads from them. On a failure the
    ''' read ends, the failure is shown and the cycle restarts.
    ''' </summary>
    Public Sub ReadAllConfig()
        Common.ProgressBar.Visible = True
        Common.ProgressBar.Value = 0
        Dim Blocks() As BigConfig = ConfigBlocks()
        For k As Integer = 0 To Blocks.Length - 1
            If Not Blocks(k).ReadConfig() Then
                WorkNum = 0
                ComCmd.RConfig = False
                Common.ProgressBar.Visible = False
                MsgBox(Info(ParaSet_4100LT.info_Text.通讯失败), MsgBoxStyle.Exclamation, Info(ParaSet_4100LT.info_Text.提示))
                Exit Sub
            End If
            ' The module's password is not kept: the entry goes back to its default.
            If Blocks(k) Is BigConfig_1000 Then RestoreInitPassword()
            Common.ProgressBar.Value = (k + 1) * 100 \ Blocks.Length
        Next
        Common.ProgressBar.Visible = False
        Common.ProgressBar.Value = 0
        ComCmd.RConfig = False
        ToggleScreen(True)
        MsgBox(Info(ParaSet_4100LT.info_Text.读取配置完成), MsgBoxStyle.Information, Info(ParaSet_4100LT.info_Text.提示))
    End Sub

    ''' <summary>
    ''' The open screen stores its values into the blocks; the module values of every block are
    ''' read first, so only the registers that differ are sent. The cancel button stops the write.
    ''' </summary>
    Public Sub WriteAllConfig()
        ToggleScreen(False)
        Common.ProgressBar.Visible = True
        Common.ProgressBar.Value = 0
        Dim Blocks() As BigConfig = ConfigBlocks()
        For Each b As BigConfig In Blocks
            If Not b.ReadModValue() Then
                WriteFailed()
                Exit Sub
            End If
        Next
        BtnCancel.Visible = True
        Dim BarStep As Integer = 100 \ Blocks.Length
        For k As Integer = 0 To Blocks.Length - 1
            If Not Blocks(k).WriteConfig(k * BarStep, BarStep) Then
                BtnCancel.Visible = False
                CancelFlag = False
                WriteFailed()
                Exit Sub
            End If
        Next
        BtnCancel.Visible = False
        CancelFlag = False
        ComCmd.WConfig = False
        Common.ProgressBar.Visible = False
        MsgBox(Info(ParaSet_4100LT.info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(ParaSet_4100LT.info_Text.提示))
    End Sub

    Private Sub WriteFailed()
        WorkNum = 0
        ComCmd.WConfig = False
        Common.ProgressBar.Visible = False
        MsgBox(Info(ParaSet_4100LT.info_Text.写入数据失败), MsgBoxStyle.Information, Info(ParaSet_4100LT.info_Text.提示))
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
